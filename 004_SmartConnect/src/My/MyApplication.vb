' Configures startup for a single Windows-authenticated instance that uses visual styles, saves
' settings on exit, opens frmMain as its main form, shows a generic message on unhandled
' exceptions, and keeps any splash screen up for at least four seconds.
Option Explicit On

Namespace My
    Partial Friend Class MyApplication

        Public Sub New()

            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            ' The application ends once frmMain closes, even if other forms are still open.
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.frmMain
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, _
                               ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) _
                               Handles Me.UnhandledException

            ' An unhandled exception has occurred, so display an error message.
            MsgBox("An error was encountered. Restart the application.")

        End Sub

        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            ' The value is in milliseconds and is set before the base call, which starts the
            ' splash-screen timing.
            Me.MinimumSplashScreenDisplayTime = 4000
            Return MyBase.OnInitialize(commandLineArgs)
        End Function
    End Class
End Namespace
