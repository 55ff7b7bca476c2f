Imports System.IO

''' <summary>
''' File jobs of frmMain (new, open, save, save as), the common control set-up, the toolbar panel
''' buttons and the save-button timer. Pattern: 002_SmartConfig's frmMain (CreateNewFile, SaveFile,
''' SaveFileClick) and frmStart.lblStart_Click (panel buttons).
''' </summary>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Sub CreateNewFile()

        f_new_file = True

        frmFinalise.f_finalised = False
        UncheckPanelButtons()

        ' The table is rebuilt with the set's default rows before the controls are filled from it.
        MyFunctions.InitialiseDataTable()

        InitialiseControlsFromFile()

        Me.Text = My.Application.Info.Title
        filename = Nothing

        SaveToolStripButton.Enabled = False

        ' Cleared after the initialisation calls, so the new file starts with no unsaved changes.
        f_save_changes = False
    End Sub

    ''' <summary>
    ''' Any exception is swallowed and returned as False, so callers must check the result.
    ''' </summary>
    Function SaveFile() As Boolean
        Try
            Return SaveDataToFile(False)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Finalises the configuration into DataSet_string and writes it as a .smc file (DataSet XML).
    ''' A new file, or Save As, asks for the file name first; cancelling returns False.
    ''' </summary>
    Function SaveDataToFile(ByVal askName As Boolean) As Boolean
        If askName Or f_new_file Or String.IsNullOrEmpty(filename) Then
            If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return False
            filename = SaveFileDialog1.FileName
        End If

        MyFunctions.FinaliseConfiguration()
        frmFinalise.f_finalised = True
        DataSet_string.WriteXml(filename)

        f_save_changes = False
        f_new_file = False
        SaveToolStripButton.Enabled = False
        Me.Text = "PRIRIDOR SmartConfig (" + filename + " )"

        ' Most recently used files, newest first (read by frmOpening).
        If Not filename.Equals(My.Settings.MRU1) Then
            My.Settings.MRU4 = My.Settings.MRU3
            My.Settings.MRU3 = My.Settings.MRU2
            My.Settings.MRU2 = My.Settings.MRU1
            My.Settings.MRU1 = filename
            My.Settings.Save()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Asks for a .smc file and loads it into the data table and the screens.
    ''' </summary>
    Sub OpenFile()
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        OpenFile(OpenFileDialog1.FileName)
    End Sub

    Sub OpenFile(ByVal file As String)
        filename = file
        If MyFunctions.GenerateDataTable(True, filename) = True Then
            f_new_file = False
            Call InitialiseControlsFromFile()
            Me.Text = "PRIRIDOR SmartConfig (" + filename + " )"
        End If
        Me.f_save_changes = False
        Me.SaveToolStripButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Common set-up of the screens for the selected parameter set. It makes product select live,
    ''' fills the Module lists from the string tables and, for a new configuration, reads the set's
    ''' default values (InitialiseControlsFromFile shows them).
    ''' </summary>
    Sub Initialise_Controls()
        f_ProdAssign_complete = True

        ' The first entry of each list is selected until a set's loader selects its value.
        Module1.cbLanguage.Items.Clear()
        Module1.cbLanguage.Items.AddRange(Languages)
        Module1.cbLanguage.SelectedIndex = 0
        Module1.cbSMode.Items.Clear()
        Module1.cbSMode.Items.AddRange(Start_Mode)
        Module1.cbSMode.SelectedIndex = 0
        Module1.cbCommMode.Items.Clear()
        Module1.cbCommMode.Items.AddRange(Communication_Mode)
        Module1.cbCommMode.SelectedIndex = 0
        Module1.cbMBBaudrate.Items.Clear()
        Module1.cbMBBaudrate.Items.AddRange(MB_Baudrate)
        Module1.cbMBBaudrate.SelectedIndex = 0
        Module1.cbParityBit.Items.Clear()
        Module1.cbParityBit.Items.AddRange(Parity_Bit)
        Module1.cbParityBit.SelectedIndex = 0

        ' Source and mode lists that the designer leaves empty, with the tables FinaliseConfiguration
        ' reads them by (outputs: 15 for the GC1211/12 sets, 14 for the others).
        ' The forms' own flags keep the refill from starting their list rebuilds.
        Dim outputSources As String() = If(Parameter_set = 11 Or Parameter_set = 112 Or Parameter_set = 113, Output_Source1_1, Output_Source)
        DigitalInputs.f_change_in_source = False
        frmOutputs.f_change_source = False
        For Each cb As ComboBox In {DigitalInputs.cbDIASource, DigitalInputs.cbDIBSource, DigitalInputs.cbDICSource, DigitalInputs.cbDIDSource, DigitalInputs.cbDIESource, InputSensorCalib.cbDIFSource, InputSensorCalib.cbDIGSource, InputSensorCalib.cbDIHSource}
            FillList(cb, If(Parameter_set = 12, Source1_2, Source))
        Next
        For Each cb As ComboBox In {frmOutputs.cbDOASource, frmOutputs.cbDOBSource, frmOutputs.cbDOCSource, frmOutputs.cbDODSource, frmOutputs.cbDOESource, frmOutputs.cbDOFSource}
            FillList(cb, outputSources)
        Next
        FillList(frmGovernor1.cbGovMode, Gov_Modes)
        FillList(frmMains.cbMainsSys11, AC_System)
        DigitalInputs.f_change_in_source = True
        frmOutputs.f_change_source = True

        lbMain.Controls.Clear()
        lbMain.Controls.Add(frmStart)

        If f_new_file Then
            ' The default rows just built by InitialiseDataTable are read into the set's array, which
            ' InitialiseControlsFromFile then shows. Set 101 has no reader for its own default rows, so
            ' its array defaults are shown.
            Select Case Parameter_set
                Case 10, 102
                    MyFunctions.ReadFromFile_1_0()
                Case 11, 112
                    MyFunctions.ReadFromFile_1_1()
                Case 103
                    M_GC1201_R4_1202_R8_1203_R2.ReadFromFile_103()
                Case 113
                    M_GC1211_R5_1212_R3vb.ReadFromFile_GC1212_GC1211()
            End Select
        End If
    End Sub

    Private Shared Sub FillList(ByVal cb As ComboBox, ByVal items As String())
        cb.Items.Clear()
        cb.Items.AddRange(items)
        cb.SelectedIndex = 0
    End Sub

    Private Sub UncheckPanelButtons()
        Me.tsModule.Checked = False
        Me.tsDigiInput.Checked = False
        Me.tsAnaInput.Checked = False
        Me.tsOutputs.Checked = False
        Me.tsTimers.Checked = False
        Me.tsGenerator.Checked = False
        Me.tsMains.Checked = False
        Me.tsEngine.Checked = False
        Me.tsMaintanance.Checked = False
        Me.tsGovernor.Checked = False
    End Sub

    ''' <summary>
    ''' Each panel button replaces whatever lbMain holds with its settings screen and is ticked.
    ''' </summary>
    Private Sub tsPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsModule.Click, tsDigiInput.Click, tsAnaInput.Click, tsOutputs.Click, tsTimers.Click, tsGenerator.Click, tsMains.Click, tsEngine.Click, tsMaintanance.Click, tsGovernor.Click
        Dim panel As Form = Nothing
        If sender Is tsModule Then
            panel = Module1
        ElseIf sender Is tsDigiInput Then
            panel = DigitalInputs
        ElseIf sender Is tsAnaInput Then
            panel = InputSensorCalib
        ElseIf sender Is tsOutputs Then
            panel = frmOutputs
        ElseIf sender Is tsTimers Then
            panel = frmTimers1
        ElseIf sender Is tsGenerator Then
            panel = frmGenerator1
        ElseIf sender Is tsMains Then
            panel = frmMains
        ElseIf sender Is tsEngine Then
            panel = frmEngine1
        ElseIf sender Is tsMaintanance Then
            panel = frmMaintenance
        ElseIf sender Is tsGovernor Then
            panel = frmGovernor1
        End If
        lbMain.Controls.Clear()
        lbMain.Controls.Add(panel)
        UncheckPanelButtons()
        CType(sender, ToolStripButton).Checked = True
        lbMain.Focus()
    End Sub

    Private Sub SaveFileClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click, SaveToolStripMenuItem.Click
        Try
            SaveToolStripButton.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            ' The Finalise dialog shows the configuration and saves it.
            frmFinalise.btSave.Enabled = True
            frmFinalise.btWrite.Enabled = False
            frmFinalise.ShowDialog()
            Me.Cursor = Cursors.Default
            SaveToolStripButton.Enabled = f_save_changes
        Catch ex As Exception
            MsgBox("Error in saving the configuration file.", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Try
            SaveDataToFile(True)
        Catch ex As Exception
            MsgBox("Error in saving the configuration file.", MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the Save button in step with the unsaved-changes flag.
    ''' </summary>
    Private Sub Save_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_timer.Tick
        SaveToolStripButton.Enabled = f_save_changes
    End Sub

    Private Sub cbProdSelect_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbProdSelect.DrawItem
        If e.Index < 0 Then Exit Sub
        ' The selection highlight is replaced by Gainsboro, as in frmOpening's product list.
        Dim itemText As String = cbProdSelect.Items(e.Index).ToString()
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            e.Graphics.FillRectangle(Brushes.Gainsboro, e.Bounds)
            e.Graphics.DrawString(itemText, e.Font, Brushes.DarkSlateGray, New Point(e.Bounds.X, e.Bounds.Y))
        Else
            Using back As New SolidBrush(cbProdSelect.BackColor)
                e.Graphics.FillRectangle(back, e.Bounds)
            End Using
            e.Graphics.DrawString(itemText, e.Font, Brushes.Black, New Point(e.Bounds.X, e.Bounds.Y))
        End If
    End Sub
End Class
