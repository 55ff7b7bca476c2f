Imports System.IO
Imports System.Reflection

''' <summary>
''' The main window's module buttons show their screens; on each screen a track bar moves its
''' up-down box through the handlers joined for it, and the configuration save writes the box's
''' value. A firmware file picked in frmUpdFw is sent to the controller.
''' </summary>
Public Class HandlerTests

    ''' <summary>Raises a protected On&lt;Event&gt; of a control, as the user's action does.</summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        ' Finds a non-public instance method whose one parameter has exactly e's runtime type, and
        ' invokes it on target. OnLoad and OnScroll are reached this way with EventArgs.Empty.
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>
    ''' Picks a model as Ui.PickModel does, but with the settings screens loaded before the model's
    ''' controls are set up, as in the program, where lbMain gives them their handles and Load first
    ''' (the screens of a main window that is not shown get no handle under mono; Load is raised).
    ''' </summary>
    Private Shared Function PickModelWithLoadedScreens(ByVal parameterSet As String, ByVal caption As String) As frmMain
        ' All ten screen fields and frmMain are set to Nothing before F.frmMain is read below.
        F.frmModule = Nothing : F.DigitalInputs = Nothing : F.InputSensorCalib = Nothing : F.frmOutputs = Nothing
        F.frmTimers = Nothing : F.frmGenerator = Nothing : F.frmMains = Nothing : F.frmEngine = Nothing
        F.frmMaintenance = Nothing : F.frmGovernor = Nothing : F.frmMain = Nothing
        Dim main = F.frmMain
        ' Initialise_Forms_Panels2 runs before the screens' OnLoad, and both run before the model
        ' is named and CreateNewFile runs.
        main.Initialise_Forms_Panels2()
        ' The array holds the ten screens cleared above, so each one gets exactly one Load.
        For Each screenForm As Form In New Form() {F.frmModule, F.DigitalInputs, F.InputSensorCalib, F.frmOutputs, F.frmTimers, F.frmGenerator, F.frmMains, F.frmEngine, F.frmMaintenance, F.frmGovernor}
            Raise(screenForm, "OnLoad", EventArgs.Empty)
        Next
        ' The model is named in Parameter_set, in both captions and in the shared
        ' ProductProperties, all before CreateNewFile.
        main.Parameter_set = parameterSet
        main.tsslVersion.Text = caption
        main.lblProdDisp.Text = caption
        frmMain.ProductProperties = New ProductProperties With {.DeviceName = caption, .ParameterSet = parameterSet}
        main.CreateNewFile()
        ' Governor setup is taken as proof that the model's controls were set up. On failure the
        ' message lists Ui.Closed's texts one per line.
        Assert.True(F.frmGovernor.f_frmGovernor1_init_complete, "the model's controls were not set up: " & String.Join(vbLf, Ui.Closed))
        Return main
    End Function

    <Fact>
    Public Sub EachModuleButtonShowsItsScreenAloneAndTicked()
        Ui.Run(Sub()
                   Dim main = PickModelWithLoadedScreens("GC1100_R6", "GC1100 (R6.0)")
                   ' Keys are the selector's button names as they stand, looked up by Items(name).
                   ' Values are the screen instances each button must show.
                   Dim screens As New Dictionary(Of String, Form) From {
                       {"tsModule", F.frmModule}, {"tsDigiInput", F.DigitalInputs}, {"tsAnaInput", F.InputSensorCalib}, {"tsOutputs", F.frmOutputs}, {"tsTimers", F.frmTimers},
                       {"tsGenerator", F.frmGenerator}, {"tsMains", F.frmMains}, {"tsEngine", F.frmEngine}, {"tsMaintanance", F.frmMaintenance}, {"tsGovernor", F.frmGovernor}}
                   For Each pair In screens
                       CType(main.tsModuleSelector.Items(pair.Key), ToolStripButton).PerformClick()
                       ' Assert.Single requires lbMain to hold exactly one control, and
                       ' Assert.Same requires it to be this screen, so each click must remove the
                       ' previous screen.
                       Assert.Same(pair.Value, Assert.Single(main.lbMain.Controls))
                       ' Exactly one button may be checked, and it must be the one just clicked.
                       Assert.Equal({pair.Key}, main.tsModuleSelector.Items.OfType(Of ToolStripButton)().Where(Function(b) b.Checked).Select(Function(b) b.Name))
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' Columns: parameter set, caption, button, track bar, position, box, value shown, table row,
    ''' stored value. For example, trGenGSTrigger at 25 shows 2.5 in udGenGSTrigger while row 116
    ''' holds 25, and trTestMode at 7 shows and stores 7.
    ''' </summary>
    <Theory>
    <InlineData("EG1299_R2", "EG1299 (R2.0)", "tsGovernor", "trGenGSTrigger", 25, "udGenGSTrigger", 2.5, 116, 25)>
    <InlineData("GC1100_R6", "GC1100 (R6.0)", "tsEngine", "trCAFailTh", 35, "udCAFailTh", 3.5, 293, 35)>
    <InlineData("GC1100_R6", "GC1100 (R6.0)", "tsTimers", "trTestMode", 7, "udTestMode", 7, 209, 7)>
    <InlineData("GC1100_R6", "GC1100 (R6.0)", "tsGenerator", "trLoadVolt", 230, "udLoadVolt", 230, 213, 230)>
    <InlineData("GC1100_R6", "GC1100 (R6.0)", "tsModule", "trContrast", 60, "udContrast", 60, 6, 60)>
    <InlineData("GC1100_R6", "GC1100 (R6.0)", "tsMains", "trUVTrip", 190, "udUVTrip", 190, 255, 190)>
    <InlineData("GC1100_R6", "GC1100 (R6.0)", "tsMaintanance", "trMnanceHrsValue", 300, "udMnanceHrsValue", 300, 299, 300)>
    Public Sub ScreenTrackBarMovesItsBoxAndTheSaveWritesIt(ByVal parameterSet As String, ByVal caption As String, ByVal button As String, ByVal trackBar As String, ByVal position As Integer,
                                                           ByVal box As String, ByVal shown As Double, ByVal row As Integer, ByVal saved As Integer)
        Dim smc = Path.Combine(Path.GetTempPath(), "smartconfig-handlers-" & Guid.NewGuid().ToString("N") & ".smc")
        Ui.Run(Sub()
                   Dim main = PickModelWithLoadedScreens(parameterSet, caption)
                   CType(main.tsModuleSelector.Items(button), ToolStripButton).PerformClick()
                   Dim screen = CType(Assert.Single(main.lbMain.Controls), Form)
                   Dim tr = CType(screen.Controls.Find(trackBar, True).Single(), TrackBar)
                   Dim ud = CType(screen.Controls.Find(box, True).Single(), NumericUpDown)
                   ' The flag is cleared first, so the assertion after the scroll proves that the
                   ' scroll handler set it.
                   main.f_save_changes = False
                   ' Setting TrackBar.Value raises ValueChanged but not Scroll, so OnScroll is
                   ' raised by hand below.
                   tr.Value = position
                   Raise(tr, "OnScroll", EventArgs.Empty)
                   ' shown comes in as a Double because attribute data cannot be Decimal. CDec
                   ' turns 2.5 into exactly 2.5D.
                   Assert.Equal(CDec(shown), ud.Value)
                   Assert.True(main.f_save_changes, "no unsaved change")

                   main.filename = smc
                   main.f_new_file = False
                   Assert.True(SaveDatatoNumericFile(), "not saved: " & String.Join(vbLf, Ui.Closed))
                   ' Reads column 3 of the given row of the first saved table. For example,
                   ' trCAFailTh at 35 shows 3.5 in the box, and row 293 holds 35.
                   Assert.Equal(saved, CInt(frmMain.FileSavingDataSet.Tables(0).Rows(row)(3)))
               End Sub)
        File.Delete(smc)
    End Sub

    <Fact>
    Public Sub MainsHighLimitTypedBelowTheLowOneKeepsTheEntry()
        Ui.Run(Sub()
                   PickModelWithLoadedScreens("GC1100_R6", "GC1100 (R6.0)")
                   ' Low 200, high 250, then high typed down to 190, below low. High keeps 190 and
                   ' low is moved to 185, 5 under the new high.
                   F.frmMains.udMainsLow.Value = 200
                   F.frmMains.udMainsHigh.Value = 250
                   F.frmMains.udMainsHigh.Value = 190
                   Assert.Equal(190D, F.frmMains.udMainsHigh.Value)
                   Assert.Equal(185D, F.frmMains.udMainsLow.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub AlternatorNotFittedResetsTheLoadUnbalanceAction()
        Ui.Run(Sub()
                   PickModelWithLoadedScreens("GC1111_R1", "GC1111 (R1.0)")
                   ' Order: fitted Yes, action Warning, then fitted No. The action must then read
                   ' None.
                   F.frmGenerator.rbAltFitYes.Checked = True
                   F.frmGenerator.cbLoadUnbalAction.SelectedItem = "Warning"
                   F.frmGenerator.rbAltFitNo.Checked = True
                   Assert.Equal("None", F.frmGenerator.cbLoadUnbalAction.SelectedItem)
               End Sub)
    End Sub

    <Fact>
    Public Sub S2TableCellResetsAPastedValueAboveItsRange()
        Ui.Run(Sub()
                   ' Here the plain Ui.PickModel is enough. Typing 70000 resets the first S2 cell
                   ' to "0", and a text starting "Value out of range." appears in Ui.Closed.
                   Ui.PickModel("GC2X_R3", "GC2599 (R3.0)")
                   F.InputSensorCalib.tbS2x(0).Text = "70000"
                   Assert.Equal("0", F.InputSensorCalib.tbS2x(0).Text)
                   Assert.Contains(Ui.Closed, Function(t) t.StartsWith("Value out of range."))
               End Sub)
    End Sub

End Class
