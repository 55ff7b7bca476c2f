''' <summary>
''' Splash form that shows frmMain.ProductProperties.ApplicationName on load; UpdateProgress can be
''' called from a worker thread because BeginInvoke posts the progress bar and percentage label
''' update to the form's UI thread.
''' </summary>
Public NotInheritable Class SplashScreen2
    Private thread As System.Threading.Thread
    Private thread1 As System.Threading.Thread
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub UpdateProgress(progress As Int32)
        pbSplash.BeginInvoke(New Action(Sub()
                                            pbSplash.Value = progress
                                            lblProgressPercentage.Text = progress.ToString & " %"
                                        End Sub))
    End Sub
    Private Sub SplashScreen2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = frmMain.ProductProperties.ApplicationName
    End Sub
End Class
