Imports System.IO

''' <summary>
''' Save and open of a .smc configuration file, for an XML parameter set and for an older set, and
''' the mapping of list entries to stored numbers.
''' </summary>
Public Class JobTests

    Private Shared Function TempFile() As String
        Return Path.Combine(Path.GetTempPath(), "smartconfig-test-" & Guid.NewGuid().ToString("N") & ".smc")
    End Function

    <Fact>
    Public Sub XmlSetSavedFileOpensWithTheSavedValues()
        Dim file = TempFile()
        Ui.Run(Sub()
                   Dim main = Ui.PickModel("EG1299_R2", "EG1299 (R2.0)")
                   F.frmModule.udContrast.Value = 70
                   main.filename = file
                   main.f_new_file = False
                   Assert.True(SaveDatatoNumericFile())
                   Assert.False(main.f_save_changes)

                   F.frmModule.udContrast.Value = 30
                   Assert.True(ReadWriteConfiguration.ReadParameters(file))
                   Assert.True(MyFunctions.InitialiseControlsFromXMLFile())
                   Assert.Equal(70D, F.frmModule.udContrast.Value)
               End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub OlderSetSavedFileOpensWithTheSavedValues()
        Dim file = TempFile()
        Ui.Run(Sub()
                   Dim main = Ui.PickModel("17", "EG1298 (R1.0)")
                   F.frmModule.udContrast.Value = 70
                   main.filename = file
                   main.f_new_file = False
                   Assert.True(SaveDataToFile())
                   Assert.Equal("EG 1298", frmMain.DataSet_string.Tables(0).TableName)

                   F.frmModule.udContrast.Value = 30
                   Assert.True(MyFunctions.GenerateDataTable(True, file))
                   Assert.True(main.InitialiseControlsFromFile())
                   Assert.Equal(70D, F.frmModule.udContrast.Value)
               End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub TableIdMapsEntriesToNumbersBothWays()
        ' Table 157 is the Warning5 action list; the stored number is the entry's position.
        Dim n = MyFunctions.GetIntegerFromString("shutdown", 157)
        Assert.Equal(CUShort(Array.IndexOf(Warning5, "Shutdown")), n)
        Assert.Equal("Shutdown", MyFunctions.GetStringFromInteger(n, 157))
        ' Text outside the list gives the "not found" value.
        Assert.Equal(&HFFFFUS, MyFunctions.GetIntegerFromString("Restart", 157))
    End Sub

End Class
