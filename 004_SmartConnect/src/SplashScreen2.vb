Imports System.Threading

Public NotInheritable Class SplashScreen2
    Dim thread As Thread
    Dim thread1 As Thread
    Private Sub SplashScreen2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SplashFormTimer.Start()
    End Sub

    ''' <summary>
    ''' SplashTimer is enabled in the designer at 1000 ms, so this shows frmMain and disposes the
    ''' splash about one second after it opens.
    ''' </summary>
    Private Sub SplashTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplashTimer.Tick
        SplashTimer.Stop()
        frmMain.Show()
        ' Close ends ShowDialog first: mono leaves the other windows disabled when a modal form is
        ' only disposed (.NET ends the dialog either way).
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub pbSplash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbSplash.Click
        pbSplash.PerformStep()
    End Sub
End Class
