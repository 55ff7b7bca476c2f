' Connects the digital input controls of the calibration form to shared routines. Changing any
' input's source combo box passes that input's name box and its polarity, action, activation and
' delay controls to cbDISources_SelectedIndexChanged. Edits to those detail controls, the name
' boxes and several alarm and threshold controls all lead to InputSensorCalibSaveChanges. Leave
' handlers put a default back into an emptied name box or spinner, and KeyPress handlers filter
' keystrokes so names take only letters, digits and spaces, and numeric spinners take only digits.
' The delay Leave handler depends on the DigitalIpDelayud array holding the same spinners it is
' wired to.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each source handler passes its controls in the same order: source, name, polarity, action,
    ''' activation, delay. A new input must keep that order, or the shared handler will act on the
    ''' wrong controls.
    ''' </summary>
    Private Sub cbDIFSource_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbLOPResistiveDISource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbLOPResistiveDISource, tbDIFName, _
                                         cbLOPResistiveDIPolarity, cbLOPResistiveDIAction, cbLOPResistiveDIActivation, udLOPResistiveDIDelay)
    End Sub

    Private Sub cbDIGSource_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngineTempDISource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbEngineTempDISource, tbEngTempDIName, _
                                         cbEngineTempDIPolarity, cbEngineTempDIAction, cbEngineTempDIActivation, udEngineTempDIDelay)
    End Sub

    Private Sub cbDIHSource_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDIHSource.SelectedIndexChanged

        cbDISources_SelectedIndexChanged(cbDIHSource, tbDIHName, _
                                         cbDIHPolarity, cbDIHAction, cbDIHActiv, udDIHDelay)

    End Sub

    Private Sub cbDIMSource_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDIMSource.SelectedIndexChanged

        cbDISources_SelectedIndexChanged(cbDIMSource, tbDIMName, _
                                         cbDIMPolarity, cbDIMAction, cbDIMActiv, udDIMDelay)

    End Sub

    Private Sub cbDINSource_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDINSource.SelectedIndexChanged

        cbDISources_SelectedIndexChanged(cbDINSource, tbDINName, _
                                         cbDINPolarity, cbDINAction, cbDINActiv, udDINDelay)

    End Sub

    Private Sub cbDIOSource_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDIOSource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbDIOSource, tbDIOName, _
                                         cbDIOPolarity, cbDIOAction, cbDIOActivation, udDIODelay)
    End Sub

    Private Sub cbS4DigitalInputSource_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbS4DigitalInputSource.SelectedIndexChanged
        cbDISources_SelectedIndexChanged(cbS4DigitalInputSource, tbS4DigitalInputName, _
                                         cbS4DigitalInputPolarity, cbS4DigitalInputAction, cbS4DigitalInputActivation, udS4DigitalInputDelay)
    End Sub


    ''' <summary>
    ''' A change to any of this input's detail controls, including a ValueChanged on its delay
    ''' spinner, goes straight to the save routine, with no work specific to the control.
    ''' </summary>
    Private Sub cbDIF_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbLOPResistiveDIAction.SelectedIndexChanged, cbLOPResistiveDIPolarity.SelectedIndexChanged, cbLOPResistiveDIActivation.SelectedIndexChanged, udLOPResistiveDIDelay.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub cbDIG_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngineTempDIActivation.SelectedIndexChanged, cbEngineTempDIAction.SelectedIndexChanged, cbEngineTempDIPolarity.SelectedIndexChanged, udEngineTempDIDelay.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub cbDIH_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDIHAction.SelectedIndexChanged, cbDIHActiv.SelectedIndexChanged, cbDIHPolarity.SelectedIndexChanged, udDIHDelay.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' Besides the DIM controls, this handler covers the S1 threshold type, both circuit alarm
    ''' check boxes and the S1 and S2 thresholds, so those edits are saved through the same routine.
    ''' </summary>
    Private Sub S1_DIM_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbS1ThresholdType.SelectedIndexChanged, _
                                                       chS1CktAlarm.CheckedChanged, udS1Thresh.ValueChanged, _
                                                       chS2CktAlarm.CheckedChanged, udS2Threshold.ValueChanged, _
                                                       cbDIMAction.SelectedIndexChanged, _
                                                       cbDIMActiv.SelectedIndexChanged, _
                                                       cbDIMPolarity.SelectedIndexChanged, _
                                                       udDIMDelay.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub cbDIN_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDINAction.SelectedIndexChanged, cbDINActiv.SelectedIndexChanged, cbDINPolarity.SelectedIndexChanged, udDINDelay.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub cbDIO_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbDIOAction.SelectedIndexChanged, cbDIOActivation.SelectedIndexChanged, cbDIOPolarity.SelectedIndexChanged, udDIODelay.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub cbS4DigitalInput_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbS4DigitalInputPolarity.SelectedIndexChanged, cbS4DigitalInputActivation.SelectedIndexChanged, cbS4DigitalInputAction.SelectedIndexChanged, udS4DigitalInputDelay.ValueChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub DigitalIpDelayud_Leave(sender As System.Object, e As System.EventArgs) Handles udLOPResistiveDIDelay.Leave, udEngineTempDIDelay.Leave, udDIHDelay.Leave, udDIMDelay.Leave, udDINDelay.Leave, udDIODelay.Leave, udS4DigitalInputDelay.Leave

        Dim i As Integer
        Dim currIndex As Integer

        ' Finds the sender's position in DigitalIpDelayud by reference. If the sender is not in
        ' the array, currIndex stays at its default of 0 and the first spinner in the array is
        ' used.
        For i = 0 To DigitalIpDelayud.GetUpperBound(0)
            If sender Is DigitalIpDelayud(i) Then
                currIndex = i
                Exit For
            End If
        Next

        Dim currud As NumericUpDown = DigitalIpDelayud(currIndex)
        ' Item 1 of a NumericUpDown's Controls is its inner edit box. If the user clears it and
        ' leaves, the blank text is replaced with Minimum, converted to text, so a minimum of 0
        ' shows "0".
        If currud.Controls.Item(1).Text = String.Empty Then
            currud.Controls.Item(1).Text = currud.Minimum
        End If

    End Sub

    Private Sub tbDIx_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbDIHName.TextChanged, tbDIOName.TextChanged, tbS1AuxName.TextChanged, tbDINName.TextChanged, tbDIMName.TextChanged, tbDIFName.TextChanged, tbEngTempDIName.TextChanged, tbS4DigitalInputName.TextChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub tbDIxName_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles tbDIHName.KeyPress, tbDIOName.KeyPress, tbS1AuxName.KeyPress, tbDINName.KeyPress, tbDIMName.KeyPress, tbDIFName.KeyPress, tbEngTempDIName.KeyPress, tbS4DigitalInputName.KeyPress
        ' Enter does not end up in the name box, because the key is marked handled below.
        If Asc(e.KeyChar) = Keys.Enter Then

            Dim i As Integer

            For i = 0 To tbDixName.GetUpperBound(0)
                If sender Is tbDixName(i) Then
                    Exit For
                End If
            Next

            ' Setting Handled to True stops the text box from processing Enter any further.
            e.Handled = True
            Exit Sub
        End If

        ' Backspace (8) and code 3, which Ctrl+C produces, skip the filter so that deleting and
        ' copying still work.
        If Not (Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 3) Then
            ' The Keys values used match ASCII codes: Space is 32, D0 to D9 are 48 to 57, and A to
            ' Z are 65 to 90, while 97 to 122 are lowercase a to z. Only space, digits and both
            ' letter cases get through. For example, '-' (45) lies between Space and D0 and is
            ' rejected, while 'b' (98) is accepted.
            If (Asc(e.KeyChar) < Keys.Space) Or _
                (Asc(e.KeyChar) > Keys.Space And Asc(e.KeyChar) < Keys.D0) Or _
                (Asc(e.KeyChar) > Keys.D9 And Asc(e.KeyChar) < Keys.A) Or _
                (Asc(e.KeyChar) > Keys.Z And Asc(e.KeyChar) < 97) Or _
                (Asc(e.KeyChar) > 122) Then
                MessageBox.Show("Please enter alphanumeric characters viz. A-Z, 0-9.".ToLower())
                ' Changing KeyChar to the null character means nothing is inserted for the
                ' rejected key.
                e.KeyChar = ChrW(0)
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' An emptied name goes back to the display text of item 1 in the matching analog source combo
    ''' box. That combo box must have at least two items, or Items(1) throws when the name box loses
    ''' focus.
    ''' </summary>
    Private Sub tbDIFName_Leave(sender As System.Object, e As System.EventArgs) Handles tbDIFName.Leave
        If tbDIFName.Text = String.Empty Then
            tbDIFName.Text = cbAnalogLOPResSource.GetItemText(cbAnalogLOPResSource.Items(1)).ToString
        End If
    End Sub

    ''' <summary>
    ''' Same rule as above, using the item 1 text of the analog HWT source combo box as the default.
    ''' </summary>
    Private Sub tbDIGName_Leave(sender As System.Object, e As System.EventArgs) Handles tbEngTempDIName.Leave
        If tbEngTempDIName.Text = String.Empty Then
            tbEngTempDIName.Text = cbAnalogHwtSource.GetItemText(cbAnalogHwtSource.Items(1)).ToString
        End If
    End Sub

    ''' <summary>
    ''' Same rule, using the item 1 text of the analog FLS source combo box as the default.
    ''' </summary>
    Private Sub tbDIHName_Leave(sender As System.Object, e As System.EventArgs) Handles tbDIHName.Leave
        If tbDIHName.Text = String.Empty Then
            tbDIHName.Text = cbAnalogFLSSource.GetItemText(cbAnalogFLSSource.Items(1)).ToString
        End If
    End Sub

    ''' <summary>
    ''' The S1, S2, M, N, O and P inputs get fixed default names instead of combo box text.
    ''' </summary>
    Private Sub tbS1AuxName_Leave(sender As System.Object, e As System.EventArgs) Handles tbS1AuxName.Leave
        If tbS1AuxName.Text = String.Empty Then
            tbS1AuxName.Text = "S1 Sensor"
        End If
    End Sub

    Private Sub tbS2AuxName_Leave(sender As System.Object, e As System.EventArgs) Handles tbS2AuxName.Leave
        If tbS2AuxName.Text = String.Empty Then
            tbS2AuxName.Text = "S2 Sensor"
        End If
    End Sub


    Private Sub tbDIMName_Leave(sender As System.Object, e As System.EventArgs) Handles tbDIMName.Leave
        If tbDIMName.Text = String.Empty Then
            tbDIMName.Text = "Auxiliary Input M"
        End If
    End Sub

    Private Sub tbDINName_Leave(sender As System.Object, e As System.EventArgs) Handles tbDINName.Leave
        If tbDINName.Text = String.Empty Then
            tbDINName.Text = "Auxiliary Input N"
        End If
    End Sub

    Private Sub tbDIOName_Leave(sender As System.Object, e As System.EventArgs) Handles tbDIOName.Leave
        If tbDIOName.Text = String.Empty Then
            tbDIOName.Text = "Auxiliary Input O"
        End If
    End Sub

    Private Sub tbS4DigitalInputName_Leave(sender As System.Object, e As System.EventArgs) Handles tbS4DigitalInputName.Leave
        If tbS4DigitalInputName.Text = String.Empty Then
            tbS4DigitalInputName.Text = "Auxiliary Input P"
        End If
    End Sub

    Private Sub cbLowAction_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbLowAction.SelectedIndexChanged

        ' The threshold spinner's enabled state is changed only after
        ' f_InputSensorCalib_init_complete is set, so while the form is still loading, the spinner
        ' stays as it was set up.
        If f_InputSensorCalib_init_complete Then
            ' Action index 0 disables the low threshold. Any other action enables it.
            If cbLowAction.SelectedIndex = 0 Then
                udLowThres.Enabled = False
            Else
                udLowThres.Enabled = True
            End If
        End If

        ' The save runs whether or not initialisation has finished.
        InputSensorCalibSaveChanges()

    End Sub

    Private Sub cbRadAction_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbRadAction.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub chOilAlarm_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles chOilAlarm.CheckedChanged

        InputSensorCalibSaveChanges()
    End Sub

    Private Sub udLowThres_Leave(sender As System.Object, e As System.EventArgs) Handles udLowThres.Leave
        If udLowThres.Controls.Item(1).Text = String.Empty Then

            ' An emptied low threshold is reset to Minimum + 2, not to Minimum as the delay
            ' spinners are. With a minimum of 10 the box would show "12".
            udLowThres.Controls.Item(1).Text = udLowThres.Minimum + 2

        End If
    End Sub

    Private Sub udTimer_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles udEngineTempWarningThreshold.KeyPress, udFuelNotThresh.KeyPress, udFuelShutThresh.KeyPress, udTempThres.KeyPress, udFuelCap.KeyPress, udFuelTheftTh.KeyPress, udLOPResistiveDIDelay.KeyPress, udEngineTempShutdownThreshold.KeyPress, udEngineTempDIDelay.KeyPress, udDIHDelay.KeyPress, udS4DigitalInputDelay.KeyPress, udDIODelay.KeyPress

        ' Enter goes through unfiltered, so the spinner can still commit its value.
        If Not Asc(e.KeyChar) = Keys.Enter Then

            ' Backspace and Ctrl+C (code 3) are allowed, as in the name filter.
            If Not (Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 3) Then
                ' Any other key outside '0' to '9' (48 to 57) is turned into the null character.
                ' This includes '.' and '-', so these spinners accept only non-negative whole
                ' numbers typed from the keyboard.
                If (Asc(e.KeyChar) < Keys.D0) Or (Asc(e.KeyChar) > Keys.D9) Then
                    e.KeyChar = ChrW(0)
                    Exit Sub
                End If
            End If

        End If

    End Sub

End Class
