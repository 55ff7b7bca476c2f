Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs test bodies on one STA thread, where the program's default form instances live, and closes
''' every modal window they raise, keeping its title.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)()
    Private ReadOnly started As Boolean = Start()

    ''' <summary>Titles of the modal windows closed since the body began.</summary>
    Public ReadOnly Closed As New List(Of String)()

    Private Function Start() As Boolean
        Dim thread As New Thread(
            Sub()
                Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler closer.Tick,
                    Sub(s, e)
                        For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                            ' Mono's message box keeps its text in a private field.
                            Dim field = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                            Closed.Add(If(field IsNot Nothing, CStr(field.GetValue(form)), form.Text))
                            form.Close()
                        Next
                    End Sub
                closer.Start()
                For Each action As Action In work.GetConsumingEnumerable()
                    action()
                Next
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        Return True
    End Function

    ''' <summary>Runs body on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Closed.Clear()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("UI body did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Friend ReadOnly Property F As Global.SmartConfig.My.MyProject.MyForms
        Get
            Return Global.SmartConfig.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Picks a model as frmOpening's menu does (parameter set and caption) and starts a new
    ''' configuration for it, as frmMain_Shown does after the picker closes.
    ''' </summary>
    Public Function PickModel(ByVal parameterSet As String, ByVal caption As String) As frmMain
        Dim main = FreshWindows()
        main.Parameter_set = parameterSet
        main.tsslVersion.Text = caption
        main.lblProdDisp.Text = caption
        frmMain.ProductProperties = New ProductProperties With {.DeviceName = caption, .ParameterSet = parameterSet}
        main.CreateNewFile()
        Assert.True(main.f_ProdAssign_complete, "the model's controls were not set up: " & String.Join(vbLf, Closed))
        Return main
    End Function

    ''' <summary>The windows of a new start, with the settings screens placed, before a model is picked.</summary>
    Public Function FreshWindows() As frmMain
        ' Each test starts from fresh windows, as the program does: one model per start.
        F.frmModule = Nothing : F.DigitalInputs = Nothing : F.InputSensorCalib = Nothing : F.frmOutputs = Nothing
        F.frmTimers = Nothing : F.frmGenerator = Nothing : F.frmMains = Nothing : F.frmEngine = Nothing
        F.frmMaintenance = Nothing : F.frmGovernor = Nothing : F.frmMain = Nothing
        Dim main = F.frmMain
        ' frmOpening_Shown places the settings screens in the main window before the model is picked.
        main.Initialise_Forms_Panels2()
        ' The main window is not shown here, so the screens get the handles (and Load) that lbMain
        ' gives them in the running program.
        For Each panel As Form In New Form() {F.frmModule, F.DigitalInputs, F.InputSensorCalib, F.frmOutputs, F.frmTimers, F.frmGenerator, F.frmMains, F.frmEngine, F.frmMaintenance, F.frmGovernor}
            panel.CreateControl()
        Next
        Return main
    End Function
End Module
