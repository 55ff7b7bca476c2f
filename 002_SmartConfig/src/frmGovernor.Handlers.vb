''' <summary>
''' Handlers of the Rotary Actuator screen: each up-down box and its track bar move together, and
''' every edit after initialisation marks the configuration unsaved, in the pattern of
''' SmartConnect's frmGovernor1 (GenPIDud_ValueChanged, GenPIDtr_Scroll) and chNoLoadPIDGain_CheckedChanged.
''' </summary>
Partial Public Class frmGovernor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The up-down and track-bar arrays pair by position. Govud/Govtr hold the actuator's own
    ''' settings; the GS triggers keep tenths, stored on their track bars at ten times the box value.
    ''' </summary>
    Private Sub frmGovernor1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        EngPIDud = New NumericUpDown() {udEngSetSpeed, udEngPIDKp, udEngPIDKd, udEngPIDKi, udEngDither, udEngGSTrigger, udEngLoadFact, udEngUnloadFact}
        EngPIDtr = New TrackBar() {trEngSetSpeed, trEngPIDKp, trEngPIDKd, trEngPIDKi, trEngDither, trEngGSTrigger, trEngLoadFact, trEngUnloadFact}

        GenPIDud = New NumericUpDown() {udGenSetSpeed, udGenPIDKp, udGenPIDKd, udGenPIDKi, udGenDither, udGenGSTrigger, udGenLoadFact, udGenUnloadFact}
        GenPIDtr = New TrackBar() {trGenSetSpeed, trGenPIDKp, trGenPIDKd, trGenPIDKi, trGenDither, trGenGSTrigger, trGenLoadFact, trGenUnloadFact}

        Ecoud = New NumericUpDown() {udEcoSetSpeed, udEcoRPMRecovery, udEcoLowVoltRec, udEcoLowLoadEntry, udEcoLowLoadExit, udEcoRecovTime, udEcoLowSatuVolt, cbEcoIdle, udEcoStepUpRate, udEcoStepDownRate}
        Ecotr = New TrackBar() {trEcoSetSpeed, trEcoRPMRecovery, trEcoLowVoltRec, trEcoLowLoadEntry, trEcoLowLoadExit, trEcoRecovTime, trEcoLowSatuVolt, trEcoIdle, trEcoStepUpRate, trEcoStepDownRate}

        Govud = New NumericUpDown() {udActSpeed, udActSpeed1, udCrankBoost, udCrankBoost1, udColdSwAngle, udCurrHTh, udCurrLTh, udkp, udki, udkd, udInitFixPostn, udInitLowSpd, udInitLowSpdDelay, udPIDOnTime, udPidTrigSpd, udRampUpTime, udRunSteps, udParaHigh, udParaLow, udStepUpRate, udStepDownRate}
        Govtr = New TrackBar() {trActSpeed, trActSpeed1, trCrankBoost, trCrankBoost1, trColdSwAngle, trCurrHTh, trCurrLTh, trkp, trki, trkd, trInitFixPostn, trInitLowSpd, trInitLowSpdDelay, trPIDOnTime, trPidTrigSpd, trRampUpTime, trRunSteps, trParaHigh, trParaLow, trStepUpRate, trStepDownRate}
    End Sub

    Private Sub frmGovernorSaveChanges()
        If f_frmGovernor1_init_complete Then frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Finds the pair of a control in the arrays filled by Load; False before Load has run.
    ''' </summary>
    Private Function FindPair(ByVal sender As Object, ByRef ud As NumericUpDown, ByRef tr As TrackBar) As Boolean
        If Govud Is Nothing Then Return False
        For Each pair As Object() In {New Object() {EngPIDud, EngPIDtr}, New Object() {GenPIDud, GenPIDtr}, New Object() {Ecoud, Ecotr}, New Object() {Govud, Govtr}}
            Dim uds As NumericUpDown() = pair(0), trs As TrackBar() = pair(1)
            Dim index As Integer = Math.Max(Array.IndexOf(uds, sender), Array.IndexOf(trs, sender))
            If index >= 0 Then
                ud = uds(index)
                tr = trs(index)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' A box with one decimal place (the GS triggers) sits on its track bar at ten times its value.
    ''' A value outside the track bar's range leaves the bar where it is.
    ''' </summary>
    Private Sub Govud_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udActSpeed.ValueChanged, udActSpeed1.ValueChanged, udColdSwAngle.ValueChanged, udCrankBoost.ValueChanged, udCrankBoost1.ValueChanged, udCurrHTh.ValueChanged, udCurrLTh.ValueChanged,
            udEcoLowLoadEntry.ValueChanged, udEcoLowLoadExit.ValueChanged, udEcoLowSatuVolt.ValueChanged, udEcoLowVoltRec.ValueChanged, udEcoRPMRecovery.ValueChanged, udEcoRecovTime.ValueChanged, udEcoSetSpeed.ValueChanged, udEcoStepDownRate.ValueChanged, udEcoStepUpRate.ValueChanged, cbEcoIdle.ValueChanged,
            udEngDither.ValueChanged, udEngGSTrigger.ValueChanged, udEngLoadFact.ValueChanged, udEngPIDKd.ValueChanged, udEngPIDKi.ValueChanged, udEngPIDKp.ValueChanged, udEngSetSpeed.ValueChanged, udEngUnloadFact.ValueChanged,
            udGenDither.ValueChanged, udGenGSTrigger.ValueChanged, udGenLoadFact.ValueChanged, udGenPIDKd.ValueChanged, udGenPIDKi.ValueChanged, udGenPIDKp.ValueChanged, udGenSetSpeed.ValueChanged, udGenUnloadFact.ValueChanged,
            udInitFixPostn.ValueChanged, udInitLowSpd.ValueChanged, udInitLowSpdDelay.ValueChanged, udPIDOnTime.ValueChanged, udParaHigh.ValueChanged, udParaLow.ValueChanged, udPidTrigSpd.ValueChanged, udRampUpTime.ValueChanged, udRunSteps.ValueChanged,
            udStepDownRate.ValueChanged, udStepUpRate.ValueChanged, udkp.ValueChanged, udki.ValueChanged, udkd.ValueChanged
        Dim ud As NumericUpDown = Nothing, tr As TrackBar = Nothing
        If FindPair(sender, ud, tr) Then
            Dim position As Decimal = ud.Value * CDec(10 ^ ud.DecimalPlaces)
            If position >= tr.Minimum And position <= tr.Maximum Then tr.Value = Convert.ToInt32(position)
        End If
        frmGovernorSaveChanges()
    End Sub

    ''' <summary>
    ''' Setting the box raises Govud_ValueChanged, which marks the change; a value outside the box's
    ''' range leaves the box as it is.
    ''' </summary>
    Private Sub Govtr_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trActSpeed.Scroll, trActSpeed1.Scroll, trColdSwAngle.Scroll, trCrankBoost.Scroll, trCrankBoost1.Scroll, trCurrHTh.Scroll, trCurrLTh.Scroll,
            trEcoIdle.Scroll, trEcoLowLoadEntry.Scroll, trEcoLowLoadExit.Scroll, trEcoLowSatuVolt.Scroll, trEcoLowVoltRec.Scroll, trEcoRPMRecovery.Scroll, trEcoRecovTime.Scroll, trEcoSetSpeed.Scroll, trEcoStepDownRate.Scroll, trEcoStepUpRate.Scroll,
            trEngDither.ValueChanged, trEngGSTrigger.Scroll, trEngLoadFact.ValueChanged, trEngPIDKd.ValueChanged, trEngPIDKi.ValueChanged, trEngPIDKp.ValueChanged, trEngSetSpeed.Scroll, trEngUnloadFact.ValueChanged,
            trGenDither.Scroll, trGenGSTrigger.Scroll, trGenLoadFact.Scroll, trGenPIDKd.Scroll, trGenPIDKi.Scroll, trGenPIDKp.Scroll, trGenSetSpeed.Scroll, trGenUnloadFact.Scroll,
            trInitFixPostn.Scroll, trInitLowSpd.Scroll, trInitLowSpdDelay.Scroll, trPIDOnTime.Scroll, trParaHigh.Scroll, trParaLow.Scroll, trPidTrigSpd.Scroll, trRampUpTime.Scroll, trRunSteps.Scroll,
            trStepDownRate.Scroll, trStepUpRate.Scroll, trkp.Scroll, trki.Scroll, trkd.Scroll
        Dim ud As NumericUpDown = Nothing, tr As TrackBar = Nothing
        If Not FindPair(sender, ud, tr) Then Exit Sub
        Dim value As Decimal = tr.Value / CDec(10 ^ ud.DecimalPlaces)
        If value >= ud.Minimum And value <= ud.Maximum Then ud.Value = value
    End Sub

    ''' <summary>
    ''' Controls(1) is the box's text field: an emptied field is refilled from its value.
    ''' </summary>
    Private Sub Govud_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles udActSpeed.Leave, udActSpeed1.Leave, udCrankBoost.Leave, udCrankBoost1.Leave, udDroop.Leave, udDroop1.Leave,
            udEcoLowLoadEntry.Leave, udEcoLowLoadExit.Leave, udEcoLowSatuVolt.Leave, udEcoLowVoltRec.Leave, udEcoRPMRecovery.Leave, udEcoRecovTime.Leave, udEcoSetSpeed.Leave, udEcoStepDownRate.Leave, udEcoStepUpRate.Leave, cbEcoIdle.Leave,
            udEngDither.Leave, udEngGSTrigger.Leave, udEngLoadFact.Leave, udEngPIDKd.Leave, udEngPIDKi.Leave, udEngPIDKp.Leave, udEngSetSpeed.Leave, udEngUnloadFact.Leave,
            udGenDither.Leave, udGenGSTrigger.Leave, udGenLoadFact.Leave, udGenPIDKd.Leave, udGenPIDKi.Leave, udGenPIDKp.Leave, udGenSetSpeed.Leave, udGenUnloadFact.Leave,
            udInitLowSpd.Leave, udInitLowSpdDelay.Leave, udPIDOnTime.Leave, udParaHigh.Leave, udParaLow.Leave, udPidTrigSpd.Leave, udRampUpTime.Leave, udRunSteps.Leave, udStepDownRate.Leave, udStepUpRate.Leave
        Dim ud As NumericUpDown = CType(sender, NumericUpDown)
        If ud.Controls(1).Text = "" Then ud.Controls(1).Text = ud.Value.ToString()
    End Sub

    ''' <summary>
    ''' Digits, backspace and Enter only (frmEngine's udTimer_KeyPress).
    ''' </summary>
    Private Sub Govud_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles udActSpeed.KeyPress, udActSpeed1.KeyPress, udCrankBoost.KeyPress, udCrankBoost1.KeyPress, udDroop.KeyPress, udDroop1.KeyPress,
            udEcoLowLoadEntry.KeyPress, udEcoLowLoadExit.KeyPress, udEcoLowSatuVolt.KeyPress, udEcoLowVoltRec.KeyPress, udEcoRPMRecovery.KeyPress, udEcoRecovTime.KeyPress, udEcoSetSpeed.KeyPress, udEcoStepDownRate.KeyPress, udEcoStepUpRate.KeyPress, cbEcoIdle.KeyPress,
            udEngDither.KeyPress, udEngLoadFact.KeyPress, udEngPIDKd.KeyPress, udEngPIDKi.KeyPress, udEngPIDKp.KeyPress, udEngSetSpeed.KeyPress, udEngUnloadFact.KeyPress,
            udGenDither.KeyPress, udGenLoadFact.KeyPress, udGenPIDKd.KeyPress, udGenPIDKi.KeyPress, udGenPIDKp.KeyPress, udGenSetSpeed.KeyPress, udGenUnloadFact.KeyPress,
            udInitFixPostn.KeyPress, udInitLowSpd.KeyPress, udInitLowSpdDelay.KeyPress, udPidTrigSpd.KeyPress, udRampUpTime.KeyPress, udRunSteps.KeyPress, udStepDownRate.KeyPress, udStepUpRate.KeyPress
        Dim c As Integer = Asc(e.KeyChar)
        If c <> 8 And c <> 13 And (c < 48 Or c > 57) Then e.KeyChar = ChrW(0)
    End Sub

    Private Sub Govcb_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles cbActDir.SelectedIndexChanged, cbGovActApp.SelectedIndexChanged, cbGovMode.SelectedIndexChanged, cbSetSpeedSel.SelectedIndexChanged, cbSetSpeedSel1.SelectedIndexChanged, chEcoVarSpeed.CheckedChanged, udDroop.ValueChanged
        frmGovernorSaveChanges()
    End Sub

    ''' <summary>
    ''' The cold-switch angle is set only while the cold switch is enabled.
    ''' </summary>
    Private Sub chColdSwEn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chColdSwEn.CheckedChanged
        udColdSwAngle.Enabled = chColdSwEn.Checked
        trColdSwAngle.Enabled = chColdSwEn.Checked
        frmGovernorSaveChanges()
    End Sub

    ''' <summary>
    ''' The generator panel takes the focus under the mouse, so the wheel scrolls it.
    ''' </summary>
    Private Sub pGen1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles pGen1.MouseEnter
        pGen1.Focus()
    End Sub

    ''' <summary>
    ''' Speed/load table cells take digits only (the 400 floor is checked when the table is
    ''' validated); Enter moves to the next cell of the row.
    ''' </summary>
    Private Sub tbRpmLoad_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tbRpmLoadx1.KeyPress, tbRpmLoadx2.KeyPress, tbRpmLoadx3.KeyPress, tbRpmLoadx4.KeyPress, tbRpmLoadx5.KeyPress, tbRpmLoadx6.KeyPress, tbRpmLoadx7.KeyPress, tbRpmLoadx8.KeyPress, tbRpmLoadx9.KeyPress, tbRpmLoadx10.KeyPress, tbRpmLoadx11.KeyPress,
            tbRpmLoady1.KeyPress, tbRpmLoady2.KeyPress, tbRpmLoady3.KeyPress, tbRpmLoady4.KeyPress, tbRpmLoady5.KeyPress, tbRpmLoady6.KeyPress, tbRpmLoady7.KeyPress, tbRpmLoady8.KeyPress, tbRpmLoady9.KeyPress, tbRpmLoady10.KeyPress, tbRpmLoady11.KeyPress
        Dim c As Integer = Asc(e.KeyChar)
        If c = 13 Then
            Dim row As TextBox() = If(Array.IndexOf(tbRpmLoadx, sender) >= 0, tbRpmLoadx, tbRpmLoady)
            Dim index As Integer = Array.IndexOf(row, sender)
            If index < row.Length - 1 Then row(index + 1).Focus()
            e.Handled = True
        ElseIf c <> 8 And (c < 48 Or c > 57) Then
            MessageBox.Show("Please enter numeric value")
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub tbRpmLoad_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbRpmLoadx1.Leave, tbRpmLoadx2.Leave, tbRpmLoadx3.Leave, tbRpmLoadx4.Leave, tbRpmLoadx5.Leave, tbRpmLoadx6.Leave, tbRpmLoadx7.Leave, tbRpmLoadx8.Leave, tbRpmLoadx9.Leave, tbRpmLoadx10.Leave, tbRpmLoadx11.Leave,
            tbRpmLoady1.Leave, tbRpmLoady2.Leave, tbRpmLoady3.Leave, tbRpmLoady4.Leave, tbRpmLoady5.Leave, tbRpmLoady6.Leave, tbRpmLoady7.Leave, tbRpmLoady8.Leave, tbRpmLoady9.Leave, tbRpmLoady10.Leave, tbRpmLoady11.Leave
        ' An emptied speed cell takes the 400 floor of the table check, an emptied load cell 0.
        Dim tb As TextBox = CType(sender, TextBox)
        If tb.Text.Trim() = "" Then tb.Text = If(Array.IndexOf(tbRpmLoadx, sender) >= 0, "400", "0")
    End Sub

    Private Sub tbRpmLoad_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbRpmLoadx1.TextChanged, tbRpmLoadx2.TextChanged, tbRpmLoadx3.TextChanged, tbRpmLoadx4.TextChanged, tbRpmLoadx5.TextChanged, tbRpmLoadx6.TextChanged, tbRpmLoadx7.TextChanged, tbRpmLoadx8.TextChanged, tbRpmLoadx9.TextChanged, tbRpmLoadx10.TextChanged, tbRpmLoadx11.TextChanged,
            tbRpmLoady1.TextChanged, tbRpmLoady2.TextChanged, tbRpmLoady3.TextChanged, tbRpmLoady4.TextChanged, tbRpmLoady5.TextChanged, tbRpmLoady6.TextChanged, tbRpmLoady7.TextChanged, tbRpmLoady8.TextChanged, tbRpmLoady9.TextChanged, tbRpmLoady10.TextChanged, tbRpmLoady11.TextChanged
        frmGovernorSaveChanges()
    End Sub

End Class
