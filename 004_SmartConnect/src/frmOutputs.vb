''' <summary>
''' Keeps the six output source combo boxes for channels A to F mutually exclusive and records edits
''' in frmMain.f_save_changes. Each source box's change handler calls Update_Source_Lists once
''' initialisation is complete and no rebuild is running. That function refills every list from the
''' array built in frmOutputs_Load, removing sources that other boxes have taken, and then switches
''' frmEngine1's preheat controls on or off. Polarity boxes only mark the settings as changed.
''' frmOutputs_Load must fill cbDOXSource before any handler can reach Update_Source_Lists, because
''' that function indexes the array.
''' </summary>
Public Class frmOutputs
    ''' <summary>
    ''' While this is False, every handler ignores selection changes, so filling the controls is not
    ''' treated as a user edit.
    ''' </summary>
    Public f_frmOutputs_init_complete As Boolean = False
    ''' <summary>
    ''' Holds the A to F source boxes in channel order, index 0 to 5, so Update_Source_Lists can
    ''' loop over them instead of naming each box.
    ''' </summary>
    Public cbDOXSource() As ComboBox
    ''' <summary>
    ''' Cleared while Update_Source_Lists rebuilds the lists. Items.Clear and setting SelectedItem
    ''' raise SelectedIndexChanged on the boxes, and without this guard each of those events would
    ''' call the rebuild again.
    ''' </summary>
    Public f_change_source As Boolean = True

    Private Sub cbDOASource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOASource.SelectedIndexChanged
        ' Both flags must be True: the first skips changes made during setup and the second skips
        ' changes made by the rebuild itself.
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDOBSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOBSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDOCSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOCSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDODSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDODSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDOESource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOESource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDOFSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOFSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDOGSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOGSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbDOAPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOAPol.SelectedIndexChanged
        ' A polarity choice does not affect which sources are free, so this only marks the
        ' settings as changed.
        If f_frmOutputs_init_complete Then frmMain.f_save_changes = True

    End Sub

    Private Sub cbDOBPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOBPol.SelectedIndexChanged
        If f_frmOutputs_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub cbDOCPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOCPol.SelectedIndexChanged
        If f_frmOutputs_init_complete Then frmMain.f_save_changes = True

    End Sub

    Private Sub cbDODPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDODPol.SelectedIndexChanged
        If f_frmOutputs_init_complete Then frmMain.f_save_changes = True

    End Sub

    Private Sub cbDOEPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOEPol.SelectedIndexChanged
        If f_frmOutputs_init_complete Then frmMain.f_save_changes = True

    End Sub

    Private Sub cbDOFPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOFPol.SelectedIndexChanged
        If f_frmOutputs_init_complete Then frmMain.f_save_changes = True

    End Sub


    Private Sub frmOutputs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An upper bound of 5 gives six slots, 0 to 5.
        ReDim cbDOXSource(5)
        cbDOXSource(0) = cbDOASource
        cbDOXSource(1) = cbDOBSource
        cbDOXSource(2) = cbDOCSource
        cbDOXSource(3) = cbDODSource
        cbDOXSource(4) = cbDOESource
        cbDOXSource(5) = cbDOFSource

    End Sub

    Private Function Update_Source_Lists() As Boolean

        Dim n, n2 As Integer
        Dim lcl_source As String = ""
        ' Set before the loop so that the events raised by editing the lists below return at once.
        f_change_source = False

        For n = 0 To cbDOXSource.Length - 1
            ' A blank selection is treated as "Disable".
            If cbDOXSource(n).SelectedItem IsNot Nothing AndAlso cbDOXSource(n).SelectedItem.ToString.Equals("") Then
                cbDOXSource(n).SelectedItem = "Disable"
            End If
            ' Without a selection, SelectedItem would be Nothing and the ToString call on the next
            ' line would fail, so the first entry is selected.
            If cbDOXSource(n).SelectedIndex = -1 Then
                cbDOXSource(n).SelectedIndex = 0
            End If
            ' The current choice is saved first because Items.Clear removes the selection.
            lcl_source = cbDOXSource(n).SelectedItem.ToString
            cbDOXSource(n).Items.Clear()
            ' Parameter sets 11, 112 and 113 use Output_Source1_1, and sets 10, 101, 102 and 103
            ' use Output_Source. Any other value leaves the list empty.
            If frmMain.Parameter_set = 11 Or frmMain.Parameter_set = 112 Or frmMain.Parameter_set = 113 Then cbDOXSource(n).Items.AddRange(Output_Source1_1)
            If frmMain.Parameter_set = 10 Or frmMain.Parameter_set = 101 Or frmMain.Parameter_set = 102 Or frmMain.Parameter_set = 103 Then cbDOXSource(n).Items.AddRange(Output_Source)
            ' For example, if box A holds "X" and box C holds "Y", box B's refilled list lacks
            ' both. "Disable" is never removed, so several boxes can share it. Boxes earlier in
            ' the loop have already been rebuilt and have their selection restored, so their
            ' choices count here.
            For n2 = 0 To cbDOXSource.Length - 1
                If n2 <> n Then
                    If cbDOXSource(n2).SelectedItem IsNot Nothing AndAlso Not cbDOXSource(n2).SelectedItem.ToString.Equals("Disable") Then
                        cbDOXSource(n).Items.Remove(cbDOXSource(n2).SelectedItem.ToString)  'remove sources selected on other combo boxes
                    End If
                End If
            Next
            ' A box's own choice is never removed from its own list, so it can be selected again
            ' here.
            cbDOXSource(n).SelectedItem = lcl_source    'restore selected item

        Next

        ' The guard is lifted only after all six lists are rebuilt, so the handlers respond to
        ' user changes again.
        f_change_source = True


        ' Both capitalisations are tested because either spelling can appear as a source name.
        If cbDOASource.SelectedItem.ToString.Equals("Preheat Output") _
        Or cbDOBSource.SelectedItem.ToString.Equals("Preheat Output") _
        Or cbDOCSource.SelectedItem.ToString.Equals("Preheat Output") _
        Or cbDODSource.SelectedItem.ToString.Equals("Preheat Output") _
        Or cbDOESource.SelectedItem.ToString.Equals("Preheat Output") _
        Or cbDOFSource.SelectedItem.ToString.Equals("Preheat Output") _
        Or cbDOASource.SelectedItem.ToString.Equals("Preheat output") _
        Or cbDOBSource.SelectedItem.ToString.Equals("Preheat output") _
        Or cbDOCSource.SelectedItem.ToString.Equals("Preheat output") _
        Or cbDODSource.SelectedItem.ToString.Equals("Preheat output") _
        Or cbDOESource.SelectedItem.ToString.Equals("Preheat output") _
        Or cbDOFSource.SelectedItem.ToString.Equals("Preheat output") _
        Then
            ' At least one channel uses preheat, so its time and temperature settings on
            ' frmEngine1 become editable.
            frmEngine1.udPHTime.Enabled = True
            frmEngine1.trPHTime.Enabled = True
            frmEngine1.chPHTempEn.Enabled = True
            frmEngine1.udPHTemp.Enabled = True
            frmEngine1.trPHTemp.Enabled = True
        Else
            ' No channel uses preheat, so the preheat settings are locked.
            frmEngine1.udPHTime.Enabled = False
            frmEngine1.trPHTime.Enabled = False
            frmEngine1.chPHTempEn.Enabled = False
            frmEngine1.udPHTemp.Enabled = False
            frmEngine1.trPHTemp.Enabled = False

        End If

        ' The function returns True on every path, and the callers above ignore the result.
        Return True
    End Function
End Class
