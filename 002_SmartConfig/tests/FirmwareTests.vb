Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Update firmware: a file dropped on frmUpdFw is flashed by its Download button to the controller
''' stand-in (stubs/ControllerStandIn) on a pseudo-terminal.
''' </summary>
Public Class FirmwareTests

    ''' <summary>The stand-in's build, found above the test's folder.</summary>
    Private Shared Function StandInExe() As String
        ' Walks up from the test's base folder, one parent at a time, and returns the first
        ' ControllerStandIn Debug net48 build it finds, so the nearest build wins.
        Dim dir = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While dir IsNot Nothing
            Dim exe = Path.Combine(dir.FullName, "stubs", "ControllerStandIn", "bin", "Debug", "net48", "ControllerStandIn.exe")
            If File.Exists(exe) Then Return exe
            dir = dir.Parent
        End While
        ' Reached only when no folder on the way to the root holds the build.
        Throw New FileNotFoundException("stubs/ControllerStandIn is not built")
    End Function

    ''' <summary>
    ''' The parameter type must equal e's runtime type exactly, so a DragEventArgs selects
    ''' OnDragDrop(DragEventArgs) and EventArgs.Empty selects OnClick(EventArgs).
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    <Fact>
    Public Sub DroppedFirmwareFileIsFlashedToTheController()
        ' A new folder per run holds the image and the port path, and the Finally block deletes it
        ' with its contents.
        Dim dir = Path.Combine(Path.GetTempPath(), "smartconfig-fw-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ' Bytes 01-30 at the GC1031 firmware start (0x8000): two S3 records and an S2 record of 16 bytes.
        Dim image = Path.Combine(dir, "firmware.hex")
        File.WriteAllText(image, "S00600004844521B" & vbCrLf & "S315000080000102030405060708090A0B0C0D0E0F1038" & vbCrLf & "S315000080101112131415161718191A1B1C1D1E1F20D2" & vbCrLf &
                          "S2140080202122232425262728292A2B2C2D2E2F30C3" & vbCrLf & "S70500008000FA" & vbCrLf)
        Dim port = Path.Combine(dir, "ttyGC0")
        Dim log As New List(Of String)()
        Dim start As New ProcessStartInfo("mono", """" & StandInExe() & """ --port " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables("CONTROLLER_STANDIN_DIR") = dir
        Dim standIn = Process.Start(start)
        ' OutputDataReceived runs off the UI thread, so every access to log goes through SyncLock.
        ' A Nothing line marks the end of the stream and is skipped.
        AddHandler standIn.OutputDataReceived, Sub(s, e)
                                                   SyncLock log
                                                       If e.Data IsNot Nothing Then log.Add(e.Data)
                                                   End SyncLock
                                               End Sub
        ' No OutputDataReceived events are raised until this call, so it follows AddHandler.
        standIn.BeginOutputReadLine()
        Try
            ' Checks up to 101 times, 100 ms apart, about 10 s in all, for the port file. If the
            ' file never appears, the loop simply ends and opening com1 below fails.
            For i = 0 To 100
                If File.Exists(port) Then Exit For
                Thread.Sleep(100)
            Next
            Ui.Run(Sub()
                       Dim main = Ui.PickModel("GC1031_R7", "GC1031 (R7.0)")
                       main.PollingTimer.Stop()
                       ' The 4-second timeouts bound each read and write, so a silent controller
                       ' makes ReadByte throw instead of hanging the test.
                       frmMain.com1 = New IO.Ports.SerialPort(port, 9600) With {.ReadTimeout = 4000, .WriteTimeout = 4000}
                       frmMain.com1.Open()
                       main.f_gcu_connected = True

                       Dim update = F.frmUpdFw
                       ' One path in FileDrop format, as a file dragged from a file manager
                       ' arrives.
                       Dim drop As New DataObject(DataFormats.FileDrop, New String() {image})
                       Raise(update, "OnDragDrop", New DragEventArgs(drop, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                       Assert.Equal(image, update.tbOpenFw.Text)
                       Raise(update.btDownloadFw, "OnClick", EventArgs.Empty)
                       ' The completion text is already in Ui.Closed when the click returns, so
                       ' the whole download runs inside the click handler.
                       Assert.Contains("Firmware update completed.", Ui.Closed)
                       ' Writes six bytes, then reads 62 back one at a time. Only the first 48 are
                       ' checked, 16 from each of the three data records in order, so they must
                       ' read 1 to 48.
                       frmMain.com1.Write(New Byte() {0, &H12, 0, &H80, 0, 0}, 0, 6)
                       Dim flash = Enumerable.Range(0, 62).Select(Function(n) CByte(frmMain.com1.ReadByte())).ToArray()
                       Assert.Equal(Enumerable.Range(1, 48).Select(Function(b) CByte(b)), flash.Take(48))
                       frmMain.com1.Close()
                   End Sub)
            Thread.Sleep(300)
            SyncLock log
                Dim lines = String.Join(vbLf, log)
                Assert.Contains("firmware from 0x8000", lines)
                Assert.Contains("bytes at 0x8000", lines)
                Assert.Contains("firmware closed", lines)
            End SyncLock
        Finally
            ' Kill and WaitForExit run even when an assertion fails, and the process has exited
            ' before its folder is deleted.
            standIn.Kill()
            standIn.WaitForExit()
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

End Class
