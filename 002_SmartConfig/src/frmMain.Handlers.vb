''' <summary>
''' Handlers of the main window's module buttons, START label and menu items that the designer
''' declares and nothing joined.
''' </summary>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each module button puts its settings screen alone in lbMain, in place of the START label,
    ''' and is the only one ticked, as frmStart.lblStart_Click and CreateNewFile do.
    ''' </summary>
    Private Sub tsPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsModule.Click, tsDigiInput.Click, tsAnaInput.Click, tsOutputs.Click, tsTimers.Click, tsGenerator.Click, tsMains.Click, tsEngine.Click, tsMaintanance.Click, tsGovernor.Click, lblStart.Click
        Dim buttons As ToolStripButton() = {tsModule, tsDigiInput, tsAnaInput, tsOutputs, tsTimers, tsGenerator, tsMains, tsEngine, tsMaintanance, tsGovernor}
        Dim panels As Form() = {frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance, frmGovernor}
        ' The START label opens the module screen.
        Dim index As Integer = Math.Max(Array.IndexOf(buttons, sender), 0)
        lblStart.Hide()
        lbMain.Controls.Clear()
        lbMain.Controls.Add(panels(index))
        For Each button As ToolStripButton In buttons
            button.Checked = button Is buttons(index)
        Next
        lbMain.Focus()
    End Sub

    Private Sub tsGetDevInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsGetDevInfo.Click
        DevInfo.ShowDialog()
    End Sub

    Private Sub ModeSelectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeSelectionToolStripMenuItem.Click
        ModeSelection.ShowDialog()
    End Sub

    Private Sub tsUpdateFacProfiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsUpdateFacProfiles.Click
        UpdateFactoryProfiles.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves as Save does, but asks for the file name first; a save that does not happen leaves
    ''' the current file name in force.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim wasNew As Boolean = f_new_file
        f_new_file = True
        SaveFileClick(sender, e)
        If f_new_file Then f_new_file = wasNew
    End Sub

    ''' <summary>
    ''' Closing the window asks whether to save (frmMaIN_FormClosing).
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the Save button in step with the unsaved-changes flag.
    ''' </summary>
    Private Sub Save_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_timer.Tick
        SaveToolStripButton.Enabled = f_save_changes
    End Sub

    Private Sub cbProdSelect_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbProdSelect.DrawItem
        If e.Index < 0 Then Exit Sub
        ' The selection highlight is Gainsboro, as in frmOpening's product list.
        Dim itemText As String = cbProdSelect.Items(e.Index).ToString()
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            e.Graphics.FillRectangle(Brushes.Gainsboro, e.Bounds)
            e.Graphics.DrawString(itemText, e.Font, Brushes.DarkSlateGray, New Point(e.Bounds.X, e.Bounds.Y))
        Else
            Using backBrush As New SolidBrush(cbProdSelect.BackColor)
                e.Graphics.FillRectangle(backBrush, e.Bounds)
            End Using
            e.Graphics.DrawString(itemText, e.Font, Brushes.Black, New Point(e.Bounds.X, e.Bounds.Y))
        End If
    End Sub

End Class
