' Flashes an S-record firmware image to a device over frmMain's serial port com1. The image is
' either a file the user picks or drops, or a bundled file chosen by frmMain.Parameter_set.
' Update_Firmware and WriteFirmware share one flow: read the whole file, split it into lines, send
' a start command carrying the image base address, and hand each S1, S2 or S3 record to
' Send_data_1, Send_data_2 or Send_data_3. They then flush the last open block and send a closing
' packet with a CRC of the whole image and the PC clock. The senders pack bytes into the shared
' send_block and mirror each sent block into S19_array so the closing CRC covers what went out.
' Every reply is accepted only if its first two bytes are &HF &HF, each block packet is sent at
' most four times, and frmMain.f_do_polling is cleared while a transfer runs.
Imports System.IO
Imports System.Threading
Public Class frmUpdFw
    ''' <summary>
    ''' Start address of the sector the open block belongs to. Update_Firmware sets it to
    ''' pFlashSectorStartAddress. Each acknowledged sector-closing send in Send_data_1, Send_data_2
    ''' or Send_data_3 raises it by pFlashSectorSize, and the senders compare a block's end against
    ''' its end.
    ''' </summary>
    Private Shared tempSectorStartAddress As Integer
    ''' <summary>
    ''' These values are held as Object, so the arithmetic, comparisons and BitConverter.GetBytes
    ''' calls made on them are late-bound. Which overload runs, and so how many bytes GetBytes
    ''' returns, follows the runtime type of the stored value.
    ''' </summary>
    Private Shared firmwareImageAddress As Object = ReadProductProperties.firmwareStartAddress      ' start address of the 1st firmware sector in flash
    Private Shared pFlashSectorStartAddress As Object = ReadProductProperties.firmwareSectorStartAddress  ' default start address of each of the firmware sector in flash
    Private Shared invalidFlashAddressToIndicate As Object = ReadProductProperties.invalidFlashAddress    'Invalid flash address used to indicate flash sector completion on device. 
    ''' <summary>
    ''' Sets the upper bound of S19_array and the number of bytes the closing CRC reads. It is also
    ''' the denominator of the progress percentage in Send_data_2.
    ''' </summary>
    Private Shared firmwareImageAllocatedSize As Object = ReadProductProperties.firmwareImageAllocatedSize    ' total flash memory allocated for firmware
    ''' <summary>
    ''' A block is sent early once address_next_record plus its filled byte count equals
    ''' tempSectorStartAddress plus this size.
    ''' </summary>
    Private Shared pFlashSectorSize As Object = ReadProductProperties.firmwareSectorSize
    Private Shared productSeries As Object = ReadProductProperties.productSeries

    ''' <summary>
    ''' Start command buffer: byte 0 is 0, byte 1 is 5, then the base address from byte 2; seven
    ''' bytes of it are written.
    ''' </summary>
    Public send_buffer(9) As Byte
    ''' <summary>
    ''' Replies are read here. Only bytes 0 and 1 are tested, and &amp;HF in both counts as an
    ''' acknowledgement. The start reply asks for 7 bytes and block replies for 2.
    ''' </summary>
    Public recv_buffer(7) As Byte
    Public docname As String

    ''' <summary>
    ''' Data packet, 65 bytes of which 0 to 61 go on the wire. Bytes 0-3 hold the flash address in
    ''' BitConverter order, 4-59 hold up to 56 data bytes with unused slots left at &amp;HFF, and
    ''' 60-61 hold GetCRC over bytes 0-59. It carries the open block from one sender call to the
    ''' next, so all three senders and the flush after the record loop work on the same contents.
    ''' </summary>
    Public send_block(64) As Byte
    Public recv_block(64) As Byte

    ''' <summary>
    ''' Set by Browse or by a drop. It makes btDownloadFw_Click call WriteFirmware instead of the
    ''' bundled path, and WriteFirmware refuses to run without it.
    ''' </summary>
    Public flagFirmwareFileIsSelected As Boolean = False

    ''' <summary>
    ''' While True, the senders skip the continuity test, so the first accepted record opens a block
    ''' without flushing one. The first record clears it. It is set back to True at the end of each
    ''' upload and when the form is shown or connects.
    ''' </summary>
    Private First_packet As Boolean = True
    ''' <summary>
    ''' True when the next accepted record must start a fresh block at its own address instead of
    ''' appending to send_block.
    ''' </summary>
    Private new_block As Boolean = True

    Private Counter_response As Integer = 0

    ''' <summary>
    ''' Host copy of the flash image, indexed by flash address minus firmwareImageAddress. VB gives
    ''' it upper bound firmwareImageAllocatedSize, which is one element more than the CRC range.
    ''' Each sent block copies its 56 data slots in, so a block at base + &amp;H100 fills indices
    ''' &amp;H100 to &amp;H137.
    ''' </summary>
    Private S19_array(firmwareImageAllocatedSize) As Byte

    ''' <summary>
    ''' Running byte count for progress. The senders add the filled count of each block they send,
    ''' and the final flush adds 60. Both upload functions reset it to 0.
    ''' </summary>
    Private Total_Byte_counter As UInt32 = 0
    ''' <summary>
    ''' Scratch shared by every CRC step. temp_buf is replaced by each BitConverter.GetBytes result,
    ''' so only its indices 0 and 1 are read after a CRC.
    ''' </summary>
    Private temp_crc As UInt16
    Private temp_buf(2) As Byte

    ''' <summary>
    ''' Relative path of the bundled image, or "NA" when Parameter_set matches no case. VB names
    ''' ignore case, so firmwarefile in updateProductFirmware is this same field.
    ''' </summary>
    Public FirmwareFile As String = "NA"

    ''' <summary>
    ''' Resets both progress bars and rearms First_packet and new_block. The file and download
    ''' controls are enabled here only when frmMain reports a connected device.
    ''' </summary>
    Private Sub frmUpdFw_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Cursor = Cursors.WaitCursor
        tbOpenFw.Text = "Please select the firmware file to update on the device."
        tspb.Value = 0
        pbUpdateFirmware.Value = 0
        tspb.Visible = False
        If frmMain.f_gcu_connected Then
            btDownloadFw.Enabled = True
            tbOpenFw.Enabled = True
            btOpenFw.Enabled = True
            First_packet = True
            new_block = True
            Cursor = Cursors.Default
        Else
            lbSerialFind.Text = "Device not found on any port."
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' A file picked by Browse or dropped on the form is flashed by WriteFirmware; otherwise the
    ''' bundled file of the model. On failure the message is shown and the form closes. The
    ''' selection flag is cleared either way.
    ''' </summary>
    Private Sub btDownloadFw_Click(sender As Object, e As EventArgs) Handles btDownloadFw.Click
        ' The If operator evaluates only the chosen branch, so exactly one update path runs. On a
        ' completed transfer that path closes the form itself.
        If If(flagFirmwareFileIsSelected, WriteFirmware(), updateProductFirmware()) = False Then
            MsgBox("Unable to update the firmware on your device.", MsgBoxStyle.Information)
            tspb.Visible = False
            tbOpenFw.Clear()
            Me.Close()
        End If
        ' A later click without a new pick therefore goes to the bundled file.
        flagFirmwareFileIsSelected = False
        ' Needed because several early returns in the update functions leave the wait cursor
        ' showing.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Maps frmMain.Parameter_set to a bundled image under the application folder and passes the
    ''' full path to Update_Firmware. It returns False only when Update_Firmware does. An unmatched
    ''' set shows a message and closes the form, an exception shows a message, and both of these
    ''' still reach Return True.
    ''' </summary>
    Public Function updateProductFirmware() As Boolean
        Try
            ' Keys are compared as whole strings, so "18", "182" and "183" select different files.
            ' Any other value, empty included, falls to Case Else.
            Select Case frmMain.Parameter_set
                Case "15"
                    FirmwareFile = "\Application Data\Firmware Data\EG1299R1_SM0001627_R2V2.hex"
                Case "5"
                    FirmwareFile = "\Application Data\Firmware Data\GC500R1_SM0003540_R2V1.hex"
                Case "18"
                    FirmwareFile = "\Application Data\Firmware Data\GC1100R1_SM0001579_R3V5.hex"
                Case "182"
                    FirmwareFile = "\Application Data\Firmware Data\GC1100R2_SM0004089_R0V0.hex"
                Case "183"
                    FirmwareFile = "\Application Data\Firmware Data\GC1100R3_SM0004089_R3V0.hex"
                Case "12"
                    FirmwareFile = "\Application Data\Firmware Data\GC1200R1_SM0001579_R3V5.hex"
                Case "122"
                    FirmwareFile = "\Application Data\Firmware Data\GC1200R2_SM0004089_R0V0.hex"
                Case "123"
                    FirmwareFile = "\Application Data\Firmware Data\GC1200R3_SM0004089_R3V0.hex"
                Case "21"
                    FirmwareFile = "\Application Data\Firmware Data\GC2111R1_SM0003220_R4V0.hex"
                Case "23"
                    FirmwareFile = "\Application Data\Firmware Data\GC2112R1_SM0005202_R1V0.hex"
                Case Else
                    firmwarefile = "NA"
            End Select

            ' Each path begins with a backslash, so appending it to DirectoryPath gives
            ' DirectoryPath\Application Data\Firmware Data\<name>.hex.
            If firmwarefile <> "NA" Then
                If Update_Firmware(My.Application.Info.DirectoryPath & firmwarefile) = False Then
                    Return False
                End If
            Else
                MsgBox("You have the latest firmware on your device.", MsgBoxStyle.Information)
                Me.Close()
            End If

        Catch ex As Exception
            ' The button picked in this YesNoCancel box is not read; execution goes on to Return
            ' True.
            MsgBox("Something seems to have gone wrong, try re-inserting the device and try again.", MsgBoxStyle.YesNoCancel)

        End Try

        Return True
    End Function

    ''' <summary>
    ''' Flashes the S-record file at FileName. It returns False for a bad or unreadable file, a
    ''' communication failure, a retry limit or any exception. It returns True otherwise, including
    ''' when the device does not acknowledge the start command, in which case no record is sent.
    ''' </summary>
    Public Function Update_Firmware(ByVal FileName As String) As Boolean
        Try
            Cursor = Cursors.WaitCursor

            Dim data_array(4) As Byte
            ' Set back to True on success, after a failed record send and when a retry limit is
            ' hit. The other early returns leave it False.
            frmMain.f_do_polling = False

            Total_Byte_counter = 0

            ' With these set, the first accepted S1/S2/S3 record opens a new block at its own
            ' address and no continuity test or flush runs for it.
            First_packet = True
            new_block = True
            Dim board_config_time As DateTime

            new_block = True

            ' Sector tracking restarts at the configured first sector for this upload.
            tempSectorStartAddress = pFlashSectorStartAddress
            Dim i As Integer = 0
            Array.Clear(S19_array, 0, S19_array.Length)
            Dim sdReader As StreamReader
            Dim Readtext As String
            Dim Line_array As List(Of String)
            Dim pos As Integer
            Dim chr_counter As Integer
            Dim S19_file_is_ok As Boolean

            Dim j As Integer

            ' Bytes no record writes keep &HFF in the shadow. The loop stops one index short of
            ' the upper bound, which still covers the firmwareImageAllocatedSize bytes the closing
            ' CRC reads.
            For i = 0 To (S19_array.GetUpperBound(0) - 1)
                S19_array(i) = &HFF
            Next

            ' The reader is created outside the inner Try. A missing or locked file therefore
            ' throws into the outer Catch, and the function returns False without a message.
            sdReader = New StreamReader(filename)
            Readtext = ""
            Line_array = New List(Of String)()
            pos = 0
            chr_counter = 0
            S19_file_is_ok = False

            temp_buf = New Byte(4) {}

            Dim flag_start_address_available As Boolean = False

            Try
                ' An empty file makes Readtext(0) throw, and the bare Catch reports it as an
                ' unreadable file. Only the first character is tested here; each line is tested
                ' again in the record loop.
                Readtext = sdReader.ReadToEnd
                If Readtext(0) = "S"c Then
                    S19_file_is_ok = True
                Else
                    MsgBox("Wrong file format.Select another file.")
                    Return False
                End If

            Catch
                MsgBox("Unable to open the file.Check the file name and try again.")
                Return False
            End Try
            If S19_file_is_ok Then
                ' Splits on CR and assumes CR LF line ends. At a CR, the chr_counter characters
                ' before it become one line and pos advances two, passing over the LF. Text after
                ' the last CR is never added, and LF-only files yield no lines, so
                ' "S0..\r\nS1..\r\n" gives two lines.
                While pos < Readtext.Length
                    If Readtext(pos) = ChrW(13) Then
                        Line_array.Add(Readtext.Substring(pos - chr_counter, chr_counter))
                        chr_counter = 0
                        pos += 1
                    Else
                        chr_counter += 1
                    End If
                    pos += 1
                End While

                ' If firmwareImageAddress is a 4-byte Integer, its bytes fill positions 2 to 5 and
                ' byte 6, never written, goes out as 0. An 8-byte value would fill 2 to 9, of
                ' which only up to 6 are sent.
                send_buffer(0) = &H0
                send_buffer(1) = 5
                data_array = BitConverter.GetBytes(firmwareImageAddress)
                Array.Copy(data_array, 0, send_buffer, 2, data_array.GetLength(0))

                Try
                    ' Stale input is dropped first so that the reply read below follows this
                    ' command.
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(send_buffer, 0, 7)
                Catch
                    MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                    Return False
                End Try
                Try
                    frmMain.com1.DiscardOutBuffer()
                    ' The 100 ms pause gives the reply time to arrive. Read asks for 7 bytes, but
                    ' only the first two decide the result.
                    Thread.Sleep(100)
                    frmMain.com1.Read(recv_buffer, 0, 7)
                    If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                        flag_start_address_available = True
                    End If
                Catch
                    Return False
                End Try

                ' Without the start acknowledgement, the record loop, flush and closing packet are
                ' all skipped, and the function still ends with Return True.
                If flag_start_address_available Then
                    ' Each line must begin with 'S'. A blank line makes Line_array(j)(0) throw
                    ' into the outer Catch, giving False. The type digit picks the sender by
                    ' address width: S1 two bytes, S2 three, S3 four. S0 and S4 to S9 are passed
                    ' over and S-types outside 0-9 end the upload.
                    For j = 0 To Line_array.Count - 1
                        If Not Line_array(j)(0) = "S"c Then
                            MsgBox("Wrong file format.Select another file.")
                            Return False
                        End If
                        Select Case Line_array(j)(1)
                            Case "0"c
                            Case "1"c
                                StatusStrip1.Text = "Updating..."
                                If Send_data_1(Line_array(j)) = False Then
                                    frmMain.f_do_polling = True
                                    Cursor = Cursors.Default
                                    StatusStrip1.Text = "Error in updating"
                                    Return False
                                End If
                            Case "2"c
                                StatusStrip1.Text = "Updating..."
                                If Send_data_2(Line_array(j)) = False Then
                                    frmMain.f_do_polling = True
                                    Cursor = Cursors.Default
                                    StatusStrip1.Text = "Error in updating"
                                    StatusStrip1.Text = "Update error"
                                    Return False
                                End If
                            Case "3"c
                                StatusStrip1.Text = "Updating..."
                                If Send_data_3(Line_array(j)) = False Then
                                    frmMain.f_do_polling = True
                                    Cursor = Cursors.Default
                                    StatusStrip1.Text = "Error in Updating"
                                    Return False
                                End If

                            Case "4"c
                            Case "5"c

                            Case "6"c
                            Case "7"c
                            Case "8"c
                            Case "9"c

                            Case Else
                                MsgBox("Not a valid format.Select another file.")
                                Return False
                        End Select

                    Next

                    ' Flushes the block still open after the last record. If the last record
                    ' filled it exactly, that block was already sent and reset, so this sends 56
                    ' &HFF bytes at the next address. Attempts run with retry_count 0 to 3, and
                    ' the fourth failure returns before the Loop While limit of 5 is reached.
                    Dim retry_count As Integer = 0
                    Do
                        Try
                            frmMain.com1.DiscardInBuffer()
                            ' The CRC is recomputed on each attempt over bytes 0 to 59 and stored
                            ' at 60 and 61 in BitConverter order.
                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            frmMain.com1.Write(send_block, 0, 62)
                            ' ToInt32 reads the block address back from bytes 0-3, and subtracting
                            ' the base gives the shadow offset: a block at base + &H38 lands at
                            ' index &H38.
                            Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                            ' This path adds 60, the address bytes included, where the senders add
                            ' only their filled count.
                            Total_Byte_counter += 60
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        Try
                            frmMain.com1.DiscardOutBuffer()
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                Exit Do
                            End If
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If retry_count = 3 Then
                            MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            frmMain.f_do_polling = True
                            Cursor = Cursors.Default
                            Return False
                        End If
                        retry_count += 1
                    Loop While (retry_count < 5)

                    Thread.Sleep(100)
                    ' The closing packet's address field is invalidFlashAddressToIndicate. Bytes
                    ' 4-5 hold the image CRC and 6-13 hold the PC clock. Array.Clear over bytes
                    ' 0-61 leaves every other byte 0.
                    data_array = BitConverter.GetBytes(invalidFlashAddressToIndicate)
                    Array.Clear(send_block, 0, 62)
                    send_block(0) = data_array(0)
                    send_block(1) = data_array(1)
                    send_block(2) = data_array(2)
                    send_block(3) = data_array(3)
                    ' The CRC covers firmwareImageAllocatedSize shadow bytes: sent data where
                    ' blocks were copied, &HFF elsewhere.
                    temp_crc = GetCRC(S19_array, firmwareImageAllocatedSize)
                    temp_buf = BitConverter.GetBytes(temp_crc)
                    send_block(4) = temp_buf(0)
                    send_block(5) = temp_buf(1)
                    board_config_time = Now

                    ' Each clock field keeps the low byte of its Integer value. DayOfWeek runs
                    ' from Sunday as 0 to Saturday as 6.
                    send_block(6) = BitConverter.GetBytes(board_config_time.Second).First
                    send_block(7) = BitConverter.GetBytes(board_config_time.Minute).First
                    send_block(8) = BitConverter.GetBytes(board_config_time.Hour).First
                    send_block(9) = BitConverter.GetBytes(board_config_time.DayOfWeek).First
                    send_block(10) = BitConverter.GetBytes(board_config_time.Day).First
                    send_block(11) = BitConverter.GetBytes(board_config_time.Month).First
                    ' Only the low two bytes of Year are kept, which holds every year DateTime can
                    ' represent.
                    temp_buf = BitConverter.GetBytes(board_config_time.Year)
                    send_block(12) = temp_buf(0)
                    send_block(13) = temp_buf(1)
                    ' The closing packet follows the same four-attempt rule, with a 200 ms pause
                    ' before its reply is read.
                    retry_count = 0
                    Do
                        Try
                            frmMain.com1.DiscardInBuffer()

                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            frmMain.com1.Write(send_block, 0, 62)
                            ' Both bars show 100 once the packet is written, before it is
                            ' acknowledged; a write or read exception puts them back to 0.
                            tspb.Value = 100
                            pbUpdateFirmware.Value = 100
                        Catch ex As Exception
                            tspb.Value = 0
                            pbUpdateFirmware.Value = 0
                            Return False
                        End Try

                        Try
                            frmMain.com1.DiscardOutBuffer()
                            Thread.Sleep(200)
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                Exit Do
                            End If

                        Catch ex As Exception
                            tspb.Value = 0
                            pbUpdateFirmware.Value = 0
                            MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If retry_count = 3 Then
                            MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            frmMain.f_do_polling = True
                            Cursor = Cursors.Default
                            Return False
                        End If
                        retry_count += 1
                    Loop While (retry_count < 5)

                    ' Me.Close does not stop this method. It still resets First_packet, closes the
                    ' reader and restores polling before returning True.
                    MsgBox("Firmware update completed.", MsgBoxStyle.Information)
                    StatusStrip1.Text = "Update complete."
                    flag_start_address_available = False
                    S19_file_is_ok = False
                    tbOpenFw.Clear()
                    Me.Close()
                End If
            End If
            ' Leaves First_packet ready for the next upload; new_block is set again at the start
            ' of each one.
            First_packet = True

            sdReader.Close()

            frmMain.f_do_polling = True

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Runs the same transfer as Update_Firmware for the path in tbOpenFw, using GoTo labels for
    ''' the retry loops. It returns False at once when no file was selected. Without an outer Try,
    ''' an exception outside the guarded serial calls, such as one from the StreamReader
    ''' constructor, reaches btDownloadFw_Click.
    ''' </summary>
    Public Function WriteFirmware() As Boolean
        Thread.Sleep(100)

        Total_Byte_counter = 0

        Dim data_array(4) As Byte
        Dim board_config_time As DateTime

        new_block = True
        ' Polling is set back to True on success, after a failed record send and at a retry limit;
        ' other early returns leave it False.
        frmMain.f_do_polling = False

        Cursor = Cursors.WaitCursor

        Array.Clear(S19_array, 0, S19_array.Length)

        ' The path comes from the text box rather than from docname as Browse set it, so a drop,
        ' which only fills the text box, works like Browse.
        docname = tbOpenFw.Text

        ' Same &HFF fill as Update_Firmware, covering the bytes the closing CRC reads.
        For i As Integer = 0 To (S19_array.GetUpperBound(0) - 1)
            S19_array(i) = &HFF
        Next
        If (flagFirmwareFileIsSelected = True) Then
            Dim sdReader As StreamReader
            Dim Readtext As String
            Dim Line_array As List(Of String)
            Dim pos As Integer
            Dim chr_counter As Integer
            Dim S19_file_is_ok As Boolean
            Dim j As Integer
            Dim send_data_1_flag As Boolean
            Dim send_data_2_flag As Boolean
            Dim send_data_3_flag As Boolean
            Dim flag_start_address_available As Boolean = False

            ' The reader is built before any Try, so a bad path throws straight out of this
            ' method.
            sdReader = New StreamReader(docname)
            Readtext = ""
            Line_array = New List(Of String)()
            pos = 0
            chr_counter = 0
            S19_file_is_ok = False


            temp_buf = New Byte(4) {}
            Try
                Readtext = sdReader.ReadToEnd
                ' An empty file throws on Readtext(0), and the bare Catch reports it as
                ' unopenable.
                If Readtext(0) = "S"c Then
                    S19_file_is_ok = True
                Else
                    MsgBox("Wrong file format.Select another file.")
                    Return False
                End If
            Catch
                MsgBox("Unable to open the file.Check the file name and try again.")
                Return False
            End Try
            If S19_file_is_ok Then
                ' Same CR LF splitting as Update_Firmware: a line counts only when a CR ends it,
                ' and the character after each CR is passed over.
                While pos < Readtext.Length
                    If Readtext(pos) = ChrW(13) Then
                        Line_array.Add(Readtext.Substring(pos - chr_counter, chr_counter))
                        chr_counter = 0
                        pos = pos + 1
                    Else
                        chr_counter = chr_counter + 1
                    End If
                    pos = pos + 1
                End While
                ' Same seven-byte start command as Update_Firmware: 0, 5, then the base address
                ' bytes.
                send_buffer(0) = &H0
                send_buffer(1) = 5
                data_array = BitConverter.GetBytes(firmwareImageAddress)
                Array.Copy(data_array, 0, send_buffer, 2, data_array.GetLength(0))
                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(send_buffer, 0, 7)
                    Thread.Sleep(100)
                Catch
                    MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                    Return False
                End Try
                ' Unlike Update_Firmware, a failed read here is swallowed.
                ' flag_start_address_available stays False, and the method skips to the end and
                ' returns True.
                Try
                    frmMain.com1.DiscardOutBuffer()
                    frmMain.com1.Read(recv_buffer, 0, 7)
                    Thread.Sleep(100)

                    If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                        flag_start_address_available = True
                    End If
                Catch
                End Try
                If flag_start_address_available Then
                    ' Records are dispatched by type digit just as in Update_Firmware; S0 and S4
                    ' to S9 send nothing.
                    For j = 0 To Line_array.Count - 1
                        If Not Line_array(j)(0) = "S"c Then
                            MsgBox("Wrong file format.Select another file.")
                            Return False
                        End If
                        Select Case Line_array(j)(1)
                            Case "0"c
                            Case "1"c
                                StatusStrip1.Text = "Updating..."
                                send_data_1_flag = Send_data_1(Line_array(j))
                                If (send_data_1_flag = False) Then
                                    frmMain.f_do_polling = True
                                    Cursor = Cursors.Default
                                    StatusStrip1.Text = "Error in updating"
                                    Return False
                                End If
                            Case "2"c
                                StatusStrip1.Text = "Updating..."
                                send_data_2_flag = Send_data_2(Line_array(j))
                                If (send_data_2_flag = False) Then
                                    frmMain.f_do_polling = True
                                    Cursor = Cursors.Default
                                    StatusStrip1.Text = "Error in updating"
                                    StatusStrip1.Text = "Update error"
                                    Return False
                                End If
                            Case "3"c
                                StatusStrip1.Text = "Updating..."
                                send_data_3_flag = Send_data_3(Line_array(j))
                                If (send_data_3_flag = False) Then
                                    frmMain.f_do_polling = True
                                    Cursor = Cursors.Default
                                    StatusStrip1.Text = "Error in Updating"
                                    Return False
                                End If

                            Case "4"c
                            Case "5"c

                            Case "6"c
                            Case "7"c
                            Case "8"c
                            Case "9"c
                            Case Else
                                MsgBox("Not a valid format.Select another file.")
                                Return False
                        End Select

                    Next
                    ' Retry_1 sends the last open block. An acknowledgement jumps to Write_Data,
                    ' and with retry_count 0 to 3 the fourth failure returns False.
                    Dim retry_count As Integer
                    retry_count = 0
Retry_1:
                    Try
                        frmMain.com1.DiscardInBuffer()
                        temp_crc = GetCRC(send_block, 60)
                        temp_buf = BitConverter.GetBytes(temp_crc)
                        send_block(60) = temp_buf(0)
                        send_block(61) = temp_buf(1)
                        frmMain.com1.Write(send_block, 0, 62)
                        ' The shadow offset is the block address in bytes 0-3 minus the base, as
                        ' in the senders.
                        Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                        Total_Byte_counter += 60
                    Catch ex As Exception
                        MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                        Return False
                    End Try
                    Try
                        frmMain.com1.DiscardOutBuffer()

                        frmMain.com1.Read(recv_buffer, 0, 2)
                        If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                            GoTo Write_Data
                        End If
                    Catch ex As Exception
                        MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                        Return False
                    End Try
                    If retry_count = 3 Then
                        MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                        frmMain.f_do_polling = True
                        Cursor = Cursors.Default
                        Return False
                    End If
                    retry_count = retry_count + 1
                    GoTo Retry_1
Write_Data:
                    Thread.Sleep(100)
                    ' Write_Data builds the same closing packet as Update_Firmware: completion
                    ' address, image CRC and PC clock, with the rest of bytes 0-61 zero.
                    data_array = BitConverter.GetBytes(invalidFlashAddressToIndicate)

                    Array.Clear(send_block, 0, 62)

                    send_block(0) = data_array(0)
                    send_block(1) = data_array(1)
                    send_block(2) = data_array(2)
                    send_block(3) = data_array(3)

                    ' Covers the first firmwareImageAllocatedSize shadow bytes, sent data plus
                    ' &HFF fill.
                    temp_crc = GetCRC(S19_array, firmwareImageAllocatedSize)
                    temp_buf = BitConverter.GetBytes(temp_crc)
                    send_block(4) = temp_buf(0)
                    send_block(5) = temp_buf(1)

                    board_config_time = Now
                    send_block(6) = BitConverter.GetBytes(board_config_time.Second).First
                    send_block(7) = BitConverter.GetBytes(board_config_time.Minute).First
                    send_block(8) = BitConverter.GetBytes(board_config_time.Hour).First
                    send_block(9) = BitConverter.GetBytes(board_config_time.DayOfWeek).First
                    send_block(10) = BitConverter.GetBytes(board_config_time.Day).First
                    send_block(11) = BitConverter.GetBytes(board_config_time.Month).First
                    ' The low two bytes of Year go to bytes 12 and 13.
                    temp_buf = BitConverter.GetBytes(board_config_time.Year)
                    send_block(12) = temp_buf(0)
                    send_block(13) = temp_buf(1)
                    retry_count = 0

' Write_Data_again retries the closing packet on the same four-attempt rule, waiting 200 ms before
' the read. Success jumps to Reset_flag.
Write_Data_again:

                    Try
                        frmMain.com1.DiscardInBuffer()
                        temp_crc = GetCRC(send_block, 60)
                        temp_buf = BitConverter.GetBytes(temp_crc)
                        send_block(60) = temp_buf(0)
                        send_block(61) = temp_buf(1)
                        frmMain.com1.Write(send_block, 0, 62)
                        tspb.Value = 100
                        pbUpdateFirmware.Value = 100
                    Catch ex As Exception
                        tspb.Value = 0
                        pbUpdateFirmware.Value = 0
                        Return False
                    End Try
                    Try
                        Thread.Sleep(200)
                        frmMain.com1.DiscardOutBuffer()
                        frmMain.com1.Read(recv_buffer, 0, 2)
                        If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                            GoTo Reset_flag
                        End If
                    Catch ex As Exception
                        tspb.Value = 0
                        pbUpdateFirmware.Value = 0
                        MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                        Return False
                    End Try
                    If retry_count = 3 Then
                        MsgBox("Cannot communicate with the device.Try removing and inserting the usb again.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                        frmMain.f_do_polling = True
                        Cursor = Cursors.Default
                        Return False
                    End If
                    retry_count = retry_count + 1
                    GoTo Write_Data_again
Reset_flag:
                    ' The button picked in this box is not read.
                    MsgBox("Firmware update completed.", MsgBoxStyle.RetryCancel)
                    StatusStrip1.Text = "Update complete."
                    flag_start_address_available = False
                    S19_file_is_ok = False
                    tbOpenFw.Clear()
                    Me.Close()
                End If
            End If
            ' Reached after success, after an unacknowledged start and after a file whose first
            ' character passed but produced no send.
            First_packet = True
            sdReader.Close()
        Else
            ' Reached when Browse and drop have not set the flag since the last download click.
            MsgBox("Select the correct file to flash.", MsgBoxStyle.Exclamation)
            Return False
        End If
        frmMain.f_do_polling = True
        Return True
    End Function


    ''' <summary>
    ''' Packs the data bytes of one S1 record (16-bit address) into send_block. The block is sent
    ''' and restarted when it holds 56 bytes, when the sector end is reached, or when the record's
    ''' address does not follow the last one. Records below firmwareImageAddress are skipped and do
    ''' not become the last record. The Static locals keep their values between calls on the same
    ''' form and are not reset between uploads. A failed send is tried at most four times before
    ''' False is returned.
    ''' </summary>
    Private Function Send_data_1(ByVal Current_line As String) As Boolean
        Static length_record As Byte
        Static length_last_record As Byte
        Static address_record As UInt32
        Static address_last_record As UInt32
        Static address_next_record As UInt32
        Static address_curr_record As UInt32
        Static length_reduce As Integer
        Dim data_array(4) As Byte
        Dim temp_str As String

        ' Characters 2-3 are the count byte, which covers the address, data and checksum bytes.
        temp_str = Current_line.Substring(2, 2)
        length_record = Convert.ToByte(Convert.ToInt16(temp_str, 16))
        temp_str = Current_line.Substring(4, 4)

        ' Four hex digits give at most &HFFFF, which fits the UInt32.
        address_record = Convert.ToInt32(temp_str, 16)
        ' The comparison with the Object base is late-bound.
        If (address_record >= firmwareImageAddress) Then
            data_array = BitConverter.GetBytes(address_record)
            If Not First_packet Then
                ' A record extends the open block only when its address equals the last accepted
                ' record's address plus that record's length field minus 3. For example, a last
                ' record at &H1000 with length &H13 (19) means the next record must start at
                ' &H1010. Any other address sends the partial block first.
                If (address_record = (address_last_record + length_last_record - 3)) Then
                    new_block = False
                Else
                    ' On an address gap, the open block is sent as it stands with unfilled slots
                    ' still &HFF, and new_block makes this record start the next block.
                    ' address_next_record is not changed here. Attempts run with i from 0 to 3,
                    ' and the fourth failure returns.
                    new_block = True
                    For i As Integer = 0 To 4
                        Try
                            frmMain.com1.DiscardInBuffer()
                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                            ' Adds the filled count, not 56.
                            Total_Byte_counter += length_reduce
                            frmMain.com1.Write(send_block, 0, 62)
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        Try
                            frmMain.com1.DiscardOutBuffer()
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                Exit For
                            End If
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If (i = 3) Then
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End If
                    Next
                End If
            End If

            ' A new block takes this record's own address. Bytes 4 to 63, the CRC slots included,
            ' are reset to &HFF, so a short block sends &HFF for its unwritten bytes.
            If new_block Then
                First_packet = False
                new_block = False
                send_block(0) = data_array(0)
                send_block(1) = data_array(1)
                send_block(2) = data_array(2)
                send_block(3) = data_array(3)
                length_reduce = 0
                For i As Integer = 4 To 63
                    send_block(i) = &HFF
                Next
            End If
            ' Data bytes are read as hex pairs starting at character 8 of the line. length_reduce
            ' counts how many bytes are in the open block.
            For i As Integer = 0 To length_record - 4
                ' The loop makes length_record - 3 passes, leaving out two address bytes and the
                ' checksum: a count of &H13 reads 16 bytes from characters 8 to 39.
                temp_str = Current_line.Substring(8 + (2 * i), 2)

                send_block(4 + length_reduce) = Convert.ToByte(Convert.ToInt16(temp_str, 16))

                length_reduce += 1

                ' address_next_record is the block address set by the last acknowledged full or
                ' sector-closing send (0 before any), so the sum is the address just past the
                ' newest byte. With sector start &H8000 and size &H800, after 36 full blocks the
                ' open block is at &H87E0. Its 32nd byte makes the sum &H8800, so it is sent with
                ' 24 slots still &HFF.
                If (address_next_record + length_reduce = (tempSectorStartAddress + pFlashSectorSize)) Then
                    ' The output buffer is cleared once before the first attempt; each attempt
                    ' also drops stale input.
                    frmMain.com1.DiscardOutBuffer()

                    For j As Integer = 0 To 4
                        Try
                            frmMain.com1.DiscardInBuffer()
                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                            Total_Byte_counter += length_reduce
                            frmMain.com1.Write(send_block, 0, 62)
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        Try
                            frmMain.com1.DiscardOutBuffer()
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                ' After the acknowledgement, the sector window moves up one sector
                                ' and the next block starts at its first byte, &H8800 in the
                                ' example above.
                                tempSectorStartAddress += pFlashSectorSize
                                address_next_record = tempSectorStartAddress
                                data_array = BitConverter.GetBytes(address_next_record)
                                send_block(0) = data_array(0)
                                send_block(1) = data_array(1)
                                send_block(2) = data_array(2)
                                send_block(3) = data_array(3)
                                length_reduce = 0
                                For i1 As Integer = 4 To 63
                                    send_block(i1) = &HFF
                                Next
                                Exit For
                            End If
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If j = 3 Then
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End If
                    Next
                ElseIf length_reduce = 56 Then
                    For j As Integer = 0 To 4
                        Try
                            frmMain.com1.DiscardInBuffer()
                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                            Total_Byte_counter += length_reduce
                            frmMain.com1.Write(send_block, 0, 62)
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        Try
                            frmMain.com1.DiscardOutBuffer()
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                ' The next block address is the sent block's address plus 56, so
                                ' &H8000 is followed by &H8038.
                                address_curr_record = BitConverter.ToInt32(send_block, 0)
                                address_next_record = address_curr_record + 56
                                data_array = BitConverter.GetBytes(address_next_record)
                                send_block(0) = data_array(0)
                                send_block(1) = data_array(1)
                                send_block(2) = data_array(2)
                                send_block(3) = data_array(3)
                                length_reduce = 0
                                For i1 As Integer = 4 To 63
                                    send_block(i1) = &HFF
                                Next
                                Exit For
                            End If
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If j = 3 Then
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End If
                    Next
                End If
            Next
            ' Saved only for accepted records; the next call's continuity test compares against
            ' these.
            length_last_record = length_record
            address_last_record = address_record
        End If

        Return True
    End Function

    ''' <summary>
    ''' S2 counterpart of Send_data_1, with a 24-bit address in characters 4-9 and data from
    ''' character 10. Its Static state is its own, so last-record and next-block addresses are not
    ''' shared with S1 or S3 records. send_block, First_packet, new_block and tempSectorStartAddress
    ''' are shared.
    ''' </summary>
    Private Function Send_data_2(ByVal Current_line As String) As Boolean
        Static length_record2 As Byte
        Static length_last_record2 As Byte
        Static address_record2 As UInt32
        Static address_last_record2 As UInt32
        Static address_next_record2 As UInt32
        Static address_curr_record2 As UInt32
        Static length_reduce2 As Integer
        Dim data_array(4) As Byte
        Dim temp_str As String

        temp_str = Current_line.Substring(2, 2)
        length_record2 = Convert.ToByte(Convert.ToInt16(temp_str, 16))
        temp_str = Current_line.Substring(4, 6)

        ' Six hex digits give at most &HFFFFFF, within both Int32 and UInt32.
        address_record2 = Convert.ToInt32(temp_str, 16)
        If (address_record2 >= firmwareImageAddress) Then
            data_array = BitConverter.GetBytes(address_record2)
            If Not First_packet Then
                ' Continuity for S2 subtracts 4, for three address bytes and the checksum: a
                ' record at &H10000 with count &H14 (20) expects the next at &H10010.
                If (address_record2 = (address_last_record2 + length_last_record2 - 4)) Then
                    new_block = False
                Else
                    new_block = True
                    ' On a gap, the open block is flushed with the same four-attempt rule before
                    ' this record opens a new one.
                    For i As Integer = 0 To 4
                        Try
                            frmMain.com1.DiscardInBuffer()
                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                            Total_Byte_counter += length_reduce2
                            frmMain.com1.Write(send_block, 0, 62)
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        Try
                            frmMain.com1.DiscardOutBuffer()
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                Exit For
                            End If
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If (i = 3) Then
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End If

                    Next
                End If
            End If
            ' A new block starts at this record's address with bytes 4 to 63 reset to &HFF.
            If new_block Then
                First_packet = False
                new_block = False
                send_block(0) = data_array(0)
                send_block(1) = data_array(1)
                send_block(2) = data_array(2)
                send_block(3) = data_array(3)
                length_reduce2 = 0
                For i As Integer = 4 To 63
                    send_block(i) = &HFF
                Next
            End If
            ' The loop makes length_record2 - 4 passes: a count of &H14 reads 16 bytes from
            ' characters 10 to 41.
            For i As Integer = 0 To length_record2 - 5
                temp_str = Current_line.Substring(10 + (2 * i), 2)

                send_block(4 + length_reduce2) = Convert.ToByte(Convert.ToInt16(temp_str, 16))

                length_reduce2 += 1

                ' Same sector-edge test as Send_data_1, using address_next_record2.
                If (address_next_record2 + length_reduce2 = (tempSectorStartAddress + pFlashSectorSize)) Then
                    frmMain.com1.DiscardOutBuffer()
                    For j As Integer = 0 To 4
                        Try
                            frmMain.com1.DiscardInBuffer()
                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                            Total_Byte_counter += length_reduce2
                            frmMain.com1.Write(send_block, 0, 62)
                            ' Among the three senders only this path updates the bars. The
                            ' division is floating, so 30000 of 120000 bytes gives 25.
                            tspb.Value = ((Total_Byte_counter / firmwareImageAllocatedSize) * 100)
                            pbUpdateFirmware.Value = ((Total_Byte_counter / firmwareImageAllocatedSize) * 100)
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        Try
                            frmMain.com1.DiscardOutBuffer()
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                ' After the acknowledgement, the next block starts at the new
                                ' sector's first address.
                                tempSectorStartAddress += pFlashSectorSize
                                address_next_record2 = tempSectorStartAddress
                                data_array = BitConverter.GetBytes(address_next_record2)
                                send_block(0) = data_array(0)
                                send_block(1) = data_array(1)
                                send_block(2) = data_array(2)
                                send_block(3) = data_array(3)
                                length_reduce2 = 0
                                For i1 As Integer = 4 To 63
                                    send_block(i1) = &HFF
                                Next
                                Exit For
                            End If
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If j = 3 Then
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End If

                    Next
                ElseIf length_reduce2 = 56 Then
                    ' A full 56-byte block is sent only when the sector test did not fire for this
                    ' byte.
                    For j As Integer = 0 To 4
                        Try
                            frmMain.com1.DiscardInBuffer()
                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                            Total_Byte_counter += length_reduce2
                            frmMain.com1.Write(send_block, 0, 62)
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        Try
                            frmMain.com1.DiscardOutBuffer()
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                ' The next block address is the sent block's address plus 56.
                                address_curr_record2 = BitConverter.ToInt32(send_block, 0)
                                address_next_record2 = address_curr_record2 + 56
                                data_array = BitConverter.GetBytes(address_next_record2)
                                send_block(0) = data_array(0)
                                send_block(1) = data_array(1)
                                send_block(2) = data_array(2)
                                send_block(3) = data_array(3)
                                length_reduce2 = 0
                                For i1 As Integer = 4 To 63
                                    send_block(i1) = &HFF
                                Next
                                Exit For
                            End If
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If j = 3 Then
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End If
                    Next
                End If
            Next
            ' Saved only for accepted S2 records, for the next S2 continuity test.
            length_last_record2 = length_record2
            address_last_record2 = address_record2
        End If
        Return True
    End Function


    ''' <summary>
    ''' Same packing as Send_data_1, for S3 records with an 8-digit address field; the data loop
    ''' bound is length_record3 - 6.
    ''' </summary>
    Private Function Send_data_3(ByVal Current_line As String) As Boolean
        Static length_record3 As Byte
        Static length_last_record3 As Byte
        Static address_record3 As UInt32
        Static address_last_record3 As UInt32
        Static address_next_record3 As UInt32
        Static address_curr_record3 As UInt32
        Static length_reduce3 As Integer
        Dim data_array(4) As Byte
        Dim temp_str As String

        temp_str = Current_line.Substring(2, 2)
        length_record3 = Convert.ToByte(Convert.ToInt16(temp_str, 16))
        ' Characters 4-11 are the 32-bit address.
        temp_str = Current_line.Substring(4, 8)

        ' Convert.ToInt32 reads eight hex digits as signed, so an address of &H80000000 or above
        ' comes back negative. Under VB's default overflow checking, the assignment to UInt32 then
        ' throws.
        address_record3 = Convert.ToInt32(temp_str, 16)
        If (address_record3 >= firmwareImageAddress) Then
            data_array = BitConverter.GetBytes(address_record3)
            If Not First_packet Then
                ' Continuity for S3 subtracts 5, for four address bytes and the checksum: a record
                ' at &H20000 with count &H15 (21) expects the next at &H20010.
                If (address_record3 = (address_last_record3 + length_last_record3 - 5)) Then
                    new_block = False
                Else
                    new_block = True
                    ' On a gap, the open block is flushed with at most four attempts before this
                    ' record opens a new one.
                    For i As Integer = 0 To 4
                        Try
                            frmMain.com1.DiscardInBuffer()
                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                            Total_Byte_counter += length_reduce3
                            frmMain.com1.Write(send_block, 0, 62)
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try

                        Try
                            frmMain.com1.DiscardOutBuffer()
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                Exit For
                            End If
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If (i = 3) Then
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End If
                    Next
                End If
            End If
            ' A new block starts at this record's address with bytes 4 to 63 reset to &HFF.
            If new_block Then
                First_packet = False
                new_block = False
                send_block(0) = data_array(0)
                send_block(1) = data_array(1)
                send_block(2) = data_array(2)
                send_block(3) = data_array(3)
                length_reduce3 = 0
                For i As Integer = 4 To 63
                    send_block(i) = &HFF
                Next
            End If

            For i As Integer = 0 To length_record3 - 6
                ' A count of &H15 reads 16 bytes from characters 12 to 43.
                temp_str = Current_line.Substring(12 + (2 * i), 2)

                send_block(4 + length_reduce3) = Convert.ToByte(Convert.ToInt16(temp_str, 16))

                length_reduce3 += 1

                ' Same sector-edge test as Send_data_1, using address_next_record3.
                If (address_next_record3 + length_reduce3 = (tempSectorStartAddress + pFlashSectorSize)) Then
                    frmMain.com1.DiscardOutBuffer()
                    For j As Integer = 0 To 4
                        Try
                            frmMain.com1.DiscardInBuffer()
                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                            Total_Byte_counter += length_reduce3
                            frmMain.com1.Write(send_block, 0, 62)
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        Try
                            frmMain.com1.DiscardOutBuffer()
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                ' After the acknowledgement, the sector window moves up one sector
                                ' and the next block starts there.
                                tempSectorStartAddress += pFlashSectorSize
                                address_next_record3 = tempSectorStartAddress
                                data_array = BitConverter.GetBytes(address_next_record3)
                                send_block(0) = data_array(0)
                                send_block(1) = data_array(1)
                                send_block(2) = data_array(2)
                                send_block(3) = data_array(3)
                                length_reduce3 = 0
                                For i1 As Integer = 4 To 63
                                    send_block(i1) = &HFF
                                Next
                                Exit For
                            End If
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If j = 3 Then
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End If
                    Next
                ElseIf length_reduce3 = 56 Then
                    For j As Integer = 0 To 4
                        Try
                            frmMain.com1.DiscardInBuffer()
                            temp_crc = GetCRC(send_block, 60)
                            temp_buf = BitConverter.GetBytes(temp_crc)
                            send_block(60) = temp_buf(0)
                            send_block(61) = temp_buf(1)
                            Array.Copy(send_block, 4, S19_array, BitConverter.ToInt32(send_block, 0) - firmwareImageAddress, 56)
                            Total_Byte_counter += length_reduce3
                            frmMain.com1.Write(send_block, 0, 62)
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        Try
                            frmMain.com1.DiscardOutBuffer()
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If ((recv_buffer(0) = &HF) And (recv_buffer(1) = &HF)) Then
                                ' ToInt32 gives a signed value, which converts to UInt32 unchanged
                                ' for addresses below &H80000000.
                                address_curr_record3 = BitConverter.ToInt32(send_block, 0)
                                address_next_record3 = address_curr_record3 + 56
                                data_array = BitConverter.GetBytes(address_next_record3)
                                send_block(0) = data_array(0)
                                send_block(1) = data_array(1)
                                send_block(2) = data_array(2)
                                send_block(3) = data_array(3)
                                length_reduce3 = 0
                                For i1 As Integer = 4 To 63
                                    send_block(i1) = &HFF
                                Next
                                Exit For
                            End If
                        Catch ex As Exception
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End Try
                        If j = 3 Then
                            MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Question Or MsgBoxStyle.Critical)
                            Return False
                        End If
                    Next
                End If
            Next
            ' Saved only for accepted S3 records, for the next S3 continuity test.
            length_last_record3 = length_record3
            address_last_record3 = address_record3
        End If
        Return True
    End Function

    ''' <summary>
    ''' Browse and a drop on the form set flagFirmwareFileIsSelected.
    ''' </summary>
    Private Sub btOpenFw_Click(sender As Object, e As EventArgs) Handles btOpenFw.Click
        ' Cancel leaves any earlier selection and the flag as they were.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' WriteFirmware later reads the path from tbOpenFw.Text, so editing the box after
            ' browsing changes the file used.
            docname = OpenFileDialog1.FileName
            tbOpenFw.Text = docname
            flagFirmwareFileIsSelected = True
            btDownloadFw.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Toggles the link through connect and Disconnect, whose results decide which controls are
    ''' enabled and what frmMain's flags become. frmMain.f_do_polling is left False on every branch
    ''' here.
    ''' </summary>
    Private Sub btConnect_Click(sender As Object, e As EventArgs) Handles btConnect.Click
        Cursor = Cursors.WaitCursor

        If Not frmMain.f_gcu_connected Then
            If connect() Then
                btConnect.Text = "Connect"
                btDownloadFw.Enabled = True
                tbOpenFw.Enabled = True
                btOpenFw.Enabled = True

                frmMain.f_gcu_connected = True
                ' A fresh connection rearms block tracking so the next upload starts without a
                ' continuity test.
                First_packet = True
                new_block = True
                frmMain.f_do_polling = False
                Cursor = Cursors.Default
            Else
                lbSerialFind.Text = "Device not found on any port"
                Cursor = Cursors.Default
            End If
        Else
            If Disconnect() Then
                btConnect.Text = "Connect"
                tssl.Text = ""
                btDownloadFw.Enabled = False
                tbOpenFw.Enabled = False
                btOpenFw.Enabled = False

                frmMain.f_gcu_connected = False
                frmMain.f_do_polling = False
                Cursor = Cursors.Default
            Else
                lbSerialFind.Text = "Cannot disconnect the device. Try again later"
                ' A failed disconnect still marks the device as not connected, but the file
                ' controls stay as they were.
                frmMain.f_gcu_connected = False
                frmMain.f_do_polling = False
                Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the first dropped file is looked at. The extension comparison is case-sensitive, so
    ''' only ".hex" in lowercase is accepted. The drop selects the file as Browse does.
    ''' </summary>
    Private Sub tbOpenFw_DragDrop(sender As Object, e As DragEventArgs) Handles tbOpenFw.DragDrop, Me.DragDrop
        ' GetData returns Object, which is assigned here as the String array a file drop carries.
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
        If Path.GetExtension(files(0)) = ".hex" Then
            tbOpenFw.Text = files(0)
            flagFirmwareFileIsSelected = True
        Else
            MsgBox("Not valid file format. Select another file.")
        End If
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect. For other data the effect stays None, so WinForms
    ''' raises no DragDrop for them.
    ''' </summary>
    Private Sub tbOpenFw_DragEnter(sender As Object, e As DragEventArgs) Handles tbOpenFw.DragEnter, Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
End Class
