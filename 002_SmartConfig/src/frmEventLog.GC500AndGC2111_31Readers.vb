' Pulls the stored event log out of the connected device over the serial port frmMain.com1 and
' shows it, newest first, in DataGridView1. Read_Event_Log_GC_500 handles a 30-slot log shown
' without timestamps, and Read_Event_Log_GC_2111_31 handles a 100-slot log shown with them. Both
' run the same exchange: a 00 0C request whose 0F 0F reply carries the latest event pointer, then
' a 0F 0F read command with a four-byte start address. Pages checked by CRC (six 10-byte records,
' then a 16-bit CRC) follow, and a 00 00 stop command ends the read. Decoded records go into the
' shared Event_array, with currentEvent, loopCount, totalEvents and latestEventId also held
' outside the functions, so the two calls must not overlap. Each returns False when a serial call
' fails or CRC retries run out.
Imports System.IO.Ports
Imports System.Threading

Partial Public Class frmEventLog
    Inherits System.Windows.Forms.Form

#Region "Global Variables"
    ''' <summary>
    ''' Start address for the 2111_31 read command; BitConverter turns it into four bytes, which go
    ''' into command bytes 2 to 5.
    ''' </summary>
    Protected INT_EEPROM_EVENT_LOG_START_ADDR_2xSeries As Integer
#End Region

    ''' <summary>
    ''' Returns True both after a full read and when the device reports an empty log; in the empty
    ''' case it also closes the form.
    ''' </summary>
    Public Function Read_Event_Log_GC_500() As Boolean
        Try
            ' command is always written as 7 or 2 bytes. eventData holds one page: bytes 0 to 59
            ' are records and bytes 60 and 61 are the CRC.
            Dim command(9), eventComm(7), eventData(64), eventLogAddr(4) As Byte
            Dim eventCRC As UInt16
            Dim returnCRC As UInt16
            Dim temp_event As UInt32
            Dim temp_year As UInt32
            Dim temp_index As UInt32
            Dim temp_month, temp_date, temp_hour, temp_min, temp_sec, temp_fullYear As UInt16
            Dim ds As New DataTable
            Dim ds2 As New DataTable
            Dim temp_hours As Integer = 0
            Dim temp_mins As Integer = 0

            ds.Clear()

            ''Prepare command
            command(0) = &H0 'Clear the communication
            ' The request is 00 0C padded with zeros to 7 bytes; the reply must start 0F 0F, and
            ' its byte 3 is the latest event pointer.
            command(1) = 12
            Try
                frmMain.com1.DiscardInBuffer() 'Clear the buffer to read the data
                ' Stale input is discarded first so that the following Read sees only this
                ' request's reply.
                frmMain.com1.Write(command, 0, 7)
                Thread.Sleep(50)
            Catch ex As Exception
                Return False
            End Try

            'Read the command to get the latest event pointer
            Try
                ' Together with the sleep after the write, this gives the device about 100 ms to
                ' answer before the 7 bytes are read.
                Thread.Sleep(50)
                frmMain.com1.Read(eventComm, 0, 7)
                ' Any reply not starting 0F 0F aborts with False before the log is touched.
                If ((eventComm(0) = 15) And (eventComm(1) = 15)) Then
                    temp_event = eventComm(2)
                    latestEventId = eventComm(3)
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try

            ' A pointer of 255 means nothing has been logged, so there is nothing to read or
            ' display.
            If (latestEventId = 255) Then
                MsgBox("No events has been logged so far in GCU.")
                ' Closing the form and still returning True means callers do not report an empty
                ' log as a communication failure.
                Me.Close()
                Return True 'Ignore this particular exit condition of GCU as an error
            End If

            ''Command to read the datalogger event log at the last stored event 
            command(0) = &HF 'Clear the communication
            command(1) = &HF

            ' BitConverter follows the machine's byte order (little-endian on usual Windows
            ' hardware), so the address goes out low byte first in command(2) to command(5).
            eventLogAddr = BitConverter.GetBytes(internalEepromEventLogAddress)
            Array.Copy(eventLogAddr, 0, command, 2, eventLogAddr.Length)
            ' This sets how many slots are fetched and displayed: five pages of six records fill
            ' all 30 slots.
            totalEvents = 30

            Try
                frmMain.com1.DiscardInBuffer() 'Clear the buffer to read the data
                frmMain.com1.Write(command, 0, 7)
            Catch ex As Exception
                Return False
            End Try

            ' currentEvent is the next Event_array slot to fill, so it fills in device order from
            ' slot 0.
            currentEvent = 0 'Initialize the event pointer that reads an event from event log 
            While (currentEvent < totalEvents)
                loopCount = 0
                Do
                    frmMain.com1.DiscardOutBuffer() 'Clear the out buffer to write the data
                    Thread.Sleep(50)
                    ' Each try reads one page into eventData; the page is trusted only when the
                    ' CRC of bytes 0 to 59 equals the UInt16 stored at offset 60.
                    ReadWholePage(eventData)
                    eventCRC = MyFunctions.GetCRC(eventData, 60)
                    returnCRC = BitConverter.ToUInt16(eventData, 60)
                    If (eventCRC = returnCRC) Then
                        For i As Integer = 0 To 5
                            ' An id byte of FF marks an unused record; Exit While leaves the For,
                            ' the Do and the While together and skips straight to the stop
                            ' command.
                            If (eventData(i * 10) = &HFF) Then
                                'No more events, exit the loop
                                Exit While
                            End If
                            ' Record layout: byte 0 is the id, byte 1 the type, bytes 2 to 5 the
                            ' seconds since 1 Jan 2000, and bytes 6 to 9 the engine time in
                            ' minutes.
                            Event_array(currentEvent).Event_id = eventData(i * 10)
                            Event_array(currentEvent).Event_Type = eventData(i * 10 + 1)
                            temp_event = BitConverter.ToUInt32(eventData, i * 10 + 2)
                            'REMEMBER: 1st March 2000 onwards, there are extra leap days
                            temp_year = (temp_event \ 86400) 'number of days since 1st jan 2000 (saturday)
                            ' Example: 100000 seconds gives 1 day, with 13600 seconds left; that
                            ' splits into hour 3 with 2800 left, then minute 46 and second 40.
                            temp_event = temp_event Mod 86400 'remaining seconds
                            temp_hour = temp_event \ 3600
                            temp_event = temp_event Mod 3600 'remaining seconds
                            temp_min = temp_event \ 60
                            temp_sec = temp_event Mod 60 'remaining seconds

                            'Year - extract the leap days, then actual number of years assuming all are 365 days long
                            temp_fullYear = 4 * (temp_year \ 1461) + 2000 ' 1461 = 365 * 4 + 1 (leap year)
                            ' The day count is split into 4-year blocks of 1461 days. Example: day
                            ' 1500 gives year 2000 + 4 = 2004, with day 39 left inside the block.
                            temp_year = temp_year Mod 1461

                            ' Inside a block the first year is the leap year, so day 59 is 29 Feb.
                            ' Later days are shifted down by one so every year can be treated as
                            ' 365 days.
                            If (temp_year = 59) Then
                                temp_date = 29
                                temp_month = 2
                            Else
                                If (temp_year > 59) Then
                                    temp_year = temp_year - 1
                                End If

                                ' After the leap-day shift, the day is split into whole 365-day
                                ' years (0 to 3) and the day within that year (0 to 364).
                                temp_index = temp_year \ 365
                                temp_fullYear = temp_fullYear + temp_index
                                temp_year = temp_year - temp_index * 365

                                'Now calculate the month and date from the day number of the year
                                For temp_index = 1 To 12
                                    ' ULY(1..12) is subtracted in month order until the remaining
                                    ' day is smaller than the current entry; that entry's index
                                    ' becomes the month, and the remainder plus one becomes the
                                    ' date.
                                    If (temp_year < ULY(temp_index)) Then
                                        temp_month = temp_index
                                        Exit For
                                    End If
                                    temp_year = temp_year - ULY(temp_index)
                                Next
                                temp_date = temp_year + 1
                            End If

                            'Return the date and time 
                            Dim oneDate As New DateTime(temp_fullYear, temp_month, temp_date, temp_hour, temp_min, temp_sec)

                            ' DateTime throws if the decoded fields are out of range; the outer
                            ' Catch then turns that into a False result for the whole read.
                            Event_array(currentEvent).Event_time = oneDate
                            'Get EngineHours
                            Event_array(currentEvent).Engine_Hours = CSng(BitConverter.ToUInt32(eventData, i * 10 + 6))

                            ' This stops currentEvent at 30, so the While condition ends the read
                            ' once the last page has filled the final slot.
                            If (currentEvent <= 29) Then
                                currentEvent += 1
                            End If

                            If (currentEvent > totalEvents) Then
                                Exit While
                            End If
                        Next
                        ' numberOfEvents counts six per good page, even when only some of that
                        ' page's records were used.
                        numberOfEvents += 6
                        Exit Do
                    Else
                        ' A page can be read at most five times (loopCount 0 to 4). After each bad
                        ' CRC, 0F 00 is sent so the device resends, and a fifth failure returns
                        ' False.
                        If (loopCount = 4) Then
                            Return False
                        Else
                            'Invalid CRC Found. Wait for 50ms and Read the Device again
                            Array.Clear(command, 0, 7)
                            ' Array.Clear has already zeroed bytes 0 to 6, so the 0F 0F command
                            ' sent after this page goes out with zeros where the start address
                            ' was.
                            command(0) = &HF
                            command(1) = 0
                            frmMain.com1.DiscardInBuffer()
                            frmMain.com1.Write(command, 0, 2)
                            loopCount = loopCount + 1
                        End If
                    End If
                Loop While (loopCount <= 4)

                ' 0F 0F requests the next page. Bytes 2 to 6 still hold what the last write left:
                ' the start address, or zeros after a retry.
                command(0) = &HF
                command(1) = &HF
                Try
                    frmMain.com1.DiscardInBuffer() 'Discard the incoming buffer and read the next packet
                    frmMain.com1.Write(command, 0, 7)
                Catch ex As Exception
                    Return False
                End Try
            End While

            ' 00 00 ends the read session; if this write fails, the only message shown to the user
            ' is this one.
            command(0) = 0
            command(1) = 0
            Try
                frmMain.com1.DiscardInBuffer() 'Clear the input buffer
                frmMain.com1.Write(command, 0, 2)
            Catch ex As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                Return False
            End Try

            'Stop reading request
            Try
                frmMain.com1.DiscardOutBuffer()
                ' Reads the device's 2-byte reply to the stop command; its content is not checked.
                frmMain.com1.Read(eventComm, 0, 2)
            Catch ex As Exception
                Return False
            End Try

            ds.Columns.Add("Sr. No.")
            ds.Columns.Add("Event Description")
            ds.Columns.Add("Event Type")
            ds.Columns.Add("Event Engine Hours")

            ' The highest valid index into the description table; ids above it, and id 0, are
            ' shown using entry 0.
            Dim str_length_0_5 As Integer = M_GC500__R1.Event_descrition_0_5.Length - 1
            ' The start slot is latestEventId - 2, with a pointer of 1 wrapping to the last slot.
            ' Example: a pointer of 5 shows slots 3, 2, 1, 0, 29, 28 and so on.
            If (latestEventId = 1) Then
                currentEvent = eventLogTotalNumberOfEvents - 1
            Else
                currentEvent = latestEventId - 2
            End If

            ' Exactly totalEvents rows are produced, walking backwards around the ring so that row
            ' 1 is the newest event.
            For currentEventCount As Integer = 0 To totalEvents - 1
                ' An unknown id is rewritten to 0 in Event_array itself, and its type and hours
                ' are shown as NA.
                If (Event_array(currentEvent).Event_id = 0) Or (Event_array(currentEvent).Event_id > str_length_0_5) Then
                    Event_array(currentEvent).Event_id = 0
                    ds.Rows.Add((currentEventCount + 1).ToString, M_GC500__R1.Event_descrition_0_5(Event_array(currentEvent).Event_id), "NA", "NA")
                ElseIf Not (Event_array(currentEvent).Event_id = 255) Or (Event_array(currentEvent).Event_id <> 0) Then
                    ' Engine_Hours is stored in minutes. Example: 125 becomes 2 hrs 5 min.
                    temp_hours = Event_array(currentEvent).Engine_Hours \ 60 'Integer Division
                    temp_mins = Event_array(currentEvent).Engine_Hours Mod 60

                    ds.Rows.Add((currentEventCount + 1).ToString, M_GC500__R1.Event_descrition_0_5(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), temp_hours.ToString + "  hrs " + temp_mins.ToString + "  min")
                End If
                ' Wraps from slot 0 back to the last slot, keeping the walk inside 0 to
                ' totalEvents - 1.
                If (currentEvent = 0) Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If
            Next

            ' Only a non-empty table is bound to the grid; an empty one leaves the grid as it was
            ' and still returns True.
            If (ds.Rows.Count() > 0) Then
                DataGridView1.DataSource = ds

                For Each column As Object In DataGridView1.Columns
                    ' The columns were added without a type, so they hold strings; blocking
                    ' sorting keeps the newest-first order and stops Sr. No. from sorting as text.
                    column.SortMode = DataGridViewColumnSortMode.NotSortable
                Next column

                DataGridView1.AutoResizeColumns()
                DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                ' The grid is sized to fit its columns plus a vertical scrollbar, then centred
                ' horizontally in the form.
                DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 2
                DataGridView1.Location = New Point((Me.Width / 2) - (DataGridView1.Width / 2), DataGridView1.Location.Y)
            Else
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Follows the same exchange as Read_Event_Log_GC_500 but uses the 2xSeries start address and
    ''' 100 slots. It treats a pointer of 1 as an empty log and adds a date and time column to the
    ''' grid.
    ''' </summary>
    Public Function Read_Event_Log_GC_2111_31() As Boolean
        Try
            Dim command(9), eventComm(7), eventData(64), eventLogAddr(4) As Byte
            Dim eventCRC As UInt16
            Dim returnCRC As UInt16
            Dim temp_event As UInt32
            Dim temp_year As UInt32
            Dim temp_index As UInt32
            Dim temp_month, temp_date, temp_hour, temp_min, temp_sec, temp_fullYear As UInt16
            Dim ds As New DataTable
            Dim temp_hours As Integer = 0
            Dim temp_mins As Integer = 0

            ds.Clear()

            ''Prepare command
            command(0) = &H0 'Clear the communication
            command(1) = 12
            Try
                frmMain.com1.DiscardInBuffer() 'Clear the buffer to read the data
                frmMain.com1.Write(command, 0, 7)
                Thread.Sleep(50)
            Catch ex As Exception
                Return False
            End Try

            'Read the command to get the latest event pointer
            Try
                Thread.Sleep(50)
                frmMain.com1.Read(eventComm, 0, 7)
                If ((eventComm(0) = 15) And (eventComm(1) = 15)) Then
                    temp_event = eventComm(2)
                    latestEventId = eventComm(3)
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try

            ' Here a pointer of 1 also counts as an empty log, so the later latestEventId - 2
            ' start slot is never negative.
            If (latestEventId = 255 Or latestEventId = 1) Then
                MsgBox("No events has been logged so far in GCU.")
                Me.Close()
                Return True 'Ignore this particular exit condition of GCU as an error
            End If


            ''Command to read the datalogger event log at the last stored event 
            command(0) = &HF 'Clear the communication
            command(1) = &HF

            ' Uses the class field, not internalEepromEventLogAddress, as the address sent in
            ' command bytes 2 to 5.
            eventLogAddr = BitConverter.GetBytes(INT_EEPROM_EVENT_LOG_START_ADDR_2xSeries)
            Array.Copy(eventLogAddr, 0, command, 2, eventLogAddr.Length)
            ' Sizes both the read loop and the display loop to 100 slots.
            totalEvents = 100

            Try
                frmMain.com1.DiscardInBuffer() 'Clear the buffer to read the data
                frmMain.com1.Write(command, 0, 7)
            Catch ex As Exception
                Return False
            End Try
            currentEvent = 0 'Initialize the event pointer that reads an event from event log 
            ' The read stops at the first FF id or once currentEvent reaches 100, whichever comes
            ' first.
            While (currentEvent < totalEvents)
                loopCount = 0
                Do
                    frmMain.com1.DiscardOutBuffer() 'Clear the out buffer to write the data
                    Thread.Sleep(50)
                    ' Page handling matches the GC_500 read: six 10-byte records checked against
                    ' the CRC stored at offset 60.
                    ReadWholePage(eventData)
                    eventCRC = MyFunctions.GetCRC(eventData, 60)
                    returnCRC = BitConverter.ToUInt16(eventData, 60)
                    If (eventCRC = returnCRC) Then
                        For i As Integer = 0 To 5
                            ' An FF id ends the whole read at once; slots after it keep whatever
                            ' Event_array already held.
                            If (eventData(i * 10) = &HFF) Then
                                'No more events, exit the loop
                                Exit While
                            End If
                            Event_array(currentEvent).Event_id = eventData(i * 10)
                            Event_array(currentEvent).Event_Type = eventData(i * 10 + 1)
                            temp_event = BitConverter.ToUInt32(eventData, i * 10 + 2)
                            'REMEMBER: 1st March 2000 onwards, there are extra leap days
                            temp_year = (temp_event \ 86400) 'number of days since 1st jan 2000 (saturday)
                            temp_event = temp_event Mod 86400 'remaining seconds
                            temp_hour = temp_event \ 3600
                            temp_event = temp_event Mod 3600 'remaining seconds
                            temp_min = temp_event \ 60
                            temp_sec = temp_event Mod 60 'remaining seconds

                            'Year - extract the leap days, then actual number of years assuming all are 365 days long
                            temp_fullYear = 4 * (temp_year \ 1461) + 2000 ' 1461 = 365 * 4 + 1 (leap year)
                            temp_year = temp_year Mod 1461

                            If (temp_year = 59) Then
                                temp_date = 29
                                temp_month = 2
                            Else
                                If (temp_year > 59) Then
                                    temp_year = temp_year - 1
                                End If

                                temp_index = temp_year \ 365
                                temp_fullYear = temp_fullYear + temp_index
                                temp_year = temp_year - temp_index * 365

                                'Now calculate the month and date from the day number of the year
                                For temp_index = 1 To 12
                                    If (temp_year < ULY(temp_index)) Then
                                        temp_month = temp_index
                                        Exit For
                                    End If
                                    temp_year = temp_year - ULY(temp_index)
                                Next
                                temp_date = temp_year + 1
                            End If

                            'Return the date and time 
                            Dim oneDate As New DateTime(temp_fullYear, temp_month, temp_date, temp_hour, temp_min, temp_sec)

                            Event_array(currentEvent).Event_time = oneDate
                            'Get EngineHours
                            Event_array(currentEvent).Engine_Hours = CSng(BitConverter.ToUInt32(eventData, i * 10 + 6))

                            ' This stops currentEvent at 100, which ends the While loop.
                            If (currentEvent <= 99) Then
                                currentEvent += 1
                            End If

                            If (currentEvent > totalEvents) Then
                                Exit While
                            End If
                        Next
                        numberOfEvents += 6
                        Exit Do
                    Else
                        ' The retry rule matches the GC_500 read: up to five reads of one page,
                        ' with 0F 00 sent after each bad CRC.
                        If (loopCount = 4) Then
                            Return False
                        Else
                            'Invalid CRC Found. Wait for 50ms and Read the Device again
                            Array.Clear(command, 0, 7)
                            command(0) = &HF
                            command(1) = 0
                            frmMain.com1.DiscardInBuffer()
                            frmMain.com1.Write(command, 0, 2)
                            loopCount = loopCount + 1
                        End If
                    End If
                Loop While (loopCount <= 4)

                ' Requests the next page; command bytes 2 to 6 are not rewritten here.
                command(0) = &HF
                command(1) = &HF
                Try
                    frmMain.com1.DiscardInBuffer() 'Discard the incoming buffer and read the next packet
                    frmMain.com1.Write(command, 0, 7)
                Catch ex As Exception
                    Return False
                End Try
            End While

            ' Sends the 00 00 end-of-read command, then reads its 2-byte reply, as in the GC_500
            ' read.
            command(0) = 0
            command(1) = 0
            Try
                frmMain.com1.DiscardInBuffer() 'Clear the input buffer
                frmMain.com1.Write(command, 0, 2)
            Catch ex As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                Return False
            End Try

            'Stop reading request
            Try
                frmMain.com1.DiscardOutBuffer()
                ' The 2-byte reply is read into eventComm and not checked.
                frmMain.com1.Read(eventComm, 0, 2)
            Catch ex As Exception
                Return False
            End Try

            ds.Columns.Add("Sr. No.")
            ds.Columns.Add("Event Description")
            ds.Columns.Add("Event Type")
            ' Only this log shows the decoded timestamp; Event_time is printed with the current
            ' culture's default DateTime format.
            ds.Columns.Add("Event Date and Time")
            ds.Columns.Add("Event Engine Hours")

            Dim str_length_2_1 As Integer = M_GC2111_31__R1.Event_descrition_2_1.Length - 1

            ' The start slot is latestEventId - 2 with no wrap case, because pointers of 1 and 255
            ' have already returned. Example: a pointer of 2 starts at slot 0 and then wraps to
            ' 99.
            currentEvent = latestEventId - 2

            ' Produces 100 rows, newest first, wrapping from slot 0 to slot 99; unknown ids are
            ' shown using description entry 0 with NA fields.
            For currentEventCount As Integer = 0 To totalEvents - 1
                If (Event_array(currentEvent).Event_id = 0) Or (Event_array(currentEvent).Event_id > str_length_2_1) Then
                    Event_array(currentEvent).Event_id = 0
                    ds.Rows.Add((currentEventCount + 1).ToString, M_GC2111_31__R1.Event_descrition_2_1(Event_array(currentEvent).Event_id), "NA", "NA", "NA")
                ElseIf Not (Event_array(currentEvent).Event_id = 255) Or (Event_array(currentEvent).Event_id <> 0) Then
                    temp_hours = Event_array(currentEvent).Engine_Hours \ 60 'Integer Division
                    temp_mins = Event_array(currentEvent).Engine_Hours Mod 60

                    ds.Rows.Add((currentEventCount + 1).ToString, M_GC2111_31__R1.Event_descrition_2_1(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString, temp_hours.ToString + "  hrs " + temp_mins.ToString + "  min")
                End If
                ' Same backwards wrap as the GC_500 display, sized to 100 slots.
                If (currentEvent = 0) Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If
            Next

            DataGridView1.DataSource = ds

            For Each column As Object In DataGridView1.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next column

            ' The grid is always bound here, even though every row may be an NA row; its width is
            ' the column total plus the scrollbar width plus 3.
            DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3
            ' The form is widened to fit the grid before centring, so the grid's left edge comes
            ' out 15 pixels from the form's left edge.
            Me.Width = DataGridView1.Width + 30
            DataGridView1.Location = New Point((Me.Width / 2) - (DataGridView1.Width / 2), DataGridView1.Location.Y)

        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

End Class
