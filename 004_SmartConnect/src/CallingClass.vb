''' <summary>
''' Entry point used by SmartConfig to open this program for a controller model. The device key
''' (or, with an unknown key, the path of a configuration file) is kept for frmMain_Load.
''' </summary>
Public Class CallingClass
    Public Shared deviceName As String
    Public Shared path As String

    Public Sub CallingFunction(ByVal key As String, ByVal filePath As String)
        deviceName = key
        path = filePath
        frmMain.Show()
    End Sub
End Class
