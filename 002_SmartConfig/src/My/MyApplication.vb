Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
    Partial Class MyApplication

        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean

            'Make the splash screen display for at least 5 seconds even when the program loads faster.
            MinimumSplashScreenDisplayTime = 5000
            ' Set the minimum before this call; the base starts the splash screen.
            Return MyBase.OnInitialize(commandLineArgs)

        End Function

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            ' ExitApplication keeps its default, so the program still closes after this message.
            MsgBox("An error was encountered. Restart the application.")

        End Sub

    End Class

End Namespace
