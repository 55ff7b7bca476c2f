' Keeps each timer setting on this form shown in two linked controls, a NumericUpDown and a
' TrackBar, and records a pending save when either changes. The load handler pairs them by
' position in parallel arrays: 29 general timers and six module timers. Shared handlers find a
' control's partner from the sender's index. For the individually wired pairs, an up-down change
' moves its track bar and then calls frmTimersSaveChanges, sets frmMain.f_save_changes, or both. A
' track-bar drag sets the up-down, and that box's ValueChanged then does the saving. Module timer
' pairs react only once f_frmTimers1_init_complete is set.
Partial Public Class frmTimers
    Inherits System.Windows.Forms.Form

    Private Sub frmTimers1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The two arrays must list their controls in the same order, because index i in Timerud
        ' and index i in Timertr are partners. Timerud_Leave relies on this to restore a cleared
        ' box from its track bar.
        Timerud = New System.Windows.Forms.NumericUpDown() {udCrankTime, udCrankRest, udStartDelay, udMonOn, udMainsTrans, udGenTrans, udWarmUpDelay, udReturnDelay, udCoolTime, udStopSol, udFailStop, udTransTime, udPowerSave, udPageDisplay, udDeepSleep, udAviatnStart, udAviatnStop, udBTSlowTimer, udSheltTempTimer, udEcoMonOn, udEcoStopHold, udEcoStopFail, udEcoPowerSave, udEcoChangeOver, udEcoDeepSleep, udAudAlarm, udTestMode, udManStartDelay, udAutoStartDelay}
        Timertr = New System.Windows.Forms.TrackBar() {trCrankTime, trCrankRest, trStartDelay, trMonOn, trMainsTrans, trGenTrans, trWarmUpDelay, trReturnDelay, trCoolTime, trStopSol, trFailStop, trTransTime, trPowerSave, trPageDisplay, trDeepSleep, trAviatnStart, trAviatnStop, trBTSlowTimer, trSheltTempTimer, trEcoMonOn, trEcoStopHold, trEcoStopFail, trEcoPowerSave, trEcoChangeOver, trEcoDeepSleep, trAudAlarm, trTestMode, trManStartDelay, trAutoStartDelay}

        ' Same pairing rule for the six module timers: pModuleTimersUd(i) goes with
        ' pModuleTimersTr(i).
        pModuleTimersUd = New System.Windows.Forms.NumericUpDown() {ud1ModuleTimers, ud2ModuleTimers, ud3ModuleTimers, ud4ModuleTimers, ud5ModuleTimers, ud6ModuleTimers}
        pModuleTimersTr = New System.Windows.Forms.TrackBar() {tr1ModuleTimers, tr2ModuleTimers, tr3ModuleTimers, tr4ModuleTimers, tr5ModuleTimers, tr6ModuleTimers}

        ' Turns on the ttTimer ToolTip component for this form.
        ttTimer.Active = True

    End Sub

    ''' <summary>
    ''' When focus leaves a general timer box whose typed text has been erased, writes the paired
    ''' track bar's value back as text so the box does not stay blank. It then saves.
    ''' </summary>
    Private Sub Timerud_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udCrankRest.Leave, udCrankTime.Leave, udMonOn.Leave, udGenTrans.Leave, udMainsTrans.Leave, udCoolTime.Leave, udStopSol.Leave, udFailStop.Leave, udTransTime.Leave, udPowerSave.Leave, udPageDisplay.Leave, udStartDelay.Leave, udReturnDelay.Leave, udWarmUpDelay.Leave, udDeepSleep.Leave, udAviatnStart.Leave, udAviatnStop.Leave, udEcoChangeOver.Leave, udEcoMonOn.Leave, udEcoPowerSave.Leave, udEcoStopFail.Leave, udEcoStopHold.Leave, udEcoDeepSleep.Leave, udBTSlowTimer.Leave, udSheltTempTimer.Leave, udTestMode.Leave, udAudAlarm.Leave, udManStartDelay.Leave, udAutoStartDelay.Leave

        Dim iIndex As Integer

        ' Finds the sender's position by reference; if no element matches, iIndex keeps its
        ' default 0 and the first pair is used.
        For i As Integer = 0 To Timerud.GetUpperBound(0)
            If sender Is Timerud(i) Then
                iIndex = i : Exit For
            End If
        Next

        ' Controls(1) is the NumericUpDown's inner edit box, and emptying it leaves Value
        ' unchanged. The track bar still holds the last accepted value, so it is the source. For
        ' example, with trCrankTime at 12 and the text deleted, leaving udCrankTime writes "12"
        ' back.
        If Timerud(iIndex).Controls(1).Text = "" Then
            Timerud(iIndex).Controls(1).Text = Timertr(iIndex).Value
            ' Saves only in the blank case; a non-empty edit is committed through the box's
            ' ValueChanged handler instead.
            Me.frmTimersSaveChanges()
        End If

    End Sub

    ''' <summary>
    ''' Same blank-text restore as Timerud_Leave, applied to the six module timer boxes and their
    ''' track bars.
    ''' </summary>
    Private Sub pModuleTimersUd_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ud6ModuleTimers.Leave, ud5ModuleTimers.Leave, ud4ModuleTimers.Leave, ud3ModuleTimers.Leave, ud2ModuleTimers.Leave, ud1ModuleTimers.Leave

        Dim iIndex As Integer

        For i As Integer = 0 To Timerud.GetUpperBound(0)
            If sender Is pModuleTimersUd(i) Then
                iIndex = i : Exit For
            End If
        Next

        ' Index 0 is used if the sender is not matched, as in Timerud_Leave.
        If pModuleTimersUd(iIndex).Controls(1).Text = "" Then
            pModuleTimersUd(iIndex).Controls(1).Text = pModuleTimersTr(iIndex).Value
            Me.frmTimersSaveChanges()
        End If

    End Sub

    ''' <summary>
    ''' Module box changes are ignored until f_frmTimers1_init_complete is true. Until then, loading
    ''' values into these boxes neither moves their track bars through this path nor triggers a
    ''' save.
    ''' </summary>
    Private Sub pModuleTimersUd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ud6ModuleTimers.ValueChanged, ud5ModuleTimers.ValueChanged, ud4ModuleTimers.ValueChanged, ud3ModuleTimers.ValueChanged, ud2ModuleTimers.ValueChanged, ud1ModuleTimers.ValueChanged

        If f_frmTimers1_init_complete Then
            Dim iIndex As Integer = 0

            For i As Integer = 0 To pModuleTimersUd.GetUpperBound(0)
                If sender Is pModuleTimersUd(i) Then
                    iIndex = i : Exit For
                End If
            Next

            ' Convert.ToInt32 rounds the Decimal to the nearest whole number, with halves going to
            ' even: 7.5 becomes 8 and 6.5 becomes 6. The result must lie within the track bar's
            ' Minimum to Maximum, or the assignment throws.
            pModuleTimersTr(iIndex).Value = Convert.ToInt32(pModuleTimersUd(iIndex).Value)
            Me.frmTimersSaveChanges()
        End If

    End Sub

    ''' <summary>
    ''' A track-bar change only copies into the paired box. If that changes the box's Value,
    ''' pModuleTimersUd_ValueChanged runs and performs the save, so no save is called here.
    ''' </summary>
    Private Sub pModuleTimersTr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tr6ModuleTimers.ValueChanged, tr5ModuleTimers.ValueChanged, tr4ModuleTimers.ValueChanged, tr3ModuleTimers.ValueChanged, tr2ModuleTimers.ValueChanged, tr1ModuleTimers.ValueChanged

        If f_frmTimers1_init_complete Then
            Dim iIndex As Integer = 0

            For i As Integer = 0 To pModuleTimersTr.GetUpperBound(0)
                If sender Is pModuleTimersTr(i) Then
                    iIndex = i : Exit For
                End If
            Next

            ' The Integer is widened to Decimal; it must fall within the up-down's Minimum and
            ' Maximum, or the assignment throws.
            pModuleTimersUd(iIndex).Value = pModuleTimersTr(iIndex).Value
        End If

    End Sub

    ''' <summary>
    ''' Each single-timer pair below follows one pattern: the up-down's ValueChanged moves its track
    ''' bar and records the change, and the track bar's Scroll copies back into the up-down. Scroll
    ''' is raised by user interaction, not by setting Value in code, so the two handlers do not call
    ''' each other endlessly. Unlike the module handlers, these act whether or not initialisation is
    ''' complete.
    ''' </summary>
    Private Sub udCrankRest_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCrankRest.ValueChanged

        ' Value is Decimal and is converted implicitly to the track bar's Integer; a box value
        ' outside the track bar's range throws here.
        trCrankRest.Value = udCrankRest.Value
        Me.frmTimersSaveChanges()

    End Sub
    ''' <summary>
    ''' Saving is left to udCrankRest_ValueChanged, which runs when this assignment changes the
    ''' box's value.
    ''' </summary>
    Private Sub trCrankRest_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCrankRest.Scroll

        udCrankRest.Value = trCrankRest.Value

    End Sub

    Private Sub udCrankTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCrankTime.ValueChanged

        trCrankTime.Value = udCrankTime.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trCrankTime_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCrankTime.Scroll

        udCrankTime.Value = trCrankTime.Value

    End Sub

    Private Sub udMonOn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udMonOn.ValueChanged

        trMonOn.Value = udMonOn.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trMonOn_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trMonOn.Scroll

        udMonOn.Value = trMonOn.Value

    End Sub

    Private Sub udGenTrans_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udGenTrans.ValueChanged

        trGenTrans.Value = udGenTrans.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trGenTrans_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trGenTrans.Scroll

        udGenTrans.Value = trGenTrans.Value

    End Sub

    Private Sub udMainsTrans_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udMainsTrans.ValueChanged

        trMainsTrans.Value = udMainsTrans.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trMainsTrans_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trMainsTrans.Scroll

        udMainsTrans.Value = trMainsTrans.Value

    End Sub

    Private Sub udStartDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udStartDelay.ValueChanged

        trStartDelay.Value = udStartDelay.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trStartDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trStartDelay.Scroll

        udStartDelay.Value = trStartDelay.Value

    End Sub

    Private Sub udReturnDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udReturnDelay.ValueChanged

        trReturnDelay.Value = udReturnDelay.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trReturnDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trReturnDelay.Scroll

        udReturnDelay.Value = trReturnDelay.Value

    End Sub

    Private Sub udCoolTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCoolTime.ValueChanged

        trCoolTime.Value = udCoolTime.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trCoolTime_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCoolTime.Scroll

        udCoolTime.Value = trCoolTime.Value

    End Sub

    Private Sub udStopSol_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udStopSol.ValueChanged

        trStopSol.Value = udStopSol.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trStopSol_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trStopSol.Scroll

        udStopSol.Value = trStopSol.Value

    End Sub

    Private Sub udFailStop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udFailStop.ValueChanged

        trFailStop.Value = udFailStop.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trFailStop_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trFailStop.Scroll

        udFailStop.Value = trFailStop.Value

    End Sub

    Private Sub udTransTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTransTime.ValueChanged

        trTransTime.Value = udTransTime.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trTransTime_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trTransTime.Scroll

        udTransTime.Value = trTransTime.Value

    End Sub

    Private Sub udPowerSave_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPowerSave.ValueChanged

        trPowerSave.Value = udPowerSave.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trPowerSave_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trPowerSave.Scroll

        udPowerSave.Value = trPowerSave.Value
        ' Sets frmMain.f_save_changes directly as well, on top of the saving done by udPowerSave's
        ' ValueChanged handlers.
        frmMain.f_save_changes = True

    End Sub

    Private Sub udPageDisplay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPageDisplay.ValueChanged

        trPageDisplay.Value = udPageDisplay.Value
        Me.frmTimersSaveChanges()

    End Sub
    Private Sub trPageDisplay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trPageDisplay.Scroll

        udPageDisplay.Value = trPageDisplay.Value
        ' As with power save, the flag is set here and again through the box's ValueChanged
        ' handlers.
        frmMain.f_save_changes = True

    End Sub

    ''' <summary>
    ''' Although its name says start delay, this handler is attached to udWarmUpDelay. It records
    ''' the change only through frmMain.f_save_changes and does not call frmTimersSaveChanges.
    ''' </summary>
    Private Sub udStartDelay_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udWarmUpDelay.ValueChanged

        trWarmUpDelay.Value = udWarmUpDelay.Value
        frmMain.f_save_changes = True

    End Sub
    ''' <summary>
    ''' Attached to trWarmUpDelay.Scroll; it copies the track bar into the warm-up box and sets the
    ''' flag.
    ''' </summary>
    Private Sub trStartDelay_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trWarmUpDelay.Scroll

        udWarmUpDelay.Value = trWarmUpDelay.Value
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' udReturnDelay.ValueChanged also has udReturnDelay_ValueChanged attached, and both handlers
    ''' run on each change. The track bar is set twice to the same value, and both the save call and
    ''' the flag take effect.
    ''' </summary>
    Private Sub udReturnDelay_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udReturnDelay.ValueChanged

        trReturnDelay.Value = udReturnDelay.Value
        frmMain.f_save_changes = True

    End Sub
    ''' <summary>
    ''' Also attached alongside trReturnDelay_Scroll. Assigning the same value to the box a second
    ''' time raises no further ValueChanged, so the save does not repeat.
    ''' </summary>
    Private Sub trReturnDelay_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trReturnDelay.Scroll

        udReturnDelay.Value = trReturnDelay.Value
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Second handler on udCoolTime.ValueChanged next to udCoolTime_ValueChanged; it adds the flag
    ''' to that handler's save call.
    ''' </summary>
    Private Sub udCoolTime_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCoolTime.ValueChanged

        trCoolTime.Value = udCoolTime.Value
        frmMain.f_save_changes = True

    End Sub
    Private Sub trCoolTime_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCoolTime.Scroll

        udCoolTime.Value = trCoolTime.Value
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Second ValueChanged handler for the stop-solenoid pair, adding only the flag.
    ''' </summary>
    Private Sub udStopSol_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udStopSol.ValueChanged

        trStopSol.Value = udStopSol.Value
        frmMain.f_save_changes = True

    End Sub
    Private Sub trStopSol_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trStopSol.Scroll

        udStopSol.Value = trStopSol.Value
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Second ValueChanged handler for the fail-stop pair, adding only the flag.
    ''' </summary>
    Private Sub udFailStop_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udFailStop.ValueChanged

        trFailStop.Value = udFailStop.Value
        frmMain.f_save_changes = True

    End Sub
    Private Sub trFailStop_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trFailStop.Scroll

        udFailStop.Value = trFailStop.Value
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Second ValueChanged handler for the transfer-time pair, adding only the flag.
    ''' </summary>
    Private Sub udTransTime_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTransTime.ValueChanged

        trTransTime.Value = udTransTime.Value
        frmMain.f_save_changes = True

    End Sub
    Private Sub trTransTime_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trTransTime.Scroll

        udTransTime.Value = trTransTime.Value
        frmMain.f_save_changes = True

    End Sub

    ''' <summary>
    ''' Second ValueChanged handler for the power-save pair, adding only the flag.
    ''' </summary>
    Private Sub udPowerSave_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPowerSave.ValueChanged

        trPowerSave.Value = udPowerSave.Value
        frmMain.f_save_changes = True

    End Sub
    Private Sub trPowerSave_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trPowerSave.Scroll

        udPowerSave.Value = trPowerSave.Value
        frmMain.f_save_changes = True

    End Sub

    ''' <summary>
    ''' Second ValueChanged handler for the page-display pair, adding only the flag.
    ''' </summary>
    Private Sub udPageDisplay_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPageDisplay.ValueChanged

        trPageDisplay.Value = udPageDisplay.Value
        frmMain.f_save_changes = True

    End Sub
    Private Sub trPageDisplay_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trPageDisplay.Scroll

        udPageDisplay.Value = trPageDisplay.Value
        frmMain.f_save_changes = True

    End Sub

    ''' <summary>
    ''' Keeps trDeepSleep in step with the deep-sleep box and marks a pending save through the flag
    ''' only. As elsewhere, the box's range must fit within the track bar's range, or the assignment
    ''' throws.
    ''' </summary>
    Private Sub udDeepSleep_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDeepSleep.ValueChanged

        trDeepSleep.Value = udDeepSleep.Value
        frmMain.f_save_changes = True

    End Sub

End Class
