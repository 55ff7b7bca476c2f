Partial Public Class frmTimers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setting udDeepSleep.Value raises its ValueChanged, which udDeepSleep_ValueChanged_1 handles:
    ''' it writes the slider back and sets frmMain.f_save_changes without checking
    ''' f_frmTimers1_init_complete.
    ''' </summary>
    Private Sub trDeepSleep_Scroll_1(sender As Object, e As EventArgs) Handles trDeepSleep.Scroll
        udDeepSleep.Value = trDeepSleep.Value

    End Sub
    ''' <summary>
    ''' The Decimal box value is narrowed to the slider's Integer Value. A value outside the
    ''' slider's Minimum to Maximum throws, so each slider's range must cover its box's range.
    ''' </summary>
    Private Sub udAviatnStart_ValueChanged(sender As Object, e As EventArgs) Handles udAviatnStart.ValueChanged
        ' The implicit Decimal-to-Integer conversion rounds halves to even, so a box value of 2.5
        ' puts the slider at 2 and 3.5 puts it at 4.
        trAviatnStart.Value = udAviatnStart.Value
        ' Slider moves also reach this line, because the Scroll handler writes the box and that
        ' raises this event.
        frmTimersSaveChanges()
    End Sub
    ''' <summary>
    ''' Scroll fires only when the user moves the slider, not when code sets Value. The
    ''' box-to-slider assignment above therefore cannot bounce back here.
    ''' </summary>
    Private Sub trAviatnStart_Scroll(sender As Object, e As EventArgs) Handles trAviatnStart.Scroll
        udAviatnStart.Value = trAviatnStart.Value
    End Sub
    Private Sub udAviatnStop_ValueChanged(sender As Object, e As EventArgs) Handles udAviatnStop.ValueChanged
        ' This pairing works like the Aviation start timer: the box drives the slider, and the
        ' guarded unsaved mark comes from frmTimersSaveChanges.
        trAviatnStop.Value = udAviatnStop.Value
        frmTimersSaveChanges()
    End Sub

    Private Sub trAviatnStop_Scroll(sender As Object, e As EventArgs) Handles trAviatnStop.Scroll
        udAviatnStop.Value = trAviatnStop.Value
    End Sub
    Private Sub udBTSlowTimer_ValueChanged(sender As Object, e As EventArgs) Handles udBTSlowTimer.ValueChanged
        ' The slider is written before the save check, so the slider follows the box even while
        ' values are first loaded. Only the unsaved mark waits for f_frmTimers1_init_complete.
        trBTSlowTimer.Value = udBTSlowTimer.Value
        frmTimersSaveChanges()
    End Sub

    Private Sub trBTSlowTimer_Scroll(sender As Object, e As EventArgs) Handles trBTSlowTimer.Scroll
        udBTSlowTimer.Value = trBTSlowTimer.Value
    End Sub
    Private Sub udSheltTempTimer_ValueChanged(sender As Object, e As EventArgs) Handles udSheltTempTimer.ValueChanged
        ' From here on, the box handlers in this part repeat the frmTimersSaveChanges check inline
        ' instead of calling it, with the same result: nothing is marked unsaved until
        ' f_frmTimers1_init_complete is True.
        trSheltTempTimer.Value = udSheltTempTimer.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trSheltTempTimer_Scroll(sender As Object, e As EventArgs) Handles trSheltTempTimer.Scroll
        udSheltTempTimer.Value = trSheltTempTimer.Value
    End Sub
    ''' <summary>
    ''' The Eco timer pairs below, through udEcoMonOn, share one shape: the box always moves its
    ''' slider, and a slider drag reaches the unsaved mark only through the box's ValueChanged.
    ''' </summary>
    Private Sub udEcoStopHold_ValueChanged(sender As Object, e As EventArgs) Handles udEcoStopHold.ValueChanged
        trEcoStopHold.Value = udEcoStopHold.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trEcoStopHold_Scroll(sender As Object, e As EventArgs) Handles trEcoStopHold.Scroll
        udEcoStopHold.Value = trEcoStopHold.Value
    End Sub
    Private Sub udEcoStopFail_ValueChanged(sender As Object, e As EventArgs) Handles udEcoStopFail.ValueChanged
        trEcoStopFail.Value = udEcoStopFail.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trEcoStopFail_Scroll(sender As Object, e As EventArgs) Handles trEcoStopFail.Scroll
        udEcoStopFail.Value = trEcoStopFail.Value
    End Sub
    Private Sub udEcoPowerSave_ValueChanged(sender As Object, e As EventArgs) Handles udEcoPowerSave.ValueChanged
        trEcoPowerSave.Value = udEcoPowerSave.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trEcoPowerSave_Scroll(sender As Object, e As EventArgs) Handles trEcoPowerSave.Scroll
        udEcoPowerSave.Value = trEcoPowerSave.Value
    End Sub
    Private Sub udEcoChangeOver_ValueChanged(sender As Object, e As EventArgs) Handles udEcoChangeOver.ValueChanged
        trEcoChangeOver.Value = udEcoChangeOver.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trEcoChangeOver_Scroll(sender As Object, e As EventArgs) Handles trEcoChangeOver.Scroll
        udEcoChangeOver.Value = trEcoChangeOver.Value
    End Sub
    Private Sub udEcoDeepSleep_ValueChanged(sender As Object, e As EventArgs) Handles udEcoDeepSleep.ValueChanged
        trEcoDeepSleep.Value = udEcoDeepSleep.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trEcoDeepSleep_Scroll(sender As Object, e As EventArgs) Handles trEcoDeepSleep.Scroll
        udEcoDeepSleep.Value = trEcoDeepSleep.Value
    End Sub
    Private Sub udEcoMonOn_ValueChanged(sender As Object, e As EventArgs) Handles udEcoMonOn.ValueChanged
        trEcoMonOn.Value = udEcoMonOn.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trEcoMonOn_Scroll(sender As Object, e As EventArgs) Handles trEcoMonOn.Scroll
        udEcoMonOn.Value = trEcoMonOn.Value
    End Sub
    Private Sub udAudAlarm_ValueChanged(sender As Object, e As EventArgs) Handles udAudAlarm.ValueChanged
        ' udAudAlarm sits at position 25 of Timerud, so Timerud_Leave refills a blank box from
        ' trAudAlarm.
        trAudAlarm.Value = udAudAlarm.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub trAudAlarm_Scroll(sender As Object, e As EventArgs) Handles trAudAlarm.Scroll
        udAudAlarm.Value = trAudAlarm.Value
    End Sub
    Private Sub udTestMode_ValueChanged(sender As Object, e As EventArgs) Handles udTestMode.ValueChanged
        ' Because trTestMode also handles ValueChanged, this assignment first runs
        ' trTestMode_ValueChanged, which writes the same value back into udTestMode and so raises
        ' nothing. The unsaved check then follows.
        trTestMode.Value = udTestMode.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Unlike the other sliders, this one handles ValueChanged, which also fires when code sets
    ''' Value. The round trip ends because setting the box to the value it already holds raises no
    ''' further ValueChanged.
    ''' </summary>
    Private Sub trTestMode_ValueChanged(sender As Object, e As EventArgs) Handles trTestMode.ValueChanged
        udTestMode.Value = trTestMode.Value
    End Sub
    ''' <summary>
    ''' The date picker has no paired slider, so its only effect here is the guarded unsaved mark.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub
    Private Sub udStartDelay_ValueChanged_2(sender As Object, e As EventArgs) Handles udStartDelay.ValueChanged
        ' udStartDelay_ValueChanged in the load-handlers part also handles
        ' udStartDelay.ValueChanged. Both set the slider to the same value and both apply the same
        ' guarded mark, so the result does not depend on which one runs first.
        trStartDelay.Value = udStartDelay.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub
    Private Sub trStartDelay_Scroll_2(sender As Object, e As EventArgs) Handles trStartDelay.Scroll
        ' trStartDelay_Scroll also handles trStartDelay.Scroll. The second write finds the box
        ' already holding the value and raises no further ValueChanged.
        udStartDelay.Value = trStartDelay.Value
    End Sub
    Private Sub udManStartDelay_ValueChanged(sender As Object, e As EventArgs) Handles udManStartDelay.ValueChanged
        ' udManStartDelay and udAutoStartDelay take the last two positions, 27 and 28, of the
        ' Timerud and Timertr arrays, so Timerud_Leave restores a blank box from these sliders.
        trManStartDelay.Value = udManStartDelay.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub
    Private Sub trManStartDelay_Scroll(sender As Object, e As EventArgs) Handles trManStartDelay.Scroll
        udManStartDelay.Value = trManStartDelay.Value
    End Sub
    Private Sub udAutoStartDelay_ValueChanged(sender As Object, e As EventArgs) Handles udAutoStartDelay.ValueChanged
        trAutoStartDelay.Value = udAutoStartDelay.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub
    Private Sub trAutoStartDelay_Scroll(sender As Object, e As EventArgs) Handles trAutoStartDelay.Scroll
        udAutoStartDelay.Value = trAutoStartDelay.Value
    End Sub
    ''' <summary>
    ''' udBTSlowTimer and udEcoAutoExitConfig are not wired to this handler, so the digit filter
    ''' does not apply to them.
    ''' </summary>
    Private Sub udTimer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles udCrankRest.KeyPress, udCrankTime.KeyPress, udAviatnStart.KeyPress, udAviatnStop.KeyPress, udSheltTempTimer.KeyPress, udEcoChangeOver.KeyPress, udEcoPowerSave.KeyPress, udEcoStopFail.KeyPress, udEcoStopHold.KeyPress, udEcoDeepSleep.KeyPress, udEcoMonOn.KeyPress, _
        udStartDelay.KeyPress, udWarmUpDelay.KeyPress, udGenTrans.KeyPress, udReturnDelay.KeyPress, udMainsTrans.KeyPress, udMonOn.KeyPress, udPowerSave.KeyPress, udPageDisplay.KeyPress, udDeepSleep.KeyPress, udCoolTime.KeyPress, udStopSol.KeyPress, _
        udFailStop.KeyPress, udTransTime.KeyPress, udTestMode.KeyPress, udAudAlarm.KeyPress, udAutoStartDelay.KeyPress, udManStartDelay.KeyPress
        ' Enter (13), Backspace (8) and Ctrl+C (3) pass through. Any other character outside '0' (48) to '9'
        ' (57) is replaced by the null character, which drops the keypress. So '-' and '.' cannot
        ' be typed into any of these boxes.
        If Not (Asc(e.KeyChar) = 13) Then
            If Not (Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 3) Then
                If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                    ' For example, typing 'a' (97) fails the 48 to 57 test and is dropped, while
                    ' '7' (55) passes unchanged.
                    e.KeyChar = ChrW(0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Used by the Aviation and BT slow timer handlers. The other handlers repeat the same check
    ''' inline, so a change to this rule has to be made in every handler.
    ''' </summary>
    Protected Sub frmTimersSaveChanges()
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub udTestMode_ValueChanged_1(sender As Object, e As EventArgs)
        trTestMode.Value = udTestMode.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub
    ''' <summary>
    ''' A user drag raises both Scroll and ValueChanged on trTestMode, so udTestMode is assigned the
    ''' same value twice. The second assignment raises no ValueChanged.
    ''' </summary>
    Private Sub trTestMode_Scroll(sender As Object, e As EventArgs) Handles trTestMode.Scroll
        udTestMode.Value = trTestMode.Value
    End Sub
    ''' <summary>
    ''' udEcoAutoExitConfig is in neither Timerud nor the module-timer arrays, so no Leave handler
    ''' refills its text when it is left blank.
    ''' </summary>
    Private Sub udEcoAutoExitConfig_ValueChanged(sender As Object, e As EventArgs) Handles udEcoAutoExitConfig.ValueChanged
        trEcoAutoExitConfig.Value = udEcoAutoExitConfig.Value
        If f_frmTimers1_init_complete Then frmMain.f_save_changes = True
    End Sub
    Private Sub trEcoAutoExitConfig_Scroll(sender As Object, e As EventArgs) Handles trEcoAutoExitConfig.Scroll
        ' Setting the box raises udEcoAutoExitConfig_ValueChanged, which writes the same value to
        ' the slider and applies the guarded unsaved mark.
        udEcoAutoExitConfig.Value = trEcoAutoExitConfig.Value
    End Sub
End Class
