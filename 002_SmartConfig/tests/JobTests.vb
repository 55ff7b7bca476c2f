Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices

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

    <DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    <Fact>
    Public Sub FileNamedOnTheCommandLineOpensWithTheSavedValues()
        Dim file = TempFile()
        Dim args = Environment.GetCommandLineArgs()
        Ui.Run(Sub()
                   Dim main = Ui.PickModel("EG1299_R2", "EG1299 (R2.0)")
                   F.frmModule.udContrast.Value = 70
                   main.filename = file
                   main.f_new_file = False
                   Assert.True(SaveDatatoNumericFile())

                   ' A new start with the file as its argument (no table yet), where the user picks
                   ' EG1299 (R2.0); FreshWindows places the screens, so frmOpening_Shown (and its
                   ' splash) is marked as run. Mono's own call sets the command line the program reads.
                   main = Ui.FreshWindows()
                   frmMain.DataSet_string.Tables.Clear()
                   GetType(frmOpening).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Single(Function(x) x.Name.EndsWith("$shownOnce")).SetValue(F.frmOpening, True)
                   AddHandler F.frmOpening.Shown, Sub() F.frmOpening.EG1299R20ToolStripMenuItem.PerformClick()
                   mono_runtime_set_main_args(2, {args(0), file})
                   Try
                       GetType(frmMain).GetMethod("OnShown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {EventArgs.Empty})
                   Finally
                       mono_runtime_set_main_args(args.Length, args)
                       main.f_detect_device = False
                   End Try
                   Assert.Equal(70D, F.frmModule.udContrast.Value)
                   Assert.Contains(file, main.Text)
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

    ''' <summary>
    ''' An older set shows the exercise start time and duration as hhmm / 100 in the saved file (12:30
    ''' as 12.3); opening the file gives back the time and duration that were saved.
    ''' </summary>
    <Theory>
    <InlineData("18", "GC1100 (R1.0)")>
    <InlineData("182", "GC1100 (R2.0)")>
    <InlineData("183", "GC1100 (R3.0)")>
    <InlineData("12", "GC1200 (R1.0)")>
    <InlineData("122", "GC1200 (R2.0)")>
    <InlineData("123", "GC1200 (R3.0)")>
    Public Sub OlderSetSavedFileKeepsTheExerciseTimes(ByVal parameterSet As String, ByVal caption As String)
        Dim file = TempFile()
        Ui.Run(Sub()
                   Dim main = Ui.PickModel(parameterSet, caption)
                   F.frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(12).AddMinutes(30)
                   F.frmModule.udSchedDurationHrs1.Value = 2
                   F.frmModule.udSchedDurationMins1.Value = 15
                   main.filename = file
                   main.f_new_file = False
                   Assert.True(SaveDataToFile())

                   main.CreateNewFile()
                   F.frmOpening.f_first_open = False
                   Assert.True(MyFunctions.GenerateDataTable(True, file))
                   Assert.True(main.InitialiseControlsFromFile())
                   Assert.Equal("12:30", F.frmModule.dtpSchedulerStartTime1.Value.ToString("HH:mm"))
                   Assert.Equal(2D, F.frmModule.udSchedDurationHrs1.Value)
                   Assert.Equal(15D, F.frmModule.udSchedDurationMins1.Value)
               End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub MissingFileLeavesTheOpenConfigurationInPlace()
        Ui.Run(Sub()
                   Ui.PickModel("17", "EG1298 (R1.0)")
                   Dim table = frmMain.DataSet_string.Tables(0)
                   F.frmOpening.f_first_open = False
                   Assert.False(MyFunctions.GenerateDataTable(True, TempFile()))
                   Assert.Same(table, frmMain.DataSet_string.Tables(0))
                   ' A file of another model is refused the same way.
                   Dim other = TempFile()
                   File.WriteAllText(other, "<NewDataSet><Other><Value>1</Value></Other></NewDataSet>")
                   Assert.False(MyFunctions.GenerateDataTable(True, other))
                   Assert.Same(table, frmMain.DataSet_string.Tables(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveCheckRestoresAnEmptyEngineTemperatureCell()
        Ui.Run(Sub()
                   Ui.PickModel("SGC421_R3", "SGC421 (R3.0)")
                   ' The check run before a save or a write puts 0 back into an emptied resistance cell.
                   F.InputSensorCalib.tbETx(0).Text = ""
                   F.InputSensorCalib.ValidationOfCalibrationTables()
                   Assert.Equal("0", F.InputSensorCalib.tbETx(0).Text)
               End Sub)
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
