' Handles loading and user edits for a module settings screen. Load builds the control arrays and
' the tab-page dictionary, and sets each listed combo box to its first entry. After that, change
' handlers set frmMain.f_save_changes only once f_frmModule1_init_complete is True, so filling
' controls from code before then is not counted as an edit. Paired up-down and track-bar controls
' mirror each other, some fields are checked on KeyPress or Leave, and the communication-mode
' handler shows or hides the MODBUS and phone fields by mode and frmMain.Parameter_set.
Partial Public Class frmModule
    Inherits System.Windows.Forms.Form


    ' mono raises Load again each time this screen gets a new handle (every placing in lbMain);
    ' .NET raises it once, so later placings skip it.
    Private f_load_raised As Boolean
    ''' <summary>
    ''' Base OnLoad is what raises Load and so runs Module1_Load. The flag lets that happen only
    ''' once per instance, so later placings don't rebuild the arrays or push every combo back to
    ''' index 0 over the user's choices.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If f_load_raised Then Exit Sub
        f_load_raised = True
        MyBase.OnLoad(e)
    End Sub

    Private Sub Module1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' udVal_Leave finds its sender by reference in this array. Only the four duration controls
        ' wire their Leave to that handler, so the two month-day entries here are never looked up
        ' through it.
        udVal = New System.Windows.Forms.NumericUpDown() {Me.udSchedulerMonthDay1, Me.udSchedDurationHrs1, Me.udSchedDurationMins1, Me.udSchedulerMonthDay2, Me.udSchedDurationHrs2, Me.udSchedDurationMins2}

        ' Holds the two cyclic-mode track bars so other code can reach them by index.
        trval = New System.Windows.Forms.TrackBar() {Me.trCyclicDGModeOn, Me.trCyclicDGModeOff}

        ' Initialize the dictionary with relevant key/value pairs for Tab pages
        tabPageDictionary = New Dictionary(Of String, TabPage)
        ' The dictionary is new on each call, so these Add calls cannot hit a duplicate key. Add
        ' would throw on a repeated key.
        tabPageDictionary.Add("StandardCycle3", tpstandrdCy)
        tabPageDictionary.Add("45min", tpmin45c)


        ' initialise selection index of all combo boxes in module form in case of default selection
        cbCycl.SelectedIndex = 0
        ' Setting SelectedIndex to 0 throws if a box has no items, so each of these boxes, cbCycl
        ' included, must be filled before Load. The SelectedIndexChanged this raises does not set
        ' the save flag while f_frmModule1_init_complete is still False.
        cbEvOcc.SelectedIndex = 0
        cbEvMon1.SelectedIndex = 0
        cbEcoEvday.SelectedIndex = 0
        cbEvMon2.SelectedIndex = 0
        cb45minBO.SelectedIndex = 0
        cbEvDay.SelectedIndex = 0
        cbEcoEvOcc.SelectedIndex = 0
        cbexOption.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Copies the up-down value into the track bar. TrackBar.Value throws outside the bar's
    ''' Minimum..Maximum, so the up-down range must fit inside it. Convert.ToInt32 rounds a Decimal
    ''' to the nearest even value, so 2.5 becomes 2.
    ''' </summary>
    Private Sub udContrast_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udContrast.ValueChanged
        trContrast.Value = Convert.ToInt32(udContrast.Value)
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True

        End If
    End Sub
    ''' <summary>
    ''' Setting the up-down raises its ValueChanged, which writes the value back to the bar and sets
    ''' the save flag. A scroll therefore marks changes through that handler, not here.
    ''' </summary>
    Private Sub trContrast_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trContrast.Scroll
        udContrast.Value = trContrast.Value
    End Sub

    Private Sub udContrast_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles udContrast.Leave
        ' Child control 1 of the up-down is treated as its typed text. If the user cleared it, the
        ' text is restored from the track bar, which still holds the last accepted value; with the
        ' bar at 40, an emptied box shows "40" again.
        If (udContrast.Controls.Item(1).Text = "") Then udContrast.Controls.Item(1).Text = CStr(trContrast.Value)
    End Sub

    Private Sub cbLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim LanguageID As Integer = 0

        ' As in the other selection handlers, the save flag is only set after init.
        If f_frmModule1_init_complete = True Then

            LanguageID = GetIntegerFromString(cbLanguage.SelectedItem.ToString(), 148)
            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' Like the check-box handlers below it, this does nothing except mark unsaved changes once
    ''' init is complete.
    ''' </summary>
    Private Sub cbSMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbPowerOnMode.SelectedIndexChanged
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub chLTest_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chPowerOnLampTest.CheckedChanged
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub chGSM_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True

        End If
    End Sub
    Private Sub chPSave_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chPowerSaveMode.CheckedChanged
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub mtEngNo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles mtEngNo.KeyPress
        ' KeyChar can be set, so the masked box receives the upper-case letter in place of the
        ' typed one.
        e.KeyChar = UCase(e.KeyChar) ' change lower case to upper case
    End Sub
    Private Sub mtEngNo_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles mtEngNo.Leave
        ' An underscore left in the text counts as an unfilled position. Focus goes back to the
        ' field.
        If (mtEngNo.Text.Contains("_")) Then
            MsgBox("Engine number must be 11 characters long.", MsgBoxStyle.OkOnly, "Engine number")
            mtEngNo.Focus()

        End If
    End Sub

    Private Sub chDeepSleepEn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chDeepSleepEn.CheckedChanged
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Modes are matched by exact, case-sensitive text. An item other than "MODBUS", "GSM" or
    ''' "None" changes no visibility but still sets the save flag at the end.
    ''' </summary>
    Private Sub cbCommMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCommMode.SelectedIndexChanged

        If f_frmModule1_init_complete = True Then

            If (cbCommMode.SelectedItem.ToString().Equals("MODBUS")) Then
                ' For these three sets, every MODBUS control, parity included, is shown and
                ' enabled, and every phone field in both its plain and Int form is hidden.
                If ((frmMain.Parameter_set = "GC2111_R5") Or (frmMain.Parameter_set = "GC2113_R1") Or (frmMain.Parameter_set = "GC2111_R6")) Then ' Rack2 Parameter set

                    Me.lbMBSlave.Visible = True
                    Me.lbMBSlave.Enabled = True
                    Me.udMBSlave.Visible = True
                    Me.udMBSlave.Enabled = True
                    Me.lbMBBaudrate.Visible = True
                    Me.lbMBBaudrate.Enabled = True
                    Me.cbMBBaudrate.Visible = True
                    Me.cbMBBaudrate.Enabled = True
                    Me.lblParityBit.Visible = True
                    Me.lblParityBit.Enabled = True
                    Me.cbParityBit.Visible = True
                    Me.cbParityBit.Enabled = True
                    Me.lblMBBaudrateUnit.Visible = True
                    Me.lbSeverPh.Visible = False
                    Me.mtServerPh.Visible = False
                    Me.lbDealerPh.Visible = False
                    Me.mtDealerPh.Visible = False
                    Me.lbOwnerPh.Visible = False
                    Me.mtOwnerPh.Visible = False
                    mtDealerPhInt.Visible = False
                    mtServerPhInt.Visible = False
                    mtOwnerPhInt.Visible = False

                Else
                    ' For other sets, slave address and baud rate are shown and enabled. Parity is
                    ' shown only when the set is outside the six named below; for those six the
                    ' parity controls are left as they were.
                    Me.lbMBSlave.Visible = True
                    Me.udMBSlave.Visible = True
                    Me.lblMBBaudrateUnit.Visible = True
                    Me.lbMBBaudrate.Visible = True
                    Me.cbMBBaudrate.Visible = True

                    Me.udMBSlave.Enabled = True
                    Me.cbMBBaudrate.Enabled = True

                    If (frmMain.Parameter_set <> "GC1213_R1" And frmMain.Parameter_set <> "GC1211_R6" And _
                    frmMain.Parameter_set <> "GC1111_R1" And frmMain.Parameter_set <> "GC1211_R7" And frmMain.Parameter_set <> "GC1111_R2" And frmMain.Parameter_set <> "GC1211_R8") Then

                        Me.lblParityBit.Visible = True
                        Me.cbParityBit.Visible = True
                        Me.lblParityBit.Enabled = True
                        Me.cbParityBit.Enabled = True
                    End If
                    Me.lbSeverPh.Visible = False
                    Me.mtServerPh.Visible = False
                    Me.lbDealerPh.Visible = False
                    Me.mtDealerPh.Visible = False
                    Me.lbOwnerPh.Visible = False
                    Me.mtOwnerPh.Visible = False

                    mtDealerPhInt.Visible = False
                    mtServerPhInt.Visible = False
                    mtOwnerPhInt.Visible = False

                End If
            ElseIf (cbCommMode.SelectedItem.ToString().Equals("GSM")) Then

                ' Sets "12" and "18" show the Int variants of the three phone fields and the rest
                ' show the plain ones. Only one variant is made visible here, and the other keeps
                ' its current visibility.
                If ((frmMain.Parameter_set = "12") Or (frmMain.Parameter_set = "18")) Then

                    mtDealerPhInt.Visible = True
                    mtServerPhInt.Visible = True
                    mtOwnerPhInt.Visible = True

                Else

                    mtDealerPh.Visible = True
                    mtServerPh.Visible = True
                    mtOwnerPh.Visible = True

                End If

                Me.lbSeverPh.Visible = True
                Me.lbDealerPh.Visible = True
                Me.lbOwnerPh.Visible = True
                Me.lbMBSlave.Visible = False
                Me.udMBSlave.Visible = False
                Me.cbMBBaudrate.Visible = False
                Me.lbMBBaudrate.Visible = False
                Me.lblMBBaudrateUnit.Visible = False
                Me.lblParityBit.Visible = False
                Me.cbParityBit.Visible = False

            ElseIf (cbCommMode.SelectedItem.ToString().Equals("None")) Then
                ' With no communication mode, these three sets keep the MODBUS controls visible
                ' but disabled, so their values can be seen but not edited. Every other set hides
                ' them all.
                If ((frmMain.Parameter_set = "GC2111_R5") Or (frmMain.Parameter_set = "GC2113_R1") Or (frmMain.Parameter_set = "GC2111_R6")) Then ' Rack2 Parameter set

                    Me.lbMBSlave.Visible = True
                    Me.lbMBSlave.Enabled = False
                    Me.udMBSlave.Visible = True
                    Me.udMBSlave.Enabled = False
                    Me.lbMBBaudrate.Visible = True
                    Me.lbMBBaudrate.Enabled = False
                    Me.cbMBBaudrate.Visible = True
                    Me.cbMBBaudrate.Enabled = False
                    Me.lblParityBit.Visible = True
                    Me.lblParityBit.Enabled = False
                    Me.cbParityBit.Visible = True
                    Me.cbParityBit.Enabled = False
                    Me.lblMBBaudrateUnit.Visible = True
                    Me.lbSeverPh.Visible = False
                    Me.mtServerPh.Visible = False
                    Me.lbDealerPh.Visible = False
                    Me.mtDealerPh.Visible = False
                    Me.lbOwnerPh.Visible = False
                    Me.mtOwnerPh.Visible = False
                    mtDealerPhInt.Visible = False
                    mtServerPhInt.Visible = False
                    mtOwnerPhInt.Visible = False

                Else
                    Me.lbMBSlave.Visible = False
                    Me.udMBSlave.Visible = False
                    Me.lblMBBaudrateUnit.Visible = False
                    Me.lbMBBaudrate.Visible = False
                    Me.cbMBBaudrate.Visible = False
                    Me.lbSeverPh.Visible = False
                    Me.mtServerPh.Visible = False
                    Me.lbDealerPh.Visible = False
                    Me.mtDealerPh.Visible = False
                    Me.lbOwnerPh.Visible = False
                    Me.mtOwnerPh.Visible = False
                    Me.lblParityBit.Visible = False
                    Me.cbParityBit.Visible = False

                    mtDealerPhInt.Visible = False
                    mtServerPhInt.Visible = False
                    mtOwnerPhInt.Visible = False

                End If
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Enter checks the slave address against 1..247. Val returns 0 for empty or non-numeric text,
    ''' so "" fails too; "250" also fails, and the text is cleared. Backspace passes, and any other
    ''' non-digit key is replaced with a null char after a message.
    ''' </summary>
    Private Sub tbMBSlave_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 13 Then 'enter key
            If (Val(udMBSlave.Text) < 1 Or Val(udMBSlave.Text) > 247) Then
                MsgBox("Value out of range." + vbCrLf + "Valid range: 1 to 247", MsgBoxStyle.OkOnly, "Invalid Range")
                udMBSlave.Focus()
                udMBSlave.Text = ""
            End If
            e.Handled = True
        ElseIf (Asc(e.KeyChar) = 8) Then 'Back space 
            Exit Sub
        Else

            If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then 'Accept only numeric values
                MessageBox.Show("Please enter numeric value")
                e.KeyChar = ChrW(0)
            End If

        End If
    End Sub
    ''' <summary>
    ''' The same 1..247 check on Leave, but a failing value is replaced with "1" rather than
    ''' cleared. For example, "0" becomes "1" and focus returns to the field.
    ''' </summary>
    Private Sub tbMBSlave_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim slavevalue As Integer = CInt(Val(udMBSlave.Text))
        If (slavevalue < 1 Or slavevalue > 247) Then
            MsgBox("Value out of range." + vbCrLf + "Valid range: 1 to 247", MsgBoxStyle.OkOnly, "Invalid Range")
            udMBSlave.Focus()
            udMBSlave.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Enter is swallowed, and backspace and Ctrl+C (code 3) pass. Of the other keys, only codes
    ''' 32, 46 to 57, 65 to 90 and 97 to 122 get through, which means space, '.', '/', digits and
    ''' letters.
    ''' </summary>
    Private Sub tbProfileId_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbProfileId.KeyPress

        If Asc(e.KeyChar) = 13 Then 'enter key
            e.Handled = True
        ElseIf (Asc(e.KeyChar) = 8) Or (Asc(e.KeyChar) = 3) Then 'Back space and Ctr  C Keys
        Else
            'allow alphanumeric and vbNullChar character input only
            'RESPECTIVE ASCII VALUES
            '0-9 = 48-57, CAPS A-Z = 65-90, SMALL a - z = 97-122
            If Asc(e.KeyChar) < 32 Or (Asc(e.KeyChar) > 32 And Asc(e.KeyChar) < 46) Or (Asc(e.KeyChar) > 57 And Asc(e.KeyChar) < 65) Or (Asc(e.KeyChar) > 90 And Asc(e.KeyChar) < 97) Or Asc(e.KeyChar) > 122 Then
                MsgBox("Please enter alphanumeric characters viz. A-Z, a-z, 0-9 and .", vbInformation)
                e.KeyChar = ChrW(0)
            End If

        End If

        ' Runs for every key press, including Enter and rejected characters, and is not gated on
        ' f_frmModule1_init_complete.
        frmMain.f_save_changes = True

    End Sub

    Private Sub tbProfileId_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbProfileId.Leave
        ' An empty profile name falls back to "Profile 1" when focus leaves.
        If (tbProfileId.Text = "") Then tbProfileId.Text = "Profile 1"
    End Sub

    Private Sub cbProfSel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If f_frmModule1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Looks up the sender's position in udVal by reference. If the typed text is empty, the value
    ''' becomes 1, which raises ValueChanged when the value was not already 1.
    ''' </summary>
    Private Sub udVal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udSchedDurationHrs1.Leave, udSchedDurationMins1.Leave, udSchedDurationMins2.Leave, udSchedDurationHrs2.Leave
        Dim idx As Integer
        For i As Integer = 0 To udVal.GetUpperBound(0)
            If (sender Is udVal(i)) Then
                idx = i
                Exit For
            End If
        Next
        If (udVal(idx).Controls.Item(1).Text = "") Then udVal(idx).Value = 1
    End Sub


    Private Sub udCyclicDGModeOn_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udCyclicDGModeOn.ValueChanged

        ' Same mirroring as contrast: the bar follows the up-down, and the save flag is set only
        ' after init.
        trCyclicDGModeOn.Value = Convert.ToInt32(udCyclicDGModeOn.Value)
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True

        End If
    End Sub
    Private Sub trCyclicDGModeOn_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trCyclicDGModeOn.Scroll

        ' Setting the up-down here triggers udCyclicDGModeOn_ValueChanged, which updates the bar
        ' and marks changes.
        udCyclicDGModeOn.Value = trCyclicDGModeOn.Value
    End Sub

    Private Sub udCyclicDGModeOff_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udCyclicDGModeOff.ValueChanged

        trCyclicDGModeOff.Value = Convert.ToInt32(udCyclicDGModeOff.Value)
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True

        End If
    End Sub

    Private Sub trCyclicDGModeOff_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trCyclicDGModeOff.Scroll

        udCyclicDGModeOff.Value = trCyclicDGModeOff.Value
    End Sub

    Private Sub cbFuelSaverMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFuelSaverMode.CheckedChanged
        ' Exclusion works one way only: checking fuel saver clears cyclic mode, while unchecking
        ' it leaves cyclic mode as it is.
        If (cbFuelSaverMode.Checked) Then cbCyclicDGMode.Checked = False

        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub
End Class
