' Tracks a serial device in the main window and keeps the menus in step with it. Windows
' device-change messages reach WndProc, which marks an arrival or removal by matching the
' interface path against fixed USB ids. On later ticks, the polling timer finds the port through a
' WMI query in Detect_Device and then connects to it. The shared flags f_detect_device,
' f_gcu_present and f_gcu_connected carry this state between the message handler and the timer.
' The other handlers run the file, read, write, date, firmware, event-log and print commands,
' asking to save unsaved changes before a new, open or read replaces the configuration.
Imports SmartConnect.ConnectionStatus
Imports SmartConnect.lblExtension
Imports System
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Management
Imports System.Text
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Graphics
Imports iTextSharp
Imports System.Drawing
Imports SmartConnect.myDeviceDetection
Imports System.Runtime.InteropServices
Imports System.Security.Permissions


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Columns and rows needed to print lbMain For datagridview
    Public Firmware_version = 0
    ''' <summary>
    ''' Row bounds are in hex: the configuration ends at row 288, and the ESN and password ranges
    ''' both run from 240 to 250, so they cover the same rows.
    ''' </summary>
    Public ENDROW As Integer = &H120 ' Configuration End Row
    Public ESNSTARTROW As Integer = &HF0 ' ESN Start Row
    Public ESNENDROW As Integer = &HFA ' ESN End Row
    Public PWDSTARTROW As Integer = &HF0 ' Password Start Row
    Public PWDENDROW As Integer = &HFA ' Password End Row
    Public panel_location As New Point
    Public upper_left_point As New Point
    Public lower_right_point As New Point
    Public center_point As New Point
    Public f_initialise_complete As Boolean = False
    Public f_ProdAssign_complete As Boolean = False
    Public f_save_changes As Boolean = False
    Public f_new_file As Boolean = True
    Public f_pressed_OK As Boolean = False
    Public f_download_parameters As Boolean = False
    Public f_upload_parameters As Boolean = False
    Public FirstTimeSelected As Boolean = True
    Public active_profile As Integer = 1 ' corresponds to 1st profile selected as default

    ''' <summary>
    ''' An arrival message raises f_detect_device, Detect_Device turns it into f_gcu_present once a
    ''' port is found, and the timer sets f_gcu_connected after a successful info read; a removal
    ''' message clears all three.
    ''' </summary>
    Public f_gcu_connected As Boolean = False
    Public f_gcu_present As Boolean = False
    ''' <summary>
    ''' Set True only when a compatible device connects; cleared when connect fails and on removal,
    ''' and dropped briefly around the date and time update.
    ''' </summary>
    Public f_do_polling As Boolean = False
    Public f_detect_device As Boolean = False
    Public f_OpenScreenCmd As Boolean = False

    ''' <summary>
    ''' Each tick runs one stage of detection: with no device present it calls Detect_Device if an
    ''' arrival has been flagged, and with a device present but not connected it opens the
    ''' connection and reads device info. Once f_gcu_connected is True the tick does nothing, so a
    ''' connection is tried once per tick until it succeeds.
    ''' </summary>
    Private Sub PollingTimer_Tick(sender As System.Object, e As System.EventArgs) Handles PollingTimer.Tick

        If f_gcu_present Then
            'device is present, check for connection
            If f_gcu_connected = False Then
                'device is present but not connected, connect Device and poll device information
                If MyFunctions.connect() Then
                    ' Get_Device_Info is retried with no delay: tries run with device_timer at 0,
                    ' 1, 2, 3 and 4, and after the fifth failure it reaches 5, which exceeds 4 and
                    ' ends the loop with the device still unconnected, so the next tick calls
                    ' connect again.
                    Dim device_timer As Integer = 0
                    While (1)
                        If MyFunctions.Get_Device_Info() Then
                            f_gcu_connected = True
                            ' The write button is enabled as soon as device info is read, before
                            ' the product check, so it is enabled on a mismatch as well.
                            frmFinalise.btWrite.Enabled = True
                            Dim selected_prod As String = lblProdDisp.Text
                            ' Product_ID is compared as text with the product shown in
                            ' lblProdDisp; Equals is case-sensitive, so any difference, including
                            ' letter case, counts as a mismatch.
                            If Not Product_ID.ToString().Equals(selected_prod) Then ' check the compatibility of selected product and that read from device
                                Dim Msgbox_mismatch As DialogResult
                                Msgbox_mismatch = MessageBox.Show("The selected Product Is Not compatible With the Device detected. " & _
                                                                   Environment.NewLine & "Do you want Continue? ", _
                                                                   "Smart Config", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                                ToolStripStatusLabel.ForeColor = Color.Red
                                ToolStripStatusLabel.Text = Product_ID & " device Is Not compatible"
                                ' No ends the application's message loop; Yes keeps the device
                                ' marked connected but disables both the tool strip and the menu
                                ' strip.
                                If (Msgbox_mismatch = DialogResult.No) Then
                                    Application.ExitThread()
                                Else
                                    ToolStrip.Enabled = False
                                    MenuStrip.Enabled = False
                                End If
                            Else
                                ToolStripStatusLabel.ForeColor = Color.Black
                                ToolStripStatusLabel.Text = Product_ID & " Device Is connected"
                                frmParaUpDnld.lbConnect.Text = Product_ID & " Device Is connected"
                                f_do_polling = True ' start polling for only changed parameters

                                'enable writes
                                WriteToGCUToolStripMenuItem.Enabled = True
                                tsbtWriteGCU.Enabled = True

                                tsbtReadGCU.Enabled = True
                                ReadGCUMenuStripItem.Enabled = True
                                UpdateFirmwareToolStripMenuItem.Enabled = True
                                ReadEventLogToolStripMenuItem.Enabled = True
                                SetDateAndTimeToolStripMenuItem.Enabled = True

                                ' The response counter restarts for each new connection.
                                Counter_response = 0

                                ToolStrip.Enabled = True
                                MenuStrip.Enabled = True
                            End If
                            Exit While
                        End If
                        device_timer += 1
                        If (device_timer > 4) Then
                            Exit While
                        End If
                    End While

                Else
                    ' The device stays marked present, so the next tick tries to connect again;
                    ' meanwhile the interface is put back in its disconnected state.
                    f_gcu_connected = False
                    ToolStripStatusLabel.ForeColor = Color.Black
                    ToolStripStatusLabel.Text = "No device found"
                    frmParaUpDnld.lbConnect.Text = "Device Is Not connected"
                    f_do_polling = False
                    WriteToGCUToolStripMenuItem.Enabled = False
                    tsbtWriteGCU.Enabled = False
                    tsbtReadGCU.Enabled = False
                    ReadGCUMenuStripItem.Enabled = False
                    UpdateFirmwareToolStripMenuItem.Enabled = False
                    ReadEventLogToolStripMenuItem.Enabled = False
                    SetDateAndTimeToolStripMenuItem.Enabled = False
                    Exit Sub
                End If
            End If
        Else
            ' Detection is attempted at start and after a matching arrival message.
            If f_detect_device = True Then
                ' Detect_Device clears f_detect_device only when it finds a matching port, so
                ' detection repeats on every tick until it does.
                Detect_Device()
            End If
        End If
    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Registers this window for device-interface notifications by building the filter structure in
    ''' unmanaged memory and passing it to RegisterDeviceNotification, keeping the handle in
    ''' hNotifyDevNode. Because the all-interface-classes flag is passed, Windows ignores the class
    ''' GUID in the filter, and WndProc narrows the messages itself by the device path.
    ''' </summary>
    Private Sub RegisterNotification(ByRef guid As Guid)

        Dim dbi As New DEV_BROADCAST_DEVICEINTERFACE
        ' Windows reads dbcc_size to know how much of the buffer belongs to the filter, so it must
        ' be the marshalled size of the structure.
        dbi.dbcc_size = SizeOf(dbi)
        dbi.dbcc_devicetype = myDeviceDetection.DEVICE_NOTIFY.DBT_DEVTYP_DEVICEINTERFACE
        dbi.dbcc_reserved = 0
        dbi.dbcc_classguid = guid
        Dim buffer As IntPtr = AllocHGlobal(dbi.dbcc_size)
        StructureToPtr(dbi, buffer, True)

        hNotifyDevNode = myDeviceDetection.RegisterDeviceNotification(Me.Handle, buffer, myDeviceDetection.DEVICE_NOTIFY.DEVICE_NOTIFY_ALL_INTERFACE_CLASSES)

        ' Return the buffer to the structure
        PtrToStructure(buffer, dbi)

        ' The unmanaged copy is released as soon as registration returns.
        FreeHGlobal(buffer)
    End Sub


    Private normalColor As Color = SystemColors.Control
    Private highlightColor As Color = Color.FromArgb(91, 153, 153)

    ''' <summary>
    ''' Acts only on arrival and removal-complete messages whose payload is a device interface; base
    ''' processing runs first, so every other message behaves as usual. The header is read before
    ''' the full structure because LParam can point at broadcasts of other device types, whose
    ''' layout differs.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        'Tell the base class to do its own processing
        MyBase.WndProc(m)

        ' Handle the message
        If m.Msg = WM_DEVICECHANGE Then

            If m.WParam.ToInt32 = DBT_DEVICEARRIVAL Or m.WParam.ToInt32 = DBT_DEVICEREMOVECOMPLETE Then
                Dim hdr As New myDeviceDetection.DEV_BROADCAST_HDR()
                Dim deviceInterface As New myDeviceDetection.DEV_BROADCAST_DEVICEINTERFACE_1()

                PtrToStructure(m.LParam, hdr)
                If hdr.dbch_devicetype = myDeviceDetection.DEVICE_NOTIFY.DBT_DEVTYP_DEVICEINTERFACE Then
                    PtrToStructure(m.LParam, deviceInterface)

                    ' dbcc_name is a fixed character array; the path is the text up to the first
                    ' null, and a name with no null in the array is ignored entirely.
                    Dim strName As String = New String(deviceInterface.dbcc_name)
                    Dim pos As Integer = strName.IndexOf(ControlChars.NullChar)
                    If (pos <> -1) Then
                        strName = strName.Substring(0, pos)
                        ' The ids are matched in any letter case, because the path can arrive in
                        ' upper, mixed or lower case.
                        If (strName.ToUpperInvariant().Contains("VID_15A2") And strName.ToUpperInvariant().Contains("PID_0500")) Then

                            ' An arrival only raises the flag; the WMI lookup and the connection
                            ' happen later on the polling timer, outside this message handler.
                            If (m.WParam.ToInt32 = DBT_DEVICEARRIVAL) Then
                                f_detect_device = True
                            ElseIf (m.WParam.ToInt32 = DBT_DEVICEREMOVECOMPLETE) Then

                                ' Removal clears every device flag and disables every device
                                ' command so none can run against a missing port; the colour of
                                ' the status text is left as it was.
                                f_gcu_present = False
                                f_gcu_connected = False
                                f_detect_device = False
                                ToolStripStatusLabel.Text = "No device found"
                                f_do_polling = False
                                WriteToGCUToolStripMenuItem.Enabled = False
                                tsbtWriteGCU.Enabled = False
                                tsbtReadGCU.Enabled = False
                                ReadGCUMenuStripItem.Enabled = False
                                UpdateFirmwareToolStripMenuItem.Enabled = False
                                ReadEventLogToolStripMenuItem.Enabled = False
                                SetDateAndTimeToolStripMenuItem.Enabled = False
                                ' An open port is closed, and any error raised while closing is
                                ' ignored; a port that is not open is disposed instead.
                                If com1.IsOpen Then
                                    Try
                                        com1.Close()
                                    Catch
                                    End Try
                                Else
                                    com1.Dispose()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds the device's COM port by asking WMI for Plug and Play entities whose Description is
    ''' one of two fixed names, then tests each result's Name and cuts the port out of it. A match
    ''' sets f_gcu_present and clears f_detect_device; if nothing matches or the query throws, both
    ''' flags keep their values, so the next tick retries. The function returns True on every path,
    ''' so the flags carry the outcome, not the return value.
    ''' </summary>
    Private Function Detect_Device() As Boolean
        '------------ GC120 communication pathway------------------------

        Try
            Dim manageObjs As Management.ManagementObject
            Dim scope As New System.Management.ManagementScope("root\CIMV2")
            Dim Desc As String
            ' A newly built scope is not yet connected, so this test passes, and the searcher
            ' connects when Get runs.
            If Not scope.IsConnected Then

                Dim query As New System.Management.ObjectQuery("SELECT * FROM Win32_PnPEntity WHERE Description = 'PRIRIDORController' or Description = 'GC1200'")

                Dim searcher As New System.Management.ManagementObjectSearcher(scope, query)

                ' If more than one entity matches, the last one processed sets the port.
                For Each manageObjs In searcher.Get()

                    Desc = manageObjs.Item("Description")
                    ' Desc ends up holding the Name value, so the branches below test Name, not
                    ' Description.
                    Desc = manageObjs.Item("Name")

                    If Desc.Contains("PRIRIDORController") Then
                        ' For this name the first 19 characters and the final character are
                        ' dropped; for a 25-character name, characters 20 to 24 remain.
                        GC1200_ComPort = manageObjs.Item("Name") ' it's actually the port name

                        'strip out the non numeric ASCII characters
                        GC1200_ComPort = GC1200_ComPort.Remove(0, 19)
                        GC1200_ComPort = GC1200_ComPort.Remove(GC1200_ComPort.Length - 1, 1)


                        f_gcu_present = True

                        f_detect_device = False
                    ElseIf Desc.Contains("GC1200") Then
                        ' The same cut with an 8-character prefix: for a 14-character name,
                        ' characters 9 to 13 remain.
                        GC1200_ComPort = manageObjs.Item("Name") ' it's actually the port name

                        'strip out the non numeric ASCII characters
                        GC1200_ComPort = GC1200_ComPort.Remove(0, 8)
                        GC1200_ComPort = GC1200_ComPort.Remove(GC1200_ComPort.Length - 1, 1)


                        f_gcu_present = True

                        f_detect_device = False
                    End If
                Next

            End If
        Catch ex As Exception

        End Try

        Return True

    End Function
    ''' <summary>
    ''' With unsaved changes the user is asked first; Yes saves before CreateNewFile replaces the
    ''' configuration, and No clears the flag, so the edits are discarded.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        ' Create a new instance of the form 
        If f_save_changes = True Then
            If MsgBox("Configuration file has been modified." & vbCrLf & "Would you like to save it?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                SaveFile()
                CreateNewFile()
            Else
                f_save_changes = False
                CreateNewFile()
            End If
        Else
            CreateNewFile()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same save prompt as a new file, then always creates a new configuration before
    ''' calling the parameterless OpenFile overload.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click, OpenToolStripMenuItem.Click
        If f_save_changes = True Then
            If MsgBox("Configuration file has been modified." & vbCrLf & "Would you like to save it?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                SaveFile()
                CreateNewFile()
                OpenFile()
            Else
                f_save_changes = False
                CreateNewFile()
                OpenFile()
            End If
        Else
            CreateNewFile()
            OpenFile()
        End If
    End Sub

    Private Sub ReadEventLogToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReadEventLogToolStripMenuItem.Click
        ' The main panel's controls are removed before the event log dialog opens.
        lbMain.Controls.Clear()
        frmEventLog.ShowDialog()
    End Sub

    Private Sub SetDateAndTimeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SetDateAndTimeToolStripMenuItem.Click

        ' Needs a connected device; polling is switched off during the update and switched back on
        ' afterwards whatever the result.
        If (f_gcu_connected = True) Then

            If MsgBox("Would you like to update device date and time?" + vbCrLf + _
                      "Computer's current date and time will be used as a source.", _
                       MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                f_do_polling = False ' enable faster access to device without polling
                If (frmParaUpDnld.UpadateDataTime = True) Then
                    MsgBox("Updated the device date and time.")
                Else
                    MsgBox("Error in updating the date and time.", MsgBoxStyle.Exclamation)
                End If
                f_do_polling = True
            End If

        Else
            MsgBox("Device is not connected to any port. Please connect the device.")
        End If
    End Sub

    Private Sub UpdateFirmwareToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UpdateFirmwareToolStripMenuItem.Click
        frmUpdFw.ShowDialog()
    End Sub

    Private Sub WriteToGCUToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WriteToGCUToolStripMenuItem.Click, tsbtWriteGCU.Click

        ' An unfinalised configuration goes through frmFinalise first, with its write button
        ' enabled and its save button disabled; a finalised one goes straight to the transfer
        ' dialog. Both paths set the download flag and clear the upload flag before the modal
        ' dialog opens.
        If Not frmFinalise.f_finalised Then
            frmFinalise.btWrite.Enabled = True
            frmFinalise.btSave.Enabled = False
            f_download_parameters = True
            f_upload_parameters = False

            frmFinalise.ShowDialog()
        Else
            f_download_parameters = True
            f_upload_parameters = False
            frmParaUpDnld.ShowDialog()
        End If

    End Sub

	Private Sub tsbtReadGCU_Click(sender As System.Object, e As System.EventArgs) Handles tsbtReadGCU.Click, ReadGCUMenuStripItem.Click

		Dim dialog_result As DialogResult
		Try
			' Cancel leaves the configuration and flags untouched; Yes and No both replace the
			' configuration with a new one and open the transfer dialog in upload mode, with Yes
			' saving first.
			If f_save_changes = True Then
				dialog_result = MessageBox.Show("Configuration has been modified." + Environment.NewLine + "Would you like to save it?", "", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
				If dialog_result = DialogResult.Yes Then
					SaveFile()
					CreateNewFile()
					f_upload_parameters = True
					f_download_parameters = False
					frmParaUpDnld.ShowDialog()
				ElseIf dialog_result = DialogResult.No Then
					CreateNewFile()
					f_upload_parameters = True
					f_download_parameters = False
					frmParaUpDnld.ShowDialog()
				ElseIf dialog_result = DialogResult.Cancel Then

				End If

			Else
				CreateNewFile()
				f_upload_parameters = True
				f_download_parameters = False
				frmParaUpDnld.ShowDialog()
            End If
        Catch ex As Exception
            ' Any exception from saving, creating the file or the dialog is shown in a message box
            ' instead of leaving the click handler.
            MessageBox.Show(ex.Message, "Error",
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About2.ShowDialog()

    End Sub
    Private Sub PrintToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles PrintToolStripButton.Click, PrintToolStripMenuItem.Click
        Dim Col As DataGridViewColumn
        Dim FinaliseColsWidth As Integer
        ' Printing needs a finalised configuration, so it is finalised on the first print, and the
        ' flag is set so later prints skip this step.
        If Not frmFinalise.f_finalised Then

            MyFunctions.FinaliseConfiguration()
            frmFinalise.f_finalised = True
            ' ''Make datagridview width equal to total width of all columns
            For Each Col In frmFinalise.DataGridView1.Columns
                FinaliseColsWidth = FinaliseColsWidth + Col.Width
            Next
            ' The grid is widened to the sum of all column widths, hidden ones included, plus the
            ' vertical scroll bar and 3 pixels; columns of 100, 150 and 200 with a 17-pixel scroll
            ' bar give 470.
            frmFinalise.DataGridView1.Width = FinaliseColsWidth + SystemInformation.VerticalScrollBarWidth + 3
            If (PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Config_print.Print()
            End If
        Else
            If (PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Config_print.Print()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs once per print job before any page is drawn, resetting the shared print state (string
    ''' formats, column lists, cell and row counters, page number and row position) so that a
    ''' repeated print starts again at the first row of page 1.
    ''' </summary>
    Private Sub Config_print_BeginPrint(sender As System.Object, e As System.Drawing.Printing.PrintEventArgs) Handles Config_print.BeginPrint
        Try
            ' Make a default StringFormat.
            StrFormat = New System.Drawing.StringFormat
            StrFormat.Alignment = Drawing.StringAlignment.Near
            StrFormat.LineAlignment = Drawing.StringAlignment.Center
            StrFormat.Trimming = Drawing.StringTrimming.EllipsisCharacter

            'Make a StringFormat for combobox.
            StrFormatComboBox = New System.Drawing.StringFormat
            StrFormatComboBox.LineAlignment =
                System.Drawing.StringAlignment.Center
            StrFormatComboBox.FormatFlags =
                System.Drawing.StringFormatFlags.NoWrap
            StrFormatComboBox.Trimming =
                System.Drawing.StringTrimming.EllipsisCharacter

            'Start at the first row.
            ColumnLefts.Clear()
            ColumnWidths.Clear()
            ColumnTypes.Clear()
            CellHeight = 0
            RowsPerPage = 0


            'Make CheckBox and ComBox For measuring
            CellButton = New Button
            CellCheckBox = New CheckBox
            CellComboBox = New ComboBox
            'Set up the columns To print.
            Dim Col As DataGridViewColumn
            TotalWidth = 0
            ' Only visible columns count toward TotalWidth, unlike the grid width set before
            ' printing, which includes hidden columns.
            For Each Col In frmFinalise.DataGridView1.Columns
                If Col.Visible Then
                    TotalWidth += Col.Width
                End If
            Next

            'Start at the first page.
            PageNo = 1
            NewPage = True
            RowPos = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error",
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public f_open_file = False
    ''' <summary>
    ''' Reset to zero each time a compatible device connects.
    ''' </summary>
    Public Counter_response As Integer = 0
    Public IsNewBootLoader As Integer = 1

End Class
