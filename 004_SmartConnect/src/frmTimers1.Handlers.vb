' Keeps each timer setting's NumericUpDown and its TrackBar showing the same number, and marks
' frmMain.f_save_changes when a setting is edited. On load, two parallel arrays are filled in
' matching order, so index N in Timerud and index N in Timertr always name the two controls of one
' setting. The Leave handler relies on that pairing to refill an up-down whose text was cleared.
' Each up-down ValueChanged pushes its value to the track bar, and each track bar Scroll pushes
' back into the up-down, which fires that up-down's ValueChanged in turn. Changes are flagged only
' once f_frmTimers1_init_complete is True, so values loaded before then are not counted as edits,
' though some Scroll handlers set the flag directly.
Partial Public Class frmTimers1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the form's Load event, so both arrays exist before any Leave event can reach
    ''' Timerud_Leave, which searches Timerud and indexes Timertr.
    ''' </summary>
    Private Sub frmTimers1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The 27 up-downs are listed in the same order as the 27 track bars below, so Timerud(0)
        ' pairs with Timertr(0) and so on up to index 26; adding or reordering a setting means
        ' changing both lists at the same position, or the Leave refill will take its value from
        ' the wrong track bar.
        Timerud = New NumericUpDown() {udCrankTime, udCrankRest, _
                                       udMonOn, udMainsTrans, udGenTrans, _
                                       udStartDelay, udReturnDelay, udCoolTime, _
                                       udStopSol, udFailStop, udTransTime, _
                                       udPowerSave, udPageDisplay, udDeepSleep, _
                                       udAviatnStart, udAviatnStop, udBTSlowTimer, _
                                       udSheltTempTimer, udEcoMonOn, udEcoStopHold, _
                                       udEcoStopFail, udEcoPowerSave, udEcoChangeOver, _
                                       udEcoDeepSleep, udAudAlarm, _
                                       udTestMode, udWarmupDelay}

        ' Must stay aligned one for one with Timerud above; for example, index 7 is udCoolTime in
        ' one array and trCoolTime in the other.
        Timertr = New TrackBar() {trCrankTime, trCrankRest, _
                                  trMonOn, trMainsTrans, trGenTrans, _
                                  trStartDelay, trReturnDelay, trCoolTime, _
                                  trStopSol, trFailStop, trTransTime, _
                                  trPowerSave, trPageDisplay, trDeepSleep, _
                                  trAviatnStart, trAviatnStop, trBTSlowTimer, _
                                  trSheltTempTimer, trEcoMonOn, trEcoStopHold, _
                                  trEcoStopFail, trEcoPowerSave, trEcoChangeOver, _
                                  trEcoDeepSleep, trAudAlarm, _
                                  trTestMode, trWarmupDelay}

    End Sub

    ''' <summary>
    ''' One handler serves every up-down in Timerud, so the sender has to be matched back to its
    ''' array slot before the paired track bar can be read.
    ''' </summary>
    Private Sub Timerud_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                    Handles udCrankTime.Leave, _
                                            udCrankRest.Leave, _
                                            udMonOn.Leave, _
                                            udMainsTrans.Leave, _
                                            udGenTrans.Leave, _
                                            udStartDelay.Leave, _
                                            udReturnDelay.Leave, _
                                            udCoolTime.Leave, _
                                            udStopSol.Leave, _
                                            udFailStop.Leave, _
                                            udTransTime.Leave, _
                                            udPowerSave.Leave, _
                                            udPageDisplay.Leave, _
                                            udDeepSleep.Leave, _
                                            udAviatnStart.Leave, _
                                            udAviatnStop.Leave, _
                                            udBTSlowTimer.Leave, _
                                            udSheltTempTimer.Leave, _
                                            udEcoMonOn.Leave, _
                                            udEcoStopHold.Leave, _
                                            udEcoStopFail.Leave, _
                                            udEcoPowerSave.Leave, _
                                            udEcoChangeOver.Leave, _
                                            udEcoDeepSleep.Leave, _
                                            udAudAlarm.Leave, _
                                            udTestMode.Leave, _
                                            udWarmupDelay.Leave

        'need to find out which timer it is
        Dim N As Integer
        ' Linear search by reference; because the Handles list and the array hold the same
        ' controls, a match is found and N is that setting's shared index into both arrays.
        For i As Integer = 0 To Timerud.GetUpperBound(0)
            If sender Is Timerud(i) Then
                N = i
                Exit For
            End If
        Next

        ' Index 1 of the up-down's child controls is treated as its text box; if the user emptied
        ' it and left the field, it is refilled from the paired track bar, e.g. a blank udCoolTime
        ' with trCoolTime at 30 gets the text "30", so the two controls agree again.
        If Timerud(N).Controls.Item(1).Text = "" Then
            Timerud(N).Controls.Item(1).Text = Timertr(N).Value
        End If
    End Sub

    ''' <summary>
    ''' Copies the up-down's value into the track bar; the value has to lie within the track bar's
    ''' Minimum..Maximum, or setting TrackBar.Value raises an ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub udCrankRest_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCrankRest.ValueChanged
        trCrankRest.Value = udCrankRest.Value
        ' The flag check keeps values written into the controls before f_frmTimers1_init_complete
        ' is True from marking unsaved changes.
        If f_frmTimers1_init_complete Then
        frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Scroll is raised by user movement of the bar, not by code setting Value, so writing
    ''' trCrankRest.Value from the up-down handler does not loop back here; this assignment fires
    ''' udCrankRest_ValueChanged, which sets the flag if initialisation is done.
    ''' </summary>
    Private Sub trCrankRest_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCrankRest.Scroll
        udCrankRest.Value = trCrankRest.Value
    End Sub

    Private Sub udCrankTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCrankTime.ValueChanged
        trCrankTime.Value = udCrankTime.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trCrankTime_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCrankTime.Scroll
        udCrankTime.Value = trCrankTime.Value
    End Sub

    Private Sub udMonOn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udMonOn.ValueChanged
        trMonOn.Value = udMonOn.Value
        If f_frmTimers1_init_complete Then
        frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trMonOn_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trMonOn.Scroll
        udMonOn.Value = trMonOn.Value
    End Sub

    Private Sub udGenTrans_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udGenTrans.ValueChanged
        trGenTrans.Value = udGenTrans.Value
        If f_frmTimers1_init_complete Then
        frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trGenTrans_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trGenTrans.Scroll
        udGenTrans.Value = trGenTrans.Value
    End Sub

    Private Sub udMainsTrans_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udMainsTrans.ValueChanged
        trMainsTrans.Value = udMainsTrans.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trMainsTrans_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trMainsTrans.Scroll
        udMainsTrans.Value = trMainsTrans.Value
    End Sub

    ''' <summary>
    ''' Same sync as udStartDelay_ValueChanged_1 below, which is the one bound to
    ''' udStartDelay.ValueChanged by a Handles clause.
    ''' </summary>
    Private Sub udStartDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        trStartDelay.Value = udStartDelay.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trStartDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        udStartDelay.Value = trStartDelay.Value
    End Sub

    Private Sub udReturnDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        trReturnDelay.Value = udReturnDelay.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trReturnDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        udReturnDelay.Value = trReturnDelay.Value
    End Sub

    Private Sub udCoolTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        trCoolTime.Value = udCoolTime.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trCoolTime_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        udCoolTime.Value = trCoolTime.Value
    End Sub

    Private Sub udStopSol_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        trStopSol.Value = udStopSol.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trStopSol_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        udStopSol.Value = trStopSol.Value
    End Sub

    Private Sub udFailStop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        trFailStop.Value = udFailStop.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trFailStop_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        udFailStop.Value = trFailStop.Value
    End Sub

    Private Sub udTransTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        trTransTime.Value = udTransTime.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trTransTime_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        udTransTime.Value = trTransTime.Value
    End Sub

    Private Sub udPowerSave_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        trPowerSave.Value = udPowerSave.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Besides syncing the up-down, this version sets the save flag directly, without checking
    ''' f_frmTimers1_init_complete.
    ''' </summary>
    Private Sub trPowerSave_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        udPowerSave.Value = trPowerSave.Value
        frmMain.f_save_changes = True
    End Sub

    Private Sub udPageDisplay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        trPageDisplay.Value = udPageDisplay.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trPageDisplay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        udPageDisplay.Value = trPageDisplay.Value
        frmMain.f_save_changes = True
    End Sub

#Region "Hidden Timers"
    ''' <summary>
    ''' Bound by Handles to udStartDelay.ValueChanged; copies the value to trStartDelay and flags a
    ''' change only after initialisation.
    ''' </summary>
    Private Sub udStartDelay_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udStartDelay.ValueChanged
        trStartDelay.Value = udStartDelay.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Marks unsaved changes on every user scroll, even before f_frmTimers1_init_complete is set
    ''' and even if the up-down value ends up the same, whereas the up-down path alone waits for the
    ''' init flag.
    ''' </summary>
    Private Sub trStartDelay_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trStartDelay.Scroll
        udStartDelay.Value = trStartDelay.Value
        frmMain.f_save_changes = True
    End Sub
    Private Sub udReturnDelay_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udReturnDelay.ValueChanged
        trReturnDelay.Value = udReturnDelay.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trReturnDelay_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trReturnDelay.Scroll
        udReturnDelay.Value = trReturnDelay.Value
        frmMain.f_save_changes = True
    End Sub
    Private Sub udCoolTime_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCoolTime.ValueChanged
        trCoolTime.Value = udCoolTime.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trCoolTime_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCoolTime.Scroll
        udCoolTime.Value = trCoolTime.Value
        frmMain.f_save_changes = True
    End Sub

    Private Sub udStopSol_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udStopSol.ValueChanged
        trStopSol.Value = udStopSol.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the other Scroll handlers in this region: sync the up-down, then set the
    ''' save flag without the init check.
    ''' </summary>
    Private Sub trStopSol_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trStopSol.Scroll
        udStopSol.Value = trStopSol.Value
        frmMain.f_save_changes = True
    End Sub

    Private Sub udFailStop_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udFailStop.ValueChanged
        trFailStop.Value = udFailStop.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trFailStop_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trFailStop.Scroll
        udFailStop.Value = trFailStop.Value
        frmMain.f_save_changes = True
    End Sub

    Private Sub udTransTime_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTransTime.ValueChanged
        trTransTime.Value = udTransTime.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trTransTime_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trTransTime.Scroll
        udTransTime.Value = trTransTime.Value
        frmMain.f_save_changes = True
    End Sub

    Private Sub udPowerSave_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPowerSave.ValueChanged
        trPowerSave.Value = udPowerSave.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trPowerSave_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trPowerSave.Scroll
        udPowerSave.Value = trPowerSave.Value
        frmMain.f_save_changes = True
    End Sub

    Private Sub udPageDisplay_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPageDisplay.ValueChanged
        trPageDisplay.Value = udPageDisplay.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trPageDisplay_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trPageDisplay.Scroll
        udPageDisplay.Value = trPageDisplay.Value
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Same sync and init-gated flag as the other up-down handlers in this region.
    ''' </summary>
    Private Sub udDeepSleep_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDeepSleep.ValueChanged
        trDeepSleep.Value = udDeepSleep.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other Scroll handlers in this region, this one leaves the flag to
    ''' udDeepSleep_ValueChanged_1, which fires when the assignment changes the up-down's value and
    ''' only flags after initialisation.
    ''' </summary>
    Private Sub trDeepSleep_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trDeepSleep.Scroll
        udDeepSleep.Value = trDeepSleep.Value
    End Sub

#End Region


    ''' <summary>
    ''' From here on, each setting uses the same two-way pairing: the up-down handler syncs and
    ''' flags after initialisation, the track bar Scroll handler only syncs.
    ''' </summary>
    Private Sub udAviatnStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udAviatnStart.ValueChanged
        trAviatnStart.Value = udAviatnStart.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trAviatnStart_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trAviatnStart.Scroll
        udAviatnStart.Value = trAviatnStart.Value
    End Sub

    Private Sub udAviatnStop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udAviatnStop.ValueChanged
        trAviatnStop.Value = udAviatnStop.Value
        If f_frmTimers1_init_complete Then
        frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trAviatnStop_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trAviatnStop.Scroll
        udAviatnStop.Value = trAviatnStop.Value
    End Sub

    Private Sub udBTSlowTimer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udBTSlowTimer.ValueChanged
        trBTSlowTimer.Value = udBTSlowTimer.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' No flag here; the assignment raises udBTSlowTimer_ValueChanged, which records the change.
    ''' </summary>
    Private Sub trBTSlowTimer_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trBTSlowTimer.Scroll
        udBTSlowTimer.Value = trBTSlowTimer.Value
    End Sub



    Private Sub udSheltTempTimer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udSheltTempTimer.ValueChanged
        trSheltTempTimer.Value = udSheltTempTimer.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trSheltTempTimer_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trSheltTempTimer.Scroll
        udSheltTempTimer.Value = trSheltTempTimer.Value
    End Sub
    ''' <summary>
    ''' Syncs the track bar and, once initialisation is done, flags unsaved changes.
    ''' </summary>
    Private Sub udEcoStopHold_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEcoStopHold.ValueChanged
        trEcoStopHold.Value = udEcoStopHold.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trEcoStopHold_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trEcoStopHold.Scroll
        udEcoStopHold.Value = trEcoStopHold.Value
    End Sub


    Private Sub udEcoStopFail_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEcoStopFail.ValueChanged
        trEcoStopFail.Value = udEcoStopFail.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trEcoStopFail_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trEcoStopFail.Scroll
        udEcoStopFail.Value = trEcoStopFail.Value
    End Sub

    Private Sub udEcoPowerSave_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEcoPowerSave.ValueChanged
        trEcoPowerSave.Value = udEcoPowerSave.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trEcoPowerSave_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trEcoPowerSave.Scroll
        udEcoPowerSave.Value = trEcoPowerSave.Value
    End Sub

    Private Sub udEcoChangeOver_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEcoChangeOver.ValueChanged
        trEcoChangeOver.Value = udEcoChangeOver.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trEcoChangeOver_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trEcoChangeOver.Scroll
        udEcoChangeOver.Value = trEcoChangeOver.Value
    End Sub

    Private Sub udEcoDeepSleep_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEcoDeepSleep.ValueChanged
        trEcoDeepSleep.Value = udEcoDeepSleep.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trEcoDeepSleep_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trEcoDeepSleep.Scroll
        udEcoDeepSleep.Value = trEcoDeepSleep.Value
    End Sub

    ''' <summary>
    ''' The eco monitor-on pair follows the same rule: sync the track bar, then flag only after
    ''' initialisation.
    ''' </summary>
    Private Sub udEcoMonOn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEcoMonOn.ValueChanged
        trEcoMonOn.Value = udEcoMonOn.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trEcoMonOn_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trEcoMonOn.Scroll
        udEcoMonOn.Value = trEcoMonOn.Value
    End Sub


    ''' <summary>
    ''' Audible alarm setting uses the same up-down to track bar sync and init-gated flag.
    ''' </summary>
    Private Sub udAudAlarm_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udAudAlarm.ValueChanged
        trAudAlarm.Value = udAudAlarm.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trAudAlarm_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trAudAlarm.Scroll
        udAudAlarm.Value = trAudAlarm.Value
    End Sub

    ''' <summary>
    ''' Writing trTestMode.Value here raises trTestMode's ValueChanged, because this pair is wired
    ''' through ValueChanged rather than Scroll.
    ''' </summary>
    Private Sub udTestMode_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTestMode.ValueChanged
        trTestMode.Value = udTestMode.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Handles ValueChanged, not Scroll, so it also runs when udTestMode sets the bar; the round
    ''' trip stops because the up-down only raises ValueChanged when its value differs. For example,
    ''' the user sets the up-down to 5, the bar becomes 5, and this assigns 5 back with no further
    ''' event.
    ''' </summary>
    Private Sub trTestMode_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trTestMode.ValueChanged
        udTestMode.Value = trTestMode.Value
    End Sub

    ''' <summary>
    ''' The picker's value is not copied anywhere here; a change only marks unsaved changes once
    ''' initialisation is complete.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Warmup delay follows the same sync and init-gated flag as the other up-downs.
    ''' </summary>
    Private Sub udWarmupDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udWarmupDelay.ValueChanged
        trWarmupDelay.Value = udWarmupDelay.Value
        If f_frmTimers1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Handles trWarmupDelay.Scroll despite its tb prefix; it syncs the up-down and sets the save
    ''' flag on every user scroll, with no init check.
    ''' </summary>
    Private Sub tbWarmupDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trWarmupDelay.Scroll
        udWarmupDelay.Value = trWarmupDelay.Value
        frmMain.f_save_changes = True
    End Sub
End Class
