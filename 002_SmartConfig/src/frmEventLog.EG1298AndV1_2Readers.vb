' Reads the event log from a device over the serial port frmMain.com1, decodes the packed records
' and shows them newest first in DataGridView1. Both functions run the same exchange. A request
' returns latestEventId, a start command carries externalEepromEventLogAddress, 28 pages of 60
' data bytes plus a CRC are read and each is acknowledged with 0x0F 0x0F, and a closing 0x00 0x00
' command ends the read before the grid is filled. Records sit in 16-byte slots, of which the
' first 10 bytes are used, and slots straddle page boundaries, so the decoder carries an offset
' and a partial record from one page to the next. Both functions share the form-level fields
' latestEventId, totalEvents, currentEvent and Event_array, and differ only in the table that
' turns an event id into text.
Partial Public Class frmEventLog
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Returns True once the log is read and shown. Any failed write, bad reply header or exception
    ''' returns False. Event descriptions come from M_EG1298_R1.Event_descrition_1_7.
    ''' </summary>
    Public Function Read_Event_Log_EG_1298() As Boolean
        ' rcv_bytes1 holds one page. residue_byte_array collects the 10 data bytes of a record
        ' that is split across two pages.
        Dim send_bytes(9), rcv_bytes(7), rcv_bytes1(64), temp_byte_array(4) As Byte
        Dim read_crc16, calculated_CRC16 As UInt16
        Dim DataTable1 As New DataTable
        Dim seconds, year, day, month As UInt32
        Dim month16, day16, hrs16, minutes16, seconds16, year16 As UInt16
        Dim events_seperator_command As Integer = 0
        Dim events_per_page As Integer = 0
        ' residual_date is the number of data bytes of a split record that the next page still has
        ' to supply; 0 means nothing is carried.
        Dim residual_date As Integer = 0
        Dim a As Integer = 0
        Dim b As Integer = 0
        Dim filled_byte As Integer = 0
        Dim remaining_byte As Integer = 0
        ' remaining_position is the offset in the current page where the first whole slot starts.
        Dim remaining_position As Integer = 0
        Dim residue_byte_count As Integer = 0
        Dim residue_byte_array(10) As Byte

        Try
            DataTable1.Clear()
            ' The first request is 0x00 0x0C. Write sends 7 bytes, so bytes 2 to 6 go out as the
            ' zeros send_bytes still holds.
            send_bytes(0) = &H0
            send_bytes(1) = &HC

            Try
                ' Stale input is dropped so that the 7-byte Read below sees only this reply.
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(send_bytes, 0, 7)
            Catch ex As Exception
                Return False
            End Try
            Try
                frmMain.com1.Read(rcv_bytes, 0, 7)
                ' The reply must begin with 0x0F 0x0F. Its byte 3 becomes latestEventId, which
                ' later sets the row where the display starts.
                If ((rcv_bytes(0) = &HF) And (rcv_bytes(1) = &HF)) Then
                    events_seperator_command = rcv_bytes(2)
                    latestEventId = rcv_bytes(3)
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try

            send_bytes(0) = &HF
            send_bytes(1) = &HF
            ' The start command is 0x0F 0x0F followed by the bytes of
            ' externalEepromEventLogAddress in BitConverter's order, copied in from index 2.
            temp_byte_array = BitConverter.GetBytes(externalEepromEventLogAddress)
            System.Array.Copy(temp_byte_array, 0, send_bytes, 2, temp_byte_array.Length)
            ' totalEvents fixes the ring size at 100 for the display walk at the end.
            totalEvents = 100
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(send_bytes, 0, 7)
            Catch ex As Exception
                Return False
            End Try
            ' currentEvent now counts decoded records. Each non-empty slot takes the next
            ' Event_array entry in read order, not the entry of its slot number.
            currentEvent = 0
            While currentEvent < 100
                ' 28 pages of 60 bytes give 1680 bytes, which is 105 slots of 16 bytes. The slot
                ' layout repeats every 4 pages (240 bytes, 15 slots).
                For events_per_page = 0 To 27
                    frmMain.com1.DiscardOutBuffer()
                    System.Threading.Thread.Sleep(50)
                    ' SerialPort.Read can return fewer than 62 bytes, so it is called until the
                    ' whole page is in. The 50 ms pause gives the device time to send the page.
                    ReadWholePage(rcv_bytes1)
                    ' read_crc16 is computed here over bytes 0 to 59, and calculated_CRC16 is the
                    ' little-endian value sent in bytes 60 and 61. A page that fails the check is
                    ' skipped, though the slot offset still moves on, and it is still acknowledged below.
                    read_crc16 = MyFunctions.GetCRC(rcv_bytes1, 60)

                    calculated_CRC16 = BitConverter.ToUInt16(rcv_bytes1, 60)
                    If (read_crc16 = calculated_CRC16) Then
                        ' A record split at the end of the previous page is finished here. Its
                        ' first 10 - residual_date bytes are already in residue_byte_array, and
                        ' the first residual_date bytes of this page fill the rest. Example: 8
                        ' bytes carried give residual_date = 2, so bytes 0 and 1 land in positions
                        ' 8 and 9.
                        If (residual_date > 0) Then
                            For c = 0 To (residual_date - 1)
                                residue_byte_array(10 - residual_date + c) = rcv_bytes1(c)
                            Next
                            ' As for a whole slot, a first byte of 0xFF is an empty slot and takes no entry.
                            If (residue_byte_array(0) <> &HFF) Then
                                Event_array(currentEvent).Event_id = residue_byte_array(0)
                                Event_array(currentEvent).Event_Type = residue_byte_array(1)
                                ' Each record is an id byte, a type byte, a 4-byte seconds count
                                ' and a 4-byte engine count, all read with BitConverter.
                                seconds = BitConverter.ToUInt32(residue_byte_array, 2)

                                ' The seconds count is split into whole days and time of day. The
                                ' days are then split into 1461-day blocks of four years, each
                                ' starting with a leap year, so year16 starts at 2000 plus 4 per
                                ' block.
                                day = seconds \ 86400
                                Dim day_seconds As UInt32 = seconds Mod 86400
                                hrs16 = day_seconds \ 3600
                                Dim hour_seconds As UInt32 = day_seconds Mod 3600
                                minutes16 = hour_seconds \ 60
                                seconds16 = hour_seconds Mod 60
                                year16 = ((day \ 1461) * 4) + 2000
                                day = day Mod 1461
                                ' Day 59 of a block is 29 February of its leap year, after 31
                                ' January days and 28 more February days. Example: seconds =
                                ' 5,097,600 gives day 59 and 00:00:00, which is 29 February 2000.
                                If day = 59 Then
                                    day16 = 29
                                    month16 = 2
                                Else
                                    ' Past that day, one day is removed so the rest of the block
                                    ' counts as four 365-day years. Example: day 400 becomes 399,
                                    ' which gives year 2001 and day 34 of that year before the
                                    ' month walk.
                                    If day > 59 Then
                                        day = day - 1
                                    End If
                                    year = day \ 365
                                    year16 = year16 + year
                                    day = day - (year * 365)
                                    ' The month walk subtracts ULY(month) until the remaining day
                                    ' is below it. That month is the result, and day16 is the
                                    ' remainder made 1-based.
                                    For month = 1 To 12
                                        If (day < ULY(month)) Then
                                            month16 = month
                                            Exit For
                                        Else
                                            day = day - (ULY(month))
                                        End If
                                    Next
                                    day16 = day + 1
                                End If
                                ' New DateTime throws on an impossible field, and the outer Catch
                                ' turns that into a False return.
                                Event_array(currentEvent).Event_time = New DateTime(year16, month16, day16, hrs16, minutes16, seconds16)
                                ' Engine_Hours keeps the raw count as a Single. The display later
                                ' splits it by 60.
                                Event_array(currentEvent).Engine_Hours = CSng(BitConverter.ToUInt32(residue_byte_array, 6))
                                If currentEvent <= 99 Then
                                    currentEvent += 1
                                End If
                                If currentEvent > totalEvents Then
                                    Exit While
                                End If
                            End If
                            ' The rest of the split slot in this page is its residual_date
                            ' remaining data bytes plus 6 unused bytes, so whole slots start at 6
                            ' + residual_date. Example: residual_date = 2 gives 8.
                            remaining_position = 6 + residual_date
                            residual_date = 0
                        End If
                        ' filled_byte is the number of whole 16-byte slots from remaining_position
                        ' to byte 60, and remaining_byte is the tail left over.
                        filled_byte = (60 - remaining_position) \ 16
                        remaining_byte = (60 - remaining_position) Mod 16

                        ' A tail of more than 10 bytes holds all 10 data bytes of one more record,
                        ' so that record is decoded here as a whole slot. Only its unused bytes
                        ' spill into the next page. Example: position 0 gives 3 slots and a
                        ' 12-byte tail, so 4 records are read at 0, 16, 32 and 48.
                        If remaining_byte > 10 Then
                            filled_byte = filled_byte + 1
                            residue_byte_count = 0
                        End If

                        For a = 0 To filled_byte - 1
                            ' A first byte of 0xFF marks an empty slot. It is skipped and takes no
                            ' Event_array entry.
                            If (rcv_bytes1(16 * a + remaining_position) <> &HFF) Then
                                Event_array(currentEvent).Event_id = rcv_bytes1(16 * a + remaining_position)
                                Event_array(currentEvent).Event_Type = rcv_bytes1(16 * a + 1 + remaining_position)
                                seconds = BitConverter.ToUInt32(rcv_bytes1, (16 * a + 2 + remaining_position))

                                day = seconds \ 86400
                                Dim day_seconds As UInt32 = seconds Mod 86400
                                hrs16 = day_seconds \ 3600
                                Dim hour_seconds As UInt32 = day_seconds Mod 3600
                                minutes16 = hour_seconds \ 60
                                seconds16 = hour_seconds Mod 60
                                year16 = ((day \ 1461) * 4) + 2000
                                day = day Mod 1461
                                If day = 59 Then
                                    day16 = 29
                                    month16 = 2
                                Else
                                    If day > 59 Then
                                        day = day - 1
                                    End If
                                    year = day \ 365
                                    year16 = year16 + year
                                    day = day - (year * 365)
                                    For month = 1 To 12
                                        If (day < ULY(month)) Then
                                            month16 = month
                                            Exit For
                                        Else
                                            day = day - (ULY(month))
                                        End If
                                    Next
                                    day16 = day + 1
                                End If
                                Event_array(currentEvent).Event_time = New DateTime(year16, month16, day16, hrs16, minutes16, seconds16)
                                Event_array(currentEvent).Engine_Hours = CSng(BitConverter.ToUInt32(rcv_bytes1, (16 * a + 6 + remaining_position)))
                                If currentEvent <= 99 Then
                                    currentEvent += 1
                                End If
                                If currentEvent > totalEvents Then
                                    Exit While
                                End If
                            End If
                        Next
                        ' This sets the offset for the next page. After a tail over 10 bytes, the
                        ' slot's last 16 - remaining_byte bytes open the next page (a tail of 12
                        ' gives 4). A tail of 1 to 10 bytes is carried as a partial record. No
                        ' tail means the next page starts on a slot boundary.
                        If remaining_byte > 10 Then
                            remaining_position = 16 - remaining_byte
                            filled_byte = filled_byte + 1
                            residue_byte_count = 0
                        ElseIf remaining_byte <> 0 Then
                            residue_byte_count = remaining_byte
                        Else
                            remaining_position = 0
                            remaining_byte = 0
                            remaining_position = 0
                            filled_byte = 0
                            residue_byte_count = 0
                            residual_date = 0
                        End If


                        ' The partial record's bytes are kept at the front of residue_byte_array,
                        ' and residual_date records how many more the next page must supply.
                        ' Example: position 4 leaves 56 bytes, which is 3 slots and a tail of 8,
                        ' so bytes 52 to 59 are kept and residual_date becomes 2.
                        If (residue_byte_count > 0) Then
                            For b = 0 To residue_byte_count - 1
                                residue_byte_array(b) = rcv_bytes1(60 - residue_byte_count + b)
                            Next
                            residual_date = 10 - residue_byte_count
                            residue_byte_count = 0
                        End If


                    Else
                        ' The page's records are lost, but the slot offset moves on as if it had
                        ' been decoded, so the next page is read from the right place.
                        If (residual_date > 0) Then
                            ' A partial record carried from the previous page is dropped with this
                            ' page, but its slot's remaining length still sets the offset.
                            remaining_position = 6 + residual_date
                            residual_date = 0
                        End If
                        ' This gives the same offset the decoding path would reach: 0 gives 4, 4
                        ' gives 8, 8 gives 12 and 12 gives 0.
                        remaining_position = (16 - (60 - remaining_position) Mod 16) Mod 16
                    End If

                    ' Every page, good or bad, is acknowledged with 0x0F 0x0F followed by the
                    ' address bytes still held in send_bytes.
                    send_bytes(0) = &HF
                    send_bytes(1) = &HF
                    Try
                        frmMain.com1.DiscardInBuffer()
                        frmMain.com1.Write(send_bytes, 0, 7)
                    Catch ex As Exception
                        Return False
                    End Try
                Next
                ' After the 28 pages, one more 0x0F 0x0F command is sent.
                send_bytes(0) = &HF
                send_bytes(1) = &HF
                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(send_bytes, 0, 7)
                Catch ex As Exception
                    Return False

                End Try
                ' One block covers every slot, even when empty slots leave currentEvent below 100.
                Exit While
            End While
            ' The closing command is 0x00 0x00, and only 2 bytes are written. This is the only
            ' write whose failure shows a message box.
            send_bytes(0) = &H0
            send_bytes(1) = &H0

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(send_bytes, 0, 2)
            Catch ex As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the USB.", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle))
                Return False
            End Try

            Try
                frmMain.com1.DiscardOutBuffer()
                ' The 2-byte reply is read into rcv_bytes. A read exception returns False.
                frmMain.com1.Read(rcv_bytes, 0, 2)
            Catch ex As Exception
                Return False
            End Try

            DataTable1.Columns.Add("Sr. No.")
            DataTable1.Columns.Add("Event Description")
            DataTable1.Columns.Add("Event Type")
            DataTable1.Columns.Add("Event Date and Time")
            DataTable1.Columns.Add("Event Engine Hours")
            ' Event_array_size is the highest valid index of the description table.
            Dim Event_array_size As Integer = M_EG1298_R1.Event_descrition_1_7.Length - 1
            ' Display starts at latestEventId - 2 and walks backwards, wrapping from 0 to
            ' totalEvents - 1, so the 100 rows run newest first. A reported id below 2 wraps to
            ' the end of the ring in the same way.
            If latestEventId < 2 Then
                currentEvent = latestEventId + totalEvents - 2
            Else
                ' Example: latestEventId = 5 starts at 3 and shows 3, 2, 1, 0, 99 and so on down
                ' to 4, each index once.
                currentEvent = latestEventId - 2
            End If
            For i = 0 To totalEvents - 1
                ' An id of 0 or an id beyond the table is reset to 0, so index 0 of the table
                ' gives the text and the other fields show NA. This method does not clear
                ' Event_array, so entries not written in this read show what they held before.
                If Event_array(currentEvent).Event_id = 0 Or Event_array(currentEvent).Event_id > Event_array_size Then

                    Event_array(currentEvent).Event_id = 0
                    DataTable1.Rows.Add((i + 1).ToString, M_EG1298_R1.Event_descrition_1_7(Event_array(currentEvent).Event_id), "NA", "NA", "NA")

                ElseIf Not Event_array(currentEvent).Event_id = &HFF Or Event_array(currentEvent).Event_id <> 0 Then
                    ' Engine_Hours is split as a count of minutes: 125 gives 2 hrs 5 min.
                    Dim day_time As Integer = Event_array(currentEvent).Engine_Hours \ 60      '   60 minutes in 1 hour
                    Dim Minutes_day As Integer = (Event_array(currentEvent).Engine_Hours Mod 60) '60min ==1 hour
                    ' The type text comes from myDefinitions.Event_Type, indexed by the raw type
                    ' byte. Event_time is shown in the current culture's default date format.
                    DataTable1.Rows.Add((i + 1).ToString, M_EG1298_R1.Event_descrition_1_7(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString(), day_time.ToString() + "  hrs " + Minutes_day.ToString + "  min")
                End If
                If currentEvent = 0 Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If
            Next
            DataGridView1.DataSource = DataTable1
            ' Sorting is turned off on every column so the newest-first row order stays as built.
            For Each dataGridViewColumn As Object In DataGridView1.Columns
                dataGridViewColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Next

            ' The grid is sized to its columns plus a vertical scroll bar and 3 pixels. The form
            ' is made 30 pixels wider, and the grid is centred across it.
            DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3

            Me.Width = DataGridView1.Width + 30
            DataGridView1.Location = New Point(Me.Width / 2 - DataGridView1.Width / 2, DataGridView1.Location.Y)
        Catch ex As Exception
            ' Any exception not caught above, including one from ReadWholePage, GetCRC or the grid
            ' code, returns False.
            Return False
        End Try
        Return True

    End Function
    ''' <summary>
    ''' This function is used to read the latest event log from the Event logger memory
    ''' </summary>
    ''' <returns>True is the operation is successful. False even if one command is not passed.</returns>
    ''' <remarks></remarks>
    Public Function Read_Event_Log_V1_2() As Boolean
        ' Works like Read_Event_Log_EG_1298; only the description table,
        ' myDefinitions.Event_descrition_1_2, differs.
        Dim send_bytes(9), rcv_bytes(7), rcv_bytes1(64), temp_byte_array(4) As Byte
        Dim read_crc16, calculated_CRC16 As UInt16
        Dim DataTable1 As New DataTable
        Dim seconds, year, day, month As UInt32
        Dim month16, day16, hrs16, minutes16, seconds16, year16 As UInt16
        Dim events_seperator_command As Integer = 0
        Dim events_per_page As Integer = 0
        Dim residual_date As Integer = 0
        Dim a As Integer = 0
        Dim b As Integer = 0
        Dim filled_byte As Integer = 0
        Dim remaining_byte As Integer = 0
        Dim remaining_position As Integer = 0
        Dim residue_byte_count As Integer = 0
        Dim residue_byte_array(10) As Byte

        Try
            DataTable1.Clear()
            send_bytes(0) = &H0
            send_bytes(1) = &HC

            Try
                frmMain.com1.DiscardInBuffer()
                ' Seven bytes go out: the 0x00 0x0C request followed by zeros.
                frmMain.com1.Write(send_bytes, 0, 7)
            Catch ex As Exception
                Return False
            End Try
            Try
                frmMain.com1.Read(rcv_bytes, 0, 7)
                ' Without a 0x0F 0x0F header the read stops here with False, before any page is
                ' requested.
                If ((rcv_bytes(0) = &HF) And (rcv_bytes(1) = &HF)) Then
                    events_seperator_command = rcv_bytes(2)
                    latestEventId = rcv_bytes(3)
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try

            send_bytes(0) = &HF
            send_bytes(1) = &HF
            temp_byte_array = BitConverter.GetBytes(externalEepromEventLogAddress)
            System.Array.Copy(temp_byte_array, 0, send_bytes, 2, temp_byte_array.Length)
            ' Ring size for the display walk; decoding caps currentEvent at 100 on its own.
            totalEvents = 100
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(send_bytes, 0, 7)
            Catch ex As Exception
                Return False
            End Try
            currentEvent = 0
            While currentEvent < 100
                ' All 28 pages are read, checked and acknowledged, even after currentEvent stops
                ' growing.
                For events_per_page = 0 To 27
                    frmMain.com1.DiscardOutBuffer()
                    System.Threading.Thread.Sleep(50)
                    ReadWholePage(rcv_bytes1)
                    ' A page counts only when the GetCRC result over its first 60 bytes matches
                    ' the stored pair that follows them.
                    read_crc16 = MyFunctions.GetCRC(rcv_bytes1, 60)

                    calculated_CRC16 = BitConverter.ToUInt16(rcv_bytes1, 60)
                    If (read_crc16 = calculated_CRC16) Then
                        ' Example: with 4 bytes carried, residual_date = 6, so bytes 0 to 5 fill
                        ' positions 4 to 9 and whole slots then start at 12.
                        If (residual_date > 0) Then
                            For c = 0 To (residual_date - 1)
                                residue_byte_array(10 - residual_date + c) = rcv_bytes1(c)
                            Next
                            ' As for a whole slot, a first byte of 0xFF is an empty slot and takes no entry.
                            If (residue_byte_array(0) <> &HFF) Then
                                Event_array(currentEvent).Event_id = residue_byte_array(0)
                                Event_array(currentEvent).Event_Type = residue_byte_array(1)
                                seconds = BitConverter.ToUInt32(residue_byte_array, 2)

                                day = seconds \ 86400
                                Dim day_seconds As UInt32 = seconds Mod 86400
                                hrs16 = day_seconds \ 3600
                                Dim hour_seconds As UInt32 = day_seconds Mod 3600
                                minutes16 = hour_seconds \ 60
                                seconds16 = hour_seconds Mod 60
                                ' Example: day 1520 is one 1461-day block, which is 2004, plus day
                                ' 59, so it decodes as 29 February 2004.
                                year16 = ((day \ 1461) * 4) + 2000
                                day = day Mod 1461
                                If day = 59 Then
                                    day16 = 29
                                    month16 = 2
                                Else
                                    If day > 59 Then
                                        day = day - 1
                                    End If
                                    year = day \ 365
                                    ' Example: day 800 of a block is past 59, so 799 gives a year
                                    ' offset of 2 and day 69 of that year.
                                    year16 = year16 + year
                                    day = day - (year * 365)
                                    For month = 1 To 12
                                        If (day < ULY(month)) Then
                                            month16 = month
                                            Exit For
                                        Else
                                            day = day - (ULY(month))
                                        End If
                                    Next
                                    day16 = day + 1
                                End If
                                Event_array(currentEvent).Event_time = New DateTime(year16, month16, day16, hrs16, minutes16, seconds16)
                                Event_array(currentEvent).Engine_Hours = CSng(BitConverter.ToUInt32(residue_byte_array, 6))
                                If currentEvent <= 99 Then
                                    currentEvent += 1
                                End If
                                If currentEvent > totalEvents Then
                                    Exit While
                                End If
                            End If
                            remaining_position = 6 + residual_date
                            residual_date = 0
                        End If
                        ' Example: position 12 leaves 48 bytes, which is exactly 3 slots and no
                        ' tail, so the next page starts at 0.
                        filled_byte = (60 - remaining_position) \ 16
                        remaining_byte = (60 - remaining_position) Mod 16

                        If remaining_byte > 10 Then
                            filled_byte = filled_byte + 1
                            residue_byte_count = 0
                        End If

                        For a = 0 To filled_byte - 1
                            ' Slot a starts at 16 * a + remaining_position. The id is at +0, the
                            ' type at +1, the seconds at +2 and the engine count at +6.
                            If (rcv_bytes1(16 * a + remaining_position) <> &HFF) Then
                                Event_array(currentEvent).Event_id = rcv_bytes1(16 * a + remaining_position)
                                Event_array(currentEvent).Event_Type = rcv_bytes1(16 * a + 1 + remaining_position)
                                seconds = BitConverter.ToUInt32(rcv_bytes1, (16 * a + 2 + remaining_position))

                                day = seconds \ 86400
                                Dim day_seconds As UInt32 = seconds Mod 86400
                                hrs16 = day_seconds \ 3600
                                Dim hour_seconds As UInt32 = day_seconds Mod 3600
                                minutes16 = hour_seconds \ 60
                                seconds16 = hour_seconds Mod 60
                                year16 = ((day \ 1461) * 4) + 2000
                                day = day Mod 1461
                                If day = 59 Then
                                    day16 = 29
                                    month16 = 2
                                Else
                                    If day > 59 Then
                                        day = day - 1
                                    End If
                                    year = day \ 365
                                    year16 = year16 + year
                                    day = day - (year * 365)
                                    For month = 1 To 12
                                        If (day < ULY(month)) Then
                                            month16 = month
                                            Exit For
                                        Else
                                            day = day - (ULY(month))
                                        End If
                                    Next
                                    day16 = day + 1
                                End If
                                Event_array(currentEvent).Event_time = New DateTime(year16, month16, day16, hrs16, minutes16, seconds16)
                                Event_array(currentEvent).Engine_Hours = CSng(BitConverter.ToUInt32(rcv_bytes1, (16 * a + 6 + remaining_position)))
                                If currentEvent <= 99 Then
                                    currentEvent += 1
                                End If
                                If currentEvent > totalEvents Then
                                    Exit While
                                End If
                            End If
                        Next
                        ' The next page's offset is set exactly as in Read_Event_Log_EG_1298.
                        If remaining_byte > 10 Then
                            remaining_position = 16 - remaining_byte
                            filled_byte = filled_byte + 1
                            residue_byte_count = 0
                        ElseIf remaining_byte <> 0 Then
                            residue_byte_count = remaining_byte
                        Else
                            remaining_position = 0
                            remaining_byte = 0
                            remaining_position = 0
                            filled_byte = 0
                            residue_byte_count = 0
                            residual_date = 0
                        End If


                        ' Example: position 8 leaves 52 bytes, which is 3 slots and a tail of 4.
                        ' Bytes 56 to 59 are kept, and residual_date becomes 6.
                        If (residue_byte_count > 0) Then
                            For b = 0 To residue_byte_count - 1
                                residue_byte_array(b) = rcv_bytes1(60 - residue_byte_count + b)
                            Next
                            residual_date = 10 - residue_byte_count
                            residue_byte_count = 0
                        End If


                    Else
                        ' The page's records are lost, but the slot offset moves on as if it had
                        ' been decoded, so the next page is read from the right place.
                        If (residual_date > 0) Then
                            remaining_position = 6 + residual_date
                            residual_date = 0
                        End If
                        ' Example: a bad page read at position 8 moves the next page to 12.
                        remaining_position = (16 - (60 - remaining_position) Mod 16) Mod 16
                    End If

                    ' Each page is acknowledged so that the device sends the next one.
                    send_bytes(0) = &HF
                    send_bytes(1) = &HF
                    Try
                        frmMain.com1.DiscardInBuffer()
                        frmMain.com1.Write(send_bytes, 0, 7)
                    Catch ex As Exception
                        Return False
                    End Try
                Next
                send_bytes(0) = &HF
                send_bytes(1) = &HF
                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(send_bytes, 0, 7)
                Catch ex As Exception
                    Return False

                End Try
                ' One block covers every slot, even when empty slots leave currentEvent below 100.
                Exit While
            End While
            ' The 2-byte closing command ends the read before the table is built.
            send_bytes(0) = &H0
            send_bytes(1) = &H0

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(send_bytes, 0, 2)
            Catch ex As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the USB.", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle))
                Return False
            End Try

            Try
                frmMain.com1.DiscardOutBuffer()
                frmMain.com1.Read(rcv_bytes, 0, 2)
            Catch ex As Exception
                Return False
            End Try

            DataTable1.Columns.Add("Sr. No.")
            DataTable1.Columns.Add("Event Description")
            DataTable1.Columns.Add("Event Type")
            DataTable1.Columns.Add("Event Date and Time")
            DataTable1.Columns.Add("Event Engine Hours")
            ' Ids of 0 or above this index get the NA row.
            Dim Event_array_size As Integer = myDefinitions.Event_descrition_1_2.Length - 1
            ' Rows run newest first from latestEventId - 2, wrapping at totalEvents. An id below 2
            ' wraps to the end of the ring as well.
            If latestEventId < 2 Then
                ' Example: latestEventId = 0 starts at 98, and latestEventId = 1 starts at 99.
                currentEvent = latestEventId + totalEvents - 2
            Else
                currentEvent = latestEventId - 2
            End If
            For i = 0 To totalEvents - 1
                If Event_array(currentEvent).Event_id = 0 Or Event_array(currentEvent).Event_id > Event_array_size Then

                    Event_array(currentEvent).Event_id = 0
                    DataTable1.Rows.Add((i + 1).ToString, myDefinitions.Event_descrition_1_2(Event_array(currentEvent).Event_id), "NA", "NA", "NA")

                ElseIf Not Event_array(currentEvent).Event_id = &HFF Or Event_array(currentEvent).Event_id <> 0 Then
                    ' Example: an engine count of 61 shows as 1 hrs 1 min.
                    Dim day_time As Integer = Event_array(currentEvent).Engine_Hours \ 60      '   60 minutes in 1 hour
                    Dim Minutes_day As Integer = (Event_array(currentEvent).Engine_Hours Mod 60) '60min ==1 hour
                    DataTable1.Rows.Add((i + 1).ToString, myDefinitions.Event_descrition_1_2(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString(), day_time.ToString() + "  hrs " + Minutes_day.ToString + "  min")
                End If
                If currentEvent = 0 Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If
            Next
            DataGridView1.DataSource = DataTable1
            ' The columns are made not sortable to keep the newest-first order.
            For Each dataGridViewColumn As Object In DataGridView1.Columns
                dataGridViewColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Next

            ' The width sum includes room for the vertical scroll bar, so no column is hidden
            ' behind it.
            DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3

            Me.Width = DataGridView1.Width + 30
            DataGridView1.Location = New Point(Me.Width / 2 - DataGridView1.Width / 2, DataGridView1.Location.Y)
        Catch ex As Exception
            ' Any uncaught exception, including an invalid decoded date, returns False.
            Return False
        End Try
        Return True

    End Function

End Class
