Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Device jobs against the controller stand-in (stubs/ControllerStandIn) on a pseudo-terminal,
''' found by the program's own polling and driven through the main window's Write and Read commands.
''' </summary>
Public Class DeviceJobTests

    ''' <summary>
    ''' Sets the contrast to 70, writes it to the controller process, and then starts a new file so
    ''' the value changes. It then reads the configuration back and expects 70 again, so the value
    ''' must pass through both the write path and the read path.
    ''' </summary>
    <Fact>
    Public Sub ConfigurationWrittenToTheControllerReadsBack()
        ' A folder of its own for each run, so the port and device files of another run cannot be
        ' picked up.
        Dim dir = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N"))
        System.IO.Directory.CreateDirectory(dir)
        ' The previous value is kept so that the Finally block can put it back for later tests.
        Dim before = Environment.GetEnvironmentVariable("CONTROLLER_STANDIN_DIR")
        Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", dir)
        ' EG1298 R1: product 12, 0x62, parameter set revision 1.
        Dim start As New ProcessStartInfo("mono", String.Format("""{0}"" --port {1}/ttyGC0 --product 12:98 --param-revision 1",
            Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ControllerStandIn.exe"), dir)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables("CONTROLLER_STANDIN_DIR") = dir
        Dim standIn = Process.Start(start)
        ' The redirected output must be drained, or the child process could block once the pipe
        ' fills.
        standIn.BeginOutputReadLine()
        ' The dialogs' buttons are pressed as soon as the dialogs show.
        Dim finalise As EventHandler = Sub(s, e) F.frmFinalise.BeginInvoke(New Action(AddressOf F.frmFinalise.btWrite.PerformClick))
        Dim transfer As EventHandler = Sub(s, e) F.frmParaUpDnld.BeginInvoke(New Action(AddressOf F.frmParaUpDnld.btDnUpld.PerformClick))
        Try
            ' Waits up to about 10 seconds (100 × 100 ms) for a .device file. If none appears, the
            ' loop ends quietly and the connection assertions below fail.
            For i = 1 To 100
                If System.IO.Directory.GetFiles(dir, "*.device").Length > 0 Then Exit For
                Thread.Sleep(100)
            Next
            Ui.Run(Sub()
                       Dim main = Ui.PickModel("17", "EG1298 (R1.0)")
                       ' The transfer windows read the model's flash map when they are made, as in a new start.
                       F.frmFinalise = Nothing : F.frmParaUpDnld = Nothing
                       ' frmMain_Load's start of detection (the window is not shown here).
                       main.f_detect_device = True
                       ' The tick handler is private, so it is reached by reflection. The
                       ' assertions that follow expect the controller to count as connected after
                       ' two ticks.
                       Dim tick = GetType(frmMain).GetMethod("PollingTimer_Tick", BindingFlags.NonPublic Or BindingFlags.Instance)
                       tick.Invoke(main, {main, EventArgs.Empty})
                       tick.Invoke(main, {main, EventArgs.Empty})
                       Assert.True(main.f_gcu_connected)
                       Assert.Equal("EG1298 (R1.0) Device is connected", main.ToolStripStatusLabel.Text)

                       AddHandler F.frmFinalise.Shown, finalise
                       AddHandler F.frmParaUpDnld.Shown, transfer
                       F.frmModule.udContrast.Value = 70
                       main.tsbtWriteGCU.PerformClick()
                       Assert.Contains("Configuration is written on the device.", Ui.Closed)

                       main.f_save_changes = False
                       main.CreateNewFile()
                       ' Checks that starting a new file really changed the contrast, so the 70
                       ' seen after the read must come from the device.
                       Assert.NotEqual(70D, F.frmModule.udContrast.Value)
                       ' Cleared so that the next Contains can only match a message from the read.
                       Ui.Closed.Clear()
                       main.tsbtReadGCU.PerformClick()
                       Assert.Contains("Successfully read the configuration from the device.", Ui.Closed)
                       Assert.Equal(70D, F.frmModule.udContrast.Value)
                   End Sub)
        Finally
            Ui.Run(Sub()
                       ' The handlers are removed so that dialogs shown in later tests are not
                       ' pressed automatically.
                       RemoveHandler F.frmFinalise.Shown, finalise
                       RemoveHandler F.frmParaUpDnld.Shown, transfer
                       frmMain.com1.Close()
                       ' The detection and connection flags are cleared so that later tests do not
                       ' start out connected.
                       F.frmMain.f_detect_device = False
                       F.frmMain.f_gcu_present = False
                       F.frmMain.f_gcu_connected = False
                   End Sub)
            ' The process is stopped and waited for before its folder is deleted.
            standIn.Kill()
            standIn.WaitForExit()
            Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", before)
            System.IO.Directory.Delete(dir, True)
        End Try
    End Sub

    ''' <summary>Runs body with frmMain.com1 open on a stand-in (GC1200 R1.0) in a folder of its own.</summary>
    Private Shared Sub WithStandIn(ByVal body As Action(Of String))
        Dim dir = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N"))
        System.IO.Directory.CreateDirectory(dir)
        Dim port = Path.Combine(dir, "ttyGC0")
        Dim start As New ProcessStartInfo("mono", String.Format("""{0}"" --port {1}", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ControllerStandIn.exe"), port)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables("CONTROLLER_STANDIN_DIR") = dir
        Dim standIn = Process.Start(start)
        standIn.BeginOutputReadLine()
        Try
            For i = 1 To 100
                ' Waits up to about 10 seconds for the process to create the port file.
                If File.Exists(port) Then Exit For
                Thread.Sleep(100)
            Next
            Ui.Run(Sub()
                       ' The polling timer is stopped so that the program's own detection does not
                       ' use the port the test opens.
                       Ui.PickModel("GC1031_R7", "GC1031 (R7.0)").PollingTimer.Stop()
                       ' The 4-second timeouts make a silent controller fail a read or write
                       ' instead of hanging the test.
                       frmMain.com1 = New IO.Ports.SerialPort(port, 9600) With {.ReadTimeout = 4000, .WriteTimeout = 4000}
                       frmMain.com1.Open()
                       Try
                           body(dir)
                       Finally
                           ' Closed in Finally so that the port is freed before the process is
                           ' killed.
                           frmMain.com1.Close()
                       End Try
                   End Sub)
        Finally
            standIn.Kill()
            standIn.WaitForExit()
            System.IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub AProfileFileThatDoesNotReadIsNotWritten()
        WithStandIn(Sub(dir)
                        F.frmMain.filename = Path.Combine(dir, "good.smc")
                        F.frmMain.f_new_file = False
                        Assert.True(SaveDatatoNumericFile())
                        Assert.True(ReadWriteConfiguration.FlashDataToDevice(F.frmMain.filename, 0))
                        ' The same file without its end marker: the profile of the file before must not go out.
                        Dim bad = Path.Combine(dir, "bad.smc")
                        ' Only the end marker changes, so the rest of the file reads as before,
                        ' and FlashDataToDevice must refuse it with False.
                        File.WriteAllText(bad, File.ReadAllText(F.frmMain.filename).Replace("|END|", "END"))
                        Assert.False(ReadWriteConfiguration.FlashDataToDevice(bad, 0))
                    End Sub)
    End Sub

    <Fact>
    Public Sub CancelAtTheSavePromptKeepsTheControllerConnected()
        WithStandIn(Sub(dir)
                        F.frmMain.f_gcu_connected = True
                        F.frmMain.f_save_changes = True
                        Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
                        ' The save prompt is answered Cancel (its window is closed).
                        GetType(Form).GetMethod("OnFormClosing", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.frmMain, {closing})
                        ' Cancel being True shows that the close stopped at the prompt, and the
                        ' port must still be open afterwards.
                        Assert.True(closing.Cancel)
                        Assert.True(frmMain.com1.IsOpen, "the port was closed")
                        ' The flags are reset so that later tests do not meet a save prompt or a
                        ' connected state.
                        F.frmMain.f_gcu_connected = False
                        F.frmMain.f_save_changes = False
                    End Sub)
    End Sub
End Class
