' Keeps the generator setting spin boxes and their track bars showing the same value, and keeps
' the four voltage thresholds in order. Load builds two parallel arrays, Genud and Gentr, whose
' matching positions pair a spin box with its bar; Genud_Leave uses that pairing to refill a
' cleared box. Each ValueChanged handler copies the spin value to its bar and, once
' f_frmGenerator1_init_complete is set, sets frmMain.f_save_changes. Each Scroll handler writes
' the bar value back into the spin box, so dragging goes through the same ValueChanged rules.
Imports System.Math
Partial Public Class frmGenerator
    Inherits System.Windows.Forms.Form

    ' mono raises Load again each time this screen gets a new handle (every placing in lbMain);
    ' .NET raises it once, so later placings skip it.
    Private f_load_raised As Boolean
    ''' <summary>
    ''' The flag is set before MyBase.OnLoad, which raises Load, so frmGenerator1_Load and the array
    ''' building run at most once per form instance.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If f_load_raised Then Exit Sub
        f_load_raised = True
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Genud and Gentr must keep the same length and order: Genud_Leave finds a box's position in
    ''' Genud and reads Gentr at that same position, and it treats positions 6 to 9 (udUFShutTh,
    ''' udUFWarTh, udOFShutTh, udOFWarTh) as tenths of a hertz.
    ''' </summary>
    Private Sub frmGenerator1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cbPoles.SelectedIndex = 1 '***changed 15-4-14

        'each field in a track bar must have a numericupdown behind it.
        Genud = New System.Windows.Forms.NumericUpDown() {udLoadVolt, udLoadFreq, _
                               udUVShutTh, udUVWarTh, udOVShutTh, udOVWarTh, _
                               udUFShutTh, udUFWarTh, udOFShutTh, udOFWarTh, _
                               udCTPri, _
                               udOCTh, udOCDelay, _
                               udLoadUnbalTh, udLoadUnbalDelay, _
                               udLoadMonTh, udLoadMonTh1, _
                               udOLDelay, udOLDelay1, udLoadUnbalTh11, _
                               udLoadUnbalDelay11, _
                               udDGIdleRunThresh, udDGIdleRunDelay _
                               }

        'each field in a numericupdown must have a track bar.
        Gentr = New System.Windows.Forms.TrackBar() {trLoadVolt, trLoadFreq, _
                               trUVShutTh, trUVWarTh, trOVShutTh, trOVWarTh, _
                               trUFShutTh, trUFWarTh, trOFShutTh, trOFWarTh, _
                               trCTPri, _
                               trOCTh, trOCDelay, _
                               trLoadUnbalTh, trLoadUnbalDelay, _
                               trLoadMonTh, trLoadMonTh1, _
                               trOLDelay, trOLDelay1, trLoadUnbalTh11, _
                               trLoadUnbalDelay11, _
                               trDGIdleRunThresh, trDGIdleRunDelay _
                               }
    End Sub

    'all of udandtrackbar on Genset
    Private Sub Genud_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLoadVolt.Leave, udLoadFreq.Leave _
    , udUVShutTh.Leave, udUVWarTh.Leave, udOVShutTh.Leave, udOVWarTh.Leave _
    , udUFShutTh.Leave, udUFWarTh.Leave, udOFShutTh.Leave, udOFWarTh.Leave _
    , udCTPri.Leave, udOCTh.Leave, udOCDelay.Leave _
    , udLoadUnbalTh.Leave, udLoadUnbalDelay.Leave, udLoadMonTh.Leave, udNominalFreq.Leave, udNominalVoltage.Leave _
    , udOLDelay.Leave, udLoadMonTh1.Leave, udOLDelay1.Leave, udLoadUnbalTh11.Leave, udLoadUnbalDelay11.Leave _
    , udDGIdleRunDelay.Leave, udDGIdleRunThresh.Leave

        ' i stays -1 when the sender is not in Genud.
        Dim i As Integer = -1
        For j As Integer = 0 To Genud.GetUpperBound(0)
            If sender Is Genud(j) Then
                i = j
                Exit For
            End If
        Next
        ' udNominalFreq and udNominalVoltage are not in Genud; their own value is written back when cleared.
        If i < 0 Then
            Dim ud As System.Windows.Forms.NumericUpDown = CType(sender, System.Windows.Forms.NumericUpDown)
            ' The child at Controls(1) holds the text the box shows; Value still keeps the last
            ' value, so a cleared box gets that value back.
            If ud.Controls(1).Text = "" Then ud.Controls(1).Text = ud.Value.ToString()
            Exit Sub
        End If
        ' A cleared box in Genud is refilled from its paired bar, not from its own Value.
        If Genud(i).Controls(1).Text = "" Then
            ' For example, a bar value of 495 at positions 6 to 9 is written as 49.5.
            If i = 6 Or i = 7 Or i = 8 Or i = 9 Then  'unit in 0.1 hz
                Genud(i).Controls(1).Text = Gentr(i).Value / 10
            Else
                Genud(i).Controls(1).Text = Gentr(i).Value
            End If
        End If
    End Sub


    ''' <summary>
    ''' Assigning the bar's Value does not raise Scroll, so this does not loop. The bar's range has
    ''' to cover the spin box's range for the assignment to succeed.
    ''' </summary>
    Private Sub udLoadVolt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLoadVolt.ValueChanged
        trLoadVolt.Value = udLoadVolt.Value
        ' The init flag keeps values loaded at start-up from marking the settings as unsaved.
        If f_frmGenerator1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub udLoadFreq_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLoadFreq.ValueChanged
        trLoadFreq.Value = udLoadFreq.Value
        If f_frmGenerator1_init_complete Then frmMain.f_save_changes = True
    End Sub
 
    ''' <summary>
    ''' Setting the spin box raises udLoadVolt_ValueChanged, which writes the same value back to the
    ''' bar and marks the change.
    ''' </summary>
    Private Sub trLoadVolt_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trLoadVolt.Scroll
        udLoadVolt.Value = trLoadVolt.Value
    End Sub

    Private Sub trLoadFreq_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trLoadFreq.Scroll
        udLoadFreq.Value = trLoadFreq.Value
    End Sub

    ''' <summary>
    ''' Keeps UV shutdown below UV warning by at least 1, and below OV shutdown by at least 5. Each
    ''' assignment here re-enters the other threshold handler before this one finishes. For example,
    ''' with UV warning 195 and UV shutdown raised to 200, the warning becomes 201.
    ''' </summary>
    Private Sub udUVShutTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udUVShutTh.ValueChanged
        If udUVShutTh.Value >= udOVShutTh.Value Then
            udOVShutTh.Value = udUVShutTh.Value + 5
        End If
        ' This test is > rather than >=, so an OV warning equal to UV shutdown is left as it is.
        If udUVShutTh.Value > udOVWarTh.Value Then
            udOVWarTh.Value = udUVShutTh.Value + 5
        End If
        If udUVShutTh.Value >= udUVWarTh.Value Then
            udUVWarTh.Value = udUVShutTh.Value + 1
        End If

        trUVShutTh.Value = udUVShutTh.Value
        If f_frmGenerator1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub udUVWarTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udUVWarTh.ValueChanged

        ' Lowering the warning to or below the shutdown value drags the shutdown down to warning -
        ' 1.
        If udUVWarTh.Value <= udUVShutTh.Value Then
            udUVShutTh.Value = udUVWarTh.Value - 1
        End If
        If udUVWarTh.Value > udOVShutTh.Value Then
            udOVShutTh.Value = udUVWarTh.Value + 5
        End If
        If udUVWarTh.Value >= udOVWarTh.Value Then
            udOVWarTh.Value = udUVWarTh.Value + 5
        End If
        trUVWarTh.Value = udUVWarTh.Value
        If f_frmGenerator1_init_complete Then frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Lowering OV shutdown below either UV threshold pushes that threshold down to 5 under it. The
    ''' OV warning is held at least 1 below OV shutdown.
    ''' </summary>
    Private Sub udOVShutTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udOVShutTh.ValueChanged
        If udOVShutTh.Value < udUVShutTh.Value Then
            udUVShutTh.Value = udOVShutTh.Value - 5
        End If
        If udOVShutTh.Value < udUVWarTh.Value Then
            udUVWarTh.Value = udOVShutTh.Value - 5
        End If
        If udOVShutTh.Value <= udOVWarTh.Value Then
            udOVWarTh.Value = udOVShutTh.Value - 1
        End If
        trOVShutTh.Value = udOVShutTh.Value
        If f_frmGenerator1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub udOVWarTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udOVWarTh.ValueChanged
        ' These tests use <=, so an OV warning equal to a UV threshold also pushes that threshold
        ' down by 5.
        If udOVWarTh.Value <= udUVShutTh.Value Then
            udUVShutTh.Value = udOVWarTh.Value - 5
        End If
        If udOVWarTh.Value <= udUVWarTh.Value Then
            udUVWarTh.Value = udOVWarTh.Value - 5
        End If
        ' The OV warning must stay under OV shutdown, so shutdown is raised to warning + 1.
        If udOVWarTh.Value >= udOVShutTh.Value Then
            udOVShutTh.Value = udOVWarTh.Value + 1
        End If


        trOVWarTh.Value = udOVWarTh.Value

        If f_frmGenerator1_init_complete Then frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' The threshold bars route through the spin boxes so the ordering rules also apply while
    ''' dragging.
    ''' </summary>
    Private Sub trUVShutTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trUVShutTh.Scroll
        udUVShutTh.Value = trUVShutTh.Value
    End Sub

    Private Sub trUVWarTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trUVWarTh.Scroll
        udUVWarTh.Value = trUVWarTh.Value
    End Sub

    Private Sub trOVShutTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trOVShutTh.Scroll
        udOVShutTh.Value = trOVShutTh.Value
    End Sub

    Private Sub trOVWarTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trOVWarTh.Scroll
        udOVWarTh.Value = trOVWarTh.Value
    End Sub


End Class
