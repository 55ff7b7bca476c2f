Partial Public Class DigitalInputs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills every digital input's source list for the current frmMain.Parameter_set, hides
    ''' sources already picked on other inputs and then restores each input's own choice. Returns
    ''' True only if every input was handled, and False on any exception.
    ''' </summary>
    Public Function Update_In_Sources() As Boolean
        ' A single Try wraps the whole refill. An exception on input i leaves every input after i
        ' with its old list and selection.
        Try
            ' Reused on each pass of the i loop to hold the current input's selected text between
            ' the Clear and the reselect.
            Dim value1 As String = String.Empty
            ' i walks the input being refilled, and j walks each other input it is compared with.
            ' Both index the same cloned array.
            Dim i, j As Integer

            ' Reset before any list is touched, so a True left over from an earlier successful
            ' call does not survive a failed one.
            f_change_in_source = False
            ' Its size comes from whichever array is cloned below, 16 entries for the new set or 8
            ' for the old. That size sets how many passes the i loop makes.
            Dim cbDIxSource() As ComboBox

            '================================Filter the Input source Combo Box based on Controller Type===============================================

            If frmMain.Parameter_set = "21" Or _
      frmMain.Parameter_set = "20" Or _
      frmMain.Parameter_set = "23" Or _
      frmMain.Parameter_set = "GC2X_R1" Or _
      frmMain.Parameter_set = "GC2X_R2" Or _
       frmMain.Parameter_set = "88" Or _
      frmMain.Parameter_set = "GC1X_R1" Or _
      frmMain.Parameter_set = "GC1031_R1" Or _
      frmMain.Parameter_set = "GC1031_R2" Or _
      frmMain.Parameter_set = "GC2111_R2" Or _
      frmMain.Parameter_set = "GC2111_R3" Or _
         frmMain.Parameter_set = "GC711_R2" Or _
       frmMain.Parameter_set = "GC811_R1" Or _
        frmMain.Parameter_set = "GC701_R1" Or _
        frmMain.Parameter_set = "GC500_R2" Or _
        frmMain.Parameter_set = "GC700_R1" Or _
        frmMain.Parameter_set = "GC1213_R1" Or _
        frmMain.Parameter_set = "GC1203_R3" Or _
        frmMain.Parameter_set = "GC1204_R1" Or _
        frmMain.Parameter_set = "GC1031_R3" Or _
        frmMain.Parameter_set = "GC1211_R6" Or _
        frmMain.Parameter_set = "GC1031_R4" Or _
        frmMain.Parameter_set = "GC1031_R5" Or _
        frmMain.Parameter_set = "GC2111_R4" Or _
        frmMain.Parameter_set = "GC2111_R5" Or _
        frmMain.Parameter_set = "GC611_R2" Or _
        frmMain.Parameter_set = "GC1111_R1" Or _
        frmMain.Parameter_set = "GC2X_R3" Or _
        frmMain.Parameter_set = "GC1031_R6" Or _
        frmMain.Parameter_set = "GC1211_R7" Or _
        frmMain.Parameter_set = "GC1111_R2" Or _
        frmMain.Parameter_set = "GC1200_R6" Or _
        frmMain.Parameter_set = "GC500_R3" Or _
        frmMain.Parameter_set = "GC1100_R6" Or _
        frmMain.Parameter_set = "GC600_R1" Or _
        frmMain.Parameter_set = "GC2X_R4" Or _
        frmMain.Parameter_set = "GC1211_R8" Or _
        frmMain.Parameter_set = "GC1031_R7" Or _
        frmMain.Parameter_set = "GC2113_R1" Or _
       frmMain.Parameter_set = "GC2112_R40" Or _
       frmMain.Parameter_set = "SGC421_R2" Or _
       frmMain.Parameter_set = "SGC120_R2" Or _
       frmMain.Parameter_set = "SGC110_R2" Or _
       frmMain.Parameter_set = "SGC110_R3" Or _
       frmMain.Parameter_set = "SGC120_R3" Or _
       frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "GC2111_R6" Then

                ' Array.Clone copies only the array, so the entries are the same ComboBox objects
                ' as in cbDIxSource_new. Clearing and refilling their Items changes the controls
                ' on the form. Parameter sets in this list use the new set of inputs, and every
                ' other set uses cbDIxSource_old.
                cbDIxSource = CType(cbDIxSource_new.Clone, ComboBox())
            Else
                ' Sets missing from the list above, such as 12, 15, 17, 18 and 5, land here and
                ' touch only the 8 old inputs. Every set in the list above has its own branch in
                ' the If chain below, so none of them falls through without a list.
                cbDIxSource = CType(cbDIxSource_old.Clone, ComboBox())

            End If

            ' With the new array, i also runs over the seven InputSensorCalib boxes at indexes 9
            ' to 15. Sources picked on this form are then hidden on that screen, and sources
            ' picked there are hidden here.
            For i = 0 To cbDIxSource.Length - 1

                ' Captured before Items.Clear, because clearing drops the current selection. If an
                ' input has no selected item, ToString throws, and the whole update ends in the
                ' Catch and returns False.
                value1 = cbDIxSource(i).SelectedItem.ToString

                ' Each parameter set maps to one source list. A set that matches no branch keeps
                ' the list the input already has, and the filtering below still runs on it. Some
                ' branches share a list, for example "88" and "GC711_R2", or "GC2111_R2" and
                ' "GC2111_R3".
                If frmMain.Parameter_set = "12" Or _
                   frmMain.Parameter_set = "122" Or _
                   frmMain.Parameter_set = "123" Or _
                   frmMain.Parameter_set = "124" Then
                    ' Clear must come before AddRange; otherwise the new entries would be appended
                    ' to the old ones and each source would appear twice.
                    cbDIxSource(i).Items.Clear()
                    ' Every input receives the same full list. Inputs end up with different lists
                    ' only because of the filtering loop further down.
                    cbDIxSource(i).Items.AddRange(myDefinitions.Source1_2)

                ElseIf _
                    frmMain.Parameter_set = "15" Or _
                    frmMain.Parameter_set = "EG1299_R2" Then
                    ' A branch body is always the same two steps, with only the source array
                    ' changing. A new set needs one more ElseIf with those two steps.
                    cbDIxSource(i).Items.Clear()
                    ' EG1299_R2 shares Source1_5 with set 15.
                    cbDIxSource(i).Items.AddRange(myDefinitions.Source1_5)

                ElseIf frmMain.Parameter_set = "17" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(myDefinitions.Source1_7)

                ElseIf frmMain.Parameter_set = "18" Or _
                  frmMain.Parameter_set = "182" Or _
                  frmMain.Parameter_set = "183" Or _
                  frmMain.Parameter_set = "184" Or _
                  frmMain.Parameter_set = "19" Or _
                  frmMain.Parameter_set = "192" Then
                    cbDIxSource(i).Items.Clear()
                    ' Six sets, from 18 to 192, share Source1_8.
                    cbDIxSource(i).Items.AddRange(myDefinitions.Source1_8)

                ElseIf frmMain.Parameter_set = "21" Then
                    cbDIxSource(i).Items.Clear()
                    ' The If chain is evaluated again on every pass of i, once for each input.
                    ' With the same Parameter_set, it picks the same branch each time.
                    cbDIxSource(i).Items.AddRange(M_GC2111_31__R1.Source2_1)

                ElseIf frmMain.Parameter_set = "20" Then
                    cbDIxSource(i).Items.Clear()
                    ' Set 20 takes Source2_0 from M_GC2100_R1, while 21 and 23 each take their own
                    ' module's list. All three run over the 16 new inputs.
                    cbDIxSource(i).Items.AddRange(M_GC2100_R1.Source2_0)

                ElseIf frmMain.Parameter_set = "23" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC2112__R1.Source2_3)

                    ElseIf frmMain.Parameter_set = "GC2X_R1" Or _
                  frmMain.Parameter_set = "GC2X_R2" Then
                    cbDIxSource(i).Items.Clear()
                    ' GC2X_R2 reuses the R1 list, while GC2X_R3 and GC2X_R4 each have their own.
                    cbDIxSource(i).Items.AddRange(M_GC2X__R1.DigitalInputSources_2X_R1)

                ElseIf frmMain.Parameter_set = "GC2X_R3" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC2X__R3.DigitalInputSources_2X_R3)
                ElseIf frmMain.Parameter_set = "GC2X_R4" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC2X__R4.DigitalInputSources_GC2X_R4)
                ElseIf frmMain.Parameter_set = "GC1X_R1" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1X_R1.DigitalInputSources_1X_R1)
                ElseIf frmMain.Parameter_set = "GC600_R1" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC600__R1.DigitalInputSources_GC600_R1)

                ElseIf frmMain.Parameter_set = "GC1100_R6" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1100_R6.DigitalInputSources_GC1100_R6)

                ElseIf frmMain.Parameter_set = "GC1200_R6" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1200_R6.DigitalInputSources_1200_R6)

                    ElseIf frmMain.Parameter_set = "GC1031_R1" Then
                    cbDIxSource(i).Items.Clear()
                    ' GC1031 revisions R1 to R7 each map to a separate list. A new revision left
                    ' out of the list above would run over the old inputs only. A revision without
                    ' a branch here would keep each input's current items.
                    cbDIxSource(i).Items.AddRange(M_GC1031__R1.DigitalInputSources_1031_R1)

                ElseIf frmMain.Parameter_set = "GC1031_R2" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1031__R2.DigitalInputSources_1031_R2)

                ElseIf frmMain.Parameter_set = "GC1031_R3" Then
                    cbDIxSource(i).Items.Clear()
                    ' Each set string appears in only one condition of this chain, so the order of
                    ' the ElseIf tests does not change which list a set gets.
                    cbDIxSource(i).Items.AddRange(M_GC1031__R3.DigitalInputSources_GC1031_R3)

                ElseIf frmMain.Parameter_set = "GC1031_R4" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1031__R4.DigitalInputSources_GC1031_R4)

                ElseIf frmMain.Parameter_set = "GC1031_R5" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1031__R5.DigitalInputSources_GC1031_R5)
                ElseIf frmMain.Parameter_set = "GC1031_R6" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1031__R6.DigitalInputSources_GC1031_R6)
                ElseIf frmMain.Parameter_set = "GC1031_R7" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1031__R7.DigitalInputSources_GC1031_R7)
                ElseIf frmMain.Parameter_set = "5" Then
                    cbDIxSource(i).Items.Clear()
                    ' Set 5 is not in the new-inputs list, so this branch fills only the 8 old
                    ' inputs.
                    cbDIxSource(i).Items.AddRange(M_GC500__R1.Source0_5)

                ElseIf frmMain.Parameter_set = "GC500_R2" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC500__R2.DigitalInputSources_GC500_R2)

                    ElseIf frmMain.Parameter_set = "GC500_R3" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC500__R3.DigitalInputSources_GC500_R3)
                ElseIf frmMain.Parameter_set = "GC700_R1" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC700__R1.DigitalInputSources_GC700_R1)

                ElseIf frmMain.Parameter_set = "GC701_R1" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC701__R1.DigitalInputSources_GC701_R1)


                ElseIf frmMain.Parameter_set = "88" Or _
                   frmMain.Parameter_set = "GC711_R2" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC711_R1.inputSource_GC711_R1)

                ElseIf frmMain.Parameter_set = "GC611_R2" Then
                    cbDIxSource(i).Items.Clear()
                    ' The GC611 and GC711 lists use a naming different from the
                    ' DigitalInputSources arrays, but they are added the same way.
                    cbDIxSource(i).Items.AddRange(M_GC611_R2.inputSource_GC611_R2)

                ElseIf frmMain.Parameter_set = "GC2111_R2" Or _
                      frmMain.Parameter_set = "GC2111_R3" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC2111__R2.DigitalInputSources_GC2111_R2)

                ElseIf frmMain.Parameter_set = "GC2111_R4" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC2111__R4.DigitalInputSources_GC2111_R4)
                ElseIf frmMain.Parameter_set = "GC2111_R5" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC2111__R5.DigitalInputSources_GC2111_R5)

                ElseIf frmMain.Parameter_set = "GC2111_R6" Then
                    cbDIxSource(i).Items.Clear()
                    ' GC2111_R6 is the last entry in the condition above, and it has its own
                    ' branch here.
                    cbDIxSource(i).Items.AddRange(M_GC2111__R6.DigitalInputSources_GC2111_R6)

                ElseIf frmMain.Parameter_set = "GC2113_R1" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC2113__R1.DigitalInputSources_GC2113_R1)
                ElseIf frmMain.Parameter_set = "GC2112_R40" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC2112__R40.DigitalInputSources_GC2112_R40)
                ElseIf frmMain.Parameter_set = "GC811_R1" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC811__R1.DigitalInputSources_GC811_R1)

                ElseIf frmMain.Parameter_set = "GC1213_R1" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1213_R1.DigitalInputSources_GC1213_R1)

                ElseIf frmMain.Parameter_set = "GC1203_R3" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1203__R3.DigitalInputSources_GC1203_R3)

                ElseIf frmMain.Parameter_set = "GC1204_R1" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1204__R1.DigitalInputSources_GC1204_R1)

                ElseIf frmMain.Parameter_set = "GC1211_R6" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1211_R6.DigitalInputSources_GC1211R6)

                ElseIf frmMain.Parameter_set = "GC1111_R1" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1111_R1.DigitalInputSources_GC1111R1)

                ElseIf frmMain.Parameter_set = "GC1211_R7" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1211__R7.DigitalInputSources_GC1211R7)

                ElseIf frmMain.Parameter_set = "GC1211_R8" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1211__R8.DigitalInputSources_GC1211R8)

                ElseIf frmMain.Parameter_set = "GC1111_R2" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_GC1111_R2.DigitalInputSources_GC1111R2)

                ElseIf frmMain.Parameter_set = "SGC110_R2" Then
                    cbDIxSource(i).Items.Clear()
                    ' The SGC110, SGC120 and SGC421 sets, two revisions each, all belong to the
                    ' new-inputs list. Their lists are filtered across all 16 inputs, sensor boxes
                    ' included.
                    cbDIxSource(i).Items.AddRange(M_SGC110__R2.DigitalInputSources_SGC110_R2)

                ElseIf frmMain.Parameter_set = "SGC110_R3" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_SGC110__R3.DigitalInputSources_SGC110_R3)

                ElseIf frmMain.Parameter_set = "SGC120_R2" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_SGC120_R2.DigitalInputSources_SGC120_R2)

                ElseIf frmMain.Parameter_set = "SGC120_R3" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_SGC120_R3.DigitalInputSources_SGC120_R3)

                ElseIf frmMain.Parameter_set = "SGC421_R2" Then
                    cbDIxSource(i).Items.Clear()
                    ' SGC421_R2 and SGC421_R3 take lists named with SGC4XX, one list per revision.
                    cbDIxSource(i).Items.AddRange(M_SGC421__R2.DigitalInputSources_SGC4XX_R2)
                ElseIf frmMain.Parameter_set = "SGC421_R3" Then
                    cbDIxSource(i).Items.Clear()
                    cbDIxSource(i).Items.AddRange(M_SGC421__R3.DigitalInputSources_SGC4XX_R3)
                End If

                ' Removes from input i every source that another input has already selected, so no
                ' source can be picked twice. The order matters: inputs before i have already been
                ' refilled and reselected, while inputs after i still hold their earlier
                ' selection.
                For j = 0 To cbDIxSource.Length - 1
                    ' Worked case with three inputs A = X, B = Y and C = Not used. For A, Y is
                    ' removed and X is reselected. For B, X is removed and Y is reselected. For C,
                    ' both X and Y are removed. "Not used" and "User configured" are compared
                    ' without regard to case, so they stay in every list and can be chosen on
                    ' several inputs.
                    If j <> i Then
                        ' OrElse stops at the first true test, so SelectedItem.ToString runs only
                        ' when an item is selected. An input whose own value was filtered out
                        ' finds no matching entry at its reselect. When a later pass meets it
                        ' without a selection, it is set to index 0 here.
                        If cbDIxSource(j) Is Nothing OrElse _
                            cbDIxSource(j).SelectedItem Is Nothing OrElse _
                            cbDIxSource(j).SelectedItem.ToString = Nothing Then
                            ' A blank selection on another input is reset to the first entry in
                            ' its list.
                            cbDIxSource(j).SelectedIndex = 0
                        ElseIf cbDIxSource(j).SelectedItem.ToString.ToLower.Equals("Not used".ToLower) = False And _
                               cbDIxSource(j).SelectedItem.ToString.ToLower.Equals("User configured".ToLower) = False And _
                            cbDIxSource(j).SelectedItem.ToString.ToLower.Equals(String.Empty) = False Then
                            ' Removal matches by the text of the entry. If that text is not in
                            ' input i's list, nothing is removed.
                            cbDIxSource(i).Items.Remove(cbDIxSource(j).SelectedItem.ToString)
                        End If
                    End If
                Next j

                ' This input's own choice survives the filtering above, because the loop skips j =
                ' i. It is removed only when another input holds the same value.
                cbDIxSource(i).SelectedItem = value1


            Next i
            ' Reached only after every input was refilled without an exception.
            f_change_in_source = True
        Catch ex As Exception

            ' Inputs handled before the failure keep their new lists, and f_change_in_source stays
            ' False.
            Return False
        End Try
        ' The Catch returns before this line, so reaching True here means f_change_in_source has
        ' just been set to True.
        Return True
    End Function
End Class
