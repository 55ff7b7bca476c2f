' Handles USB device arrival and removal, finds the device's COM port through WMI, and runs the
' main menu and toolbar commands of the configuration form. Device-change window messages are
' filtered to one vendor and product ID. Arrival only raises f_detect_device, while Detect_Device
' queries Plug and Play entries and derives the port name into GC1200_ComPort. Removal clears the
' presence, connection and polling flags, disables the device commands and releases com1. The
' file, read and write commands check f_save_changes and offer a save before CreateNewFile resets
' the buffers, and they set f_upload_parameters or f_download_parameters before showing the
' transfer dialogs.
Imports System.IO
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Form Creation code"

#End Region

    ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' This section looks for USB devices
    ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Base processing runs first, so the form's normal message handling is unchanged and the
        ' device check only adds work after it.
        MyBase.WndProc(m)

        If m.Msg = WM_DEVICECHANGE Then

            Dim iWParam As Int32 = m.WParam.ToInt32
            ' Any other WParam value of the device-change message is ignored.
            If iWParam = DBT_DEVICEARRIVAL Or iWParam = DBT_DEVICEREMOVECOMPLETE Then

                Dim CurrentDeviceBroadcastInterface As New myDeviceDetection.DEV_BROADCAST_HDR
                Dim deviceHandleIntf As New myDeviceDetection.DEV_BROADCAST_DEVICEINTERFACE_1
                ' The pointer is read first as the common header so its device type can be checked
                ' before the larger interface layout is marshalled from the same pointer.
                Marshal.PtrToStructure(m.LParam, CurrentDeviceBroadcastInterface)

                If CurrentDeviceBroadcastInterface.dbch_devicetype = 5 Then
                    Marshal.PtrToStructure(m.LParam, deviceHandleIntf)

                    Dim deviceNameString As New String(deviceHandleIntf.dbcc_name)

                    Dim index As Integer = deviceNameString.IndexOf(Chr(0)) ' find the first occurence of a NUL character in string
                    If index <> -1 Then ' if a NUL character was found, then
                        deviceNameString = deviceNameString.Substring(0, index) ' keep the portion of the string up to the first NUL 
                        ' in this case, it would contain something like this: 
                        ' "\\?\usb#vid_xxxx&pid_xxxx... 
                        If (deviceNameString.ToUpperInvariant().Contains("VID_15A2") And deviceNameString.ToUpperInvariant().Contains("PID_0500")) Then

                            If iWParam = DBT_DEVICEARRIVAL Then
                                f_detect_device = True
                            ElseIf iWParam = DBT_DEVICEREMOVECOMPLETE Then
                                ' On removal the form returns to its disconnected state: the
                                ' status text and the device-only commands in this form,
                                ' frmParaUpDnld, frmFinalise and UpdateFactoryProfiles are reset.
                                f_gcu_present = False
                                f_gcu_connected = False
                                f_detect_device = False
                                ToolStripStatusLabel.Text = "No device found"
                                frmParaUpDnld.lbConnect.Text = "Device is not connected"
                                ToolStripStatusLabel.ForeColor = Drawing.Color.Black
                                frmFinalise.btWrite.Enabled = False
                                f_do_polling = False
                                WriteToGCUToolStripMenuItem.Enabled = False
                                tsbtWriteGCU.Enabled = False
                                tsbtReadGCU.Enabled = False
                                ReadGCUMenuStripItem.Enabled = False
                                UpdateFirmwareToolStripMenuItem.Enabled = False
                                ReadEventLogToolStripMenuItem.Enabled = False
                                SetDateAndTimeToolStripMenuItem.Enabled = False
                                tsGetDevInfo.Enabled = False
                                tsUpdateFacProfiles.Enabled = False
                                UpdateFactoryProfiles.btnUpdateFactoryProfiles.Enabled = False
                                ' The strips themselves are re-enabled, so the file commands stay
                                ' usable after a removal.
                                ToolStrip.Enabled = True
                                MenuStrip.Enabled = True
                                ' An open port is closed and any error from Close is ignored; a
                                ' port that is not open is disposed instead.
                                If (com1.IsOpen = True) Then
                                    Try
                                        com1.Close()
                                    Catch ex As Exception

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
    ''' Searches the Plug and Play entries for the controller and stores its COM port name in
    ''' GC1200_ComPort. Each matching entry sets f_gcu_present and clears f_detect_device.
    ''' f_gcu_present is never set to False here, so an earlier True remains if nothing is found.
    ''' </summary>
    Private Function Detect_Device() As Boolean
        Dim strDeviceDescr, s1, pnpID As String
        Try
            Dim oMs As New ManagementScope("root\CIMV2")
            If Not oMs.IsConnected Then
                ' Matches either of two descriptions, or a device ID that contains the same vendor
                ' and product IDs that WndProc checks.
                Dim oQuery As New ObjectQuery("SELECT * FROM Win32_PnPEntity WHERE Description = 'PRIRIDORController' or Description = 'GC1200' or PNPDeviceID like '%VID_15A2%PID_0500%'")
                Dim oSearcher As New ManagementObjectSearcher(oMs, oQuery)
                For Each oReturn As ManagementObject In oSearcher.Get
                    ' Description is read and then overwritten by Name, so the "PRIRIDORController"
                    ' and "GC1200" tests below match against the Name property.
                    strDeviceDescr = CStr(oReturn.Item("Description"))
                    strDeviceDescr = CStr(oReturn.Item("Name"))
                    pnpID = CStr(oReturn.Item("PNPDeviceID"))
                    ' Each matching entry overwrites GC1200_ComPort, so if several entries match,
                    ' the last one enumerated wins.
                    If strDeviceDescr.Contains("PRIRIDORController") Then
                        GC1200_ComPort = CStr(oReturn.Item("Name"))
                        ' Drops the 19-character prefix and the closing bracket, so
                        ' "PRIRIDORController (COM3)" becomes "COM3". A Name shorter than the
                        ' prefix throws, the exception is swallowed, and any later entries are not
                        ' examined.
                        GC1200_ComPort = GC1200_ComPort.Remove(0, 19)
                        GC1200_ComPort = GC1200_ComPort.Remove(GC1200_ComPort.Length - 1, 1)
                        f_gcu_present = True
                        f_detect_device = False
                    ElseIf strDeviceDescr.Contains("GC1200") Then
                        GC1200_ComPort = CStr(oReturn.Item("Name"))
                        ' The 8-character prefix is dropped, then the closing bracket, so "GC1200
                        ' (COM4)" becomes "COM4). " and then "COM4".
                        GC1200_ComPort = GC1200_ComPort.Remove(0, 8)
                        GC1200_ComPort = GC1200_ComPort.Remove(GC1200_ComPort.Length - 1, 1)
                        f_gcu_present = True
                        f_detect_device = False
                    ElseIf pnpID.Contains("VID_15A2") And pnpID.Contains("PID_0500") Then
                        s1 = CStr(oReturn.Item("Name"))
                        ' For a Name such as "USB Serial Device (COM5)", p is 19, the substring is
                        ' "COM5)" and removing the last character leaves "COM5".
                        Dim p As Integer = s1.IndexOf("COM")
                        ' With p = 0 (a Name that starts with "COM") or p = -1 (no "COM" at all),
                        ' the whole Name is used unchanged as the port.
                        If p > 0 Then
                            s1 = s1.Substring(p)
                            s1 = s1.Remove(s1.Length - 1, 1)
                        End If

                        GC1200_ComPort = s1
                        f_gcu_present = True
                        f_detect_device = False
                    End If
                Next
            End If
        Catch ex As Exception

        End Try


        ' Returns True on every path, including after a swallowed exception. The result of the
        ' search is carried only by f_gcu_present and GC1200_ComPort.
        Return True
    End Function


    ''' <summary>
    ''' When the configuration has unsaved changes, the user is offered a save before the form
    ''' closes. Otherwise the user is asked to confirm the exit. In either prompt a Cancel answer
    ''' sets e.Cancel, which keeps the form open.
    ''' </summary>
    Private Sub frmMaIN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Exit if file not modified
        If f_save_changes = True Then

            'Check if user really need to close application 
            Counter_response = MsgBox("Configuration file has been modified." & vbCrLf & "Would you like to save it?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question)
            'User select "yes" button
            If Counter_response = vbYes Then

                ' The configuration is finalised before SaveFile runs, so the finalised values are
                ' what get written.
                Call MyFunctions.FinaliseConfiguration()
                ' Save Configuration
                Call SaveFile()
                'Exit programme   
            ElseIf Counter_response = vbNo Then
                Me.Dispose()
            ElseIf Counter_response = vbCancel Then
                'Cancel
                e.Cancel = True
            End If
        Else
            ' With no unsaved changes, only an exit confirmation is needed.
            Counter_response = MsgBox("Do you want to exit?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)

            If Counter_response = vbOK Then
                ' Close runs inside Try and Dispose inside Finally, so the port is disposed even
                ' when Close throws.
                If (com1.IsOpen = True) Then
                    Try
                        com1.Close()
                    Catch ex As Exception

                    Finally
                        com1.Dispose()

                    End Try
                End If
                Me.Dispose()
            ElseIf Counter_response = vbCancel Then
                'Cancel
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the modified configuration if the user asks, then starts a new one. The New button is
    ''' disabled while this runs and is re-enabled on both the normal and the exception path.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewToolStripButton.Click, NewToolStripMenuItem.Click
        Try
            NewToolStripButton.Enabled = False
            If f_save_changes = True Then

                'Check if user wants to save changes before new configuration
                Dim response As MsgBoxResult = MsgBox("Configuration file has been modified." & vbCrLf & "Would you like to save it?", _
                             MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                If response = MsgBoxResult.Yes Then
                    Call SaveFile()

                    'Open new file

                    Call CreateNewFile()

                Else
                    'Set this flag to avoid saving
                    f_save_changes = False
                    ' mantracFlag is cleared on this path and on the no-changes path, but it is
                    ' left as it is after a save.
                    mantracFlag = False

                    'Create new file
                    Call CreateNewFile()

                    'New file created
                End If
            Else
                mantracFlag = False
                'Create new file
                Call CreateNewFile()
            End If

            NewToolStripButton.Enabled = True
        Catch ex As Exception
            NewToolStripButton.Enabled = True
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Offers a save when the configuration is modified, resets the buffers with CreateNewFile and
    ''' then asks for a file. The Open button is disabled while this runs and is re-enabled on
    ''' success or error.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Try
            OpenToolStripButton.Enabled = False
            'User made changes and have not saved configuration file (pressed F5 button)
            If f_save_changes = True Then
                'Check if user really need to open new file 
                Dim response As MsgBoxResult = MsgBox("Configuration file has been modified." & vbCrLf & "Would you like to save it?", _
                             MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
                If response = MsgBoxResult.Yes Then

                    'User select "yes" button
                    ' Save Configuration
                    SaveFile()
                    'Initialize client memory buffer
                    Call CreateNewFile()

                    ' The buffers are reset before the file dialog appears, so cancelling the
                    ' dialog leaves a new, empty configuration in place.
                    OpenFile()
                Else
                    'User select "no" button
                    'Initialize client memory buffer
                    f_save_changes = False
                    Call CreateNewFile()
                    OpenFile()
                End If

            Else
                'No changes on the client application memory buffer
                'Initialize client memory buffer
                Call CreateNewFile()
                OpenFile()
            End If
            OpenToolStripButton.Enabled = True
        Catch ex As Exception
            ' Any failure while opening a file is reported and the button is enabled again.
            OpenToolStripButton.Enabled = True
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Asks for a configuration file and loads it into the controls of the selected model, the way
    ''' frmMain_Shown loads a file chosen in frmOpening. The caller has already reset the buffers.
    ''' </summary>
    Private Sub OpenFile()
        ' Clearing FileName stops the dialog from offering the previously chosen path.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        filename = OpenFileDialog1.FileName

        Dim loaded As Boolean
        ' The listed parameter sets are loaded through the XML reader; any other value goes
        ' through GenerateDataTable and the older control initialisation.
        Select Case Parameter_set
            Case "GC2X_R1", "GC2X_R2", "GC2X_R3", "GC2X_R4", "GC500_R2", _
                "GC1X_R1", "GC700_R1", "GC701_R1", "GC1200_R6", "GC600_R1", "GC500_R3", "EG1299_R2", "GC1031_R1", "GC1031_R2", "GC1031_R3", "GC1031_R4", "GC1031_R5", "GC1031_R6", "GC1031_R7", "GC1100_R6", _
                "GC1111_R1", "GC1111_R2", "GC1211_R6", "GC1211_R7", "GC1211_R8", "GC2111_R2", "GC2111_R3", "GC2111_R4", "GC2111_R5", "GC2111_R6", "GC2112_R40", "GC2113_R1", "GC711_R2", "GC611_R2", "152", "184", _
                "124", "88", "23", "20", "GC811_R1", "GC1203_R3", "GC1213_R1", "GC1204_R1", "SGC110_R2", "SGC421_R2", "SGC120_R2", "SGC110_R3", "SGC120_R3", "SGC421_R3"
                ' AndAlso stops the controls from being initialised when reading the file fails,
                ' and a failure on either step leaves loaded False.
                loaded = ReadWriteConfiguration.ReadParameters(filename) AndAlso InitialiseControlsFromXMLFile()
            Case Else
                loaded = GenerateDataTable(True, filename) AndAlso InitialiseControlsFromFile()
        End Select

        ' On success the file counts as saved and not new, Save is disabled and the path is shown
        ' in the title. On failure none of these flags change.
        If loaded Then
            f_save_changes = False
            f_new_file = False
            SaveToolStripButton.Enabled = False
            Me.Text = My.Application.Info.Title & " (" & filename & " )"
        End If
    End Sub

    Private Sub ReadEventLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadEventLogToolStripMenuItem.Click

        ' GC2X_R3 gets an extra notice before the dialog; every parameter set opens the same event
        ' log dialog.
        If Parameter_set = "GC2X_R3" Then
            MsgBox("Reading event log. Wait for some time", MsgBoxStyle.Information)
            frmEventLog.ShowDialog()
        Else
            frmEventLog.ShowDialog()
        End If
    End Sub

    Private Sub SetDateAndTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDateAndTimeToolStripMenuItem.Click
        If f_gcu_connected = True Then

            ' First branch: parameter sets outside both exclusion lists go straight to the update
            ' prompt.
            If (Parameter_set <> "5") And (Parameter_set <> "88") And (Parameter_set <> "GC711_ R2") And (Parameter_set <> "GC1X_R1") And (Parameter_set <> "GC500_R2") And _
                                    (Parameter_set <> "GC701_R1") And (Parameter_set <> "GC700_R1") And (Parameter_set <> "GC500_R3") And _
                                    (Parameter_set <> "GC1100_R6") And (Parameter_set <> "GC1200_R6") And (Parameter_set <> "SGC120_R2") And (Parameter_set <> "SGC110_R2") And (Parameter_set <> "SGC110_R3") And (Parameter_set <> "SGC120_R3") Then

                Dim response As MsgBoxResult = MsgBox("Would you like to update device date and time?" + vbCrLf + "Computer's current date and time will be used as a source.", _
                 MsgBoxStyle.YesNo)
                If response = MsgBoxResult.Yes Then

                    ' Polling is stopped while UpadateDataTime talks to the device, and it is set
                    ' back to True afterwards whether or not the update succeeded.
                    f_do_polling = False

                    If frmParaUpDnld.UpadateDataTime = True Then
                        MsgBox("Updated the device date and time.", MsgBoxStyle.OkOnly)
                    Else
                        MsgBox("Error in updating the date and time.", MsgBoxStyle.Exclamation)
                    End If
                    f_do_polling = True

                End If
            ElseIf ((Parameter_set = "GC1X_R1") Or (Parameter_set = "GC500_R2") Or (Parameter_set = "GC701_R1") Or (Parameter_set = "GC700_R1") Or (Parameter_set = "GC500_R3") Or _
                        (Parameter_set = "GC1100_R6") Or (Parameter_set = "GC1200_R6") Or (Parameter_set = "SGC120_R2") Or (Parameter_set = "SGC110_R2") Or (Parameter_set = "SGC110_R3") Or (Parameter_set = "SGC120_R3")) And ProductProperties.RTC = 1 Then

                ' Second branch: the listed models are offered the update only when
                ' ProductProperties.RTC is 1.
                Dim response As MsgBoxResult = MsgBox("Would you like to update device date and time?" + vbCrLf + "Computer's current date and time will be used as a source.", _
                 MsgBoxStyle.YesNo)
                If response = MsgBoxResult.Yes Then

                    f_do_polling = False

                    If frmParaUpDnld.UpadateDataTime = True Then
                        MsgBox("Updated the device date and time.", MsgBoxStyle.OkOnly)
                    Else
                        MsgBox("Error in updating the date and time.", MsgBoxStyle.Exclamation)
                    End If
                    f_do_polling = True

                End If
            Else
                ' Reached by a listed model whose RTC is not 1, or by "5" or "88": these fail the
                ' first test and are absent from the second list. For example, Parameter_set "88"
                ' always gets this message.
                MsgBox("Date and time is not supported on this device.", MsgBoxStyle.Information)
            End If

        Else
            ' Reached whenever f_gcu_connected is False, before any model check is made.
            MsgBox("Device is not connected to any port. Connect the device.", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub UpdateFirmwareToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateFirmwareToolStripMenuItem.Click
        frmUpdFw.ShowDialog()
    End Sub

    Private Sub WriteToGCUToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtWriteGCU.Click, WriteToGCUToolStripMenuItem.Click
        Try

            ' The calibration tables are validated first. If the validation throws, the catch
            ' disconnects and reports a failure instead of opening the write dialog.
            Call InputSensorCalib.ValidationOfCalibrationTables()
            ' Puts frmFinalise in write mode: Write is enabled, Save is disabled, and the flags
            ' mark a download to the device rather than an upload.
            frmFinalise.btWrite.Enabled = True
            frmFinalise.btSave.Enabled = False
            f_download_parameters = True
            f_upload_parameters = False
            frmFinalise.ShowDialog()
        Catch ex As Exception
            Call Disconnect()
            MsgBox("Unable to write the configuration on the device. Please try again.", MsgBoxStyle.Exclamation)

        End Try

    End Sub

    Private Sub tsbtReadGCU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtReadGCU.Click, ReadGCUMenuStripItem.Click
        Try

            'User make any changes and tries to upload parameters to the device
            If f_save_changes = True Then
                Dim response As DialogResult = MessageBox.Show("Configuration has been modified." & Environment.NewLine & "Would you like to save it?", _
                                                               "", MessageBoxButtons.YesNoCancel, _
                                                               MessageBoxIcon.Question)

                ' Yes saves and then resets the buffers. No resets them without saving. Cancel
                ' returns before anything is reset, so the unsaved changes are kept.
                If response = Windows.Forms.DialogResult.Yes Then
                    'Initialize client application buffer 
                    ' Save Configuration
                    SaveFile()
                    Call CreateNewFile()
                    f_upload_parameters = True
                    f_download_parameters = False
                    ' Every path that reaches the transfer dialog has reset the buffers first, and
                    ' it sets upload True and download False, the opposite of the write command.
                    frmParaUpDnld.ShowDialog()
                ElseIf response = Windows.Forms.DialogResult.No Then
                    'Initialize client application buffer 
                    Call CreateNewFile()
                    f_upload_parameters = True
                    f_download_parameters = False
                    frmParaUpDnld.ShowDialog()
                ElseIf response = Windows.Forms.DialogResult.Cancel Then

                    'Cancelling operation, so that user can save changes first
                    Exit Sub
                End If
            Else
                'Initialize client application buffer 
                Call CreateNewFile()
                f_upload_parameters = True
                f_download_parameters = False
                frmParaUpDnld.ShowDialog()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About2.ShowDialog()
    End Sub

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click, PrintToolStripButton.Click
        Try
            PrintToolStripButton.Enabled = False

            ' Finalisation and grid sizing happen only on the first print. Later prints reuse the
            ' finalised grid and go straight to the print dialog.
            If frmFinalise.f_finalised <> True Then
                Call FinaliseConfiguration()
                frmFinalise.f_finalised = True

                Dim TotalWidth As Integer
                For Each objCol As DataGridViewColumn In frmFinalise.DataGridView1.Columns
                    TotalWidth += objCol.Width
                Next
                ' The grid is widened to fit all columns, hidden ones included, plus a vertical
                ' scroll bar and 3 pixels. For example, columns of 100, 150 and 200 with a
                ' 17-pixel scroll bar give 450 + 17 + 3 = 470.
                frmFinalise.DataGridView1.Width = TotalWidth + SystemInformation.VerticalScrollBarWidth + 3

                If PrintDialog1.ShowDialog() = DialogResult.OK Then Config_print.Print()
            Else
                If PrintDialog1.ShowDialog() = DialogResult.OK Then Config_print.Print()

            End If

            PrintToolStripButton.Enabled = True
        Catch ex As Exception
            PrintToolStripButton.Enabled = True
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Prepares the state for a print job before its pages are drawn: the string formats, cleared
    ''' column lists, zeroed sizes, and a start at page 1 and row 0.
    ''' </summary>
    Private Sub Config_print_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Config_print.BeginPrint
        Try
            ' Set the string format
            StrFormat = New StringFormat()
            ' Grid text is left-aligned, centred vertically, and trimmed with an ellipsis when it
            ' is too long.
            StrFormat.Alignment = StringAlignment.Near
            StrFormat.LineAlignment = StringAlignment.Center
            StrFormat.Trimming = StringTrimming.EllipsisCharacter

            StrFormatComboBox = New StringFormat()
            StrFormatComboBox.LineAlignment = StringAlignment.Center
            ' Combo box text is not wrapped, so an overlong value is cut with an ellipsis instead
            ' of spreading over more lines.
            StrFormatComboBox.FormatFlags = StringFormatFlags.NoWrap
            StrFormatComboBox.Trimming = StringTrimming.EllipsisCharacter

            ' The column lists and sizes are emptied, so nothing from an earlier print job carries
            ' over into this one.
            ColumnLefts.Clear()
            ColumnWidths.Clear()
            ColumnTypes.Clear()
            CellHeight = 0
            RowsPerPage = 0

            ' Calculating Total Widths
            Dim objDataColumn As DataGridViewColumn
            CellButton = New Button()
            CellCheckBox = New CheckBox()
            CellComboBox = New ComboBox()

            ' Unlike the sizing in the print command, this total counts only the visible columns.
            TotalWidth = 0
            For Each objDataColumn In frmFinalise.DataGridView1.Columns
                If objDataColumn.Visible Then
                    TotalWidth += objDataColumn.Width

                End If
            Next

            ' Each print job starts on page 1 at the first row, with a new page pending.
            PageNo = 1
            NewPage = True
            RowPos = 0

        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
