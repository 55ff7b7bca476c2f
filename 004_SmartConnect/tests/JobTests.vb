Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection

''' <summary>
''' The jobs of SmartConnect as SmartConfig and the user reach them: handover of a model, new
''' configuration, save and open of a .smc file, printing.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' The same shared default form instances as in the device tests, so state set here persists
    ''' across tests.
    ''' </summary>
    Private Shared ReadOnly Property F As Global.SmartConnect.My.MyProject.MyForms
        Get
            Return Global.SmartConnect.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Each model key handed over must select its parameter set number; the two R-suffixed GC121x
    ''' keys share set 113.
    ''' </summary>
    <Theory>
    <InlineData("GC901", 101)>
    <InlineData("GC1201/02/03", 10)>
    <InlineData("GC1201 (R4.0)/GC1202 (R8.0)/GC1203 (R2.0)", 103)>
    <InlineData("GC1211/12", 11)>
    <InlineData("GC1211 (R5.0)", 113)>
    <InlineData("GC1212 (R3.0)", 113)>
    Public Sub HandoverShowsTheModelsPanels(ByVal key As String, ByVal parameterSet As Integer)
        Ui.Run(Sub()
                   Dim main = Ui.Handover(key)
                   Assert.True(main.Visible)
                   Assert.Equal(parameterSet, frmMain.Parameter_set)
                   Ui.NoMessages()
                   ' Product select is live and the Module panel holds the set's defaults.
                   Assert.True(main.f_ProdAssign_complete)
                   ' Written as 13 = count + 12, the assert means the main panel holds exactly one
                   ' control after handover.
                   Assert.Equal(13, main.lbMain.Controls.Count + 12)
                   ' Choosing Generator swaps the panel's control for frmGenerator1 at index 0 and
                   ' moves the check mark from Module to Generator.
                   main.tsGenerator.PerformClick()
                   Assert.Same(F.frmGenerator1, main.lbMain.Controls(0))
                   Assert.True(main.tsGenerator.Checked)
                   Assert.False(main.tsModule.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewConfigurationRestoresTheDefaults()
        Ui.Run(Sub()
                   Dim main = Ui.Handover("GC1211/12")
                   ' The default is read from the panel, lowered by 10, and marked as changed;
                   ' CreateNewFile must restore it and clear the flag.
                   Dim contrast = F.Module1.udContrast.Value
                   F.Module1.udContrast.Value = contrast - 10
                   main.f_save_changes = True
                   main.CreateNewFile()
                   Assert.Equal(contrast, F.Module1.udContrast.Value)
                   Assert.False(main.f_save_changes)
                   ' The first table's name shows the dataset was rebuilt for the v1_1 parameter
                   ' layout.
                   Assert.Equal("Parameter_set_v1_1", frmMain.DataSet_string.Tables(0).TableName)
                   Ui.NoMessages()
               End Sub)
    End Sub

    <Theory>
    <InlineData("GC1211/12")>
    <InlineData("GC1211 (R5.0)")>
    Public Sub NewConfigurationTripsMainsAboveTheReturn(ByVal key As String)
        Ui.Run(Sub()
                   Ui.Handover(key)
                   Dim mains = F.frmMains
                   ' After handover, each trip value lies above its return value: 280 over 250,
                   ' and 65 over 60.
                   Assert.Equal({280D, 250D, 65D, 60D}, {mains.udOVTrip.Value, mains.udOVReturn.Value, mains.udOFTrip.Value, mains.udOFReturn.Value})
                   Ui.NoMessages()
               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningAMissingFileKeepsTheConfiguration()
        Dim file = Path.Combine(Path.GetTempPath(), "smartconnect-test-" & Guid.NewGuid().ToString("N") & ".smc")
        Ui.Run(Sub()
                   Dim main = Ui.Handover("GC1211/12")
                   ' Opening a path that does not exist yields exactly one message, and the
                   ' current dataset is left in place.
                   main.OpenFile(file & ".missing")
                   Assert.Equal({"Requested configuration does not exist or error in reading the configuration."}, Ui.Closed)
                   Ui.Closed.Clear()
                   Assert.Equal("Parameter_set_v1_1", frmMain.DataSet_string.Tables(0).TableName)
                   ' With f_new_file False, SaveDataToFile writes to the given filename, and it
                   ' must report success on the kept configuration.
                   main.filename = file
                   main.f_new_file = False
                   Assert.True(main.SaveDataToFile(False))
                   Ui.NoMessages()
               End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub EditOfAHandedOverConfigurationIsAChange()
        Ui.Run(Sub()
                   ' The screens' flags as at a start before any file was opened.
                   F.frmMains.f_frmMains_init_complete = False
                   Dim main = Ui.Handover("GC1201 (R4.0)/GC1202 (R8.0)/GC1203 (R2.0)")
                   ' Raising the up-down by 1 must move the linked track bar to the same integer
                   ' value and mark the configuration as changed.
                   F.frmMains.udOVTrip.Value += 1
                   Assert.Equal(CInt(F.frmMains.udOVTrip.Value), F.frmMains.trOVTrip.Value)
                   Assert.True(main.f_save_changes)
                   Ui.NoMessages()
               End Sub)
    End Sub

    <Theory>
    <InlineData("GC1211/12")>
    <InlineData("GC1201/02/03")>
    Public Sub SavedFileOpensWithTheSavedValues(ByVal key As String)
        Dim file = Path.Combine(Path.GetTempPath(), "smartconnect-test-" & Guid.NewGuid().ToString("N") & ".smc")
        Ui.Run(Sub()
                   Dim main = Ui.Handover(key)
                   F.Module1.udContrast.Value = 70
                   ' The load voltage is set to one end of its range on save and to the other
                   ' before reopening, so only the file can restore it.
                   F.frmGenerator1.udLoadVolt.Value = F.frmGenerator1.udLoadVolt.Minimum
                   main.filename = file
                   main.f_new_file = False
                   main.SaveDataToFile(False)
                   ' A successful save clears the change flag.
                   Assert.False(main.f_save_changes)

                   F.Module1.udContrast.Value = 30
                   F.frmGenerator1.udLoadVolt.Value = F.frmGenerator1.udLoadVolt.Maximum
                   main.OpenFile(file)
                   Ui.NoMessages()
                   Assert.Equal(70D, F.Module1.udContrast.Value)
                   Assert.Equal(F.frmGenerator1.udLoadVolt.Minimum, F.frmGenerator1.udLoadVolt.Value)
                   Ui.NoMessages()
               End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub FileOnTheCommandLineOpensWithItsModel()
        ' The program's first argument (the test host's) names the file, relative to the host's folder.
        Dim file = Environment.GetCommandLineArgs()(1)
        Assert.False(IO.File.Exists(file))
        Ui.Run(Sub()
                   Try
                       Dim main = Ui.Handover("GC1211 (R5.0)")
                       F.Module1.udContrast.Value = 70
                       main.filename = file
                       main.f_new_file = False
                       main.SaveDataToFile(False)
                       F.Module1.udContrast.Value = 30
                       ' Started alone: no model handed over.
                       frmMain.Parameter_set = 0
                       Ui.Handover(Nothing, "")
                       Ui.NoMessages()
                       Assert.Equal(113, frmMain.Parameter_set)
                       Assert.Equal(70D, F.Module1.udContrast.Value)
                   Finally
                       IO.File.Delete(file)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintPageDrawsTheConfiguration()
        Ui.Run(Sub()
                   Dim main = Ui.Handover("GC1211/12")
                   ' The configuration is finalised before printing, and BeginPrint runs before
                   ' PrintPage, the order a print job calls them in.
                   MyFunctions.FinaliseConfiguration()
                   Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                   Dim begin = GetType(frmMain).GetMethod("Config_print_BeginPrint", flags)
                   Dim page = GetType(frmMain).GetMethod("Config_print_PrintPage", flags)
                   ' An 850×1100 page with margins from 50 to 800 across and 50 to 1050 down.
                   Using bmp As New Bitmap(850, 1100), g = Graphics.FromImage(bmp)
                       g.Clear(Color.White)
                       begin.Invoke(main, {main.Config_print, New PrintEventArgs()})
                       Dim args As New PrintPageEventArgs(g, New Rectangle(50, 50, 750, 1000), New Rectangle(0, 0, 850, 1100), New PageSettings())
                       page.Invoke(main, {main.Config_print, args})
                       Ui.NoMessages()
                       ' The grid has more rows than one page holds.
                       Assert.True(args.HasMorePages)
                       Dim inked = 0
                       ' Samples 99 rows × 147 columns = 14553 points inside the margins; a point
                       ' counts as inked when its red channel is below 128, and more than 500 must
                       ' be inked.
                       For y = 60 To 1040 Step 10
                           For x = 60 To 790 Step 5
                               If bmp.GetPixel(x, y).R < 128 Then inked += 1
                           Next
                       Next
                       Assert.True(inked > 500, "page is blank: " & inked)
                   End Using
                   Ui.NoMessages()
               End Sub)
    End Sub
End Class
