Option Strict Off
Option Explicit On

''' <summary>
''' Writes the configuration on the screens to a .smc file: the XML parameter sets through
''' FileSavingDataSet (read back by ReadWriteConfiguration.ReadParameters), the older sets through
''' DataSet_string (read back by MyFunctions.GenerateDataTable).
''' </summary>
Public Module SaveNumericFile

    ''' <summary>
    ''' Saves an XML parameter set: the model's table is built, filled from the controls and
    ''' written to frmMain.filename. Returns False when a step fails or the user cancels.
    ''' </summary>
    Public Function SaveDatatoNumericFile() As Boolean
        Try
            If Not MyFunctions.InitialiseFileSavingDataTable() OrElse Not MyFunctions.SetXmlFinalizeConfigurations() Then Return False
            If Not ChooseFileName() Then Return False
            frmMain.FileSavingDataSet.WriteXml(frmMain.filename)
            FileSaved()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves an older parameter set: the model's parameter array is taken from the controls, turned
    ''' into the DataSet_string table and written to frmMain.filename.
    ''' </summary>
    Public Function SaveDataToFile() As Boolean
        Try
            If Not MyFunctions.InitialiseDataTable() OrElse Not MyFunctions.SetFinalizeConfigurations() _
                OrElse Not MyFunctions.SetPrepareDatatableConfigurations() Then Return False
            If Not ChooseFileName() Then Return False
            frmMain.DataSet_string.WriteXml(frmMain.filename)
            FileSaved()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A new configuration, or one without a file yet, asks for the file name first.
    ''' </summary>
    Private Function ChooseFileName() As Boolean
        If frmMain.f_new_file OrElse String.IsNullOrEmpty(frmMain.filename) Then
            frmMain.SaveFileDialog1.FileName = ""
            If frmMain.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Return False
            frmMain.filename = frmMain.SaveFileDialog1.FileName
        End If
        Return True
    End Function

    Private Sub FileSaved()
        frmMain.f_save_changes = False
        frmMain.f_new_file = False
        frmMain.Text = My.Application.Info.Title & " (" & frmMain.filename & " )"
    End Sub

End Module
