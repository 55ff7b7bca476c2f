Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test bodies on one UI thread, where the program's default form instances live, and closes
''' every message box or dialog they raise, keeping its text.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)()
    Private ReadOnly started As Boolean = Start()

    ''' <summary>Text typed into the next input box; other dialogs are closed.</summary>
    Public Answer As String

    ''' <summary>Texts of the message boxes and dialogs closed since the body began.</summary>
    Public ReadOnly Closed As New List(Of String)()

    Private Function Start() As Boolean
        ' No controller stand-in of another run may answer the polling of these tests.
        Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "smartconnect-tests-no-device")).FullName)
        AddHandler AppDomain.CurrentDomain.FirstChanceException, Sub(o, a) If Environment.GetEnvironmentVariable("UI_TRACE") <> "" Then IO.File.AppendAllText("/tmp/sc/fce.log", a.Exception.GetType().Name & ": " & a.Exception.Message & vbLf & a.Exception.StackTrace & vbLf & Environment.StackTrace.Split(ChrW(10)).Where(Function(l) l.Contains("SmartConnect.")).FirstOrDefault() & vbLf)
        Dim thread As New Thread(
            Sub()
                Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler closer.Tick,
                    Sub(s, e)
                        For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                            Dim box = form.Controls.OfType(Of TextBox)().FirstOrDefault()
                            If Answer IsNot Nothing AndAlso box IsNot Nothing AndAlso form.AcceptButton IsNot Nothing Then
                                box.Text = Answer
                                Answer = Nothing
                                form.AcceptButton.PerformClick()
                                Continue For
                            End If
                            Dim field = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            Closed.Add(If(field IsNot Nothing, CStr(field.GetValue(form)), form.Text) & If(Environment.GetEnvironmentVariable("UI_TRACE") <> "", String.Join(" < ", Environment.StackTrace.Split(ChrW(10)).Where(Function(l) l.Contains("SmartConnect.") And Not l.Contains("Tests")).Take(4)), ""))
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
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("UI body did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public Sub NoMessages()
        Assert.True(Closed.Count = 0, String.Join(vbLf, Closed))
    End Sub

    ''' <summary>Hands a model over as SmartConfig does, on a fresh main window.</summary>
    Public Function Handover(ByVal key As String, Optional ByVal path As String = Nothing) As frmMain
        If Global.SmartConnect.My.MyProject.Forms.frmMain IsNot Nothing Then
            Global.SmartConnect.My.MyProject.Forms.frmMain.f_save_changes = False
            Global.SmartConnect.My.MyProject.Forms.frmMain.Hide()
            Global.SmartConnect.My.MyProject.Forms.frmMain = Nothing
        End If
        Dim request As New CallingClass
        request.CallingFunction(key, path)
        Application.DoEvents()
        ' The test host's own command line reaches frmMain_Load's open-by-argument branch, which
        ' reports that its first argument is no configuration file and leaves no table; New starts
        ' the configuration that a start without arguments starts.
        Closed.RemoveAll(Function(t) t.StartsWith("Requested configuration does not exist"))
        If path Is Nothing Then Global.SmartConnect.My.MyProject.Forms.frmMain.CreateNewFile()
        Return Global.SmartConnect.My.MyProject.Forms.frmMain
    End Function
End Module
