''' <summary>
''' Keeps the digital-output source choices mutually exclusive and marks the configuration as
''' changed when they are edited. Load builds a six-box array (outputs A to F) and a nine-box array
''' (adding G and the two Pfc outputs). Update_Source_Lists picks one of them by
''' frmMain.Parameter_set. It refills every box from that set's source list, removes sources already
''' chosen on other boxes, restores each selection, then enables or disables the preheat controls on
''' frmEngine. The source handlers call it only once f_frmOutputs_init_complete is True and while
''' f_change_source is True; it clears f_change_source itself so the selection changes it causes
''' don't start a nested rebuild.
''' </summary>
Public Class frmOutputs
    ''' <summary>
    ''' Starts False. While it stays False, the handlers never rebuild lists and Update_Source_Lists
    ''' does not set frmMain.f_save_changes, so populating the form is not recorded as a user edit.
    ''' </summary>
    Public f_frmOutputs_init_complete As Boolean = False

    Public cbDOXSource() As ComboBox
    ''' <summary>
    ''' Filled in Load and used for every parameter set not named in the long test in
    ''' Update_Source_Lists.
    ''' </summary>
    Public cbDOXSource_old() As ComboBox
    ''' <summary>
    ''' Filled in Load and used for the parameter sets named in the long test in
    ''' Update_Source_Lists.
    ''' </summary>
    Public cbDOXSource_new() As ComboBox

    ''' <summary>
    ''' Reentrancy guard. Update_Source_Lists sets it False while it clears, refills and reselects
    ''' the boxes, because each of those steps raises SelectedIndexChanged on the same boxes.
    ''' </summary>
    Public f_change_source As Boolean = True

    ''' <summary>
    ''' Both arrays must exist before Update_Source_Lists runs. The Clone calls there sit outside
    ''' its Try, so a Nothing array would throw to the caller instead of returning False.
    ''' </summary>
    Private Sub frmOutputs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Six entries, indexed 0 to 5 in the order A to F. The loops in Update_Source_Lists rely
        ' on this index to tell a box from the others.
        cbDOXSource_old = New ComboBox() {cbDOASource, cbDOBSource, cbDOCSource, cbDODSource, cbDOESource, cbDOFSource}
        ' Same first six boxes in the same order, plus G, PfcA and PfcB at indexes 6 to 8.
        cbDOXSource_new = New ComboBox() {cbDOASource, cbDOBSource, cbDOCSource, cbDODSource, cbDOESource, cbDOFSource, cbDOGSource, cbDOPfcASource, cbDOPfcBSource}
    End Sub

    ''' <summary>
    ''' Returns True when every box was rebuilt and the preheat controls were updated. Returns False
    ''' if any exception occurs, in which case some boxes may already hold rebuilt lists and the
    ''' preheat controls are left as they were.
    ''' </summary>
    Private Function Update_Source_Lists() As Boolean
        Dim i_lptr, a_lptr As Integer
        Dim source_text As String = ""

        ' Clearing Items and setting SelectedIndex or SelectedItem below all fire
        ' SelectedIndexChanged. With this False, those handlers skip the nested call.
        f_change_source = False

        Dim cbDOXSource_ As ComboBox()
        ' Chooses how many outputs take part. For example, "GC2X_R3" matches here and uses nine
        ' boxes, while "12" does not match and uses only A to F. Every set named here also has its
        ' own Case in the Select below.
        If frmMain.Parameter_set = "21" _
        Or frmMain.Parameter_set = "20" _
        Or frmMain.Parameter_set = "23" _
        Or frmMain.Parameter_set = "GC2X_R1" _
        Or frmMain.Parameter_set = "GC1X_R1" _
        Or frmMain.Parameter_set = "GC1031_R1" _
        Or frmMain.Parameter_set = "GC1031_R2" _
        Or frmMain.Parameter_set = "GC2X_R2" _
        Or frmMain.Parameter_set = "88" _
        Or frmMain.Parameter_set = "GC2111_R2" _
        Or frmMain.Parameter_set = "GC2111_R3" _
        Or frmMain.Parameter_set = "GC2111_R4" _
        Or frmMain.Parameter_set = "GC711_R2" _
        Or frmMain.Parameter_set = "GC611_R2" _
        Or frmMain.Parameter_set = "GC2X_R3" _
        Or frmMain.Parameter_set = "GC811_R1" _
        Or frmMain.Parameter_set = "GC701_R1" _
        Or frmMain.Parameter_set = "GC500_R2" _
        Or frmMain.Parameter_set = "GC700_R1" _
        Or frmMain.Parameter_set = "GC1213_R1" _
        Or frmMain.Parameter_set = "GC1203_R3" _
        Or frmMain.Parameter_set = "GC1204_R1" _
        Or frmMain.Parameter_set = "GC1031_R3" _
        Or frmMain.Parameter_set = "GC1211_R6" _
        Or frmMain.Parameter_set = "GC1111_R1" _
        Or frmMain.Parameter_set = "GC1031_R4" _
        Or frmMain.Parameter_set = "GC2111_R5" _
        Or frmMain.Parameter_set = "GC1031_R5" _
        Or frmMain.Parameter_set = "GC1031_R6" _
        Or frmMain.Parameter_set = "GC1211_R7" _
        Or frmMain.Parameter_set = "GC1111_R2" _
        Or frmMain.Parameter_set = "GC1200_R6" _
        Or frmMain.Parameter_set = "GC500_R3" _
        Or frmMain.Parameter_set = "GC600_R1" _
        Or frmMain.Parameter_set = "GC1100_R6" _
        Or frmMain.Parameter_set = "GC2X_R4" _
        Or frmMain.Parameter_set = "GC1211_R8" _
        Or frmMain.Parameter_set = "GC1031_R7" _
        Or frmMain.Parameter_set = "GC2113_R1" _
        Or frmMain.Parameter_set = "GC2112_R40" _
        Or frmMain.Parameter_set = "SGC421_R2" _
        Or frmMain.Parameter_set = "SGC120_R2" _
        Or frmMain.Parameter_set = "SGC110_R2" _
        Or frmMain.Parameter_set = "SGC110_R3" _
        Or frmMain.Parameter_set = "SGC120_R3" _
        Or frmMain.Parameter_set = "SGC421_R3" _
        Or frmMain.Parameter_set = "GC2111_R6" _
        Then
            ' Array.Clone gives a shallow copy, so the elements are the form's own ComboBox
            ' controls and every change below lands on the visible boxes.
            cbDOXSource_ = cbDOXSource_new.Clone
        Else
            cbDOXSource_ = cbDOXSource_old.Clone
        End If


        Try

            ' Each pass rebuilds one box. Boxes later in the array still hold their old lists and
            ' selections when earlier boxes read them.
            For i_lptr = 0 To cbDOXSource_.Length - 1

                ' A box with no selection is set to its first item. Otherwise
                ' SelectedItem.ToString on the next line would fail on Nothing.
                If (cbDOXSource_(i_lptr).SelectedIndex = -1) Then
                    cbDOXSource_(i_lptr).SelectedIndex = 0
                End If
                'Store the current list
                source_text = cbDOXSource_(i_lptr).SelectedItem.ToString
                'Clear the list
                cbDOXSource_(i_lptr).Items.Clear()
                'Add list corresponding to that param set
                Select Case frmMain.Parameter_set
                    ' Several parameter-set codes share one list. For example, "12" and "18" both
                    ' load myDefinitions.Output_Source1_2, and "GC2X_R1" and "GC2X_R2" both load
                    ' DigitalOutputSources_2X_R1.
                    Case "12", "18"
                        cbDOXSource_(i_lptr).Items.AddRange(myDefinitions.Output_Source1_2)
                    Case "122", "182", "123", "183"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1200__R2.Output_Source1_22)
                    Case "124", "184"
                        cbDOXSource_(i_lptr).Items.AddRange(M_1200_R4.Output_Source1_24)
                    Case "15", "17"
                        cbDOXSource_(i_lptr).Items.AddRange(myDefinitions.Output_Source1_5)
                    Case "EG1299_R2"
                        cbDOXSource_(i_lptr).Items.AddRange(M_EG1299__R2.DigitalOutputSources_EG1299_R2)
                    Case "5"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC500__R1.Output_Source0_5)
                    Case "GC500_R2"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC500__R2.DigitalOutputSources_GC500_R2)
                    Case "GC500_R3"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC500__R3.DigitalOutputSources_GC500_R3)
                    Case "21"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2111_31__R1.Output_Source2_1)
                    Case "20"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2100_R1.Output_Source2_0)
                    Case "23"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2112__R1.Output_Source2_3)
                    Case "GC2X_R1", "GC2X_R2"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2X__R1.DigitalOutputSources_2X_R1)
                    Case "GC2X_R3"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2X__R3.DigitalOutputSources_2X_R3)
                    Case "GC2X_R4"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2X__R4.DigitalOutputSources_GC2X_R4)
                    Case "SGC421_R2"
                        cbDOXSource_(i_lptr).Items.AddRange(M_SGC421__R2.DigitalOutputSources_SGC4XX_R2)
                    Case "SGC421_R3"
                        cbDOXSource_(i_lptr).Items.AddRange(M_SGC421__R3.DigitalOutputSources_SGC4XX_R3)
                    Case "GC1X_R1"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1X_R1.DigitalOutputSources_1X_R1)
                    Case "GC1100_R6"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1100_R6.DigitalOutputSources_GC1100_R6)
                    Case "SGC110_R2"
                        cbDOXSource_(i_lptr).Items.AddRange(M_SGC110__R2.DigitalOutputSources_SGC110_R2)
                    Case "SGC110_R3"
                        cbDOXSource_(i_lptr).Items.AddRange(M_SGC110__R3.DigitalOutputSources_SGC110_R3)
                    Case "SGC120_R2"
                        cbDOXSource_(i_lptr).Items.AddRange(M_SGC120_R2.DigitalOutputSources_SGC120_R2)
                    Case "SGC120_R3"
                        cbDOXSource_(i_lptr).Items.AddRange(M_SGC120_R3.DigitalOutputSources_SGC120_R3)
                    Case "GC1200_R6"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1200_R6.DigitalOutputSources_1200_R6)
                    Case "GC600_R1"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC600__R1.DigitalOutputSources_GC600_R1)
                    Case "GC1031_R1"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1031__R1.DigitalOutputSources_1031_R1)
                    Case "GC1031_R2"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1031__R2.DigitalOutputSources_1031_R2)
                    Case "GC1031_R3"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1031__R3.DigitalOutputSources_GC1031_R3)
                    Case "GC1031_R4"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1031__R4.DigitalOutputSources_GC1031_R4)
                    Case "GC1031_R5"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1031__R5.DigitalOutputSources_GC1031_R5)
                    Case "GC1031_R6"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1031__R6.DigitalOutputSources_GC1031_R6)
                    Case "GC1031_R7"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1031__R7.DigitalOutputSources_GC1031_R7)
                    Case "GC700_R1"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC700__R1.DigitalOutputSources_GC700_R1)
                    Case "GC701_R1"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC701__R1.DigitalOutputSources_GC701_R1)
                    Case "88"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC711_R1.Output_Source_GC711_R1)
                    Case "GC711_R2"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC711_R2.Output_Source_GC711_R2)
                    Case "GC611_R2"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC611_R2.Output_Source_GC611_R2)
                    Case "GC2111_R2", "GC2111_R3"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2111__R2.DigitalOutputSources_GC2111_R2)
                    Case "GC2111_R4"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2111__R4.DigitalOutputSources_GC2111_R4)
                    Case "GC2111_R5"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2111__R5.DigitalOutputSources_GC2111_R5)
                    Case "GC2111_R6"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2111__R6.DigitalOutputSources_GC2111_R6)
                    Case "GC2113_R1"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2113__R1.DigitalOutputSources_GC2113_R1)
                    Case "GC2112_R40"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC2112__R40.DigitalOutputSources_GC2112_R40)
                    Case "GC811_R1"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC811__R1.DigitalOutputSources_GC811_R1)
                    Case "GC1213_R1"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1213_R1.DigitalOutputSources_GC1213_R1)
                    Case "GC1203_R3"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1203__R3.DigitalOutputSources_GC1203_R3)
                    Case "GC1204_R1"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1204__R1.DigitalOutputSources_GC1204_R1)
                    Case "GC1211_R6"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1211_R6.DigitalOutputSources_GC1211R6)
                    Case "GC1111_R1"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1111_R1.DigitalOutputSources_GC1111R1)
                    Case "GC1211_R7"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1211__R7.DigitalOutputSources_GC1211R7)
                    Case "GC1211_R8"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1211__R8.DigitalOutputSources_GC1211R8)
                    Case "GC1111_R2"
                        cbDOXSource_(i_lptr).Items.AddRange(M_GC1111_R2.DigitalOutputSources_GC1111R2)
                End Select
                'Now remove the items selected on other outputs.
                For a_lptr = 0 To cbDOXSource_.Length - 1
                    ' The box's own selection is never removed from its list, so the saved
                    ' source_text is still present when it is restored below.
                    If (a_lptr <> i_lptr) Then
                        ' "Disable" may be chosen on any number of outputs, so it is never
                        ' removed. For example, if A selects source S and B selects "Disable", B's
                        ' rebuilt list loses S while A's list keeps "Disable".
                        If Not cbDOXSource_(a_lptr).SelectedItem.ToString.Equals("Disable") Then
                            ' Removal matches by the item's string value. This works because the
                            ' lists are filled with the entries of the source arrays and compared
                            ' through ToString.
                            cbDOXSource_(i_lptr).Items.Remove(cbDOXSource_(a_lptr).SelectedItem.ToString)
                        End If
                    End If
                Next
                'Finally restore the selection
                cbDOXSource_(i_lptr).SelectedItem = source_text
            Next

            ' Turned back on before the preheat logic, which changes only frmEngine and
            ' InputSensorCalib controls and not these boxes.
            f_change_source = True

            ' Preheat settings are offered when any output source's text contains "Preheat" or
            ' either engine preheat option on frmEngine is checked. All nine boxes are read here,
            ' whichever array was rebuilt above.
            If (cbDOASource.SelectedItem.ToString.Contains("Preheat") = True) Or _
                (cbDOBSource.SelectedItem.ToString.Contains("Preheat") = True) Or _
                (cbDOCSource.SelectedItem.ToString.Contains("Preheat") = True) Or _
                (cbDODSource.SelectedItem.ToString.Contains("Preheat") = True) Or _
                (cbDOESource.SelectedItem.ToString.Contains("Preheat") = True) Or _
                (cbDOFSource.SelectedItem.ToString.Contains("Preheat") = True) Or _
                (cbDOGSource.SelectedItem.ToString.Contains("Preheat") = True) Or _
                (cbDOPfcASource.SelectedItem.ToString.Contains("Preheat") = True) Or _
                (cbDOPfcBSource.SelectedItem.ToString.Contains("Preheat") = True) Or _
                (frmEngine.chEngPreheatCmdToECU.Checked = True) Or _
                (frmEngine.chEngNewPreheat.Checked = True) Then

                ' For these parameter sets, temperature-based preheat (chPHTempEn) is allowed only
                ' when a coolant temperature value is available. The preheat time controls are
                ' enabled either way.
                If (frmMain.Parameter_set = "GC1100_R6" Or _
                    frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC600_R1" Or _
                    frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or _
                    frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or _
                    frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3") Then
                    ' Coolant temperature counts as available if the analog sensor is set to
                    ' "Engine Coolant Temperature Sensor", or if either coolant-temperature option
                    ' on frmEngine is checked.
                    If (InputSensorCalib.cbAnalogHwtSource.SelectedItem = "Engine Coolant Temperature Sensor" Or _
                        frmEngine.chEngCoolTempFrmECU.Checked Or frmEngine.chEngNewCoolTemp.Checked) Then
                        frmEngine.udPHTime.Enabled = True
                        frmEngine.trPHTime.Enabled = True
                        frmEngine.chPHTempEn.Enabled = True
                    Else
                        frmEngine.udPHTime.Enabled = True
                        frmEngine.trPHTime.Enabled = True
                        frmEngine.chPHTempEn.Enabled = False
                        ' Unchecked as well as disabled, because a disabled checkbox still keeps
                        ' its Checked value and would otherwise carry a setting the user can no
                        ' longer change.
                        frmEngine.chPHTempEn.Checked = False
                    End If
                Else
                    ' All other parameter sets enable every preheat control, including
                    ' chAmbienttemp. The branch above leaves chAmbienttemp in whatever state it
                    ' already had.
                    frmEngine.udPHTime.Enabled = True
                    frmEngine.trPHTime.Enabled = True
                    frmEngine.chPHTempEn.Enabled = True
                    frmEngine.chAmbienttemp.Enabled = True
                End If
            Else
                ' No preheat source at all, so every preheat time and temperature control is
                ' switched off and chPHTempEn is cleared.
                frmEngine.udPHTime.Enabled = False
                frmEngine.trPHTime.Enabled = False
                frmEngine.chPHTempEn.Enabled = False
                frmEngine.chPHTempEn.Checked = False
                frmEngine.udPHTemp.Enabled = False
                frmEngine.trPHTemp.Enabled = False
                frmEngine.chAmbienttemp.Enabled = False
            End If
            ' Only a user-driven rebuild marks unsaved changes. A call made before initialization
            ' completes does not.
            If (f_frmOutputs_init_complete = True) Then
                frmMain.f_save_changes = True
            End If
            Return True
        Catch ex As Exception
            ' Re-enabled on failure so that later selection changes can still trigger rebuilds.
            f_change_source = True
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds and marks changes only after initialization and outside a rebuild. The selection
    ''' changes made by Update_Source_Lists itself therefore do nothing here.
    ''' </summary>
    Private Sub cbDOASource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOASource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then

            Update_Source_Lists()

            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' Unlike A, this handler sets f_save_changes even when the rebuild is skipped, during
    ''' initialization or inside a rebuild. The C to F handlers below behave the same way.
    ''' </summary>
    Private Sub cbDOBSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOBSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then

            Update_Source_Lists()
        End If

        frmMain.f_save_changes = True
    End Sub

    Private Sub cbDOCSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOCSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
        End If

        frmMain.f_save_changes = True
    End Sub

    Private Sub cbDODSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDODSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
        End If

        frmMain.f_save_changes = True
    End Sub

    Private Sub cbDOESource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOESource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
        End If

        frmMain.f_save_changes = True
    End Sub

    Private Sub cbDOFSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOFSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
        End If

        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Same behaviour as output A: the rebuild and the change flag both depend on the guard. The
    ''' PfcA and PfcB handlers below match it.
    ''' </summary>
    Private Sub cbDOGSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOGSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub cbDOPfcASource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOPfcASource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDOPfcBSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOPfcBSource.SelectedIndexChanged
        If f_frmOutputs_init_complete And f_change_source Then
            Update_Source_Lists()
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Polarity has no effect on which sources are available, so the polarity handlers only mark
    ''' unsaved changes, and only after initialization.
    ''' </summary>
    Private Sub cbDOAPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOAPol.SelectedIndexChanged
        If (f_frmOutputs_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbDOBPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOBPol.SelectedIndexChanged
        If (f_frmOutputs_init_complete = True) Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub cbDOCPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOCPol.SelectedIndexChanged
        If (f_frmOutputs_init_complete = True) Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub cbDODPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDODPol.SelectedIndexChanged
        If (f_frmOutputs_init_complete = True) Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub cbDOEPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOEPol.SelectedIndexChanged
        If (f_frmOutputs_init_complete = True) Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub cbDOFPol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDOFPol.SelectedIndexChanged
        If (f_frmOutputs_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' One handler covers the polarity boxes for G, PfcA and PfcB, with the same rule as the A to F
    ''' polarity handlers.
    ''' </summary>
    Private Sub cbDOxPol_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDOGPol.SelectedIndexChanged, cbDOPfcAPol.SelectedIndexChanged, cbDOPfcBPol.SelectedIndexChanged
        If (f_frmOutputs_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub
End Class
