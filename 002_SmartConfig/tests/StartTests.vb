Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' What a start with a picked model reads: the device map and capabilities of its series, and the
''' event log of a connected controller (the stand-in, stubs/ControllerStandIn) read at the map's
''' address into the event-log window's rows.
''' </summary>
Public Class StartTests

    ''' <summary>Reads the device map as Initialise_Controls and FlashDataToDevice do.</summary>
    Private Shared Function ReadMap(ByVal parameterSet As String, ByVal caption As String) As Boolean
        F.frmMain.Parameter_set = parameterSet
        F.frmMain.tsslVersion.Text = caption
        frmMain.ProductProperties = New ProductProperties With {.DeviceName = caption, .ParameterSet = parameterSet}
        Return ReadProductProperties.ReadProductAttributeFile()
    End Function

    <Fact>
    Public Sub A1XModelReadsItsAddressesAndCapabilities()
        Ui.Run(Sub()
                   ' GC1031_DeviceMap.xml, revision R7, and GC1031 revision 7 of 1XSeries_ProductConfig.xml.
                   Assert.True(ReadMap("GC1031_R7", "GC1031 (R7.0)"))
                   Assert.Equal("GC1031_R7", ReadProductProperties.parameterSet)
                   Assert.Equal(&H8000, ReadProductProperties.firmwareStartAddress)
                   Assert.Equal(&H10000400, ReadProductProperties.integerParamsStartAddress)
                   Assert.Equal(&H10003800, ReadProductProperties.auxStringParamsStartAddress)
                   Assert.Equal(32, ReadProductProperties.auxStringParamLengthPerString)
                   Assert.Equal(&H3EC00, ReadProductProperties.eventLogStartAddress)
                   Assert.Equal(100, ReadProductProperties.eventLogNumberOfEvents)
                   ' Only the newer sets read the profile maximums (children 12 and 13).
                   Assert.Equal(400, ReadProductProperties.GUIMaxIntegerParamsPerProfile)
                   Assert.Equal(1, frmMain.ProductProperties.RTC)
                   Assert.Equal("ParameterSet_GC1031_R7", frmMain.ProductProperties.FileName)

                   ' A revision the map does not hold fails the read.
                   Assert.False(ReadMap("GC1031_R7", "GC1031 (R9.0)"))
               End Sub)
    End Sub

    <Fact>
    Public Sub A2XModelReadsItsAddressesAndCapabilities()
        Ui.Run(Sub()
                   ' GC2100_DeviceMap.xml, revision R2, and GC2100 revision 2 of 2XSeries_ProductConfig.xml.
                   Assert.True(ReadMap("GC2X_R1", "GC2100 (R2.0)"))
                   Assert.Equal("GC2X_R1", ReadProductProperties.parameterSet)
                   Assert.Equal(&H10000800, ReadProductProperties.integerParamsStartAddress)
                   Assert.Equal(&H10008400, ReadProductProperties.auxStringParamsStartAddress)
                   Assert.Equal(20, ReadProductProperties.auxStringParamLengthPerString)
                   Assert.Equal(10, ReadProductProperties.eventLogLengthPerEvent)
                   Assert.Equal(1, frmMain.ProductProperties.MPUSupport)
                   Assert.Equal("ParameterSet_GC2100_R2", frmMain.ProductProperties.FileName)
               End Sub)
    End Sub

    ''' <summary>
    ''' Runs body on the UI thread with the model picked and the program's polling connected to a stand-in
    ''' started with options, in a folder of its own.
    ''' </summary>
    Private Shared Sub WithConnectedController(ByVal options As String, ByVal parameterSet As String, ByVal caption As String, ByVal body As Action(Of frmMain))
        Dim dir = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim before = Environment.GetEnvironmentVariable("CONTROLLER_STANDIN_DIR")
        Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", dir)
        Dim start As New ProcessStartInfo("mono", String.Format("""{0}"" --port {1}/ttyGC0 {2}",
            Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ControllerStandIn.exe"), dir, options)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables("CONTROLLER_STANDIN_DIR") = dir
        Dim standIn = Process.Start(start)
        standIn.BeginOutputReadLine()
        Try
            For i = 1 To 100
                If IO.Directory.GetFiles(dir, "*.device").Length > 0 Then Exit For
                Thread.Sleep(100)
            Next
            Ui.Run(Sub()
                       Dim main = Ui.PickModel(parameterSet, caption)
                       ' The program's polling finds the controller, then connects to it.
                       Dim tick = GetType(frmMain).GetMethod("PollingTimer_Tick", BindingFlags.NonPublic Or BindingFlags.Instance)
                       main.f_detect_device = True
                       tick.Invoke(main, {main, EventArgs.Empty})
                       tick.Invoke(main, {main, EventArgs.Empty})
                       Assert.True(main.f_gcu_connected)
                       body(main)
                   End Sub)
        Finally
            Ui.Run(Sub()
                       frmMain.com1.Close()
                       F.frmMain.f_detect_device = False
                       F.frmMain.f_gcu_present = False
                       F.frmMain.f_gcu_connected = False
                   End Sub)
            standIn.Kill()
            standIn.WaitForExit()
            Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", before)
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub EventLogOfTheConnectedControllerBecomesRows()
        ' A GC2100 (R2.0) holding five 10-byte records at the event-log address of its device map.
        WithConnectedController("--product 21:0 --revision 2 --events 5 --event-address 3EC00 --event-layout gc10", "GC2X_R1", "GC2100 (R2.0)",
            Sub(main)
                main.ReadEventLogToolStripMenuItem.PerformClick()
                Dim rows = frmEventLog.data.Tables(0).Rows
                ' One row per slot of the map's 100, newest record first; empty slots read "No Alarm".
                Assert.Equal(100, rows.Count)
                Assert.Equal({"1", "Over Speed", myDefinitions.Event_Type(0), New DateTime(2026, 1, 2, 12, 52, 0).ToString(), "6  hrs 20  min"}, rows(0).ItemArray)
                Assert.Equal({"5", "Low Oil Pressure", myDefinitions.Event_Type(0), New DateTime(2026, 1, 1, 8, 0, 0).ToString(), "0  hrs 0  min"}, rows(4).ItemArray)
                Assert.Equal({"6", "No Alarm", "NA", "NA", "NA"}, rows(5).ItemArray)
            End Sub)
    End Sub

    <Fact>
    Public Sub EventOn29FebruaryKeepsItsDate()
        ' A GC2100 (R3.0) holding 100 16-byte records, read by the 16-byte extended-parameter reader.
        WithConnectedController("--product 21:0 --revision 3 --param-revision 3 --events 100 --event-address 3EC00 --event-layout gc16", "GC2X_R2", "GC2100 (R3.0)",
            Sub(main)
                ' The oldest record, in slot 0, is rewritten to 29 February 2028 10:30 through a write session.
                Dim frame(21) As Byte
                Array.Copy(BitConverter.GetBytes(&H3EC00), frame, 4)
                frame(4) = 1
                Array.Copy(BitConverter.GetBytes(CUInt((New DateTime(2028, 2, 29, 10, 30, 0) - New DateTime(2000, 1, 1)).TotalSeconds)), 0, frame, 6, 4)
                Array.Copy(BitConverter.GetBytes(MyFunctions.GetCRC(frame, 20)), 0, frame, 20, 2)
                For Each message In {New Byte() {0, 4, frame(0), frame(1), frame(2), frame(3), 0}, frame, New Byte() {0, 0}}
                    frmMain.com1.Write(message, 0, message.Length)
                    Thread.Sleep(100)
                Next
                frmMain.com1.DiscardInBuffer()

                main.ReadEventLogToolStripMenuItem.PerformClick()
                Dim rows = frmEventLog.data.Tables(0).Rows
                Assert.Equal(100, rows.Count)
                ' Newest first: slot 99 (the last bytes read) leads, slot 0 ends the list.
                Assert.Equal(New DateTime(2026, 1, 1, 8, 0, 0).AddHours(99 * 7).AddMinutes(99 * 13).ToString(), rows(0)(3))
                Assert.Equal(New DateTime(2028, 2, 29, 10, 30, 0).ToString(), rows(99)(3))
            End Sub)
    End Sub

    <Fact>
    Public Sub EG1299LogWithItsNewestEntryInTheLastSlotIsShown()
        ' 256 16-byte records make the stand-in report latest event id 1 (257 in a byte): the newest
        ' entry is in the last of the 100 slots read.
        WithConnectedController("--product 21:0 --revision 2 --events 256 --event-address 3EC00 --event-layout gc16", "GC2X_R1", "GC2100 (R2.0)",
            Sub(main)
                ' Read_Event_Log_EG_1299 is read directly, with the map fields the form's Load sets.
                Using form As New frmEventLog()
                    GetType(frmEventLog).GetMethod("SetEventLogMap", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
                    Assert.True(form.Read_Event_Log_EG_1299())
                    Dim rows = CType(form.DataGridView1.DataSource, DataTable).Rows
                    Assert.Equal(100, rows.Count)
                    ' Newest first from slot 99, so slot 0, the oldest record (id 1), ends the list.
                    Assert.Equal({"100", "High Speed", myDefinitions.Event_Type(0), New DateTime(2026, 1, 1, 8, 0, 0).ToString(), "0  hrs 0  min"}, rows(99).ItemArray)
                End Using
            End Sub)
    End Sub

End Class
