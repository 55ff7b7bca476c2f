''' <summary>
''' Holds the settings page for five digital inputs, A to E, each with a source, name, polarity,
''' action, activation and delay control. When a source changes, its handler enables or disables the
''' dependent controls for that kind of source and then calls Update_In_Sources. That call rebuilds
''' the source list of eight combos, these five plus three on InputSensorCalib, so that no source is
''' offered twice. Load must run before any of this, because it builds the control arrays the shared
''' code indexes. Every change marks frmMain.f_save_changes, but only once
''' f_DigitalInputs_init_complete is True, and source logic is also held off while
''' f_change_in_source is False.
''' </summary>
Public Class DigitalInputs

    ''' <summary>
    ''' Gates all source logic and most change tracking; nothing in this class sets it to True, so
    ''' until other code does, selecting a source neither toggles controls nor rebuilds the lists.
    ''' </summary>
    Public f_DigitalInputs_init_complete As Boolean = False

    ''' <summary>
    ''' Eight source combos in input order A to H, five owned by this form and F, G and H taken from
    ''' InputSensorCalib, so the no-duplicate rule spans both forms.
    ''' </summary>
    Public cbDIxSource() As ComboBox
    ''' <summary>
    ''' Name boxes in order A to E, searched by the KeyPress handler to find which box raised the
    ''' event.
    ''' </summary>
    Public tbDIxName() As TextBox
    ''' <summary>
    ''' Stays True except while Update_In_Sources rebuilds the lists; clearing and reselecting items
    ''' raises SelectedIndexChanged, and the source handlers test this flag so they do not react to
    ''' their own rebuild or call it again recursively.
    ''' </summary>
    Public f_change_in_source As Boolean = True
    ''' <summary>
    ''' Delay spinners in order A to E, so an index found in the Leave handler maps straight to an
    ''' input.
    ''' </summary>
    Private udActDelay() As NumericUpDown

    Private Sub DigitalInputs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The array order fixes the index each combo gets in Update_In_Sources; reaching
        ' InputSensorCalib here uses its default instance, so the F to H combos must exist on that
        ' form before this form loads.
        cbDIxSource = New ComboBox() {cbDIASource, cbDIBSource, cbDICSource, cbDIDSource, cbDIESource, InputSensorCalib.cbDIFSource, InputSensorCalib.cbDIGSource, InputSensorCalib.cbDIHSource}
        ' Only A to E have name and delay controls on this form, hence five entries against eight
        ' source combos.
        tbDIxName = New TextBox() {tbDIAName, tbDIBName, tbDICName, tbDIDName, tbDIEName}
        udActDelay = New NumericUpDown() {udDIADelay, udDIBDelay, udDICDelay, udDIDDelay, udDIEDelay}
    End Sub

    ''' <summary>
    ''' Rebuilds each combo in turn: remembers its selection, reloads the full list, removes every
    ''' source already chosen on another combo, then reselects the remembered source. For example,
    ''' with A on "Oil pressure switch" and B on "Not used", B's rebuilt list lacks "Oil pressure
    ''' switch" while A keeps it, and both still offer "Not used".
    ''' </summary>
    Public Function Update_In_Sources() As Boolean
        Dim i, j As Integer
        Dim tmp_items As String = ""
        ' Cleared first because Items.Clear drops the selection and raises SelectedIndexChanged on
        ' the combo being rebuilt; with the flag off the source handlers only set the save flag.
        f_change_in_source = False

        For i = 0 To cbDIxSource.Length - 1
            ' Each combo must hold a selection here, since a missing one has no ToString; combos
            ' after i still hold their old selection and those before i were already restored.
            tmp_items = cbDIxSource(i).SelectedItem.ToString
            ' Parameter_set 12 takes the Source1_2 list, every other value the Source list; both
            ' come from myDefinitions.
            If frmMain.Parameter_set = 12 Then
                cbDIxSource(i).Items.Clear()
                cbDIxSource(i).Items.AddRange(myDefinitions.Source1_2)
            Else
                cbDIxSource(i).Items.Clear()
                cbDIxSource(i).Items.AddRange(myDefinitions.Source)
            End If

            ' Compares against all other combos, including those on InputSensorCalib, so a source
            ' taken there also vanishes here.
            For j = 0 To cbDIxSource.Length - 1
                ' "Not used" and "User configured" may be chosen on many inputs at once, so they
                ' are never removed from any list.
                If ((j <> i) AndAlso (Not (cbDIxSource(j).SelectedItem.ToString.Equals("Not used")) And Not (cbDIxSource(j).SelectedItem.ToString.Equals("User configured")))) Then
                    cbDIxSource(i).Items.Remove((cbDIxSource(j).SelectedItem.ToString))
                End If
            Next

            ' Restoring works because the remembered source is only removed when another combo
            ' holds it, so it stays in the list as long as no two combos share a source.
            cbDIxSource(i).SelectedItem = tmp_items
        Next

        ' Turned back on only after every combo is rebuilt and reselected, so user changes are
        ' handled again from here on.
        f_change_in_source = True

        ' The result is always True; callers here ignore it.
        Return True
    End Function

    ' DIGITAL INPUT A

    Private Sub cbDIASource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDIASource.SelectedIndexChanged
        ' Skipped during load, before init is complete, and during a rebuild, when the flag is
        ' off, so only real user choices change control states.
        If (f_DigitalInputs_init_complete And f_change_in_source) Then
            ' "Not used" locks every setting of the input, leaving only the source itself
            ' editable.
            If cbDIASource.SelectedItem.ToString.Equals("Not used") Then
                tbDIAName.Enabled = False
                cbDIAPolarity.Enabled = False
                cbDIAAction.Enabled = False
                cbDIAActiv.Enabled = False
                udDIADelay.Enabled = False
            ElseIf cbDIASource.SelectedItem.ToString.Equals("User configured") Then
                ' Parameter sets 10, 101 and 102 keep the name fixed even for a user-configured
                ' input; every other set lets the user type a name.
                If frmMain.Parameter_set = 10 Or frmMain.Parameter_set = 101 Or frmMain.Parameter_set = 102 Then
                    tbDIAName.Enabled = False
                Else
                    tbDIAName.Enabled = True
                End If
                cbDIAPolarity.Enabled = True
                cbDIAAction.Enabled = True
                cbDIAActiv.Enabled = True
                udDIADelay.Enabled = True
            ElseIf cbDIASource.SelectedItem.ToString.Equals("Low fuel level switch") Or cbDIASource.SelectedItem.ToString.Equals("Oil pressure switch") Or cbDIASource.SelectedItem.ToString.Equals("High temp switch") Or cbDIASource.SelectedItem.ToString.Equals("High Canopy Temperature") Or cbDIASource.SelectedItem.ToString.Equals("Fire/Smoke Detector") Or cbDIASource.SelectedItem.ToString.Equals("Water level switch") Then
                tbDIAName.Enabled = False
                cbDIAPolarity.Enabled = True
                cbDIAAction.Enabled = True
                cbDIAActiv.Enabled = True
                udDIADelay.Enabled = True
            ElseIf cbDIASource.SelectedItem.ToString.Equals("BTS Battery Low") Then
                ' "BTS Battery Low" keeps polarity and delay editable but fixes the action and the
                ' activation.
                tbDIAName.Enabled = False
                cbDIAPolarity.Enabled = True
                cbDIAAction.Enabled = False
                cbDIAActiv.Enabled = False
                udDIADelay.Enabled = True

                ' Setting the activation to "Always" raises that combo's own handler, which also
                ' marks the change once init is complete.
                cbDIAActiv.SelectedItem = "Always"
            Else
                ' Any other source leaves only polarity editable; name, action, activation and
                ' delay are locked.
                tbDIAName.Enabled = False
                cbDIAPolarity.Enabled = True
                cbDIAAction.Enabled = False
                cbDIAActiv.Enabled = False
                udDIADelay.Enabled = False
            End If
            ' Also run for User configured, so that a source released by this input returns to the other lists.
            Update_In_Sources()
        End If
        ' Checked outside the source block, so selection changes made during a rebuild also count
        ' as unsaved changes.
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub cbDIBSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDIBSource.SelectedIndexChanged
        ' Same source rules as input A, applied to input B's own controls.
        If (f_DigitalInputs_init_complete And f_change_in_source) Then
            If cbDIBSource.SelectedItem.ToString.Equals("Not used") Then
                tbDIBName.Enabled = False
                cbDIBPolarity.Enabled = False
                cbDIBAction.Enabled = False
                cbDIBActiv.Enabled = False
                udDIBDelay.Enabled = False
            ElseIf cbDIBSource.SelectedItem.ToString.Equals("User configured") Then
                ' Same parameter-set exception for the name box as input A.
                If frmMain.Parameter_set = 10 Or frmMain.Parameter_set = 101 Or frmMain.Parameter_set = 102 Then
                    tbDIBName.Enabled = False
                Else
                    tbDIBName.Enabled = True
                End If
                cbDIBPolarity.Enabled = True
                cbDIBAction.Enabled = True
                cbDIBActiv.Enabled = True
                udDIBDelay.Enabled = True
            ElseIf cbDIBSource.SelectedItem.ToString.Equals("Low fuel level switch") Or cbDIBSource.SelectedItem.ToString.Equals("Oil pressure switch") Or cbDIBSource.SelectedItem.ToString.Equals("High temp switch") Or cbDIBSource.SelectedItem.ToString.Equals("High Canopy Temperature") Or cbDIBSource.SelectedItem.ToString.Equals("Fire/Smoke Detector") Or cbDIBSource.SelectedItem.ToString.Equals("Water level switch") Then
                tbDIBName.Enabled = False
                cbDIBPolarity.Enabled = True
                cbDIBAction.Enabled = True
                cbDIBActiv.Enabled = True
                udDIBDelay.Enabled = True
            ElseIf cbDIBSource.SelectedItem.ToString.Equals("BTS Battery Low") Then
                tbDIBName.Enabled = False
                cbDIBPolarity.Enabled = True
                cbDIBAction.Enabled = False
                cbDIBActiv.Enabled = False
                udDIBDelay.Enabled = True

                ' As for A, this forces B's activation to "Always".
                cbDIBActiv.SelectedItem = "Always"
            Else
                tbDIBName.Enabled = False
                cbDIBPolarity.Enabled = True
                cbDIBAction.Enabled = False
                cbDIBActiv.Enabled = False
                udDIBDelay.Enabled = False
            End If
            ' Runs in every branch, so a source released by switching B to "Not used" or "User
            ' configured" returns to the other lists.
            Update_In_Sources()
        End If
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDICSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDICSource.SelectedIndexChanged
        ' Same source rules as input A, for input C.
        If (f_DigitalInputs_init_complete And f_change_in_source) Then
            If cbDICSource.SelectedItem.ToString.Equals("Not used") Then
                tbDICName.Enabled = False
                cbDICPolarity.Enabled = False
                cbDICAction.Enabled = False
                cbDICActiv.Enabled = False
                udDICDelay.Enabled = False
            ElseIf cbDICSource.SelectedItem.ToString.Equals("User configured") Then
                If frmMain.Parameter_set = 10 Or frmMain.Parameter_set = 101 Or frmMain.Parameter_set = 102 Then
                    tbDICName.Enabled = False
                Else
                    tbDICName.Enabled = True
                End If
                cbDICPolarity.Enabled = True
                cbDICAction.Enabled = True
                cbDICActiv.Enabled = True
                udDICDelay.Enabled = True
            ElseIf cbDICSource.SelectedItem.ToString.Equals("Low fuel level switch") Or cbDICSource.SelectedItem.ToString.Equals("Oil pressure switch") Or cbDICSource.SelectedItem.ToString.Equals("High temp switch") Or cbDICSource.SelectedItem.ToString.Equals("High Canopy Temperature") Or cbDICSource.SelectedItem.ToString.Equals("Fire/Smoke Detector") Or cbDICSource.SelectedItem.ToString.Equals("Water level switch") Then
                tbDICName.Enabled = False
                cbDICPolarity.Enabled = True
                cbDICAction.Enabled = True
                cbDICActiv.Enabled = True
                udDICDelay.Enabled = True
            ElseIf cbDICSource.SelectedItem.ToString.Equals("BTS Battery Low") Then
                tbDICName.Enabled = False
                cbDICPolarity.Enabled = True
                cbDICAction.Enabled = False
                cbDICActiv.Enabled = False
                udDICDelay.Enabled = True

                ' Forces C's activation to "Always", which fires C's activation handler.
                cbDICActiv.SelectedItem = "Always"
            Else
                tbDICName.Enabled = False
                cbDICPolarity.Enabled = True
                cbDICAction.Enabled = False
                cbDICActiv.Enabled = False
                udDICDelay.Enabled = False
            End If
            ' Rebuilds all eight lists after C's choice is applied.
            Update_In_Sources()
        End If
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDIDSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDIDSource.SelectedIndexChanged
        ' Same source rules as input A, for input D.
        If (f_DigitalInputs_init_complete And f_change_in_source) Then
            If cbDIDSource.SelectedItem.ToString.Equals("Not used") Then
                tbDIDName.Enabled = False
                cbDIDPolarity.Enabled = False
                cbDIDAction.Enabled = False
                cbDIDActiv.Enabled = False
                udDIDDelay.Enabled = False
            ElseIf cbDIDSource.SelectedItem.ToString.Equals("User configured") Then
                If frmMain.Parameter_set = 10 Or frmMain.Parameter_set = 101 Or frmMain.Parameter_set = 102 Then
                    tbDIDName.Enabled = False
                Else
                    tbDIDName.Enabled = True
                End If
                cbDIDPolarity.Enabled = True
                cbDIDAction.Enabled = True
                cbDIDActiv.Enabled = True
                udDIDDelay.Enabled = True
            ElseIf cbDIDSource.SelectedItem.ToString.Equals("Low fuel level switch") Or cbDIDSource.SelectedItem.ToString.Equals("Oil pressure switch") Or cbDIDSource.SelectedItem.ToString.Equals("High temp switch") Or cbDIDSource.SelectedItem.ToString.Equals("High Canopy Temperature") Or cbDIDSource.SelectedItem.ToString.Equals("Fire/Smoke Detector") Or cbDIDSource.SelectedItem.ToString.Equals("Water level switch") Then
                tbDIDName.Enabled = False
                cbDIDPolarity.Enabled = True
                cbDIDAction.Enabled = True
                cbDIDActiv.Enabled = True
                udDIDDelay.Enabled = True
            ElseIf cbDIDSource.SelectedItem.ToString.Equals("BTS Battery Low") Then
                tbDIDName.Enabled = False
                cbDIDPolarity.Enabled = True
                cbDIDAction.Enabled = False
                cbDIDActiv.Enabled = False
                udDIDDelay.Enabled = True

                ' Forces D's activation to "Always".
                cbDIDActiv.SelectedItem = "Always"
            Else
                tbDIDName.Enabled = False
                cbDIDPolarity.Enabled = True
                cbDIDAction.Enabled = False
                cbDIDActiv.Enabled = False
                udDIDDelay.Enabled = False
            End If
            ' Rebuilds all eight lists after D's choice is applied.
            Update_In_Sources()
        End If
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDIESource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDIESource.SelectedIndexChanged
        ' Same source rules as input A, for input E.
        If (f_DigitalInputs_init_complete And f_change_in_source) Then
            If cbDIESource.SelectedItem.ToString.Equals("Not used") Then
                tbDIEName.Enabled = False
                cbDIEPolarity.Enabled = False
                cbDIEAction.Enabled = False
                cbDIEActiv.Enabled = False
                udDIEDelay.Enabled = False
            ElseIf cbDIESource.SelectedItem.ToString.Equals("User configured") Then
                If frmMain.Parameter_set = 10 Or frmMain.Parameter_set = 101 Or frmMain.Parameter_set = 102 Then
                    tbDIEName.Enabled = False
                Else
                    tbDIEName.Enabled = True
                End If
                cbDIEPolarity.Enabled = True
                cbDIEAction.Enabled = True
                cbDIEActiv.Enabled = True
                udDIEDelay.Enabled = True
            ElseIf cbDIESource.SelectedItem.ToString.Equals("Low fuel level switch") Or cbDIESource.SelectedItem.ToString.Equals("Oil pressure switch") Or cbDIESource.SelectedItem.ToString.Equals("High temp switch") Or cbDIESource.SelectedItem.ToString.Equals("High Canopy Temperature") Or cbDIESource.SelectedItem.ToString.Equals("Fire/Smoke Detector") Or cbDIESource.SelectedItem.ToString.Equals("Water level switch") Then
                tbDIEName.Enabled = False
                cbDIEPolarity.Enabled = True
                cbDIEAction.Enabled = True
                cbDIEActiv.Enabled = True
                udDIEDelay.Enabled = True
            ElseIf cbDIESource.SelectedItem.ToString.Equals("BTS Battery Low") Then
                tbDIEName.Enabled = False
                cbDIEPolarity.Enabled = True
                cbDIEAction.Enabled = False
                cbDIEActiv.Enabled = False
                udDIEDelay.Enabled = True

                ' Forces E's activation to "Always".
                cbDIEActiv.SelectedItem = "Always"
            Else
                tbDIEName.Enabled = False
                cbDIEPolarity.Enabled = True
                cbDIEAction.Enabled = False
                cbDIEActiv.Enabled = False
                udDIEDelay.Enabled = False
            End If
            ' Rebuilds all eight lists after E's choice is applied.
            Update_In_Sources()
        End If
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Polarity changes only mark unsaved work; nothing else depends on polarity in this form.
    ''' </summary>
    Private Sub cbDIAPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIAPolarity.SelectedIndexChanged

        ' Values loaded before init completes do not count as unsaved changes.
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same change tracking for input B's polarity.
    ''' </summary>
    Private Sub cbDIBPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIBPolarity.SelectedIndexChanged

        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same change tracking for input C's polarity.
    ''' </summary>
    Private Sub cbDICPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDICPolarity.SelectedIndexChanged

        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same change tracking for input D's polarity.
    ''' </summary>
    Private Sub cbDIDPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIDPolarity.SelectedIndexChanged

        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same change tracking for input E's polarity.
    ''' </summary>
    Private Sub cbDIEPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIEPolarity.SelectedIndexChanged

        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by all five name boxes; filters keys before they reach the text.
    ''' </summary>
    Private Sub tbDIxName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbDIEName.KeyPress, tbDIDName.KeyPress, tbDICName.KeyPress, tbDIBName.KeyPress, tbDIAName.KeyPress
        ' Enter, code 13, is marked handled and goes no further, so it never reaches the box or
        ' the character filter below.
        If (Asc(e.KeyChar) = 13) Then
            Dim tb As Integer
            For tb = 0 To tbDIxName.GetUpperBound(0)
                If sender Is tbDIxName(tb) Then Exit For
            Next
            e.Handled = True

            Exit Sub
        End If

        ' Backspace (8) and Ctrl+C (3) always pass through unchecked.
        If Asc(e.KeyChar) <> 8 And Asc(e.KeyChar) <> 3 Then
            ' Lets through space (32), digits 48 to 57, A to Z 65 to 90 and a to z 97 to 122; for
            ' example "-" is 45, inside 33 to 47, so it is rejected.
            If Asc(e.KeyChar) < 32 _
            Or Asc(e.KeyChar) > 32 And Asc(e.KeyChar) < 48 _
                    Or Asc(e.KeyChar) > 57 And Asc(e.KeyChar) < 65 _
                    Or Asc(e.KeyChar) > 90 And Asc(e.KeyChar) < 97 _
                    Or Asc(e.KeyChar) > 122 Then
                MessageBox.Show("Please enter alphanumeric characters viz. A-Z, a-z, 0-9.")
                ' Setting the key to Chr(0) cancels the typed character, so the box text stays
                ' unchanged after the warning.
                e.KeyChar = Chr(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving a name box empty puts back a default name; a name of spaces only is not empty and is
    ''' kept.
    ''' </summary>
    Private Sub tbDIAName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIAName.Leave
        If tbDIAName.Text = "" Then
            tbDIAName.Text = "Auxiliary  Input  A"
        End If
        ' Marked on every leave, even without an edit and without checking
        ' f_DigitalInputs_init_complete.
        frmMain.f_save_changes = True
    End Sub

    Private Sub tbDIBName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIBName.Leave
        ' Same default-name rule for input B.
        If tbDIBName.Text = "" Then
            tbDIBName.Text = "Auxiliary  Input  B"
        End If
        frmMain.f_save_changes = True
    End Sub

    Private Sub tbDICName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDICName.Leave
        ' Same default-name rule for input C.
        If tbDICName.Text = "" Then
            tbDICName.Text = "Auxiliary  Input  C"
        End If
        frmMain.f_save_changes = True
    End Sub

    Private Sub tbDIDName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIDName.Leave
        ' Same default-name rule for input D.
        If tbDIDName.Text = "" Then
            tbDIDName.Text = "Auxiliary  Input  D"
        End If
        frmMain.f_save_changes = True
    End Sub

    Private Sub tbDIEName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbDIEName.Leave
        ' Same default-name rule for input E.
        If tbDIEName.Text = "" Then
            tbDIEName.Text = "Auxiliary  Input  E"
        End If
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Shared by all five delay spinners; finds which one lost focus, then checks its typed text.
    ''' </summary>
    Private Sub udActDelay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udDICDelay.Leave, udDIBDelay.Leave, udDIADelay.Leave, udDIDDelay.Leave, udDIEDelay.Leave
        Dim i As Integer
        ' The sender is always one of the five handled spinners, so a match is found; otherwise i
        ' would keep its default of 0.
        For j As Integer = 0 To udActDelay.GetUpperBound(0)
            If sender Is udActDelay(j) Then
                i = j
                Exit For
            End If
        Next
        ' Controls(1) is read as the spinner's typed text; if the user cleared it, Value is reset
        ' to 0, which needs each spinner's Minimum to be 0 or lower.
        If udActDelay(i).Controls(1).Text = "" Then
            udActDelay(i).Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Typing in a name marks unsaved work only after init, so names filled in while loading are
    ''' not counted.
    ''' </summary>
    Private Sub tbDIAName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDIAName.TextChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Action, activation and delay changes for input A only mark unsaved work.
    ''' </summary>
    Private Sub cbDIAAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIAAction.SelectedIndexChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDIAActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIAActiv.SelectedIndexChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Fires for both typed and arrow-button changes to A's delay.
    ''' </summary>
    Private Sub udDIADelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDIADelay.ValueChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Input B counterparts of A's name, action, activation and delay tracking.
    ''' </summary>
    Private Sub tbDIBName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDIBName.TextChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDIBAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIBAction.SelectedIndexChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDIBActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIBActiv.SelectedIndexChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udDIBDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDIBDelay.ValueChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Input C counterparts of the same tracking.
    ''' </summary>
    Private Sub tbDICName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDICName.TextChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDICAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDICAction.SelectedIndexChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDICActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDICActiv.SelectedIndexChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udDICDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDICDelay.ValueChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Input D counterparts of the same tracking.
    ''' </summary>
    Private Sub tbDIDName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDIDName.TextChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDIDAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIDAction.SelectedIndexChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDIDActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIDActiv.SelectedIndexChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udDIDDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDIDDelay.ValueChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Input E counterparts of the same tracking.
    ''' </summary>
    Private Sub tbDIEName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDIEName.TextChanged
        If f_DigitalInputs_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDIEAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIEAction.SelectedIndexChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDIEActiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDIEActiv.SelectedIndexChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Last of the tracking handlers; like the rest it ignores changes made before init completes.
    ''' </summary>
    Private Sub udDIEDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDIEDelay.ValueChanged
        If (f_DigitalInputs_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub

End Class
