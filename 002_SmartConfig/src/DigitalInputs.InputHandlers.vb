Partial Public Class DigitalInputs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every row's source handler passes its own controls to the shared routine in the same order:
    ''' source, name, polarity, action, activation, delay. A new row must keep that order.
    ''' </summary>
    Private Sub cbDIASource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIASource.SelectedIndexChanged
        ' The routine gets the row's controls only as arguments and is not given sender. Passing a
        ' control from another row here would make it act on that row instead.
        cbDISources_SelectedIndexChanged(cbDIASource, tbDIAName, cbDIAPolarity, cbDIAAction, cbDIAActiv, udDIADelay)
    End Sub
    Private Sub cbDIBSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIBSource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbDIBSource, tbDIBName, cbDIBPolarity, cbDIBAction, cbDIBActiv, udDIBDelay)
    End Sub
    Private Sub cbDICSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDICSource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbDICSource, tbDICName, cbDICPolarity, cbDICAction, cbDICActiv, udDICDelay)
    End Sub
    Private Sub cbDIDSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIDSource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbDIDSource, tbDIDName, cbDIDPolarity, cbDIDAction, cbDIDActiv, udDIDDelay)
    End Sub
    Private Sub cbDIESource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIESource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbDIESource, tbDIEName, cbDIEPolarity, cbDIEAction, cbDIEActiv, udDIEDelay)
    End Sub
    Private Sub cbDI2FSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI2FSource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbDI2FSource, tbDI2FName, cbDI2FPolarity, cbDI2FAction, cbDI2FActiv, udDI2FDelay)
    End Sub
    Private Sub cbDI2GSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI2GSource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbDI2GSource, tbDI2GName, cbDI2GPolarity, cbDI2GAction, cbDI2GActiv, udDI2GDelay)
    End Sub
    Private Sub cbDI2HSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI2HSource.SelectedIndexChanged
        ' Row order A to E, then 2F to 2I, matches the order of the arrays built in
        ' DigitalInputs_Load. These handlers name their controls directly, though, and do not go
        ' through those arrays.
        cbDISources_SelectedIndexChanged(cbDI2HSource, tbDI2HName, cbDI2HPolarity, cbDI2HAction, cbDI2HActiv, udDI2HDelay)
    End Sub
    Private Sub cbDI2ISource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI2ISource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbDI2ISource, tbDI2IName, cbDI2IPolarity, cbDI2IAction, cbDI2IActiv, udDI2IDelay)
    End Sub
    ''' <summary>
    ''' Polarity changes mark unsaved work only after initialisation, so filling the boxes does not
    ''' raise the flag.
    ''' </summary>
    Private Sub cbDIAPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIAPolarity.SelectedIndexChanged
        ' f_DigitalInputs_init_complete is one form-wide flag tested on each change. These
        ' handlers only ever set frmMain.f_save_changes to True and never set it back to False.
        If f_DigitalInputs_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIBPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIBPolarity.SelectedIndexChanged
        If f_DigitalInputs_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDICPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDICPolarity.SelectedIndexChanged
        ' Comparing with True gives the same result as testing the flag directly, as the name,
        ' action and activation handlers of rows A to E do.
        If f_DigitalInputs_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIDPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIDPolarity.SelectedIndexChanged
        If f_DigitalInputs_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIEPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIEPolarity.SelectedIndexChanged
        If f_DigitalInputs_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDI2FPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI2FPolarity.SelectedIndexChanged
        If f_DigitalInputs_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDI2GPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI2GPolarity.SelectedIndexChanged
        If f_DigitalInputs_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDI2HPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI2HPolarity.SelectedIndexChanged
        If f_DigitalInputs_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDI2IPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI2IPolarity.SelectedIndexChanged
        If f_DigitalInputs_init_complete = True Then
            ' There are nine polarity handlers, one per row from A to I. All nine read the same
            ' flag, so no row has an initialisation state of its own.
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Restricts input row names to space, digits 0-9 and letters A-Z and a-z. Backspace is let
    ''' through, and Enter is swallowed.
    ''' </summary>
    Private Sub tbDIxName_KeyPress(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                              Handles tbDIAName.KeyPress, tbDIBName.KeyPress, tbDICName.KeyPress, tbDIDName.KeyPress, tbDIEName.KeyPress, tbDI2FName.KeyPress, tbDI2GName.KeyPress, tbDI2HName.KeyPress, tbDI2IName.KeyPress

        ' Enter is code 13.
        If Asc(e.KeyChar) = 13 Then
            Dim index As Integer
            For index = 0 To tbDIxName.GetUpperBound(0)
                If sender Is tbDIxName(index) Then
                    Exit For
                End If
            Next
            ' Setting Handled keeps Enter from being typed into the box.
            e.Handled = True
        ElseIf (Asc(e.KeyChar) <> 8) And (Asc(e.KeyChar) <> 3) Then
            ' Codes outside the allowed ranges are rejected: below 32, 33-47, 58-64, 91-96 and
            ' above 122. For example, '-' (45) and '_' (95) are refused, while space (32) passes
            ' even though the message names only letters and digits.
            If (Asc(e.KeyChar) < 32) Or (Asc(e.KeyChar) > 32 And Asc(e.KeyChar) < 48) Or (Asc(e.KeyChar) > 57 And Asc(e.KeyChar) < 65) _
            Or (Asc(e.KeyChar) > 90 And Asc(e.KeyChar) < 97) Or Asc(e.KeyChar) > 122 Then
                ' Worked case: '@' is code 64, which falls in the 58-64 range, so the lowercased
                ' message "please enter alphanumeric characters viz. a-z, 0-9." appears and the
                ' key is dropped. 'Q' is 81 and passes untouched. Codes 8 and 3 skip this test
                ' entirely, and Enter never reaches it.
                MessageBox.Show("Please enter alphanumeric characters viz. A-Z, 0-9.".ToLower)
                ' Replacing the key with character 0 drops it, so the box text is unchanged.
                e.KeyChar = ChrW(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' A blank name is never kept; leaving the box empty restores the row's default label with its
    ''' letter.
    ''' </summary>
    Private Sub tbDIAName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIAName.Leave
        ' Only an exactly empty name is replaced. A name made only of spaces is kept, because
        ' space is an allowed key and the test compares against the empty string.
        If tbDIAName.Text = "" Then
            ' Assigning Text raises TextChanged. Once initialisation is complete, restoring the
            ' default therefore also marks the form as changed, through tbDIAName_TextChanged.
            tbDIAName.Text = "Auxiliary Input A"
        End If
    End Sub
    Private Sub tbDIBName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIBName.Leave
        If tbDIBName.Text = "" Then
            tbDIBName.Text = "Auxiliary Input B"
        End If
    End Sub
    Private Sub tbDICName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDICName.Leave
        If tbDICName.Text = "" Then
            tbDICName.Text = "Auxiliary Input C"
        End If
    End Sub
    Private Sub tbDIDName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIDName.Leave
        If tbDIDName.Text = "" Then
            tbDIDName.Text = "Auxiliary Input D"
        End If
    End Sub
    Private Sub tbDIEName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIEName.Leave
        If tbDIEName.Text = "" Then
            tbDIEName.Text = "Auxiliary Input E"
        End If
    End Sub
    Private Sub tbDI2FName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDI2FName.Leave
        If tbDI2FName.Text = "" Then
            ' For rows F to I, the same TextChanged effect goes through
            ' cbDIxAction_SelectedIndexChanged, which handles their name boxes.
            tbDI2FName.Text = "Auxiliary Input F"
        End If
    End Sub
    Private Sub tbDI2GName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDI2GName.Leave
        If tbDI2GName.Text = "" Then
            tbDI2GName.Text = "Auxiliary Input G"
        End If
    End Sub
    Private Sub tbDI2HName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDI2HName.Leave
        If tbDI2HName.Text = "" Then
            ' Backspace passes the KeyPress filter, so a user can empty the box. This Leave
            ' handler keeps the name from being left blank.
            tbDI2HName.Text = "Auxiliary Input H"
        End If
    End Sub
    Private Sub tbDI2IName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDI2IName.Leave
        If tbDI2IName.Text = "" Then
            tbDI2IName.Text = "Auxiliary Input I"
        End If
    End Sub
    ''' <summary>
    ''' Shared Leave handler for all nine delay boxes.
    ''' </summary>
    Private Sub udActDelay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles udDIADelay.Leave, udDIBDelay.Leave, udDICDelay.Leave, udDIDDelay.Leave, udDIEDelay.Leave, udDI2FDelay.Leave, udDI2GDelay.Leave, udDI2HDelay.Leave, udDI2IDelay.Leave
        ' If the sender is not found in udActDelay, TimerIndex stays 0 and the first entry is
        ' checked instead.
        Dim TimerIndex As Integer
        ' The search compares references with Is, so it finds the exact control that lost focus.
        ' Leaving udDI2GDelay, the seventh entry built in DigitalInputs_Load, gives TimerIndex 6.
        For index As Integer = 0 To udActDelay.GetUpperBound(0)
            If sender Is udActDelay(index) Then
                TimerIndex = index
                ' Exit For stops at the first match. Each control appears once in the array, so
                ' the later entries need no comparison.
                Exit For
            End If
        Next

        ' Item(1) is used as the up-down's text entry part. A cleared entry is refilled with 1 so
        ' the box does not lose focus showing nothing.
        If udActDelay(TimerIndex).Controls.Item(1).Text = "".ToLower Then
            ' This handler leaves alone any text that is not empty, including a number outside the
            ' box's range.
            udActDelay(TimerIndex).Controls.Item(1).Text = "1"
        End If
    End Sub
    ''' <summary>
    ''' Rows A to E each have their own change handlers. Rows 2F to 2I share
    ''' cbDIxAction_SelectedIndexChanged instead.
    ''' </summary>
    Private Sub tbDIAName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIAName.TextChanged
        ' TextChanged fires on every keystroke, so a single typed character marks the work
        ' unsaved. Typing the old name back does not clear the flag.
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIAAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIAAction.SelectedIndexChanged
        ' Rows A to E each repeat this same pattern for name, action, activation and delay. A new
        ' row control needs its own handler or an entry in a shared Handles list.
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIAActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIAActiv.SelectedIndexChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' ValueChanged fires whenever Value changes, whether through the arrows or through typed text
    ''' the control accepts.
    ''' </summary>
    Private Sub udDIADelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDIADelay.ValueChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub tbDIBName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIBName.TextChanged
        ' Row B repeats row A's handlers one for one, and so do rows C to E.
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIBAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIBAction.SelectedIndexChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIBActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIBActiv.SelectedIndexChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udDIBDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDIBDelay.ValueChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub tbDICName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDICName.TextChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDICAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDICAction.SelectedIndexChanged
        ' For rows C to E as well, filling these boxes before initialisation finishes leaves
        ' frmMain.f_save_changes as it was.
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDICActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDICActiv.SelectedIndexChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udDICDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDICDelay.ValueChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub tbDIDName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIDName.TextChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIDAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIDAction.SelectedIndexChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIDActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIDActiv.SelectedIndexChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udDIDDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDIDDelay.ValueChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub tbDIEName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIEName.TextChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIEAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIEAction.SelectedIndexChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDIEActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIEActiv.SelectedIndexChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udDIEDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDIEDelay.ValueChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' One handler covers the action, name text, delay value and activation of rows 2F to 2I. Their
    ''' source and polarity boxes have separate handlers above.
    ''' </summary>
    Private Sub cbDIxAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDI2HAction.SelectedIndexChanged, tbDI2HName.TextChanged, udDI2HDelay.ValueChanged, cbDI2HActiv.SelectedIndexChanged, cbDI2FAction.SelectedIndexChanged, tbDI2FName.TextChanged, udDI2FDelay.ValueChanged, cbDI2FActiv.SelectedIndexChanged, cbDI2GAction.SelectedIndexChanged, tbDI2GName.TextChanged, udDI2GDelay.ValueChanged, cbDI2GActiv.SelectedIndexChanged, cbDI2IAction.SelectedIndexChanged, tbDI2IName.TextChanged, udDI2IDelay.ValueChanged, cbDI2IActiv.SelectedIndexChanged
        ' Sixteen events share this body, four for each of rows F to I. A new control in those
        ' rows is tracked only once its event is added to the Handles list. The handler does not
        ' inspect sender, so it cannot tell which control changed.
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Shared filter for all nine delay boxes.
    ''' </summary>
    Private Sub udTimer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
  Handles udDI2IDelay.KeyPress, udDI2HDelay.KeyPress, udDI2GDelay.KeyPress, udDI2FDelay.KeyPress, udDIEDelay.KeyPress, udDIDDelay.KeyPress, udDICDelay.KeyPress, udDIBDelay.KeyPress, udDIADelay.KeyPress

        ' Enter (13) and backspace (8) always pass.
        If (Asc(e.KeyChar) <> 13) AndAlso ((Asc(e.KeyChar) <> 8) And (Asc(e.KeyChar) <> 3)) Then
            ' Only digits 48-57 are kept, so a minus sign or decimal point cannot be typed.
            If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
                ' Other keys are dropped silently, unlike the name boxes, which show a message.
                e.KeyChar = ChrW(0)
            End If
        End If
    End Sub
End Class
