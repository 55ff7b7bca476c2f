' Keeps the generator tab's spinners, sliders and enable checkboxes in step, and sets
' frmMain.f_save_changes on edits once f_frmGenerator1_init_complete is True. Each checkbox
' handler enables or disables one spinner and slider pair together. A spinner's ValueChanged
' handler copies its value onto its slider and sets the change flag. A slider's Scroll handler
' writes back to the spinner, so a drag runs slider, then spinner, then slider again. The four
' frequency thresholds are scaled by generatorFrequencyScale on their sliders and kept in strict
' order udUFShutTh < udUFWarTh < udOFWarTh < udOFShutTh; each push can cascade into the next
' handler.
Imports System.Windows.Forms
Imports SmartConfig.Globals

Partial Public Class frmGenerator
    Inherits System.Windows.Forms.Form

#Region "Data mambers"

    'TAB Generator


#End Region

#Region "Methods"

    ''' <summary>
    ''' Enables udUVShutTh and trUVShutTh only when the box is both checked and itself enabled, so a
    ''' checked but disabled box leaves the pair disabled. The handler runs only when Checked
    ''' changes, so changing the box's Enabled state alone does not re-evaluate the pair.
    ''' </summary>
    Private Sub chUVShut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chUVShut.CheckedChanged
        If chUVShut.Checked = True And chUVShut.Enabled = True Then
            udUVShutTh.Enabled = True
            trUVShutTh.Enabled = True
        Else
            udUVShutTh.Enabled = False
            trUVShutTh.Enabled = False
        End If
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            ' Before f_frmGenerator1_init_complete is True a toggle only changes enabled states.
            ' After that, every toggle marks unsaved settings, even one that restores an earlier
            ' state.
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Same enable rule as chUVShut_CheckedChanged, applied to udUVWarTh and trUVWarTh.
    ''' </summary>
    Private Sub chUVWar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chUVWar.CheckedChanged
        If chUVWar.Checked = True And chUVWar.Enabled = True Then
            udUVWarTh.Enabled = True
            trUVWarTh.Enabled = True
        Else
            udUVWarTh.Enabled = False
            trUVWarTh.Enabled = False
        End If
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Same enable rule, applied to udOVShutTh and trOVShutTh.
    ''' </summary>
    Private Sub chOVShut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chOVShut.CheckedChanged
        If chOVShut.Checked = True And chOVShut.Enabled = True Then
            udOVShutTh.Enabled = True
            trOVShutTh.Enabled = True
        Else
            udOVShutTh.Enabled = False
            trOVShutTh.Enabled = False
        End If
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same enable rule, applied to udOVWarTh and trOVWarTh.
    ''' </summary>
    Private Sub chOVWar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chOVWar.CheckedChanged
        If chOVWar.Checked = True And chOVWar.Enabled = True Then
            udOVWarTh.Enabled = True
            trOVWarTh.Enabled = True
        Else
            udOVWarTh.Enabled = False
            trOVWarTh.Enabled = False
        End If
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    'PROTECTION

    'UF protection ValueChanged

    Private Sub udUFShutTh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udUFShutTh.ValueChanged
        ' Keeps udUFShutTh strictly below udUFWarTh by moving the warning one unit above it.
        ' Example: with the warning at 49, entering 49 here sets the warning to 50. The warning's
        ' own handler then checks 50 against udOFWarTh and may push further up the chain.
        Try
            If udUFShutTh.Value >= udUFWarTh.Value Then
                udUFWarTh.Value = udUFShutTh.Value + 1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        End Try

        ' The slider holds the spinner value times generatorFrequencyScale, converted to Integer,
        ' so a scale of 10 turns 47.5 into 475. The slider's Minimum and Maximum must cover the
        ' scaled range of the spinner for this assignment to succeed.
        trUFShutTh.Value = udUFShutTh.Value * Me.generatorFrequencyScale
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub


    ''' <summary>
    ''' Sits in the middle of the order, so it checks both neighbours: it pushes udOFWarTh up when
    ''' raised onto it and pulls udUFShutTh down when lowered onto it.
    ''' </summary>
    Private Sub udUFWarTh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udUFWarTh.ValueChanged
        Try
            ' Example: udUFWarTh raised to 51 with udOFWarTh at 51 and udOFShutTh at 52 sets
            ' udOFWarTh to 52. That handler then raises udOFShutTh to 53.
            If udUFWarTh.Value >= udOFWarTh.Value Then
                udOFWarTh.Value = udUFWarTh.Value + 1
            End If

            ' When this change came from udUFShutTh's push, the new value is already one above it,
            ' so this branch stays idle and the chain does not bounce back.
            If udUFWarTh.Value <= udUFShutTh.Value Then
                udUFShutTh.Value = udUFWarTh.Value - 1
            End If

        Catch ex As Exception
            ' A push past a neighbour's Minimum or Maximum throws from NumericUpDown.Value.
            ' The message is shown, and the slider sync and change flag below still run.
            MessageBox.Show(ex.ToString())
        End Try

        trUFWarTh.Value = udUFWarTh.Value * Me.generatorFrequencyScale
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the udUFShutTh rule at the top end. Lowering the shutdown onto or under udOFWarTh
    ''' pulls the warning one unit below it, and udOFWarTh_ValueChanged can then pull udUFWarTh down
    ''' in turn.
    ''' </summary>
    Private Sub udOFShutTh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udOFShutTh.ValueChanged

        Try
            If udOFShutTh.Value <= udOFWarTh.Value Then
                udOFWarTh.Value = udOFShutTh.Value - 1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        End Try
        trOFShutTh.Value = udOFShutTh.Value * Me.generatorFrequencyScale
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub udOFWarTh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udOFWarTh.ValueChanged

        Try
            ' Raising the warning onto the shutdown limit pushes the shutdown one unit higher.
            ' When this handler was reached from udOFShutTh's pull, the warning is already one
            ' lower, so neither branch fires.
            If udOFWarTh.Value >= udOFShutTh.Value Then
                udOFShutTh.Value = udOFWarTh.Value + 1
            End If

            ' Lowering onto udUFWarTh pulls that warning down, which can pull udUFShutTh down too.
            ' Example: udUFShutTh 48, udUFWarTh 49, and udOFWarTh set to 49 gives udUFWarTh 48 and
            ' then udUFShutTh 47.
            If udOFWarTh.Value <= udUFWarTh.Value Then
                udUFWarTh.Value = udOFWarTh.Value - 1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        End Try

        trOFWarTh.Value = udOFWarTh.Value * Me.generatorFrequencyScale
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If


    End Sub

    ''' <summary>
    ''' Dividing the Integer slider position by generatorFrequencyScale restores the spinner's unit,
    ''' so 475 with a scale of 10 gives 47.5. Setting the spinner raises its ValueChanged when the
    ''' value differs, and that handler re-syncs the slider, applies the ordering pushes and sets
    ''' the change flag. This handler therefore does nothing else.
    ''' </summary>
    Private Sub trUFShutTh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trUFShutTh.Scroll
        udUFShutTh.Value = trUFShutTh.Value / Me.generatorFrequencyScale
    End Sub

    ''' <summary>
    ''' Same path as trUFShutTh_Scroll, so dragging this slider also moves its neighbours' spinners
    ''' and sliders when the order would break.
    ''' </summary>
    Private Sub trUFWarTh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trUFWarTh.Scroll
        udUFWarTh.Value = trUFWarTh.Value / Me.generatorFrequencyScale
    End Sub

    Private Sub trOFShutTh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trOFShutTh.Scroll
        udOFShutTh.Value = trOFShutTh.Value / Me.generatorFrequencyScale
    End Sub


    Private Sub trOFWarTh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trOFWarTh.Scroll
        udOFWarTh.Value = trOFWarTh.Value / Me.generatorFrequencyScale
    End Sub

    ''' <summary>
    ''' Same enable rule as the voltage boxes. A disabled spinner still has its value kept in order
    ''' by the neighbouring handlers, because they set Value directly.
    ''' </summary>
    Private Sub chUFShut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chUFShut.CheckedChanged
        If chUFShut.Checked = True And chUFShut.Enabled = True Then
            udUFShutTh.Enabled = True
            trUFShutTh.Enabled = True
        Else
            udUFShutTh.Enabled = False
            trUFShutTh.Enabled = False
        End If
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If


    End Sub

    Private Sub chUFWar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chUFWar.CheckedChanged
        If chUFWar.Checked = True And chUFWar.Enabled = True Then
            udUFWarTh.Enabled = True
            trUFWarTh.Enabled = True
        Else
            udUFWarTh.Enabled = False
            trUFWarTh.Enabled = False
        End If
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub chOFShut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chOFShut.CheckedChanged
        If chOFShut.Checked = True And chOFShut.Enabled = True Then
            udOFShutTh.Enabled = True
            trOFShutTh.Enabled = True
        Else
            udOFShutTh.Enabled = False
            trOFShutTh.Enabled = False
        End If
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub chOFWar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chOFWar.CheckedChanged
        If chOFWar.Checked = True And chOFWar.Enabled = True Then
            udOFWarTh.Enabled = True
            trOFWarTh.Enabled = True
        Else
            udOFWarTh.Enabled = False
            trOFWarTh.Enabled = False
        End If
        'update settings in Controler Parameters
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If


    End Sub

    'CURRENT TRANSFORMER PRIMARY parameter''
    Private Sub udCTPri_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udCTPri.ValueChanged

        ' The current, rate, load and delay pairs map one-to-one with no scale, so each slider's
        ' range must match its spinner's range. A fractional spinner value is rounded when it is
        ' stored in the Integer slider.
        trCTPri.Value = udCTPri.Value
        'update settings in Controler Parameters

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    'CURRENT TRANSFORMER PRIMARY parameter''
    Private Sub trCTPri_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trCTPri.Scroll
        ' Scroll is raised only by user movement of the slider. Setting the slider from
        ' udCTPri_ValueChanged therefore does not loop back into this handler.
        udCTPri.Value = trCTPri.Value
    End Sub

    ''' <summary>
    ''' Same one-to-one sync as udCTPri_ValueChanged, for the udFLRate and trFLRate pair.
    ''' </summary>
    Private Sub udFLRate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udFLRate.ValueChanged
        trFLRate.Value = udFLRate.Value

        'update settings in Controler Parameters

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trFLRate_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trFLRate.Scroll
        udFLRate.Value = trFLRate.Value

    End Sub

    ''' <summary>
    ''' No ordering is enforced between udOCTh and any other value; it is only mirrored onto trOCTh.
    ''' </summary>
    Private Sub udOCTh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udOCTh.ValueChanged
        trOCTh.Value = udOCTh.Value

        'update settings in Controler Parameters

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trOCTh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trOCTh.Scroll
        udOCTh.Value = trOCTh.Value

    End Sub

    ''' <summary>
    ''' Same one-to-one sync, for the udOCDelay and trOCDelay pair.
    ''' </summary>
    Private Sub udOCDelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udOCDelay.ValueChanged
        trOCDelay.Value = udOCDelay.Value

        'update settings in Controler Parameters

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub
    Private Sub trOCDelay_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trOCDelay.Scroll
        udOCDelay.Value = trOCDelay.Value

    End Sub
    'GEN RATE

    Private Sub udGenRate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udGenRate.ValueChanged
        ' Same one-to-one sync, for the udGenRate and trGenRate pair.
        trGenRate.Value = udGenRate.Value

        'update settings in Controler Parameters

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trGenRate_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trGenRate.Scroll
        udGenRate.Value = trGenRate.Value

    End Sub

    ''' <summary>
    ''' udLoadMonTh and udLoadMonTh1 are separate pairs, and no handler keeps them in any order
    ''' relative to each other.
    ''' </summary>
    Private Sub udLoadMonTh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udLoadMonTh.ValueChanged
        trLoadMonTh.Value = udLoadMonTh.Value

        'update settings in Controler Parameters

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trLoadMonTh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trLoadMonTh.Scroll
        udLoadMonTh.Value = trLoadMonTh.Value

    End Sub

    Private Sub udLoadMonTh1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udLoadMonTh1.ValueChanged
        trLoadMonTh1.Value = udLoadMonTh1.Value

        'update settings in Controler Parameters

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trLoadMonTh1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trLoadMonTh1.Scroll
        udLoadMonTh1.Value = trLoadMonTh1.Value

    End Sub

    ''' <summary>
    ''' udOLDelay and udOLDelay1 are likewise independent, each mirrored only onto its own slider.
    ''' </summary>
    Private Sub udOLDelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udOLDelay.ValueChanged
        trOLDelay.Value = udOLDelay.Value

        'update settings in Controler Parameters

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trOLDelay_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trOLDelay.Scroll
        udOLDelay.Value = trOLDelay.Value

    End Sub

    Private Sub udOLDelay1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udOLDelay1.ValueChanged
        trOLDelay1.Value = udOLDelay1.Value

        'update settings in Controler Parameters

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' As with the other Scroll handlers, the change flag is set by udOLDelay1_ValueChanged when
    ''' this write changes the spinner's value.
    ''' </summary>
    Private Sub trOLDelay1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles trOLDelay1.Scroll
        udOLDelay1.Value = trOLDelay1.Value

    End Sub
#End Region

End Class
