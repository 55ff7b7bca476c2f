' Reacts to a new choice in the analog HWT source combo box by matching its text, ignoring case,
' against known options and reshaping the form and the linked engine and output forms. Each branch
' decides whether the analog panel or the digital input panel is shown and whether the engine
' temperature or shelter temperature group box is visible. For some parameter sets it also reloads
' default HWT table values, enables or clears the preheat time and preheat temperature controls on
' frmEngine, and removes or re-adds the coolant temperature tab. mEngTempOrigLocation carries
' state between selections: the ambient option moves the engine temperature group box, and the
' engine temperature option later moves it back. Every completed pass ends with
' InputSensorCalibSaveChanges.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds gbEngTemp's position from before the ambient option moved it to (0, 50); Nothing means
    ''' the box is at its own position and there is nothing to restore.
    ''' </summary>
    Private mEngTempOrigLocation As Nullable(Of Drawing.Point)

    ''' <summary>
    ''' Each comparison lowercases both the item text and the literal, so item text that differs
    ''' only in case still selects the same branch.
    ''' </summary>
    Private Sub cbAIBSource_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbAnalogHwtSource.SelectedIndexChanged
        If cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Not used".ToLower()) Then
            pETAna.Visible = False
            pETDigIn.Visible = False
            ' Resets the engine temperature digital input source to its first entry, since neither
            ' sensor panel is in use.
            cbEngineTempDISource.SelectedIndex = 0

            pHwtShtWar.Visible = False
            ' On these GC parameter sets, preheat by temperature needs an analog sensor, so the
            ' option is cleared and locked before the defaults are reloaded.
            If frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC1100_R6" Or _
               frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC500_R3" Then
                frmEngine.chPHTempEn.Checked = False
                frmEngine.chPHTempEn.Enabled = False
                LoadDefaultTableCellValuesForHWTTable()
            ElseIf frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or _
                   frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or _
                   frmMain.Parameter_set = "SGC421_R3" Then
                LoadDefaultTableCellValuesForHWTTable()
                ' Both preheat and coolant temperature come over the ECU link, so a temperature
                ' source still exists and temperature-based preheat stays available.
                If (frmEngine.chEngPreheatCmdToECU.Checked Or _
                                frmEngine.chEngNewPreheat.Checked) And _
                       (frmEngine.chEngCoolTempFrmECU.Checked Or _
                        frmEngine.chEngNewCoolTemp.Checked) Then
                    frmEngine.udPHTime.Enabled = True
                    frmEngine.trPHTime.Enabled = True
                    frmEngine.chPHTempEn.Enabled = True
                ElseIf frmOutputs.cbDOASource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOBSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOCSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDODSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOESource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOFSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOGSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOPfcASource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOPfcBSource.SelectedItem = "Preheat Output" Or _
                        frmEngine.chEngPreheatCmdToECU.Checked Or _
                        frmEngine.chEngNewPreheat.Checked Then
                    ' A preheat source exists but no coolant temperature source does, so preheat
                    ' time stays usable while the temperature option is cleared and locked.
                    frmEngine.udPHTime.Enabled = True
                    frmEngine.trPHTime.Enabled = True
                    frmEngine.chPHTempEn.Checked = False
                    frmEngine.chPHTempEn.Enabled = False
                Else
                    ' No preheat source is configured anywhere, so all preheat controls are turned
                    ' off.
                    frmEngine.udPHTime.Enabled = False
                    frmEngine.trPHTime.Enabled = False
                    frmEngine.chPHTempEn.Checked = False
                    frmEngine.chPHTempEn.Enabled = False
                End If
                ' And binds tighter than Or, so this reads (R2 set And ECU coolant temperature
                ' off) Or (R3 set And new coolant temperature off); e.g. SGC120_R3 with
                ' chEngNewCoolTemp unchecked removes the tab, while SGC120_R2 with
                ' chEngCoolTempFrmECU checked keeps it.
                If (frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2") And _
                               (Not frmEngine.chEngCoolTempFrmECU.Checked) Or (frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or _
                 frmMain.Parameter_set = "SGC421_R3") And _
          (Not frmEngine.chEngNewCoolTemp.Checked) Then
                    frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)
                End If
            End If
        ElseIf cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Digital Input G".ToLower()) Or cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Digital Input L".ToLower()) Then
            ' Digital input G or L shows the digital input panel; the preheat handling below
            ' repeats the "Not used" branch, but the digital input source selection is kept.
            pETAna.Visible = False
            pETDigIn.Visible = True


            pHwtShtWar.Visible = False
            If frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC1100_R6" Or _
               frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC500_R3" Then
                frmEngine.chPHTempEn.Checked = False
                frmEngine.chPHTempEn.Enabled = False
                LoadDefaultTableCellValuesForHWTTable()
            ElseIf frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or _
                  frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or _
                  frmMain.Parameter_set = "SGC421_R3" Then
                ' Defaults are reloaded before the preheat checks, in the same order as the "Not
                ' used" branch.
                LoadDefaultTableCellValuesForHWTTable()
                If (frmEngine.chEngPreheatCmdToECU.Checked Or _
                                frmEngine.chEngNewPreheat.Checked) And _
                       (frmEngine.chEngCoolTempFrmECU.Checked Or _
                        frmEngine.chEngNewCoolTemp.Checked) Then
                    frmEngine.udPHTime.Enabled = True
                    frmEngine.trPHTime.Enabled = True
                    frmEngine.chPHTempEn.Enabled = True
                ElseIf frmOutputs.cbDOASource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOBSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOCSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDODSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOESource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOFSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOGSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOPfcASource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOPfcBSource.SelectedItem = "Preheat Output" Or _
                        frmEngine.chEngPreheatCmdToECU.Checked Or _
                        frmEngine.chEngNewPreheat.Checked Then
                    frmEngine.udPHTime.Enabled = True
                    frmEngine.trPHTime.Enabled = True
                    frmEngine.chPHTempEn.Checked = False
                    frmEngine.chPHTempEn.Enabled = False
                Else
                    frmEngine.udPHTime.Enabled = False
                    frmEngine.trPHTime.Enabled = False
                    frmEngine.chPHTempEn.Checked = False
                    frmEngine.chPHTempEn.Enabled = False
                End If

                ' Same precedence as in the "Not used" branch: each generation's set group is
                ' paired with its own coolant temperature checkbox.
                If (frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2") And _
                (Not frmEngine.chEngCoolTempFrmECU.Checked) Or (frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or _
                 frmMain.Parameter_set = "SGC421_R3") And _
          (Not frmEngine.chEngNewCoolTemp.Checked) Then
                    frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)
                End If
            End If
        ElseIf cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Temperature Sensor".ToLower()) Or cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("ANLG_IN Eng_Temp".ToLower()) _
            Or cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Coolant Temperature Sensor".ToLower()) Then
            ' Any of the three engine temperature sensor texts selects the analog panel and clears
            ' the digital input source.
            pETAna.Visible = True
            pETDigIn.Visible = False
            cbEngineTempDISource.SelectedIndex = 0
            ' The warning panel is shown for the listed parameter sets only; for any other set
            ' this branch leaves its visibility as it was.
            Select Case frmMain.Parameter_set
                Case "123", "183", "124", "184", "5", "88", "GC1X_R1", "GC1031_R1", "GC2X_R1", "GC2X_R2", "GC711_R2", "GC701_R1", "GC500_R2", _
                     "GC700_R1", "GC611_R2", "GC2X_R3", "GC500_R3", "GC1100_R6", "GC2X_R4", "GC1200_R6", "GC600_R1"
                    pHwtShtWar.Visible = True
            End Select
            If frmMain.Parameter_set = "GC1211_R8" Then
                ' For GC1211_R8 the analog sensor replaces the new coolant temperature source, so
                ' that checkbox is cleared.
                frmEngine.chEngNewCoolTemp.Checked = False
            End If
            gbEngTemp.Visible = True
            ' Undoes the ambient branch: restores the saved position, clears the field so a later
            ' ambient choice saves the position again, and re-shows the action and threshold
            ' controls that branch hid.
            If mEngTempOrigLocation.HasValue Then
                gbEngTemp.Location = mEngTempOrigLocation.Value
                mEngTempOrigLocation = Nothing
                lbTempAction.Visible = True
                cbTempAction.Visible = True
                udTempThres.Visible = True
                lbTempThres.Visible = True
                lblETThrUnit.Visible = True
            End If
            ' The engine temperature and shelter temperature group boxes are never shown together
            ' by this handler.
            gbSheltTmp.Visible = False

            If frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC1100_R6" Or _
               frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC600_R1" _
                Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or _
                   frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or _
                   frmMain.Parameter_set = "SGC421_R3" Then
                ' With an analog sensor there is always a temperature reading, so
                ' temperature-based preheat is enabled whenever any preheat output or ECU preheat
                ' is set, unlike the ECU-only branches above.
                If frmOutputs.cbDOASource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOBSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOCSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDODSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOESource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOFSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOGSource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOPfcASource.SelectedItem = "Preheat Output" Or _
                        frmOutputs.cbDOPfcBSource.SelectedItem = "Preheat Output" Or _
                        frmEngine.chEngPreheatCmdToECU.Checked Or _
                        frmEngine.chEngNewPreheat.Checked Then
                    frmEngine.udPHTime.Enabled = True
                    frmEngine.trPHTime.Enabled = True
                    frmEngine.chPHTempEn.Enabled = True
                Else
                    frmEngine.udPHTime.Enabled = False
                    frmEngine.trPHTime.Enabled = False
                    frmEngine.chPHTempEn.Checked = False
                    frmEngine.chPHTempEn.Enabled = False
                End If
            End If

            If frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC500_R3" _
               Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "SGC421_R2" Or _
                   frmMain.Parameter_set = "SGC120_R2" Or _
                   frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" _
                    Or frmMain.Parameter_set = "SGC421_R3" Then
                LoadDefaultTableCellValuesForHWTTable()
                ' Removing and then adding the tab leaves it present, at the end of the tab order,
                ' for the SGC sets, and absent for the GC sets listed here.
                frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)
                If frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or _
          frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
                    frmEngine.tcEngine.TabPages.Add(frmEngine.tpEngCoolTemp)
                End If
            End If

        ElseIf cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Shelter Temperature Sensor".ToLower()) Then
            ' The shelter temperature sensor uses the analog panel but shows the shelter group box
            ' in place of the engine temperature one.
            pETAna.Visible = True
            pETDigIn.Visible = False
            cbEngineTempDISource.SelectedIndex = 0
            pHwtShtWar.Visible = False
            gbEngTemp.Visible = False
            gbSheltTmp.Visible = True
        ElseIf cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Ambient Temperature Sensor".ToLower()) Then
            ' The ambient sensor reuses the engine temperature group box, moved to (0, 50) with
            ' its action and threshold controls hidden, so only the calibration part shows.
            pETAna.Visible = True
            pETDigIn.Visible = False
            cbEngineTempDISource.SelectedIndex = 0
            gbEngTemp.Visible = True
            ' The position is saved only the first time; a repeated ambient choice would otherwise
            ' save (0, 50) and the original position would be lost.
            If Not mEngTempOrigLocation.HasValue Then
                mEngTempOrigLocation = gbEngTemp.Location
            End If
            gbEngTemp.Location = New Drawing.Point(0, 50)
            pHwtShtWar.Visible = False
            gbSheltTmp.Visible = False
            lbTempAction.Visible = False
            cbTempAction.Visible = False
            udTempThres.Visible = False
            lbTempThres.Visible = False
            lblETThrUnit.Visible = False
        ElseIf cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Coolent Temperature By J1939".ToLower()) Then
            ' For J1939 coolant temperature, both sensor panels are hidden only on these three
            ' parameter sets; on any other set the panels keep their current visibility.
            If (frmMain.Parameter_set = "GC2111_R5") Or (frmMain.Parameter_set = "GC2113_R1") Or (frmMain.Parameter_set = "GC2111_R6") Then
                pETAna.Visible = False
                pETDigIn.Visible = False
            End If
        End If
        ' Runs after every branch, including when no text matched, so the stored configuration
        ' follows each selection change.
        InputSensorCalibSaveChanges()
    End Sub
End Class
