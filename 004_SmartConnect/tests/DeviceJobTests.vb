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
    ''' Shortens access to the project's default form instances, which are shared by every test in
    ''' the run, so flags and handlers set on them carry over unless a test resets them.
    ''' </summary>
    Private Shared ReadOnly Property F As Global.SmartConnect.My.MyProject.MyForms
        Get
            Return Global.SmartConnect.My.MyProject.Forms
        End Get
    End Property

    <Fact>
    Public Sub ConfigurationWrittenToTheControllerReadsBack()
        ' The dialogs' buttons are pressed as soon as the dialogs show.
        Dim finalise As EventHandler = Sub(s, e) F.frmFinalise.BeginInvoke(New Action(AddressOf F.frmFinalise.btWrite.PerformClick))
        ' BeginInvoke posts the click to the dialog's message queue, so it runs after the Shown
        ' handler returns and the dialog is up, rather than inside the Shown event.
        Dim transfer As EventHandler = Sub(s, e) F.frmParaUpDnld.BeginInvoke(New Action(AddressOf F.frmParaUpDnld.btDnUpld.PerformClick))
        WithStandIn("--product 12:11", "GC1211/12",
                    Sub(dir)
                        Dim main = F.frmMain
                        ' The status text is checked first, so a failed connection is reported
                        ' here and not as a failed write.
                        Assert.Equal("GC1211/12 Device Is connected", main.ToolStripStatusLabel.Text)
                        AddHandler F.frmFinalise.Shown, finalise
                        AddHandler F.frmParaUpDnld.Shown, transfer
                        Try
                            ' 70 is the marker value: the write must carry it to the controller,
                            ' and the read must bring it back after the panel is reset.
                            F.Module1.udContrast.Value = 70
                            main.tsbtWriteGCU.PerformClick()
                            Assert.Contains("Successfully written the configuration to the device.", Ui.Closed)

                            ' With the change flag cleared, CreateNewFile resets the panels, and
                            ' the next assert proves the 70 is gone, so only the read from the
                            ' controller can restore it.
                            main.f_save_changes = False
                            main.CreateNewFile()
                            Assert.NotEqual(70D, F.Module1.udContrast.Value)
                            ' Emptied so the read's success message cannot be matched against
                            ' messages left by the write.
                            Ui.Closed.Clear()
                            main.tsbtReadGCU.PerformClick()
                            Assert.Contains("Successfully read the configuration from the device.", Ui.Closed)
                            Assert.Equal(70D, F.Module1.udContrast.Value)
                        Finally
                            RemoveHandler F.frmFinalise.Shown, finalise
                            RemoveHandler F.frmParaUpDnld.Shown, transfer
                            ' Reset so the next test starts with the configuration not marked as
                            ' finalised.
                            F.frmFinalise.f_finalised = False
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub Gc901ConfigurationWrittenToProfileTwoReadsBack()
        ' A controller on profile 2 that names no product, so the GC901 chosen (set 101) is used.
        Dim finalise As EventHandler = Sub(s, e) F.frmFinalise.BeginInvoke(New Action(AddressOf F.frmFinalise.btWrite.PerformClick))
        Dim transfer As EventHandler = Sub(s, e) F.frmParaUpDnld.BeginInvoke(New Action(AddressOf F.frmParaUpDnld.btDnUpld.PerformClick))
        ' Unlike the first test, the status text is not checked; the assert in WithStandIn that
        ' f_gcu_connected is set is the only connection check.
        WithStandIn("--product 255:0 --profile 2", "GC901",
                    Sub(dir)
                        Dim main = F.frmMain
                        AddHandler F.frmFinalise.Shown, finalise
                        AddHandler F.frmParaUpDnld.Shown, transfer
                        Try
                            F.Module1.udContrast.Value = 70
                            main.tsbtWriteGCU.PerformClick()
                            Assert.Contains("Successfully written the configuration to the device.", Ui.Closed)
                            main.f_save_changes = False
                            main.CreateNewFile()
                            Ui.Closed.Clear()
                            main.tsbtReadGCU.PerformClick()
                            Assert.Contains("Successfully read the configuration from the device.", Ui.Closed)
                            Assert.Equal(70D, F.Module1.udContrast.Value)
                        Finally
                            RemoveHandler F.frmFinalise.Shown, finalise
                            RemoveHandler F.frmParaUpDnld.Shown, transfer
                            F.frmFinalise.f_finalised = False
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub EventLogOfThreeRecordsReadsThreeRows()
        ' A GC1202 (R8.0) holding three 10-byte records at the external log address SmartConnect reads.
        WithStandIn("--product 12:1 --param-revision 4 --events 3 --event-address 3EC00", "GC1201 (R4.0)/GC1202 (R8.0)/GC1203 (R2.0)",
                    Sub(dir)
                        ' True from the reader means the log was read; the rows are then taken
                        ' from the DataTable bound to the grid.
                        Assert.True(F.frmEventLog.Read_Event_Log_V1_1())
                        Dim rows = CType(F.frmEventLog.DataGridView1.DataSource, DataTable).Rows
                        ' Newest first: the records' times, then the first empty slot.
                        Assert.Equal({New DateTime(2026, 1, 1, 22, 26, 0).ToString(), New DateTime(2026, 1, 1, 15, 13, 0).ToString(), New DateTime(2026, 1, 1, 8, 0, 0).ToString(), "NA"},
                                     Enumerable.Range(0, 4).Select(Function(i) CStr(rows(i)(3))).ToArray())
                        ' Checks that the grid was widened to fit its columns once the data was
                        ' loaded.
                        Assert.True(F.frmEventLog.DataGridView1.Width > 100, "the grid is as wide as its columns")
                    End Sub)
    End Sub

    <Fact>
    Public Sub DroppedFirmwareFileIsFlashedToTheController()
        WithStandIn("--product 12:11", "GC1211/12",
                    Sub(dir)
                        ' Bytes 01-20 at the firmware start (0x10004000) in two S3 records.
                        Dim image = Path.Combine(dir, "firmware.hex")
                        File.WriteAllText(image, "S315100040000102030405060708090A0B0C0D0E0F1012" & vbCrLf & "S315100040101112131415161718191A1B1C1D1E1F2002" & vbCrLf & "S70510004000AA" & vbCrLf)
                        Dim drop As New DataObject(DataFormats.FileDrop, New String() {image})
                        ' OnDragDrop is protected, so it is called by reflection with a FileDrop
                        ' data object naming the file, just as a drop onto the update form would
                        ' deliver it.
                        GetType(Control).GetMethod("OnDragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F.frmUpdFw, {New DragEventArgs(drop, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
                        ' Calling the protected OnClick raises Click directly, without the checks
                        ' PerformClick makes on whether the button can be selected.
                        GetType(Button).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F.frmUpdFw.btDownloadFw, {EventArgs.Empty})
                        Assert.Contains("Firmware update completed.", Ui.Closed)
                        frmMain.com1.Write(New Byte() {0, &H12, 0, &H40, 0, &H10}, 0, 6)
                        Dim flash = Enumerable.Range(0, 62).Select(Function(n) CByte(frmMain.com1.ReadByte())).ToArray()
                        ' Only the first 32 of the 62 bytes read are compared: they must be 1 to
                        ' 32, the bytes the two records carry.
                        Assert.Equal(Enumerable.Range(1, 32).Select(Function(b) CByte(b)), flash.Take(32))
                    End Sub)
    End Sub

    ''' <summary>Runs a job on the model handed over, connected by the program's polling to a stand-in started with the options given.</summary>
    Private Sub WithStandIn(options As String, model As String, job As Action(Of String))
        ' A new GUID-named directory per run keeps one run's port and .device files apart from
        ' another's.
        Dim dir = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Ui.Run(Sub()
               End Sub)
        ' The previous value is kept and restored in Finally, so the variable does not leak into
        ' later tests.
        Dim before = Environment.GetEnvironmentVariable("CONTROLLER_STANDIN_DIR")
        Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", dir)
        Dim start As New ProcessStartInfo("mono", String.Format("""{0}"" --port {1}/ttyGC0 {2}", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ControllerStandIn.exe"), dir, options)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables("CONTROLLER_STANDIN_DIR") = dir
        Dim standIn = Process.Start(start)
        ' Reading stdout asynchronously drains the redirected pipe, so the child does not block
        ' once the pipe fills.
        standIn.BeginOutputReadLine()
        Try
            ' Waits at most 100 × 100 ms = 10 s for a .device file. If none appears the loop
            ' simply ends, and the f_gcu_connected assert below fails.
            For i = 1 To 100
                If Directory.GetFiles(dir, "*.device").Length > 0 Then Exit For
                Thread.Sleep(100)
            Next
            Ui.Run(Sub()
                       Dim main = Ui.Handover(model)
                       ' The polling timer's handler is called directly, twice, instead of waiting
                       ' for the timer; the connection flag must be set after the second call.
                       Dim tick = GetType(frmMain).GetMethod("PollingTimer_Tick", BindingFlags.NonPublic Or BindingFlags.Instance)
                       tick.Invoke(main, {main, EventArgs.Empty})
                       tick.Invoke(main, {main, EventArgs.Empty})
                       Assert.True(main.f_gcu_connected)
                       job(dir)
                   End Sub)
        Finally
            ' The port is closed and the detection flags are cleared on the UI thread, so the next
            ' test's polling starts with no device known.
            Ui.Run(Sub()
                       frmMain.com1.Close()
                       F.frmMain.f_detect_device = False
                       F.frmMain.f_gcu_present = False
                       F.frmMain.f_gcu_connected = False
                   End Sub)
            standIn.Kill()
            standIn.WaitForExit()
            Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", before)
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
