' Keeps each numeric up-down box on the governor form in step with its paired track bar. It also
' flags unsaved changes on the main form, but only once the form's init-complete flag is set. The
' load handler builds parallel arrays of controls, so a shared handler can find the sender's
' position in one array and update the control at that position in the other. Most pairs copy
' values one-to-one. The GS trigger pairs scale by ten, so the bar holds tenths as whole steps.
' The generator and engine handlers skip their first call using flags shared between several
' handlers.
Imports System.IO.Ports
Imports System.Management
Partial Public Class frmGovernor1
    Inherits System.Windows.Forms.Form

    Private Sub frmGovernor1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The up-down and track bar arrays are parallel: entry i of one is the partner of entry i
        ' of the other, so reordering one without the other links the wrong controls. The GS
        ' trigger sits at index 5 in both.
        EngPIDud = New NumericUpDown() {udEngSetSpeed, udEngPIDKp, udEngPIDKd, udEngPIDKi, udEngDither, udEngGSTrigger, udEngLoadFact, udEngUnloadFact}
        EngPIDtr = New TrackBar() {trEngSetSpeed, trEngPIDKp, trEngPIDKd, trEngPIDKi, trEngDither, trEngGSTrigger, trEngLoadFact, trEngUnloadFact}

        GenPIDud = New NumericUpDown() {udGenSetSpeed, udGenPIDKp, udGenPIDKd, udGenPIDKi, udGenDither, udGenGSTrigger, udGenLoadFact, udGenUnloadFact}
        GenPIDtr = New TrackBar() {trGenSetSpeed, trGenPIDKp, trGenPIDKd, trGenPIDKi, trGenDither, trGenGSTrigger, trGenLoadFact, trGenUnloadFact}

        ' The same index pairing holds here, with cbEcoIdle at index 7 opposite trEcoIdle.
        Ecoud = New NumericUpDown() {udEcoSetSpeed, udEcoRPMRecovery, udEcoLowVoltRec, udEcoLowLoadEntry, udEcoLowLoadExit, udEcoRecovTime, udEcoLowSatuVolt, cbEcoIdle}
        Ecotr = New TrackBar() {trEcoSetSpeed, trEcoRPMRecovery, trEcoLowVoltRec, trEcoLowLoadEntry, trEcoLowLoadExit, trEcoRecovTime, trEcoLowSatuVolt, trEcoIdle}

        ' Eleven x boxes and eleven y boxes, paired by index.
        tbRpmLoadx = New TextBox() {tbRpmLoadx1, tbRpmLoadx2, tbRpmLoadx3, tbRpmLoadx4, tbRpmLoadx5, tbRpmLoadx6, tbRpmLoadx7, tbRpmLoadx8, tbRpmLoadx9, tbRpmLoadx10, tbRpmLoadx11}
        tbRpmLoady = New TextBox() {tbRpmLoady1, tbRpmLoady2, tbRpmLoady3, tbRpmLoady4, tbRpmLoady5, tbRpmLoady6, tbRpmLoady7, tbRpmLoady8, tbRpmLoady9, tbRpmLoady10, tbRpmLoady11}

    End Sub

#Region "FREQ CONTROL"

    Private Sub udActSpeed_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udActSpeed.ValueChanged
        ' Convert.ToInt32 rounds the decimal to the nearest integer, with halves going to even, so
        ' 12.5 becomes 12. A result outside the bar's Minimum to Maximum range makes the
        ' assignment throw.
        trActSpeed.Value = Convert.ToInt32(udActSpeed.Value)
        ' The flag is checked so that values written while the form loads are not reported as user
        ' changes.
        If f_frmGovernor1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trActSpeed_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trActSpeed.Scroll
        ' Setting the up-down's Value raises its ValueChanged, which writes the same number back
        ' to the bar.
        udActSpeed.Value = trActSpeed.Value
    End Sub
    Private Sub udActSpeed_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udActSpeed.Leave
        ' Controls(1) is the up-down's inner text box. If the user cleared it and left, the bar's
        ' value is put back so the box is not left blank.
        If udActSpeed.Controls(1).Text = "" Then udActSpeed.Controls(1).Text = trActSpeed.Value
    End Sub
    Private Sub cbActDir_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbActDir.SelectedIndexChanged
        If f_frmGovernor1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udCrankBoost_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCrankBoost.ValueChanged
        trCrankBoost.Value = Convert.ToInt32(udCrankBoost.Value)
        If f_frmGovernor1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trCrankBoost_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCrankBoost.Scroll
        udCrankBoost.Value = trCrankBoost.Value
    End Sub
    Private Sub udCrankBoost_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCrankBoost.Leave
        If udCrankBoost.Controls(1).Text = "" Then udCrankBoost.Controls(1).Text = trCrankBoost.Value
    End Sub

#End Region
#Region "GENERATOR"

    Private Sub GenPIDud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udGenSetSpeed.ValueChanged, udGenUnloadFact.ValueChanged, udGenPIDKp.ValueChanged, udGenPIDKi.ValueChanged, udGenPIDKd.ValueChanged, udGenLoadFact.ValueChanged, udGenDither.ValueChanged
        ' The first call is swallowed and the flag cleared. The same flag is used by the generator
        ' and engine GS trigger handlers, so whichever of these three runs first consumes it.
        If f_first_entry_genud Then
            f_first_entry_genud = False
            Exit Sub
        End If
        Dim objIndex As Integer
        ' Finds the sender by reference. Only controls from GenPIDud are listed in Handles, so the
        ' search locates one of them.
        For ix = 0 To GenPIDud.GetUpperBound(0)
            If sender Is GenPIDud(ix) Then
                objIndex = ix
                Exit For
            End If
        Next
        ' Values copy one-to-one here, because the GS trigger, which needs scaling, has its own
        ' handler.
        GenPidtr(objIndex).Value = Convert.ToInt32(GenPIDud(objIndex).Value)
        If f_frmGovernor1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub GenGSTrigger_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udGenGSTrigger.ValueChanged
        If f_first_entry_genud Then
            f_first_entry_genud = False
            Exit Sub
        End If
        Dim objIndex As Decimal
        For ix = 0 To GenPIDud.GetUpperBound(0)
            If sender Is GenPIDud(ix) Then
                objIndex = ix
                Exit For
            End If
        Next
        ' The bar holds ten times the up-down value, for example 2.5 becomes 25.
        GenPIDtr(objIndex).Value = (GenPIDud(objIndex).Value * 10D)
        If f_frmGovernor1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub EngGSTrigger_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEngGSTrigger.ValueChanged
        If f_first_entry_genud Then
            f_first_entry_genud = False
            Exit Sub
        End If
        Dim objIndex As Decimal
        For ix = 0 To EngPIDud.GetUpperBound(0)
            If sender Is EngPIDud(ix) Then
                objIndex = ix
                Exit For
            End If
        Next
        ' This is the engine equivalent of the generator scaling: 1.2 in the box sets the bar to
        ' 12.
        EngPIDtr(objIndex).Value = (EngPIDud(objIndex).Value * 10D)
        If f_frmGovernor1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Uses its own first-entry flag, shared with both GS trigger bar handlers.
    ''' </summary>
    Private Sub GenPIDtr_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trGenSetSpeed.Scroll, trGenPIDKp.Scroll, trGenPIDKi.Scroll, trGenPIDKd.Scroll, trGenDither.Scroll, trGenLoadFact.Scroll, trGenUnloadFact.Scroll
        If f_first_entry_gentr Then
            f_first_entry_gentr = False
            Exit Sub
        End If
        Dim objIndex As Integer
        For ix = 0 To GenPIDtr.GetUpperBound(0)
            If sender Is GenPIDtr(ix) Then
                objIndex = ix
                Exit For
            End If
        Next
        ' Writing the up-down raises GenPIDud_ValueChanged, which sets this bar to the same value.
        GenPIDud(objIndex).Value = GenPIDtr(objIndex).Value
    End Sub
    Private Sub GenGSTrigger_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trGenGSTrigger.Scroll
        If f_first_entry_gentr Then
            f_first_entry_gentr = False
            Exit Sub
        End If
        Dim objIndex As Decimal
        For ix = 0 To GenPIDtr.GetUpperBound(0)
            If sender Is GenPIDtr(ix) Then
                objIndex = ix
                Exit For
            End If
        Next
        ' This reverses the times-ten scaling, so a bar at 25 gives 2.5 in the up-down.
        GenPIDud(objIndex).Value = GenPIDtr(objIndex).Value / 10
    End Sub
    ''' <summary>
    ''' This handles the bar's ValueChanged rather than Scroll, so it also runs when
    ''' EngGSTrigger_ValueChanged sets the bar. The value divided back by ten equals the box's
    ''' current value, so the box is not changed again.
    ''' </summary>
    Private Sub EngGSTrigger_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trEngGSTrigger.ValueChanged
        If f_first_entry_gentr Then
            f_first_entry_gentr = False
            Exit Sub
        End If
        Dim objIndex As Decimal
        For ix = 0 To EngPIDtr.GetUpperBound(0)
            If sender Is EngPIDtr(ix) Then
                objIndex = ix
                Exit For
            End If
        Next
        ' For example, a bar at 37 sets the up-down to 3.7.
        EngPIDud(objIndex).Value = EngPIDtr(objIndex).Value / 10
    End Sub
#End Region

End Class
