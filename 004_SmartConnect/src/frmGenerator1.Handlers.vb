''' <summary>
''' Load and event handlers of the generator screen: each up-down and its track bar move together, an
''' emptied up-down is refilled from its track bar, the enable boxes enable their thresholds. Pattern:
''' 002_SmartConfig's frmGenerator.
''' </summary>
Partial Public Class frmGenerator1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Genud and Gentr are paired by position, the up-down at index i with the track bar at index
    ''' i, so both lists must keep the same order and length; both stay Nothing until this runs.
    ''' </summary>
    Private Sub frmGenerator1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Genud = New NumericUpDown() {udLoadVolt, udLoadFreq, udUVShutTh, udUVWarTh, udOVShutTh, udOVWarTh, udUFShutTh, udUFWarTh, udOFShutTh, udOFWarTh, udCTPri, udOCTh, udOCDelay, udLoadUnbalTh, udLoadUnbalDelay, udLoadMonTh, udOLDelay, udFLRate, udGenRate}
        Gentr = New TrackBar() {trLoadVolt, trLoadFreq, trUVShutTh, trUVWarTh, trOVShutTh, trOVWarTh, trUFShutTh, trUFWarTh, trOFShutTh, trOFWarTh, trCTPri, trOCTh, trOCDelay, trLoadUnbalTh, trLoadUnbalDelay, trLoadMonTh, trOLDelay, trFLRate, trGenRate}
    End Sub

    Private Sub MarkChanged()
        ' frmMain.f_save_changes makes New, Open and Read offer to save first; edits made before
        ' f_frmGenerator1_init_complete is set do not count.
        If f_frmGenerator1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub Genud_ValueChanged(sender As Object, e As EventArgs) Handles udCTPri.ValueChanged, udFLRate.ValueChanged, udGenRate.ValueChanged, udLoadFreq.ValueChanged, udLoadMonTh.ValueChanged, udLoadVolt.ValueChanged, udOCDelay.ValueChanged, udOCTh.ValueChanged, udOFShutTh.ValueChanged, udOFWarTh.ValueChanged, udOLDelay.ValueChanged, udOVShutTh.ValueChanged, udOVWarTh.ValueChanged, udUFShutTh.ValueChanged, udUFWarTh.ValueChanged, udUVShutTh.ValueChanged, udUVWarTh.ValueChanged
        If Genud Is Nothing Then Exit Sub
        ' The sender's position in Genud picks its bar. A value outside the bar's Minimum to
        ' Maximum leaves the bar unmoved, as TrackBar.Value throws there; inside it CInt rounds
        ' half to even, so 12.5 moves the bar to 12.
        Dim i As Integer = Array.IndexOf(Genud, sender)
        ' The range check keeps mono's early ValueChanged (inside InitializeComponent) harmless.
        If Genud(i).Value >= Gentr(i).Minimum And Genud(i).Value <= Gentr(i).Maximum Then Gentr(i).Value = CInt(Genud(i).Value)
        MarkChanged()
    End Sub

    Private Sub Gentr_Scroll(sender As Object, e As EventArgs) Handles trCTPri.Scroll, trFLRate.Scroll, trGenRate.Scroll, trLoadFreq.Scroll, trLoadMonTh.Scroll, trLoadVolt.Scroll, trOCDelay.Scroll, trOCTh.Scroll, trOFShutTh.Scroll, trOFWarTh.Scroll, trOLDelay.Scroll, trOVShutTh.Scroll, trOVWarTh.Scroll, trUFShutTh.Scroll, trUFWarTh.Scroll, trUVShutTh.Scroll, trUVWarTh.Scroll
        ' Scroll comes only from the user moving the bar, not from Genud_ValueChanged setting it,
        ' so the pair does not echo; writing the up-down raises its ValueChanged, which marks the
        ' change.
        Dim i As Integer = Array.IndexOf(Gentr, sender)
        Genud(i).Value = Gentr(i).Value
    End Sub

    Private Sub Genud_Leave(sender As Object, e As EventArgs) Handles udCTPri.Leave, udLoadFreq.Leave, udLoadMonTh.Leave, udLoadUnbalDelay.Leave, udLoadUnbalTh.Leave, udLoadVolt.Leave, udOCDelay.Leave, udOCTh.Leave, udOFShutTh.Leave, udOFWarTh.Leave, udOLDelay.Leave, udOVShutTh.Leave, udOVWarTh.Leave, udUFShutTh.Leave, udUFWarTh.Leave, udUVShutTh.Leave, udUVWarTh.Leave
        Dim i As Integer = Array.IndexOf(Genud, sender)
        ' Controls(1) is the up-down's edit box; an emptied one gets the paired bar's value, so a
        ' cleared box whose bar sits at 50 shows 50 again.
        If Genud(i).Controls(1).Text = "" Then Genud(i).Controls(1).Text = Gentr(i).Value.ToString()
    End Sub

    Private Sub Protection_CheckedChanged(sender As Object, e As EventArgs) Handles chOFShut.CheckedChanged, chOFWar.CheckedChanged, chOVShut.CheckedChanged, chOVWar.CheckedChanged, chUFShut.CheckedChanged, chUFWar.CheckedChanged, chUVShut.CheckedChanged, chUVWar.CheckedChanged
        Dim box As CheckBox = CType(sender, CheckBox)
        ' chUVShut enables udUVShutTh and trUVShutTh, and so on.
        Dim i As Integer = Array.IndexOf(Genud, Controls.Find("ud" & box.Name.Substring(2) & "Th", True).FirstOrDefault())
        ' When no up-down matches the built name, FirstOrDefault gives Nothing, IndexOf returns -1
        ' and only the change is marked.
        If i >= 0 Then
            Genud(i).Enabled = box.Checked
            Gentr(i).Enabled = box.Checked
        End If
        MarkChanged()
    End Sub

    Private Sub Selection_Changed(sender As Object, e As EventArgs) Handles cbACSys.SelectedIndexChanged, cbOCAction.SelectedIndexChanged, cbOLAction.SelectedIndexChanged, cbPoles.SelectedIndexChanged
        MarkChanged()
    End Sub

    Private Sub rbAltFit_CheckedChanged(sender As Object, e As EventArgs) Handles rbAltFitYes.CheckedChanged, rbAltFitNo.CheckedChanged
        ' Without an alternator the AC system cannot be chosen.
        If f_frmGenerator1_init_complete Then
            ' Both radio buttons raise this, but only rbAltFitYes.Checked decides the result;
            ' before init completes nothing changes.
            cbACSys.Enabled = rbAltFitYes.Checked
            frmMain.f_save_changes = True
        End If
    End Sub
End Class
