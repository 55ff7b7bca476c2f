' Holds the governor settings form. On load it collects the speed/load curve text boxes into two
' parallel arrays, so point n sits at index n-1 in both. A checkbox turns the PID gain and
' current-threshold controls on or off as a group. It marks the main form as having unsaved
' changes only after this form's init-complete flag is set.
Partial Public Class frmGovernor
    Inherits System.Windows.Forms.Form

#Region "VARIABLES"
#End Region

    ''' <summary>
    ''' Gathers the eleven points of the speed/load curve, which the model modules read and write
    ''' by index.
    ''' </summary>
    Private Sub frmGovernor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The arrays exist only after Load runs, so nothing may index them before then; x and y at
        ' the same index make one curve point.
        tbRpmLoadx = New TextBox() {tbRpmLoadx1, tbRpmLoadx2, tbRpmLoadx3, tbRpmLoadx4, tbRpmLoadx5, tbRpmLoadx6, tbRpmLoadx7, tbRpmLoadx8, tbRpmLoadx9, tbRpmLoadx10, tbRpmLoadx11}
        tbRpmLoady = New TextBox() {tbRpmLoady1, tbRpmLoady2, tbRpmLoady3, tbRpmLoady4, tbRpmLoady5, tbRpmLoady6, tbRpmLoady7, tbRpmLoady8, tbRpmLoady9, tbRpmLoady10, tbRpmLoady11}
    End Sub

    Private Sub chNoLoadPIDGain_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chNoLoadPIDGain.CheckedChanged
        ' Each up-down control is paired with a trackbar, and all five pairs share the checkbox
        ' state.
        If chNoLoadPIDGain.Checked = False Then
            udkp.Enabled = False
            trkp.Enabled = False
            udki.Enabled = False
            trki.Enabled = False
            udkd.Enabled = False
            trkd.Enabled = False
            udCurrHTh.Enabled = False
            trCurrHTh.Enabled = False
            udCurrLTh.Enabled = False
            trCurrLTh.Enabled = False
        Else
            udkp.Enabled = True
            trkp.Enabled = True
            udki.Enabled = True
            trki.Enabled = True
            udkd.Enabled = True
            trkd.Enabled = True
            udCurrHTh.Enabled = True
            trCurrHTh.Enabled = True
            udCurrLTh.Enabled = True
            trCurrLTh.Enabled = True
        End If
        ' Toggles that happen before the init-complete flag is set, such as while settings are
        ' being filled in, leave the save flag untouched.
        If Me.f_frmGovernor1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

End Class
