Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

#Region "S1 sensor"


    ''' <summary>
    ''' This function occurs when the text in the text box changes. Saves the changes.
    ''' The function protects the program from insertion of values lower or greater than the range defined for
    ''' each parameter.  
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history> 
    ''' 25. Mar-13  Added protection. 
    ''' 17. Jul-13  Modified the message in case of wrong input.
    ''' </history> 
    Private Sub tbS1y_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS1y10.TextChanged, tbS1y9.TextChanged, tbS1y8.TextChanged, tbS1y7.TextChanged, tbS1y6.TextChanged, tbS1y5.TextChanged, tbS1y4.TextChanged, tbS1y3.TextChanged, tbS1y2.TextChanged, tbS1y1.TextChanged
        Dim i As Integer
        Dim j As UShort 'index array tbCalSens
        Dim value As Double
        ' TextChanged also fires while the form fills the cells. Until this flag is True, no range
        ' check, message or save runs.
        If f_InputSensorCalib_init_complete = True Then

            'Find the array location of the sender 
            For i = 0 To tbS1y.GetUpperBound(0)
                ' j stays 0 if the sender is not found. The array must hold the same text boxes as
                ' the Handles clause, or a wrong cell would be corrected.
                If sender Is tbS1y(i) Then j = i : Exit For
            Next

            'Purpose :  1. Protect the program from the insertion of values lower or higher than the defined range.
            '           2. In case the value is out of the range a message is displayed.
            value = Val(CType(sender, System.Windows.Forms.TextBox).Text)
            'just checking if the value is not empty else have error
            If Not tbS1y(j).Text = String.Empty Then
                ' The Shelter Temperature range depends on the model: -5 to 300 °C in the first
                ' list and -25 to 300 °C in the second. Models in neither list get no range check
                ' here. All other sensors use 0 to 1000.
                If cbS1SensorSelection.SelectedItem.ToString.ToLower.Equals("Shelter Temperature Sensor".ToLower) Then
                    If (frmMain.Parameter_set = "23") Or (frmMain.Parameter_set = "GC2111_R2") Or (frmMain.Parameter_set = "GC2111_R3") Or (frmMain.Parameter_set = "GC2111_R4") Or (frmMain.Parameter_set = "GC2111_R5") Or (frmMain.Parameter_set = "GC2113_R1") Or (frmMain.Parameter_set = "GC2112_R40") Or (frmMain.Parameter_set = "GC2111_R6") Then
                        If value < -5 Or value > 300 Or tbS1y(j).Text = String.Empty Then
                            MsgBox("Value out of range." & Chr(13) & Chr(10) & "Valid range : -5 to 300 °C.", MsgBoxStyle.Exclamation)
                            ' Writing 0 raises TextChanged again, and 0 passes every range here.
                            ' Focus returns the user to the rejected cell.
                            tbS1y(j).Text = 0
                            tbS1y(j).Focus()
                        End If
                    ElseIf (frmMain.Parameter_set = "GC2X_R1") Or (frmMain.Parameter_set = "GC2X_R2") Or (frmMain.Parameter_set = "GC2X_R3") Or (frmMain.Parameter_set = "20") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3") Then
                        If (value < -25) Or (value > 300) Then
                            MsgBox("Value out of range." & Chr(13) & Chr(10) & "Valid range : -25 to 300 °C.", MsgBoxStyle.Exclamation)
                            tbS1y(j).Text = 0
                            tbS1y(j).Focus()
                        End If
                    End If
                Else
                    If (value < 0) Or (value > 1000) Then
                        MsgBox("Value out of range." & Chr(13) & Chr(10) & "Valid range : 0 to 1000.", MsgBoxStyle.Exclamation)
                        tbS1y(j).Text = 0
                        tbS1y(j).Focus()
                    End If
                End If

                ' The change flag is set only for non-empty text, but the save routine below runs
                ' in both cases.
                frmMain.f_save_changes = True
            End If

            ' Save runs on every change once the form is initialised, including when the cell is
            ' empty.
            InputSensorCalibSaveChanges()

        End If
    End Sub

    ''' <summary>
    ''' Disable threshold when "None" is selected
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbS1Action_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbS1Action.SelectedIndexChanged
        'If "None" selected then disable the parameter
        If cbS1Action.SelectedItem = "None" Then
            ' The threshold is disabled only for the item "None". Any other item enables it.
            udS1Thresh.Enabled = False
        Else
            'in all other cases enable the parameter
            udS1Thresh.Enabled = True
        End If
        'so we can save changes
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub udS1Thresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udS1Thresh.Leave
        ' When the edit text is left empty, Minimum + 2 is written back. For example, a Minimum of
        ' 0 gives 2.
        If udS1Thresh.Controls.Item(1).Text = String.Empty Then
            udS1Thresh.Controls.Item(1).Text = udS1Thresh.Minimum + 2
        End If

    End Sub

    ''' <summary>
    ''' Keeps the shelter high threshold above the shelter low threshold
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history> 
    ''' 26. Mar-13  Added protection logic for invalid values .
    ''' 17. Nov-14  Removed ErrorLimits from Modnames. 
    ''' </history> 
    Private Sub udS1ShelterHighThreshold_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udS1ShelterHighThreshold.ValueChanged
        If f_InputSensorCalib_init_complete = True Then

            If (frmMain.Parameter_set <> "20") Or (frmMain.Parameter_set = "GC2X_R1") Or (frmMain.Parameter_set = "GC2X_R2") Or (frmMain.Parameter_set = "GC2X_R3") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3") Then
                ' This keeps high above low with a gap of 2. For example, setting high to 40 while
                ' low is 45 moves low to 38. That assignment raises the low box's ValueChanged,
                ' but 38 < 40 stops any further adjustment. The low box's Minimum must allow high
                ' - 2, because NumericUpDown.Value rejects values outside Minimum..Maximum.
                If udS1ShelterHighThreshold.Value <= udS1ShelterLowThreshold.Value Then
                    udS1ShelterLowThreshold.Value = udS1ShelterHighThreshold.Value - 2
                End If
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the shelter low threshold below the shelter high threshold
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history> 
    ''' 26. Mar-13  Added protection logic for invalid values .
    ''' 17. Nov-14  Removed ErrorLimits from Modnames. 
    ''' </history> 
    Private Sub udS1ShelterLowThreshold_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udS1ShelterLowThreshold.ValueChanged
        If f_InputSensorCalib_init_complete = True Then

            If (frmMain.Parameter_set <> "20") Or (frmMain.Parameter_set = "GC2X_R1") Or (frmMain.Parameter_set = "GC2X_R2") Or (frmMain.Parameter_set = "GC2X_R3") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3") Then
                ' This mirrors the high handler. For example, setting low to 50 while high is 45
                ' moves high to 52.
                If udS1ShelterLowThreshold.Value >= udS1ShelterHighThreshold.Value Then
                    udS1ShelterHighThreshold.Value = udS1ShelterLowThreshold.Value + 2
                End If
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chS1AuxShutdownEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chS1AuxShutdownEnable.CheckedChanged
        ' The threshold can be edited only while its enable box is checked. Save runs after each
        ' toggle.
        If chS1AuxShutdownEnable.Checked = True Then
            udS1AuxShutdownThreshold.Enabled = True
        Else
            udS1AuxShutdownThreshold.Enabled = False
        End If
        ' Need this to save the changes 
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub chS1AuxWarningEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chS1AuxWarningEnable.CheckedChanged
        If chS1AuxWarningEnable.Checked = True Then
            udS1AuxWarningThreshold.Enabled = True
        Else
            udS1AuxWarningThreshold.Enabled = False
        End If
        ' Need this to save the changes 
        InputSensorCalibSaveChanges()
    End Sub

#End Region

#Region "S2 sensor"

    ''' <summary>
    ''' Makes visible panel for the current sensor
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbS2SensSelectn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbS2SensorSelection.SelectedIndexChanged
        ' Every branch reloads the S2 table defaults, so changing the sensor type drops
        ' calibration values that were already entered.
        If cbS2SensorSelection.SelectedItem.ToString.ToLower.Equals("Not used".ToLower) Then
            LoadDefaultTableCellValuesForS2Table()
            pS2Ana.Visible = False
            pS2DiN.Visible = False
            ' The DIN source goes back to its first entry whenever Digital Input N is not the
            ' selection.
            cbDINSource.SelectedIndex = 0
        ElseIf cbS2SensorSelection.SelectedItem.ToString.ToLower.Equals("Digital Input N".ToLower) Then
            LoadDefaultTableCellValuesForS2Table()
            pS2DiN.Visible = True
            pS2Ana.Visible = False
        ElseIf cbS2SensorSelection.SelectedItem.ToString.ToLower.Equals("S2 Sensor".ToLower) Then
            LoadDefaultTableCellValuesForS2Table()
            pS2DiN.Visible = False
            pS2Ana.Visible = True
            cbDINSource.SelectedIndex = 0
            ' set the limits of the S2 thresholds
            If (frmMain.Parameter_set = "20") Or (frmMain.Parameter_set = "GC2X_R1") Or (frmMain.Parameter_set = "GC2X_R2") Or (frmMain.Parameter_set = "GC2X_R3") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3") Then
                ' The thresholds are limited to 0 to 1000 only for these models. Other models keep
                ' the limits they already have.
                udS2ShutdownThreshold.Minimum = 0
                udS2ShutdownThreshold.Maximum = 1000
                udS2WarningThreshold.Minimum = 0
                udS2WarningThreshold.Maximum = 1000
            End If
        End If
        ' Save runs for every selection, including ones that match none of the branches.
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' In this procedure are allowed only characters that represent numbers, certain characters as "Escape" , "Back space", "Delete",
    ''' "Enter" are allowed.
    ''' </summary>
    ''' <param name="sender">The object which is calling the event handler</param>
    ''' <param name="e">The key press event argument</param>
    ''' <remarks>Pressing "Enter" key in the textbox results with the jump to the next text box.</remarks>
    ''' <history> 
    ''' 08. Aug-11  Now, when we click enter key inside the table cells then focus will be changed to the immadiate right cell.
    '''             To handle the tab key press event. 
    ''' 02. Apr-13  Changed so we can add CTRL+C just for a copy and CTRL+V for pasting data in the textbox 
    ''' 26. Jul-13  TFS id  2046
    ''' </history> 
    Private Sub tbS2x_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbS2x1.KeyPress, tbS2x2.KeyPress, tbS2x3.KeyPress, tbS2x4.KeyPress, tbS2x5.KeyPress, tbS2x6.KeyPress, tbS2x7.KeyPress, tbS2x8.KeyPress, tbS2x9.KeyPress, tbS2x10.KeyPress
        Dim i As Integer
        Dim j As UShort 'index array tbCalSens
        If Asc(e.KeyChar) = 13 Then ' Enter key pressed
            For i = 0 To tbS2x.GetUpperBound(0)
                If sender Is tbS2x(i) Then j = i : Exit For
            Next
            ' Enter moves to the next x cell. After the tenth one, at index 9, it jumps to the
            ' first y cell. Handled stops the Enter key from reaching the text box.
            If j < 9 Then tbS2x(j + 1).Focus() Else tbS2y1.Focus()
            e.Handled = True
        ElseIf Not (Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 3) Then ' 3 = CTRL+C
            ' Escape or Space clears the whole cell instead of typing a character.
            If (Asc(e.KeyChar) = Keys.Escape Or Asc(e.KeyChar) = Keys.Space) Then
                e.Handled = True
                CType(sender, System.Windows.Forms.TextBox).Clear()

            Else
                ' Any other key outside '0' to '9' shows a message and is not accepted as typed.
                If Not (Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 127) AndAlso (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
                    MessageBox.Show("Please enter numeric value")
                    e.KeyChar = ""

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' In this procedure are allowed only characters that represent numbers, certain characters as "Escape" , "Back space", "Delete",
    ''' "Enter" are allowed. Also under some conditions "," and "." are allowed as inputs.
    ''' </summary>
    ''' <param name="sender">The object which is calling the event handler</param>
    ''' <param name="e">The key press event argument</param>
    ''' <remarks>Pressing "Enter" key in the textbox results with the jump to the next text box.</remarks>
    ''' <history> 
    ''' 08. Aug-11  Now, when we click enter key inside the table cells then focus will be changed to the immadiate right cell.
    '''             To handle the tab key press event. 
    ''' 03. Aug-12  Changed the condition in which '.' and ',' is prevented from entering to textbox which is inside the Table, only if that '.' or ',' is already present.
    ''' 26. Jul-13  TFS id  2046
    ''' 01. Oct-14  Changed "," key handling for GC250 Rev.2
    ''' </history> 
    Private Sub tbS2y_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbS2y1.KeyPress, tbS2y2.KeyPress, tbS2y3.KeyPress, tbS2y4.KeyPress, tbS2y5.KeyPress, tbS2y6.KeyPress, tbS2y7.KeyPress, tbS2y8.KeyPress, tbS2y9.KeyPress, tbS2y10.KeyPress
        Dim i As Integer
        Dim j As UShort 'index array tbCalSens
        If Asc(e.KeyChar) = 13 Then ' Enter key pressed
            For i = 0 To tbS2y.GetUpperBound(0)
                If sender Is tbS2y(i) Then j = i : Exit For
            Next
            ' In the y column, Enter on the last cell keeps focus where it is.
            If j < 9 Then tbS2y(j + 1).Focus()
            e.Handled = True
        ElseIf Not (Asc(e.KeyChar) = Keys.Back) Then
            If (Asc(e.KeyChar) = Keys.Escape Or Asc(e.KeyChar) = Keys.Space) Then
                e.Handled = True
                CType(sender, System.Windows.Forms.TextBox).Clear()
            Else
                If Not ((Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 127)) Then
                    'support for "," besides "." for GC250 rev.2
                    If frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                        ' Keys.Delete has the value 46, the same code as '.', so this exclusion is
                        ' what lets '.' through here, while 44 lets ',' through for these three
                        ' models.
                        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Not (Asc(e.KeyChar) = Keys.Delete) And Not (Asc(e.KeyChar) = 44) Then
                            MessageBox.Show("Please enter numeric value")
                            e.KeyChar = ""
                            Exit Sub
                        ElseIf (e.KeyChar = "."c Or e.KeyChar = ","c) AndAlso ((TryCast(sender, System.Windows.Forms.TextBox)).Text.IndexOf("."c) > -1 Or (TryCast(sender, System.Windows.Forms.TextBox)).Text.IndexOf(","c) > -1) Then
                            e.Handled = True : Exit Sub
                        End If
                    Else
                        ' As above, Keys.Delete equals the code of '.', so '.' passes this check
                        ' for other models but ',' is refused.
                        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Not (Asc(e.KeyChar) = Keys.Delete) Then
                            MessageBox.Show("Please enter numeric value")
                            e.KeyChar = ""
                            Exit Sub
                        ElseIf e.KeyChar = "."c AndAlso (TryCast(sender, System.Windows.Forms.TextBox)).Text.IndexOf("."c) > -1 Then
                            e.Handled = True : Exit Sub
                        ElseIf (e.KeyChar = "."c) AndAlso (TryCast(sender, System.Windows.Forms.TextBox)).Text.Length < 0 Then
                            e.Handled = True
                        End If
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' This function occurs when the focus is taken away from the text box. Protects the program from insertion of values
    ''' out of the range. In case the value is out of the range a message is displayed.
    ''' </summary>
    ''' <param name="sender">The object which is calling the event handler</param>
    ''' <param name="e">The textbox leave event argument</param>
    ''' <remarks></remarks>
    ''' <history> 
    ''' 27. Mar-13  Modified the validation for the values.
    ''' 25. Jul-13  TFS id  1644
    ''' </history> 
    Private Sub tbS2x_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS2x1.Leave, tbS2x2.Leave, tbS2x3.Leave, tbS2x4.Leave, tbS2x5.Leave, tbS2x6.Leave, tbS2x7.Leave, tbS2x8.Leave, tbS2x9.Leave, tbS2x10.Leave
        Dim i As Integer
        Dim k As UShort 'index array tbCalSens
        Dim value As UShort
        'Find the array location of the sender 
        For i = 0 To tbS2x.GetUpperBound(0)
            If sender Is tbS2x(i) Then k = i : Exit For

        Next
        'Purpose :  1. Protect the program from the insertion of values higher than the defined value.
        '           2. In case the value is out of the range a message is displayed.

        value = CUShort(Val(CType(sender, System.Windows.Forms.TextBox).Text))
        If (frmMain.Parameter_set = "GC2111_R5") Or (frmMain.Parameter_set = "GC2113_R1") Or (frmMain.Parameter_set = "GC2111_R6") Then
            ' Leaving a cell empty counts as out of range and resets it to 0. The limit is 1000
            ' ohm for these models and 5000 ohm for all others.
            If (value > 1000) Or tbS2x(k).Text = String.Empty Then
                MsgBox("Value out of range." & Chr(13) & Chr(10) & "Valid range : 0 - 1000 ohm.", MsgBoxStyle.Exclamation)
                tbS2x(k).Text = 0
                tbS2x(k).Focus()
            Else
                ' Changes are marked for saving only when the value passes.
                frmMain.f_save_changes = True
            End If
        Else
            If (value > 5000) Or tbS2x(k).Text = String.Empty Then
                MsgBox("Value out of range." & Chr(13) & Chr(10) & "Valid range : 0 - 5000 ohm.", MsgBoxStyle.Exclamation)
                tbS2x(k).Text = 0
                tbS2x(k).Focus()
            Else
                frmMain.f_save_changes = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' This function occurs when the focus is taken away from the text box. Protects the program from insertion of values
    ''' out of the range. In case the value is out of the range a message is displayed.
    ''' </summary>
    ''' <param name="sender">The object which is calling the event handler</param>
    ''' <param name="e">The textbox leave event argument</param>
    ''' <remarks></remarks>
    ''' <history> 
    ''' 03. Aug-12  Since Smart Config Application Language is changed to Dynamic Language support (i.e)
    '''             Instead of Particular fixed language, we are handling all the Languages dynamically.
    '''             in this case, we are setting the Value Array indexes for tbS2y Text box where a ',' has 
    '''             given, while leaving focus from textbox the Value array also gets converted with .**
    '''             To solve this, the tbS2y text box has a ',' at the last index. Inorder to work properly
    '''             in such a case, added the parse double function here.
    '''             Added condition to replace '.' with ',' only ',' is not available in TextBox and '.' is available in textbox
    ''' 17. Feb-13  Added protection to the parameters using this procedure. 
    ''' 25. Jul-13  TFS id  1644
    ''' 30. Sep-14  Add protection on GC250 Rev. 2 related to the value inserted "." and ","
    ''' </history> 
    Private Sub tbS2y_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS2y1.Leave, tbS2y2.Leave, tbS2y3.Leave, tbS2y4.Leave, tbS2y5.Leave, tbS2y6.Leave, tbS2y7.Leave, tbS2y8.Leave, tbS2y9.Leave, tbS2y10.Leave
        Dim i As Integer
        Dim j As UShort 'index array tbCalSens
        Dim value As Double
        'Find the array location of the sender 
        For i = 0 To tbS2y.GetUpperBound(0)
            If sender Is tbS2y(i) Then j = i : Exit For
        Next
        Dim inputText As String = CType(sender, System.Windows.Forms.TextBox).Text


        ' A lone ',' or '.' is replaced by 0 before any parsing. Setting Text raises TextChanged
        ' again for the new value.
        If (inputText.Contains(",") Or inputText.Contains(".")) And inputText.Length = 1 Then
            tbS2y(j).Text = 0
        ElseIf inputText.Contains(",") Then
            ' Val only reads '.' as a decimal point and stops at ','. Text containing ',' is
            ' therefore parsed with the user culture's number format.
            value = Double.Parse(CType(sender, System.Windows.Forms.TextBox).Text, frmMain.userCulture.NumberFormat)
        Else
            value = Val(CType(sender, System.Windows.Forms.TextBox).Text)


        End If


        If (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3") Then
            ' This cuts the value to one decimal without rounding up. For example, 12.37 becomes
            ' 123.7, then 123, then 12.3. Round only cleans the binary remainder left by the
            ' division.
            value = Math.Round(Math.Truncate(value * 10) / 10, 1)
            tbS2y(j).Text = Convert.ToString(value)

            If inputText.Contains(",") Then
                ' Convert.ToString formats with the current culture, so when the user typed ','
                ' the separator is written back as ','. That keeps the cell in the form the user
                ' entered.
                tbS2y(j).Text = tbS2y(j).Text.Replace(".", ",")
            End If

        Else
            value = Val(CType(sender, System.Windows.Forms.TextBox).Text)
        End If

        ' Leaving the cell empty is treated as out of range. The value checked here is the
        ' truncated one for the models listed above.
        If ((value > 1000)) Or (tbS2y(j).Text = String.Empty) Then
            MsgBox("Value out of range." & Chr(13) & Chr(10) & "Valid range : 0 - 1000.", MsgBoxStyle.Exclamation)
            tbS2y(j).Text = 0
            tbS2y(j).Focus()
        Else
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' This function occurs when the text in the text box changes. Protects the program from insertion of values out of the
    ''' range. In case the value is out of the range a message is displayed. Saves the changes.
    ''' </summary>
    ''' <param name="sender">The object that has triggered the event</param>
    ''' <param name="e">The actual event</param>
    ''' <remarks></remarks>
    ''' <history> 
    ''' 17. Feb-13  Added protection.
    ''' 17. Jul-13  Modified the message in case of wrong input.
    ''' </history> 
    Private Sub tbS2x_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS2x1.TextChanged, tbS2x2.TextChanged, tbS2x3.TextChanged, tbS2x4.TextChanged, tbS2x5.TextChanged, tbS2x6.TextChanged, tbS2x7.TextChanged, tbS2x8.TextChanged, tbS2x9.TextChanged, tbS2x10.TextChanged
        Dim i As Integer
        Dim k As UShort 'index array tbCalSens
        Dim value As Double

        If f_InputSensorCalib_init_complete = True Then
            'Find the array location of the sender 
            For i = 0 To tbS2x.GetUpperBound(0)
                If sender Is tbS2x(i) Then k = i : Exit For
            Next

            'Purpose :  1. Protect the program from the insertion of values lower than zero or higher than the defined value.

            value = Val(CType(sender, System.Windows.Forms.TextBox).Text)
            'just checking if the value is not empty else have error
            If Not tbS2x(k).Text = String.Empty Then
                If (frmMain.Parameter_set = "GC2111_R5") Or (frmMain.Parameter_set = "GC2113_R1") Or (frmMain.Parameter_set = "GC2111_R6") Then
                    If (value < 0) Or (value > 1000) Or (tbS2x(k).Text = String.Empty) Then
                        MsgBox("Value out of range." & Chr(13) & Chr(10) & "Valid range : 0 - 1000 ohm.", MsgBoxStyle.Exclamation)
                        tbS2x(k).Text = 0
                        tbS2x(k).Focus()
                    End If
                Else
                    If (value < 0) Or (value > 5000) Or (tbS2x(k).Text = String.Empty) Then
                        MsgBox("Value out of range." & Chr(13) & Chr(10) & "Valid range : 0 - 5000 ohm.", MsgBoxStyle.Exclamation)
                        tbS2x(k).Text = 0
                        tbS2x(k).Focus()
                    End If
                End If

            End If

            ' Save runs on every change once the form is initialised, even when the cell is empty.
            InputSensorCalibSaveChanges()

        End If
    End Sub

    ''' <summary>
    ''' This function occurs when the text in the text box changes. Protects the program from insertion of values out of the
    ''' range defined for Scaling. In case the value is out of the range a message is displayed. Saves the changes.
    ''' </summary>
    ''' <param name="sender">The object that has triggered the event</param>
    ''' <param name="e">The actual event</param>
    ''' <remarks></remarks>
    ''' <history> 
    ''' 17. Feb-13  Added protection.
    ''' 17. Jul-13  Modified the message in case of wrong input.
    ''' </history> 
    Private Sub tbS2y_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS2y1.TextChanged, tbS2y2.TextChanged, tbS2y3.TextChanged, tbS2y4.TextChanged, tbS2y5.TextChanged, tbS2y6.TextChanged, tbS2y7.TextChanged, tbS2y8.TextChanged, tbS2y9.TextChanged, tbS2y10.TextChanged
        Dim i As Integer
        Dim j As UShort 'index array tbCalSens
        Dim value As Double
        If f_InputSensorCalib_init_complete = True Then

            'Find the array location of the sender 
            For i = 0 To tbS2y.GetUpperBound(0)
                If sender Is tbS2y(i) Then j = i : Exit For
            Next
            If (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC2X_R4") _
              Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC110_R3") _
              Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3") Then

                value = Val(CType(sender, System.Windows.Forms.TextBox).Text)
                ' This uses the same truncation as the Leave handler, so the range check sees the
                ' value that will be kept. For example, 1000.05 becomes 1000.0 and passes the 1000
                ' limit.
                value = Math.Round(Math.Truncate(value * 10) / 10, 1)
            Else

                value = Val(CType(sender, System.Windows.Forms.TextBox).Text)
                'Purpose :  1. Protect the program from the insertion of values higher than the defined value.
            End If
            'just checking if the value is not empty else have error
            If Not tbS2y(j).Text = String.Empty Then


                If (value > 1000) Or (tbS2y(j).Text = String.Empty) Then
                    MsgBox("Value out of range." & Chr(13) & Chr(10) & "Valid range : 0 - 1000.", MsgBoxStyle.Exclamation)
                    tbS2y(j).Text = 0
                    tbS2y(j).Focus()
                End If

                ' Unlike the x column, save runs here only when the cell is not empty.
                InputSensorCalibSaveChanges()

            End If

        End If
    End Sub

    ''' <summary>
    ''' Disable threshold when "None" is selected
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbS2Action_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbS2Action.SelectedIndexChanged
        'If "None" selected then disable the parameter
        If cbS2Action.SelectedItem = "None" Then
            ' The threshold is disabled only for the item "None". Any other item enables it.
            udS2Threshold.Enabled = False
        Else
            'in all other cases enable the parameter
            udS2Threshold.Enabled = True
        End If
        'so we can save changes
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub udS2Thresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udS2Threshold.Leave
        ' When the edit text is left empty, Minimum + 2 is written back, in the same way as for
        ' the S1 threshold.
        If udS2Threshold.Controls.Item(1).Text = String.Empty Then
            udS2Threshold.Controls.Item(1).Text = udS2Threshold.Minimum + 2
        End If
    End Sub

    Private Sub chS2ShutdownEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chS2ShutdownEnable.CheckedChanged
        ' The threshold can be edited only while its enable box is checked. Save runs after each
        ' toggle.
        If chS2ShutdownEnable.Checked = True Then
            udS2ShutdownThreshold.Enabled = True
        Else
            udS2ShutdownThreshold.Enabled = False
        End If
        ' Need this to save the changes if any 
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub chS2WarningEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chS2WarningEnable.CheckedChanged
        If chS2WarningEnable.Checked = True Then
            udS2WarningThreshold.Enabled = True
        Else
            udS2WarningThreshold.Enabled = False
        End If
        ' Need this to save the changes if any 
        InputSensorCalibSaveChanges()
    End Sub

#End Region
End Class
