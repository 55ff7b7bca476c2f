''' <summary>
''' Transfers a device's parameter table and its auxiliary text strings over frmMain.com1 in both
''' directions, and can push the PC clock to the device. frmParaUpDnld_Shown must run first: it
''' picks a global parameter table by frmMain.Parameter_set and clones it into Parameter_array_temp,
''' which the transfer methods then send or fill. btDnUpld_Click chooses the direction from
''' frmMain's flags. Writing runs Parameters_Download and then Aux_Strings_Download. Reading runs
''' Parameters_Upload, which for sets 11, 112 and 113 also calls Aux_Strings_Upload. Each transfer
''' opens with a 7-byte command and then moves CRC-checked frames of up to 62 bytes; commands and
''' written frames count as accepted only when the reply starts with &amp;HF, &amp;HF.
''' </summary>
Public Class frmParaUpDnld
    Dim gcu_found As Boolean = False

    ''' <summary>
    ''' Command frame: bytes 0-1 hold the command code (3 read, 4 write, 6 set time), and bytes 2-5
    ''' hold a flash address in BitConverter byte order. Only the first 7 bytes are ever written
    ''' out. Any byte a command does not set keeps the value left by the previous command.
    ''' </summary>
    Public send_buffer(9) As Byte
    ''' <summary>
    ''' Receives either the 7-byte reply to a command or the 2-byte reply to a data frame. In both
    ''' cases only the first two bytes are tested, and &amp;HF, &amp;HF means the device accepted.
    ''' </summary>
    Public recv_buffer(7) As Byte

    ''' <summary>
    ''' Used only by UpadateDataTime. It is cleared before each use, so bytes 8-59 go out as zeros
    ''' and its CRC covers a fixed 60-byte span.
    ''' </summary>
    Public send_block(64) As Byte
    Public recv_block(64) As Byte
    Dim First_packet As Boolean = True
    Dim new_block As Boolean = True

    Public Const SHADOW_PROFILE = 16

    ''' <summary>
    ''' Base address for profile-indexed parameter storage used with bootloader 1, and with sets
    ''' 101, 103 and 10 in general. Profiles sit back to back, each taking its parameter count times
    ''' 2 bytes.
    ''' </summary>
    Public Const PARAMETER_FLASH_START = &H10000400
    Public Const PARAMETER_FLASH_SIZE = &H1C00

    Public Const AUX_STRING_FLASH_START = &H10003000
    Public Const AUX_STRING_FLASH_START_12 = &H10003800


    ''' <summary>
    ''' Not a constant because both aux-string methods overwrite it according to the parameter set
    ''' before using it, so any later reader sees the count chosen by the most recent aux transfer.
    ''' </summary>
    Public AUX_STRINGS_PER_PROFILE As Integer = 10
    Public Const AUX_STRINGS_LENGTH = 20

    'Packet Functions
    Dim send_packet(64) As Byte
    ''' <summary>
    ''' Outgoing frames in send_packet hold a flash address in bytes 0-3, up to 56 payload bytes in
    ''' bytes 4-59, and a CRC of bytes 0-59 in bytes 60-61, giving 62 bytes on the wire. Incoming
    ''' frames in recv_packet carry 60 data bytes with no address, followed by their CRC at bytes
    ''' 60-61.
    ''' </summary>
    Dim recv_packet(64) As Byte
    ''' <summary>
    ''' Number of payload bytes already placed in send_packet. It is reset to 0 after every
    ''' acknowledged frame, so it also decides where the CRC of the short final block goes.
    ''' </summary>
    Dim packet_byte_counter As Integer = 0
    ''' <summary>
    ''' Set only after the device accepts the opening command. Nothing in this class sets either
    ''' flag back to False.
    ''' </summary>
    Dim send_packet_flag As Boolean = False
    Dim recv_packet_flag As Boolean = False
    ''' <summary>
    ''' Start of the 1 KB flash page the current frame is written into, always a multiple of 1024
    ''' when first computed. The download loops close a frame early rather than let its payload run
    ''' past this page plus &amp;H400.
    ''' </summary>
    Dim flash_start_addr As Integer = PARAMETER_FLASH_START
    ''' <summary>
    ''' Working copy of the selected parameter table. Only column 0 is read or written here: one
    ''' value per row, sent as two bytes.
    ''' </summary>
    Dim Parameter_array_temp(,) As Integer, Parameter_array_Default(,) As Integer
    Public temp_buf(2) As Byte
    Dim crc As UInt16 = 0
    ''' <summary>
    ''' Assigned only by the two upload methods, where it holds the CRC carried by the last frame
    ''' received. The download methods copy whatever value it holds into bytes 4-5 of their closing
    ''' packet.
    ''' </summary>
    Dim temp_crc As UInt16 = 0


    ''' <summary>
    ''' Prepares the form for whichever direction frmMain has flagged. It must run before
    ''' btDnUpld_Click, because both transfer directions size their loops from the
    ''' Parameter_array_temp chosen here.
    ''' </summary>
    Private Sub frmParaUpDnld_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Cursor = Cursors.Default
        pbParameters.Value = 0

        ' The download path prepares the table only when frmMain reports the device connected.
        ' Otherwise Parameter_array_temp keeps whatever it held before, and polling is left
        ' unchanged.
        If frmMain.f_download_parameters Then
            If frmMain.f_gcu_connected Then
                lbConnect.Text = "Device is connected"
                ' Polling is switched off here, and every branch of btDnUpld_Click switches it
                ' back on before closing the form.
                frmMain.f_do_polling = False
                btDnUpld.Text = "Write to Device"
                Me.Refresh()
                ' Maps the set number to its global table. Sets 11 and 112 share
                ' Parameter_array_1_1. Clone yields a separate Integer array, so filling or
                ' sending the copy leaves the global table untouched until Parameters_Upload
                ' copies values back. If no branch matches, the previous array stays in place.
                If frmMain.Parameter_set = 11 Then
                    Parameter_array_temp = Parameter_array_1_1.Clone
                ElseIf frmMain.Parameter_set = 113 Then
                    Parameter_array_temp = ParameterArray_GC1211_R5_GC1212_R3.Clone
                ElseIf frmMain.Parameter_set = 112 Then
                    Parameter_array_temp = Parameter_array_1_1.Clone
                ElseIf frmMain.Parameter_set = 101 Then
                    Parameter_array_temp = Parameter_array_1_01.Clone
                ElseIf frmMain.Parameter_set = 103 Then
                    Parameter_array_temp = Parameter_array_103.Clone
                ElseIf frmMain.Parameter_set = 10 Then
                    Parameter_array_temp = Parameter_array.Clone
                End If
            End If

        ElseIf frmMain.f_upload_parameters Then
            ' Upload follows the set the device reports rather than the user's choice. Overwriting
            ' Parameter_set here makes the later copy-back and aux-string steps of
            ' Parameters_Upload use the device's set too.
            frmMain.Parameter_set = frmMain.Device_Parameter_set
            btDnUpld.Text = "Read From Device"
            If frmMain.Parameter_set = 11 Then
                frmMain.tsslVersion.Text = "V1.1"
                Parameter_array_temp = Parameter_array_1_1.Clone
            ElseIf frmMain.Parameter_set = 112 Then
                frmMain.tsslVersion.Text = "V1.12"
                Parameter_array_temp = Parameter_array_1_1.Clone
            ElseIf frmMain.Parameter_set = 102 Then
                frmMain.tsslVersion.Text = "V1.02"
                Parameter_array_temp = Parameter_array.Clone
            ElseIf frmMain.Parameter_set = 10 Then
                frmMain.tsslVersion.Text = "V1.0"
                Parameter_array_temp = Parameter_array.Clone
            ElseIf frmMain.Parameter_set = 103 Then
                frmMain.tsslVersion.Text = "GC1201 (R3.0)/02 (R7.0)/03 (R1.0)"
                Parameter_array_temp = Parameter_array_103.Clone
            ElseIf frmMain.Parameter_set = 113 Then
                Parameter_array_temp = ParameterArray_GC1211_R5_GC1212_R3.Clone
            ElseIf frmMain.Parameter_set = 101 Then
                Parameter_array_temp = Parameter_array_1_01.Clone
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes Parameter_array_temp to device flash. It announces a start address with command 4,
    ''' streams the values two bytes each in frames of at most 56 payload bytes that never cross a 1
    ''' KB page, sends any leftover bytes as a short block, then sends a closing packet carrying
    ''' temp_crc and the PC time. It returns False as soon as a write throws, the command is
    ''' refused, or a frame goes unacknowledged after four tries.
    ''' </summary>
    Public Function Parameters_Download() As Boolean
        Dim param_buf(2) As Byte
        Dim dummy_packet(4) As Byte
        Dim send_address As Integer
        Dim packet_no As UInt16 = 0

        First_packet = True
        new_block = True

        Dim current_time As DateTime
        Dim Block_Address As Integer
        Dim Param_address As Integer
        ' Address placed in the header of the closing CRC-and-time packet in place of a parameter
        ' address.
        Dim Dataflash_Base_address As Integer = &H40000
        ' Start address = base + (active_profile - 1) * parameter count * 2. For set 10 with
        ' bootloader 1 and profile 2: &H10000400 + 580 = &H10000644. Dividing by 1024 gives
        ' 262145.56; flooring and multiplying back gives page start &H10000400, so the first page
        ' boundary is &H10000800.
        If frmMain.Parameter_set = 11 Then
            If frmMain.IsNewBootLoader = 1 Then
                ' Using / gives a Double, and Math.Floor drops the fraction so that multiplying by
                ' 1024 rounds the address down to its 1 KB page.
                flash_start_addr = Math.Floor((268445870 / 1024))
                flash_start_addr = flash_start_addr * 1024
                ' Command 4 with the 4 address bytes copied into bytes 2-5 asks the device to
                ' accept data starting at that address.
                send_buffer(0) = 0
                send_buffer(1) = 4
                dummy_packet = BitConverter.GetBytes(268445870)
                Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
            ElseIf frmMain.IsNewBootLoader = 2 Then
                Block_Address = &H10000800
                Param_address = Block_Address
                flash_start_addr = Math.Floor(((Param_address + 9390) / 1024))
                flash_start_addr = flash_start_addr * 1024
                send_buffer(0) = 0
                send_buffer(1) = 4
                dummy_packet = BitConverter.GetBytes(Param_address + 9390)
                Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
            End If
        ElseIf frmMain.Parameter_set = 113 Then
            If frmMain.IsNewBootLoader = 1 Then
                flash_start_addr = Math.Floor((268445900 / 1024))
                flash_start_addr = flash_start_addr * 1024
                send_buffer(0) = 0
                send_buffer(1) = 4
                dummy_packet = BitConverter.GetBytes(268445900)
                Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
            ElseIf frmMain.IsNewBootLoader = 2 Then
                Block_Address = &H10000800
                Param_address = Block_Address
                flash_start_addr = Math.Floor(((Param_address + 9420) / 1024))
                flash_start_addr = flash_start_addr * 1024
                send_buffer(0) = 0
                send_buffer(1) = 4
                dummy_packet = BitConverter.GetBytes(Param_address + 9420)
                Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
            End If
        ElseIf frmMain.Parameter_set = 10 Then
            If frmMain.IsNewBootLoader = 1 Then
                flash_start_addr = Math.Floor((PARAMETER_FLASH_START + (frmMain.active_profile - 1) * 290 * 2) / 1024)
                flash_start_addr = flash_start_addr * 1024
                send_buffer(0) = 0
                send_buffer(1) = 4
                dummy_packet = BitConverter.GetBytes(PARAMETER_FLASH_START + (frmMain.active_profile - 1) * 290 * 2)
                Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
            ElseIf frmMain.IsNewBootLoader = 2 Then
                Block_Address = &H10000800
                Param_address = Block_Address
                flash_start_addr = Math.Floor(((Param_address + (frmMain.active_profile - 1) * 290 * 2) / 1024))
                flash_start_addr = flash_start_addr * 1024
                send_buffer(0) = 0
                send_buffer(1) = 4
                dummy_packet = BitConverter.GetBytes(Param_address + (frmMain.active_profile - 1) * 290 * 2)
                Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
            End If
        ElseIf frmMain.Parameter_set = 103 Then
            If frmMain.IsNewBootLoader = 1 Then
                flash_start_addr = Math.Floor((PARAMETER_FLASH_START + (frmMain.active_profile - 1) * (293) * 2) / 1024)
                flash_start_addr = flash_start_addr * 1024
                send_buffer(0) = 0
                send_buffer(1) = 4
                dummy_packet = BitConverter.GetBytes(PARAMETER_FLASH_START + (frmMain.active_profile - 1) * (293) * 2)
                Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
            ElseIf frmMain.IsNewBootLoader = 2 Then
                Block_Address = &H10000800
                Param_address = Block_Address
                Dim no_of_Profile_params As Integer = (293)
                flash_start_addr = Math.Floor(((Param_address + (frmMain.active_profile - 1) * (no_of_Profile_params) * 2) / 1024))
                flash_start_addr = flash_start_addr * 1024
                send_buffer(0) = 0
                send_buffer(1) = 4
                dummy_packet = BitConverter.GetBytes(Param_address + (frmMain.active_profile - 1) * (no_of_Profile_params) * 2)
                Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
            End If

        ElseIf frmMain.Parameter_set = 101 Then
            flash_start_addr = Math.Floor((PARAMETER_FLASH_START + (frmMain.active_profile - 1) * (295) * 2) / 1024)
            flash_start_addr = flash_start_addr * 1024
            send_buffer(0) = 0
            send_buffer(1) = 4
            dummy_packet = BitConverter.GetBytes(PARAMETER_FLASH_START + (frmMain.active_profile - 1) * (295) * 2)
            Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
        End If

        Try

            ' Stale input is dropped so the 7-byte read below sees only the reply to this command.
            ' The sleeps give the device time to answer before Read runs.
            frmMain.com1.DiscardInBuffer()
            Threading.Thread.Sleep(60)
            frmMain.com1.Write(send_buffer, 0, 7)

        Catch ex As Exception
            Return False
        End Try
        Try
            Threading.Thread.Sleep(50)
            ' The whole 7-byte reply is read, but acceptance depends only on its first two bytes
            ' being &HF.
            frmMain.com1.Read(recv_buffer, 0, 7)
            If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                send_packet_flag = True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        If send_packet_flag Then

            ' Repeats the address formulas used for the command, so the first frame's header
            ' carries the same address the device was just given.
            If frmMain.Parameter_set = 11 Then
                If frmMain.IsNewBootLoader = 1 Then
                    send_address = 268445870
                ElseIf frmMain.IsNewBootLoader = 2 Then
                    send_address = Param_address + 9390
                End If
            ElseIf frmMain.Parameter_set = 113 Then
                If frmMain.IsNewBootLoader = 1 Then
                    send_address = 268445900
                ElseIf frmMain.IsNewBootLoader = 2 Then
                    send_address = Param_address + 9420
                End If
            ElseIf frmMain.Parameter_set = 101 Then
                send_address = PARAMETER_FLASH_START + (frmMain.active_profile - 1) * (295) * 2
            ElseIf frmMain.Parameter_set = 10 Then
                If frmMain.IsNewBootLoader = 2 Then
                    send_address = Param_address + (frmMain.active_profile - 1) * 290 * 2
                ElseIf frmMain.IsNewBootLoader = 1 Then
                    send_address = PARAMETER_FLASH_START + (frmMain.active_profile - 1) * 290 * 2
                Else
                    send_address = PARAMETER_FLASH_START + (frmMain.active_profile - 1) * 290 * 2
                End If
            ElseIf frmMain.Parameter_set = 103 Then
                If frmMain.IsNewBootLoader = 2 Then
                    send_address = Param_address + (frmMain.active_profile - 1) * (293) * 2
                ElseIf frmMain.IsNewBootLoader = 1 Then
                    send_address = PARAMETER_FLASH_START + (frmMain.active_profile - 1) * (293) * 2
                Else
                    send_address = PARAMETER_FLASH_START + (frmMain.active_profile - 1) * (293) * 2
                End If
            End If

            ' The 4 address bytes go into bytes 0-3 of the frame header. Later headers are rebuilt
            ' the same way whenever send_address moves.
            dummy_packet = BitConverter.GetBytes(send_address)
            send_packet(0) = dummy_packet(0)
            send_packet(1) = dummy_packet(1)
            send_packet(2) = dummy_packet(2)
            send_packet(3) = dummy_packet(3)

            packet_byte_counter = 0
            ' Packs one parameter per iteration and flushes a frame whenever 56 bytes are filled
            ' or the next byte would start a new 1 KB page. Bytes still pending when the loop ends
            ' go out as the final short block.
            For i As Integer = 0 To Parameter_array_temp.GetUpperBound(0)
                '*****Send Data
                param_buf = BitConverter.GetBytes(Parameter_array_temp(i, 0))
                ' Only the low two bytes of each Integer are sent, low byte first in BitConverter
                ' order. Any value outside 16 bits loses its upper bytes.
                send_packet(packet_byte_counter + 4) = param_buf(0)
                send_packet(packet_byte_counter + 5) = param_buf(1)
                packet_byte_counter += 2
                ' A full payload is 56 bytes. Together with the 4-byte header it fills exactly the
                ' 60 bytes the CRC covers.
                If packet_byte_counter = 56 Then
                    ' Each flush allows attempts 0-4, but the check at the bottom gives up after
                    ' attempt 3 fails, so a frame is tried four times. An exception from Write
                    ' aborts at once. An exception from Read, such as a timeout, is swallowed and
                    ' counts as one failed attempt.
                    For counter As Integer = 0 To 4
                        Try

                            frmMain.com1.DiscardInBuffer()
                            ' The CRC covers header and payload (bytes 0-59) and is stored low
                            ' byte first in bytes 60-61.
                            crc = GetCRC(send_packet, 60)
                            temp_buf = BitConverter.GetBytes(crc)
                            send_packet(60) = temp_buf(0)
                            send_packet(61) = temp_buf(1)
                            frmMain.com1.Write(send_packet, 0, 62)

                        Catch ex As Exception
                            Return False
                        End Try
                        '*****Check response
                        Try

                            frmMain.com1.DiscardOutBuffer()
                            Threading.Thread.Sleep(50)
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                                ' Only an acknowledged frame moves the address forward. A rejected
                                ' frame is re-sent unchanged with its old header.
                                send_address = send_address + 56
                                ' When 56 bytes land exactly on the page end, flash_start_addr
                                ' moves to the next page so that the boundary test below keeps
                                ' measuring against the right page.
                                If send_address = flash_start_addr + &H400 Then
                                    flash_start_addr += &H400
                                End If
                                dummy_packet = BitConverter.GetBytes(send_address)
                                send_packet(0) = dummy_packet(0)
                                send_packet(1) = dummy_packet(1)
                                send_packet(2) = dummy_packet(2)
                                send_packet(3) = dummy_packet(3)

                                packet_byte_counter = 0
                                ' Refills bytes 4-64 with &HFF, including the CRC slots. A frame
                                ' flushed early at a page end then carries &HFF after its real
                                ' data.
                                For block_counter As Integer = 4 To 64
                                    send_packet(block_counter) = &HFF
                                Next
                                packet_no += 1
                                counter = 0
                                Exit For
                            End If
                        Catch ex As Exception

                        End Try

                        ' Reached after the fourth failed attempt. The function returns False and
                        ' leaves the device with a partial write.
                        If counter = 3 Then
                            Return False
                        End If
                    Next

                ElseIf (send_address + packet_byte_counter) = (flash_start_addr + &H400) Then
                    ' Flushes early when the next byte would fall on the next page. Continuing the
                    ' earlier example: seven full frames take the address from &H10000644 to
                    ' &H100007CC, and after 52 more bytes &H100007CC + 52 equals &H10000800, so a
                    ' frame holding 52 data bytes is sent. Its CRC still covers all 60 bytes.
                    For counter As Integer = 0 To 4
                        Try

                            frmMain.com1.DiscardInBuffer()
                            crc = GetCRC(send_packet, 60)
                            temp_buf = BitConverter.GetBytes(crc)
                            send_packet(60) = temp_buf(0)
                            send_packet(61) = temp_buf(1)
                            frmMain.com1.Write(send_packet, 0, 62)

                        Catch ex As Exception
                            Return False
                        End Try
                        '*****Check response
                        Try

                            frmMain.com1.DiscardOutBuffer()
                            Threading.Thread.Sleep(50)
                            frmMain.com1.Read(recv_buffer, 0, 2)
                            If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                                ' After a page-end flush, writing resumes exactly at the start of
                                ' the next page, which becomes the new send_address.
                                flash_start_addr += &H400

                                send_address = flash_start_addr
                                dummy_packet = BitConverter.GetBytes(send_address)
                                send_packet(0) = dummy_packet(0)
                                send_packet(1) = dummy_packet(1)
                                send_packet(2) = dummy_packet(2)
                                send_packet(3) = dummy_packet(3)
                                packet_byte_counter = 0
                                For block_counter As Integer = 4 To 64
                                    send_packet(block_counter) = &HFF
                                Next
                                packet_no += 1
                                counter = 0
                                Exit For
                            End If
                        Catch ex As Exception

                        End Try

                        If counter = 3 Then
                            Return False
                        End If
                    Next

                End If
                ' Progress is the loop index as a percentage of the table's upper bound, reaching
                ' 100 on the last row.
                pbParameters.Value = (i / Parameter_array_temp.GetUpperBound(0)) * 100

            Next

            '*****Now send the last block
            For i As Integer = 0 To 4
                ' The final block is sized to the leftover payload. For example, 10 pending bytes
                ' give a CRC over 14 bytes placed at bytes 14-15, and 16 bytes are written. With 0
                ' pending bytes the block is just the 4-byte header plus its CRC.
                Try

                    frmMain.com1.DiscardInBuffer()
                    crc = GetCRC(send_packet, (packet_byte_counter + 4))
                    temp_buf = BitConverter.GetBytes(crc)
                    send_packet(packet_byte_counter + 4) = temp_buf(0)
                    send_packet(packet_byte_counter + 5) = temp_buf(1)
                    frmMain.com1.Write(send_packet, 0, packet_byte_counter + 6)

                Catch ex As Exception
                    Return False
                End Try
                '*****Check response
                Try

                    frmMain.com1.DiscardOutBuffer()
                    Threading.Thread.Sleep(50)
                    frmMain.com1.Read(recv_buffer, 0, 2)
                    ' Setting i to 0 has no effect because Exit For follows. Leaving the loop on
                    ' acknowledgement is what lets the closing packet go out.
                    If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                        packet_no += 1
                        i = 0
                        Exit For
                    End If
                Catch ex As Exception

                End Try

                If i = 3 Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
            Next

            '**** Send last packet which is CRC and Time

            dummy_packet = BitConverter.GetBytes(Dataflash_Base_address)
            ' The closing packet reuses send_packet. Bytes 14-59 still hold the leftovers of the
            ' previous frame, and they are covered by its CRC.
            send_packet(0) = dummy_packet(0)
            send_packet(1) = dummy_packet(1)
            send_packet(2) = dummy_packet(2)
            send_packet(3) = dummy_packet(3)


            ' temp_crc is not computed in this method. It carries whatever value the last upload
            ' in this form left, or 0 if none ran.
            temp_buf = BitConverter.GetBytes(temp_crc)
            send_packet(4) = temp_buf(0)
            send_packet(5) = temp_buf(1)

            ' The time is sent one byte per field: seconds, minutes, hours, weekday (0 is Sunday
            ' in .NET), day and month. Taking only the first byte works because each of these
            ' values is below 256.
            current_time = Now
            send_packet(6) = BitConverter.GetBytes(current_time.Second).First
            send_packet(7) = BitConverter.GetBytes(current_time.Minute).First
            send_packet(8) = BitConverter.GetBytes(current_time.Hour).First
            send_packet(9) = BitConverter.GetBytes(CInt(current_time.DayOfWeek)).First
            send_packet(10) = BitConverter.GetBytes(current_time.Day).First
            send_packet(11) = BitConverter.GetBytes(current_time.Month).First
            ' The year needs two bytes, so its low and high bytes go into bytes 12 and 13.
            temp_buf = BitConverter.GetBytes(current_time.Year)
            send_packet(12) = temp_buf(0)
            send_packet(13) = temp_buf(1)

            ' Unlike the earlier loops, this one reads without a sleep, so the reply must arrive
            ' within the port's read timeout. The only successful exit is Return True on
            ' acknowledgement.
            For i As Integer = 0 To 4
                Try

                    frmMain.com1.DiscardInBuffer()
                    crc = GetCRC(send_packet, 60)
                    temp_buf = BitConverter.GetBytes(crc)
                    send_packet(60) = temp_buf(0)
                    send_packet(61) = temp_buf(1)
                    frmMain.com1.Write(send_packet, 0, 62)

                Catch ex As Exception
                    Return False
                End Try
                '*****Check response
                Try

                    frmMain.com1.DiscardOutBuffer()
                    frmMain.com1.Read(recv_buffer, 0, 2)
                    If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                        i = 0
                        Return True
                    End If
                Catch ex As Exception

                End Try

                If i = 3 Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
            Next
        Else
            ' Reported only when the opening command did not set send_packet_flag. Because the
            ' flag is never cleared, this branch does not run after a previous transfer in the
            ' same form has succeeded.
            lbConnect.Text = "Device not found on any port."
            Me.Cursor = Cursors.Default
        End If


        Return True
    End Function
    ''' <summary>
    ''' Reads the selected profile's parameters into Parameter_array_temp. It sends command 3 with
    ''' the start address, then repeatedly requests 62-byte frames and checks each CRC, taking 30
    ''' 16-bit values per good frame until the table is full. For sets 11, 112 and 113 it also reads
    ''' the aux strings. Only when everything succeeds does it copy the values into the matching
    ''' global table and refresh the views.
    ''' </summary>
    Public Function Parameters_Upload() As Boolean
        Dim counter As Integer = 0
        Dim recv_buffer_temp As UInt16
        Dim both_files_found As Boolean = False
        ' This local shadows the class-level temp_buf. It holds the 4 address bytes copied into
        ' the command.
        Dim temp_buf(4) As Byte


        send_buffer(0) = 0
        send_buffer(1) = 3
        ' Uses Device_Parameter_set to build the address. Shown has already copied that value into
        ' Parameter_set, so the later branches agree with it.
        If frmMain.Device_Parameter_set = 11 Then
            If frmMain.IsNewBootLoader = 1 Then
                temp_buf = BitConverter.GetBytes(268445870)
            ElseIf frmMain.IsNewBootLoader = 2 Then
                Dim FlashAddr_PARAMETER_FLASH_START As Integer = &H10000800
                temp_buf = BitConverter.GetBytes(FlashAddr_PARAMETER_FLASH_START + 9390)
            End If
        ElseIf frmMain.Device_Parameter_set = 113 Then
            If frmMain.IsNewBootLoader = 1 Then
                temp_buf = BitConverter.GetBytes(268445900)
            ElseIf frmMain.IsNewBootLoader = 2 Then
                Dim FlashAddr_PARAMETER_FLASH_START As Integer = &H10000800
                temp_buf = BitConverter.GetBytes(FlashAddr_PARAMETER_FLASH_START + 9420)
            End If
        ElseIf frmMain.Device_Parameter_set = 10 Then
            If frmMain.IsNewBootLoader = 2 Then
                Dim FlashAddr_PARAMETER_FLASH_START As Integer = &H10000800
                temp_buf = BitConverter.GetBytes(FlashAddr_PARAMETER_FLASH_START + (frmMain.active_profile - 1) * 290 * 2)
            Else
                temp_buf = BitConverter.GetBytes(PARAMETER_FLASH_START + (frmMain.active_profile - 1) * 290 * 2)
            End If


        ElseIf frmMain.Device_Parameter_set = 103 Then
            Dim no_of_Profile_params As Integer = (293)
            If frmMain.IsNewBootLoader = 2 Then
                Dim FlashAddr_PARAMETER_FLASH_START As Integer = &H10000800
                temp_buf = BitConverter.GetBytes(FlashAddr_PARAMETER_FLASH_START + (frmMain.active_profile - 1) * (no_of_Profile_params) * 2)
            Else
                temp_buf = BitConverter.GetBytes(PARAMETER_FLASH_START + (frmMain.active_profile - 1) * (no_of_Profile_params) * 2)
            End If
        ElseIf frmMain.Device_Parameter_set = 101 Then
            Dim no_of_Profile_params As Integer = (295)
            temp_buf = BitConverter.GetBytes(PARAMETER_FLASH_START + (frmMain.active_profile - 1) * (no_of_Profile_params) * 2)

        End If
        ' Bytes 2-5 of the command receive the address. Bytes 0-1 already hold read command 3.
        Array.Copy(temp_buf, 0, send_buffer, 2, 4)
        Try
            frmMain.com1.DiscardInBuffer()
            Threading.Thread.Sleep(60)
            frmMain.com1.Write(send_buffer, 0, 7)
        Catch ex As Exception
            Return False
        End Try
        Try
            Threading.Thread.Sleep(60)
            frmMain.com1.Read(recv_buffer, 0, 7)
            If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                recv_packet_flag = True
            Else
                Return False

            End If


        Catch ex As Exception
            Return False
        End Try

        If recv_packet_flag Then
            ' The loop runs while counter is below the upper bound, and each good frame adds up to
            ' 30 values. With 290 rows (upper bound 289), nine frames bring counter to 270, and
            ' the tenth fills rows 270-289 and leaves through the Exit While below.
            While counter < Parameter_array_temp.GetUpperBound(0)
                Array.Clear(send_buffer, 0, 7)
                ' &HF, &HF asks the device for the next frame and also acknowledges the previous
                ' one.
                send_buffer(0) = &HF
                send_buffer(1) = &HF
                Try
                    frmMain.com1.DiscardInBuffer()
                    Threading.Thread.Sleep(50)
                    frmMain.com1.Write(send_buffer, 0, 2)

                    For counter2 As Integer = 0 To 4

                        frmMain.com1.DiscardOutBuffer()
                        Threading.Thread.Sleep(60)
                        ' The received frame has no address header. All 60 bytes before the CRC
                        ' are data.
                        frmMain.com1.Read(recv_packet, 0, 62)
                        crc = GetCRC(recv_packet, 60)
                        temp_crc = BitConverter.ToUInt16(recv_packet, 60)

                        ' A frame is used only when the CRC computed over bytes 0-59 equals the
                        ' little-endian value in bytes 60-61.
                        If crc = temp_crc Then
                            ' Bytes 0-59 give 30 two-byte values in BitConverter order, each
                            ' stored into column 0 of successive rows.
                            For i As Integer = 0 To 58 Step 2
                                recv_buffer_temp = BitConverter.ToUInt16(recv_packet, i)
                                ' 65535 (&HFFFF) anywhere in the data is taken to mean the device
                                ' holds no parameters, and the whole read is abandoned with False.
                                If recv_buffer_temp <> 65535 Then
                                    Parameter_array_temp(counter, 0) = recv_buffer_temp

                                    counter += 1
                                    ' The table is complete once counter passes the upper bound.
                                    ' Any remaining values in the frame are ignored, and
                                    ' both_files_found becomes True.
                                    If counter > Parameter_array_temp.GetUpperBound(0) Then
                                        pbParameters.Value = 100
                                        both_files_found = True
                                        Exit While
                                    End If
                                Else
                                    MsgBox("Device does not contain any parameters.", MsgBoxStyle.Information)
                                    both_files_found = False
                                    Return False
                                End If
                            Next
                            Exit For
                        Else
                            ' A bad CRC triggers a resend request. On the fourth bad frame, when
                            ' counter2 reaches 3, the read fails.
                            If counter2 = 3 Then
                                Return False
                            End If

                            ' &HF, 0 asks the device to repeat the frame instead of sending the
                            ' next one.
                            Array.Clear(send_buffer, 0, 7)
                            send_buffer(0) = &HF
                            send_buffer(1) = 0
                            frmMain.com1.DiscardInBuffer()
                            Threading.Thread.Sleep(50)
                            frmMain.com1.Write(send_buffer, 0, 2)

                        End If


                    Next

                Catch ex As Exception
                    ' Unlike the download loops, any exception here, including a read timeout,
                    ' ends the whole upload with False.
                    Me.Cursor = Cursors.Default
                    Return False
                End Try
                pbParameters.Value = (counter / Parameter_array_temp.GetUpperBound(0)) * 100
                Me.Refresh()
            End While
            '****Send the Acknowledgement after receiving all the parameters
            send_buffer(0) = 0
            ' 0, 0 tells the device the read is complete. The 2-byte reply is read but not
            ' checked, so only an exception here fails the upload.
            send_buffer(1) = 0
            Try
                frmMain.com1.DiscardInBuffer()
                Threading.Thread.Sleep(50)
                frmMain.com1.Write(send_buffer, 0, 2)

            Catch ex As Exception
                Return False
            End Try
            Try
                frmMain.com1.DiscardOutBuffer()
                Threading.Thread.Sleep(50)
                frmMain.com1.Read(recv_buffer, 0, 2)
            Catch ex As Exception
                Return False
            End Try
        End If

        ' VB's And evaluates both operands, so Aux_Strings_Upload runs for these sets whatever the
        ' left side holds, and its result is combined with it.
        If frmMain.Parameter_set = 11 Or frmMain.Parameter_set = 112 Or frmMain.Parameter_set = 113 Then
            both_files_found = both_files_found And Aux_Strings_Upload()
        End If
        ' The global tables are changed only when every step succeeded, so a failed read leaves
        ' them as they were. Sets 10 and 102 share Parameter_array, and 11 and 112 share
        ' Parameter_array_1_1.
        If both_files_found Then
            If frmMain.Parameter_set = 10 Or frmMain.Parameter_set = 102 Then
                For i As Integer = 0 To Parameter_array_temp.GetUpperBound(0)
                    Parameter_array(i, 0) = Parameter_array_temp(i, 0)
                Next
            ElseIf frmMain.Parameter_set = 103 Then
                For i As Integer = 0 To Parameter_array_temp.GetUpperBound(0)
                    Parameter_array_103(i, 0) = Parameter_array_temp(i, 0)
                Next
            ElseIf frmMain.Parameter_set = 101 Then
                For i As Integer = 0 To Parameter_array_temp.GetUpperBound(0)
                    Parameter_array_1_01(i, 0) = Parameter_array_temp(i, 0)
                Next
            ElseIf frmMain.Parameter_set = 11 Or frmMain.Parameter_set = 112 Then
                For i As Integer = 0 To Parameter_array_temp.GetUpperBound(0)
                    Parameter_array_1_1(i, 0) = Parameter_array_temp(i, 0)
                Next
            ElseIf frmMain.Parameter_set = 113 Then
                For i As Integer = 0 To Parameter_array_temp.GetUpperBound(0)
                    ParameterArray_GC1211_R5_GC1212_R3(i, 0) = Parameter_array_temp(i, 0)
                Next
            End If

            ' These calls run only after the copy-back, so they see the values just read from the
            ' device.
            InitialiseDataTable()
            GenerateDataTable(False, "")

            frmMain.InitialiseControlsFromFile()
        End If

        Return both_files_found

    End Function

    ''' <summary>
    ''' Runs the transfer chosen in Shown with a wait cursor. Whatever the outcome, it shows a
    ''' message, turns polling back on, and closes the form.
    ''' </summary>
    Private Sub btDnUpld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDnUpld.Click
        Me.Cursor = Cursors.WaitCursor
        If frmMain.f_download_parameters Then
            lbConnect.Text = "Writing configuration to the device."
            Me.Refresh()
            If Parameters_Download() Then
                ' Aux strings are written only after the parameter write succeeds. A failed
                ' parameter write stops before touching the strings.
                If Aux_Strings_Download() Then
                    MsgBox("Successfully written the configuration to the device.", MsgBoxStyle.Information)
                Else

                    MsgBox("Unable to write the configuration to the device. Try writing again.", MsgBoxStyle.Exclamation)
                    frmMain.f_do_polling = True
                    Me.Close()
                End If
                frmMain.f_do_polling = True
                Me.Close()
            Else
                MsgBox("Unable to write the configuration to the device. Please try again.", MsgBoxStyle.Exclamation)
                frmMain.f_do_polling = True
                Me.Close()
            End If
        ElseIf frmMain.f_upload_parameters Then
            lbConnect.Text = "Reading configuration from the device."
            ' Parameters_Upload already includes the aux-string read where the set needs it, so a
            ' single call covers the whole read.
            If Parameters_Upload() Then
                MsgBox("Successfully read the configuration from the device.", MsgBoxStyle.Information)
                frmMain.f_do_polling = True
                Me.Close()
            Else
                MsgBox("Unable to read the configuration from the device. Please try again.", MsgBoxStyle.Exclamation)
                frmMain.f_do_polling = True
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends command 6, then writes one 62-byte block holding the PC time. It returns True only
    ''' when the device acknowledges that block.
    ''' </summary>
    Public Function UpadateDataTime() As Boolean
        Dim command_sent As Boolean = False
        Dim current_time As DateTime
        Dim year_bytes(2) As Byte

        ' Only bytes 0-1 are set. Bytes 2-6 keep whatever the previous command left in
        ' send_buffer.
        send_buffer(0) = &H0
        send_buffer(1) = &H6
        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(send_buffer, 0, 7)

        Catch ex As Exception
            Return False
        End Try
        Try
            Threading.Thread.Sleep(50)
            frmMain.com1.Read(recv_buffer, 0, 7)
            If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                command_sent = True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

        ' Clearing the block before filling it means the CRC over bytes 0-59 always covers the
        ' same zero padding after the 8 time bytes.
        Array.Clear(send_block, 0, send_block.Length)

        If command_sent = True Then
            current_time = Now
            ' The time fields occupy bytes 0-7 in the same order as in the closing packets, but
            ' with no address header in front.
            send_block(0) = BitConverter.GetBytes(current_time.Second).First
            send_block(1) = BitConverter.GetBytes(current_time.Minute).First
            send_block(2) = BitConverter.GetBytes(current_time.Hour).First
            send_block(3) = BitConverter.GetBytes(CInt(current_time.DayOfWeek)).First
            send_block(4) = BitConverter.GetBytes(current_time.Day).First
            send_block(5) = BitConverter.GetBytes(current_time.Month).First
            year_bytes = BitConverter.GetBytes(current_time.Year)
            send_block(6) = year_bytes(0)
            send_block(7) = year_bytes(1)
        End If

        ' Allows up to four attempts. Here an exception from Read ends the method with False
        ' instead of retrying, unlike the data-frame loops.
        For counter As Integer = 0 To 4
            Try
                frmMain.com1.DiscardInBuffer()
                crc = GetCRC(send_block, 60)
                temp_buf = BitConverter.GetBytes(crc)
                send_block(60) = temp_buf(0)
                send_block(61) = temp_buf(1)

                frmMain.com1.Write(send_block, 0, 62)
            Catch ex As Exception
                Return False
            End Try
            '*****Check response
            Try
                frmMain.com1.DiscardOutBuffer()
                frmMain.com1.Read(recv_buffer, 0, 2)

                If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                    counter = 0
                    Return True
                End If
            Catch ex As Exception
                Return False
            End Try
            If counter = 3 Then
                Return False
            End If
        Next

        Return True
    End Function
    ''' <summary>
    ''' Writes the aux text strings, 20 bytes each, following the same frame, page and
    ''' closing-packet scheme as Parameters_Download but with one byte per character. It first sets
    ''' AUX_STRINGS_PER_PROFILE for the current set, and returns True only when the closing packet
    ''' is acknowledged.
    ''' </summary>
    Public Function Aux_Strings_Download() As Boolean
        Dim send_address As Integer

        Dim dummy_packet(4) As Byte
        Dim packet_no As UInt16 = 0



        First_packet = True
        new_block = True


        Dim current_time As DateTime
        Dim Dataflash_Base_address As Integer = &H40000

        ' Set 12 uses 9 strings at AUX_STRING_FLASH_START_12. Set 14 uses 9 and set 15 uses 6,
        ' both at AUX_STRING_FLASH_START. Every other set uses 10 strings placed at offset 15 * 10
        ' * 20 = 3000 bytes from AUX_STRING_FLASH_START.
        If frmMain.Parameter_set = 12 Then
            AUX_STRINGS_PER_PROFILE = 9
            ' The (0) term puts these strings at offset zero from their base, so the address is
            ' the base itself and already lies on a 1 KB page.
            flash_start_addr = Math.Floor((AUX_STRING_FLASH_START_12 + (0) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH) / 1024)
            flash_start_addr = flash_start_addr * 1024
            send_buffer(0) = 0
            send_buffer(1) = 4
            dummy_packet = BitConverter.GetBytes(AUX_STRING_FLASH_START_12 + (0) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH)
            Array.Copy(dummy_packet, 0, send_buffer, 2, 4)

        ElseIf frmMain.Parameter_set = 14 Or frmMain.Parameter_set = 15 Then
            AUX_STRINGS_PER_PROFILE = If(frmMain.Parameter_set = 14, 9, 6)
            flash_start_addr = Math.Floor((AUX_STRING_FLASH_START + (0) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH) / 1024)
            flash_start_addr = flash_start_addr * 1024
            send_buffer(0) = 0
            send_buffer(1) = 4
            dummy_packet = BitConverter.GetBytes(AUX_STRING_FLASH_START + (0) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH)
            Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
        Else
            AUX_STRINGS_PER_PROFILE = 10
            ' For the default case the start is &H10003000 + 3000 = &H10003BB8. Flooring to 1 KB
            ' gives &H10003800, so the page ends at &H10003C00, only 72 bytes away.
            flash_start_addr = Math.Floor((AUX_STRING_FLASH_START + (15) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH) / 1024)
            flash_start_addr = flash_start_addr * 1024
            send_buffer(0) = 0
            send_buffer(1) = 4
            dummy_packet = BitConverter.GetBytes(AUX_STRING_FLASH_START + (15) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH)
            Array.Copy(dummy_packet, 0, send_buffer, 2, 4)
        End If

        ' No delay precedes this write, unlike Parameters_Download, and the reply is read after 50
        ' ms.
        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(send_buffer, 0, 7)

        Catch ex As Exception
            Return False
        End Try
        Try
            Threading.Thread.Sleep(50)
            frmMain.com1.Read(recv_buffer, 0, 7)
            If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then

                send_packet_flag = True
            Else

                Return False
            End If
        Catch ex As Exception

            Return False
        End Try
        If send_packet_flag Then
            If frmMain.Parameter_set = 12 Then
                send_address = AUX_STRING_FLASH_START_12 + (0) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH
            ElseIf frmMain.Parameter_set = 14 Or frmMain.Parameter_set = 15 Then
                send_address = AUX_STRING_FLASH_START + (0) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH
            Else
                send_address = AUX_STRING_FLASH_START + (15) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH
            End If
            dummy_packet = BitConverter.GetBytes(send_address)
            send_packet(0) = dummy_packet(0)
            send_packet(1) = dummy_packet(1)
            send_packet(2) = dummy_packet(2)
            send_packet(3) = dummy_packet(3)
            packet_byte_counter = 0
            ' Sends exactly 20 characters from each string, flushing frames at 56 bytes or at the
            ' page end. In the default case, 200 bytes go out as 56, then 16 up to &H10003C00,
            ' then 56 and 56, leaving 16 for the final block.
            For i As Integer = 0 To AUX_STRINGS_PER_PROFILE - 1
                For j As Integer = 0 To 19
                    ' Each Aux_Inputs_Strings entry must hold at least 20 characters. ElementAt
                    ' throws otherwise, and that exception is not caught in this method. Asc
                    ' converts each character to its code, which is stored as one byte.
                    send_packet(packet_byte_counter + 4) = Asc(Aux_Inputs_Strings(i).ToString.ElementAt(j))
                    packet_byte_counter += 1
                    ' Bytes advance one at a time here, so the page-end test below can match at
                    ' any address, odd or even.
                    If packet_byte_counter = 56 Then
                        For counter As Integer = 0 To 4
                            Try
                                frmMain.com1.DiscardInBuffer()
                                crc = GetCRC(send_packet, 60)
                                temp_buf = BitConverter.GetBytes(crc)
                                send_packet(60) = temp_buf(0)
                                send_packet(61) = temp_buf(1)
                                frmMain.com1.Write(send_packet, 0, 62)
                            Catch ex As Exception
                                Return False
                            End Try
                            '*****Check response
                            Try
                                frmMain.com1.DiscardOutBuffer()
                                Threading.Thread.Sleep(50)
                                frmMain.com1.Read(recv_buffer, 0, 2)

                                If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then

                                    send_address = send_address + 56
                                    If send_address = flash_start_addr + &H400 Then
                                        flash_start_addr += &H400
                                    End If

                                    dummy_packet = BitConverter.GetBytes(send_address)
                                    send_packet(0) = dummy_packet(0)
                                    send_packet(1) = dummy_packet(1)
                                    send_packet(2) = dummy_packet(2)
                                    send_packet(3) = dummy_packet(3)

                                    packet_byte_counter = 0
                                    For block_counter As Integer = 4 To 64
                                        send_packet(block_counter) = &HFF
                                    Next
                                    packet_no += 1
                                    counter = 0
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                            If counter = 3 Then
                                Return False
                            End If
                        Next


                    ElseIf (send_address + packet_byte_counter) = (flash_start_addr + &H400) Then

                        ' Same page-end flush as in Parameters_Download. In the default case it
                        ' fires after the first full frame, when &H10003BF0 plus 16 bytes reaches
                        ' &H10003C00.
                        For counter As Integer = 0 To 4
                            Try

                                frmMain.com1.DiscardInBuffer()
                                crc = GetCRC(send_packet, 60)
                                temp_buf = BitConverter.GetBytes(crc)
                                send_packet(60) = temp_buf(0)
                                send_packet(61) = temp_buf(1)
                                frmMain.com1.Write(send_packet, 0, 62)

                            Catch ex As Exception
                                Return False
                            End Try
                            '*****Check response
                            Try

                                frmMain.com1.DiscardOutBuffer()
                                Threading.Thread.Sleep(50)
                                frmMain.com1.Read(recv_buffer, 0, 2)
                                If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                                    flash_start_addr += &H400
                                    send_address = flash_start_addr
                                    dummy_packet = BitConverter.GetBytes(send_address)
                                    send_packet(0) = dummy_packet(0)
                                    send_packet(1) = dummy_packet(1)
                                    send_packet(2) = dummy_packet(2)
                                    send_packet(3) = dummy_packet(3)
                                    packet_byte_counter = 0
                                    For block_counter As Integer = 4 To 64
                                        send_packet(block_counter) = &HFF
                                    Next
                                    packet_no += 1
                                    counter = 0
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                            If counter = 3 Then
                                Return False
                            End If
                        Next
                    End If
                Next
            Next

            '*****Now send the last block
            For i As Integer = 0 To 4
                ' The leftover characters are sent with the CRC placed directly after them. In the
                ' default case, 16 characters give a 22-byte block.
                Try
                    frmMain.com1.DiscardInBuffer()
                    crc = GetCRC(send_packet, (packet_byte_counter + 4))
                    temp_buf = BitConverter.GetBytes(crc)
                    send_packet(packet_byte_counter + 4) = temp_buf(0)
                    send_packet(packet_byte_counter + 5) = temp_buf(1)
                    frmMain.com1.Write(send_packet, 0, packet_byte_counter + 6)

                Catch ex As Exception
                    Return False
                End Try
                '*****Check response
                Try
                    frmMain.com1.DiscardOutBuffer()
                    Threading.Thread.Sleep(50)
                    frmMain.com1.Read(recv_buffer, 0, 2)
                    If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                        packet_no += 1
                        i = 0
                        Exit For
                    End If
                Catch ex As Exception

                End Try

                If i = 3 Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
            Next

            '**** Send last packet which is CRC and Time

            dummy_packet = BitConverter.GetBytes(Dataflash_Base_address)
            ' The closing packet matches the one in Parameters_Download: the
            ' Dataflash_Base_address header, temp_crc in bytes 4-5, the PC time in bytes 6-13, and
            ' leftovers from the last frame in the rest.
            send_packet(0) = dummy_packet(0)
            send_packet(1) = dummy_packet(1)
            send_packet(2) = dummy_packet(2)
            send_packet(3) = dummy_packet(3)


            temp_buf = BitConverter.GetBytes(temp_crc)
            send_packet(4) = temp_buf(0)
            send_packet(5) = temp_buf(1)

            current_time = Now
            send_packet(6) = BitConverter.GetBytes(current_time.Second).First
            send_packet(7) = BitConverter.GetBytes(current_time.Minute).First
            send_packet(8) = BitConverter.GetBytes(current_time.Hour).First
            send_packet(9) = BitConverter.GetBytes(CInt(current_time.DayOfWeek)).First
            send_packet(10) = BitConverter.GetBytes(current_time.Day).First
            send_packet(11) = BitConverter.GetBytes(current_time.Month).First
            temp_buf = BitConverter.GetBytes(current_time.Year)
            send_packet(12) = temp_buf(0)
            send_packet(13) = temp_buf(1)

            ' As in the parameter closing loop, the reply is read without a sleep, and
            ' acknowledgement is the only path to True.
            For i As Integer = 0 To 4
                Try

                    frmMain.com1.DiscardInBuffer()
                    crc = GetCRC(send_packet, 60)
                    temp_buf = BitConverter.GetBytes(crc)
                    send_packet(60) = temp_buf(0)
                    send_packet(61) = temp_buf(1)
                    frmMain.com1.Write(send_packet, 0, 62)

                Catch ex As Exception
                    Return False
                End Try
                '*****Check response
                Try

                    frmMain.com1.DiscardOutBuffer()
                    frmMain.com1.Read(recv_buffer, 0, 2)

                    If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                        i = 0
                        Return True
                    End If
                Catch ex As Exception

                End Try

                If i = 3 Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
            Next


        End If

        Return False

    End Function

    ''' <summary>
    ''' Reads AUX_STRINGS_PER_PROFILE strings of 20 characters from flash into Aux_Inputs_Strings,
    ''' overwriting them character by character. It uses the same request, CRC and resend protocol
    ''' as Parameters_Upload. When called from Parameters_Upload, Parameter_set is 11, 112 or 113,
    ''' so the final Else branch applies: 10 strings at offset 3000 bytes.
    ''' </summary>
    Public Function Aux_Strings_Upload() As Boolean
        Dim counter As Integer = 0
        Dim Aux_Str_Count As Integer = 0
        Dim temp_buf(4) As Byte
        Dim Aux_End_Address As Integer
        send_buffer(0) = 0
        send_buffer(1) = 3
        ' The branches choose the same string counts and addresses as Aux_Strings_Download, so a
        ' read returns what a write with the same set stored.
        If frmMain.Parameter_set = 12 Then
            AUX_STRINGS_PER_PROFILE = 9
            temp_buf = BitConverter.GetBytes(AUX_STRING_FLASH_START_12 + (0) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH)
        ElseIf frmMain.Parameter_set = 14 Then
            AUX_STRINGS_PER_PROFILE = 9
            temp_buf = BitConverter.GetBytes(AUX_STRING_FLASH_START + (0) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH)
        ElseIf frmMain.Parameter_set = 15 Then
            AUX_STRINGS_PER_PROFILE = 6
            temp_buf = BitConverter.GetBytes(AUX_STRING_FLASH_START + (0) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH)
        Else
            AUX_STRINGS_PER_PROFILE = 10
            temp_buf = BitConverter.GetBytes(AUX_STRING_FLASH_START + (15) * AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH)
        End If
        Array.Copy(temp_buf, 0, send_buffer, 2, 4)
        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(send_buffer, 0, 7)
        Catch ex As Exception
            Return False
        End Try
        Try

            ' There is no sleep before this read, so the 7-byte reply depends on the port's read
            ' timeout.
            frmMain.com1.Read(recv_buffer, 0, 7)

            If (recv_buffer(0) = &HF And recv_buffer(1) = &HF) Then
                recv_packet_flag = True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

        If recv_packet_flag Then
            ' The total byte count is strings times 20. For example, 10 strings take 200 bytes,
            ' read as frames of 60, 60, 60 and then 20 used bytes; 6 strings take exactly two
            ' frames.
            While counter < (AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH)
                Array.Clear(send_buffer, 0, 7)
                send_buffer(0) = &HF
                send_buffer(1) = &HF
                Try
                    frmMain.com1.DiscardInBuffer()

                    frmMain.com1.Write(send_buffer, 0, 2)
                    For counter2 As Integer = 0 To 4

                        frmMain.com1.DiscardOutBuffer()
                        Threading.Thread.Sleep(50)
                        ' Same frame format as in Parameters_Upload: 60 data bytes, then a CRC at
                        ' bytes 60-61.
                        frmMain.com1.Read(recv_packet, 0, 62)
                        crc = GetCRC(recv_packet, 60)
                        temp_crc = BitConverter.ToUInt16(recv_packet, 60)
                        If crc = temp_crc Then
                            For i As Integer = 0 To 59
                                ' Byte position maps to string counter \ 20 and character counter
                                ' mod 20 (AUX_STRINGS_LENGTH); counter 47 gives string 2, character 7.
                                Aux_Str_Count = Math.Floor((counter / AUX_STRINGS_LENGTH))
                                Aux_End_Address = counter - (Aux_Str_Count * AUX_STRINGS_LENGTH)
                                ' Remove followed by Insert replaces one character in place,
                                ' keeping the string's length. A string shorter than the position
                                ' throws, and the outer Catch turns that into False.
                                Aux_Inputs_Strings(Aux_Str_Count) = Aux_Inputs_Strings(Aux_Str_Count).ToString.Remove(Aux_End_Address, 1)
                                ' ChrW maps the byte value directly to a character code, so
                                ' characters 0-127 come back unchanged from the Asc used when
                                ' writing.
                                Aux_Inputs_Strings(Aux_Str_Count) = Aux_Inputs_Strings(Aux_Str_Count).ToString.Insert(Aux_End_Address, ChrW(recv_packet(i)))

                                counter += 1
                                ' Stops partway through a frame once all strings are filled. The
                                ' rest of that frame's data is ignored.
                                If counter >= (AUX_STRINGS_PER_PROFILE * AUX_STRINGS_LENGTH) Then
                                    Exit For
                                End If
                            Next

                            Exit For
                        Else
                            ' As in Parameters_Upload, the fourth bad CRC ends the read with
                            ' False, and earlier failures send &HF, 0 to request a resend.
                            If counter2 = 3 Then
                                Return False
                            End If

                            Array.Clear(send_buffer, 0, 7)
                            send_buffer(0) = &HF
                            send_buffer(1) = 0
                            frmMain.com1.DiscardInBuffer()

                            frmMain.com1.Write(send_buffer, 0, 2)

                        End If


                    Next

                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    Return False
                End Try


            End While
            '****Send the Acknowledgement after receiving all the parameters
            send_buffer(0) = 0
            ' 0, 0 ends the read. The reply is read but not checked.
            send_buffer(1) = 0
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(send_buffer, 0, 2)
            Catch ex As Exception
                Return False
            End Try
            Try
                frmMain.com1.DiscardOutBuffer()
                frmMain.com1.Read(recv_buffer, 0, 2)
            Catch ex As Exception
                Return False
            End Try
        End If
        ' Also reached without reading anything if recv_packet_flag is False. The opening
        ' command's checks normally return False before that could happen.
        Return True
    End Function
End Class
