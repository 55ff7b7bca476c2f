' Reads the event log from a device on the serial port frmMain.com1 in one of two record layouts.
' Each record's seconds count is turned into a calendar date counted from 1 January 2000, and the
' log is shown in DataGridView1. ReadEventLog10ByteLogic first asks for the log status, then pulls
' 64-byte pages of six 10-byte records, with a CRC check and retries. ReadEventLog16ByteLogic gets
' 100 16-byte records in one ReadPacketData call. Both fill the shared Event_array, then walk it
' backwards from a slot derived from latestEventId, wrapping at the end, to build one table row
' per slot; a failed step returns False.
Imports System.Threading

Partial Public Class frmEventLog
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Highest index used by each ReDim of Event_array, so the array holds EXT_NO_OF_EVENTS + 1
    ''' records; a record index past that throws, and the readers' outer catch turns it into a False
    ''' return.
    ''' </summary>
    Protected EXT_NO_OF_EVENTS As Integer
    ''' <summary>
    ''' Record count the 10-byte reader fetches, and the wrap-around start slot for display when
    ''' latestEventId is 1.
    ''' </summary>
    Protected eventLogTotalNumberOfEvents As Integer
    ''' <summary>
    ''' Counts CRC-failed reads of one page; ReadEventLog10ByteLogic gives up with False when it
    ''' reaches 4.
    ''' </summary>
    Protected loopCount As UInt16
    ''' <summary>
    ''' Byte 3 of the status reply; 255 means the log is empty, other values choose the first slot
    ''' shown.
    ''' </summary>
    Protected latestEventId As UInt16
    ''' <summary>
    ''' Fill position while records are parsed, then the display position as the table walks
    ''' backwards.
    ''' </summary>
    Protected currentEvent As UInt16
    Protected Event_array() As myDefinitions.Event_Log
    ''' <summary>
    ''' Used as per-month day counts, indexed 1 to 12, by the 10-byte date conversion; if it is not
    ''' set, that step throws and the reader returns False.
    ''' </summary>
    Public ULY() As Integer

    ''' <summary>
    ''' 10-byte log
    ''' </summary>
    Public Function ReadEventLog10ByteLogic(eventLogStartAddressPassed, eventArraypassed) As Boolean
        ' Sends the status command {0, 12} and expects a reply starting 0x0F 0x0F. It then
        ' requests pages from the given address, checks each 64-byte page by CRC, acknowledges it,
        ' and ends the session with {0, 0}. eventArraypassed supplies the descriptions, indexed by
        ' event id.
        Try

            Dim sendBuffer(9) As Byte
            Dim receiveBuffer(7) As Byte
            Dim size_receive_buffer As UInt16
            Dim largeReceiveBuffer(64) As Byte
            Dim eventLogStartAddress(4) As Byte
            Dim dt As DataTable = New System.Data.DataTable
            Dim newdt As DataTable = New System.Data.DataTable
            Dim unix_timestamp, totalSeconds As UInt32
            Dim utc_time As DateTime
            Dim seconds, minutes, hours, day, month, year As UInt16
            Dim EXTRA_LEAP_YEAR, i As UInt32
            Dim senEngineHrs As Integer = 0
            Dim senEngineMins As Integer = 0

            dt.Clear()

            ' Recreated on each call, so records from an earlier read do not survive.
            ReDim Event_array(EXT_NO_OF_EVENTS)

            sendBuffer(0) = 0
            ' Bytes 2 to 6 are still zero from the Dim, so the seven-byte write sends {0, 12, 0,
            ' 0, 0, 0, 0}.
            sendBuffer(1) = 12

            ' Send command to read total num of events.
            Try

                ' Stale input is dropped so the following read sees only the reply to this
                ' command.
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(sendBuffer, 0, 7)
            Catch ex As Exception

                Return False
            End Try

            Try
                Thread.Sleep(10)
                frmMain.com1.Read(receiveBuffer, 0, 7)
                ' A reply not starting with 0x0F 0x0F is treated as a failed exchange.
                If receiveBuffer(0) = &HF And receiveBuffer(1) = &HF Then
                    size_receive_buffer = receiveBuffer(2)
                    latestEventId = receiveBuffer(3)
                Else
                    Return False
                End If

            Catch ex As Exception
                Return False
            End Try

            ' 255 signals an empty log: the form closes and the call still counts as a success.
            If latestEventId = 255 Then
                MsgBox("No events has been logged so far in GCU.")
                Me.Close()

                Return True
            End If

            sendBuffer(0) = &HF
            sendBuffer(1) = &HF

            ' BitConverter gives the address in machine byte order, and Array.Copy places it from
            ' byte 2, so a 4-byte address fills bytes 2 to 5 after the 0x0F 0x0F header.
            eventLogStartAddress = BitConverter.GetBytes(eventLogStartAddressPassed)

            Array.Copy(eventLogStartAddress, 0, sendBuffer, 2, eventLogStartAddress.Length)

            ' eventLogTotalNumberOfEvents must be set before the call, since it bounds the page
            ' loop.
            totalEvents = eventLogTotalNumberOfEvents

            Try

                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(sendBuffer, 0, 7)
            Catch ex As Exception
                Return False
            End Try

            currentEvent = 0
            While currentEvent < totalEvents
                ' Each page starts with a fresh retry budget.
                loopCount = 0
                Do


                    ' Clears pending output and waits 40 ms before ReadWholePage fills the page
                    ' buffer.
                    frmMain.com1.DiscardOutBuffer()
                    System.Threading.Thread.Sleep(40)
                    ReadWholePage(largeReceiveBuffer)

                    ' Bytes 0 to 59 hold six 10-byte records; bytes 60 and 61 hold the CRC, read
                    ' in machine byte order and compared with GetCRC over the first 60 bytes.
                    Dim checksum As UInt16 = GetCRC(largeReceiveBuffer, 60)
                    Dim sentChecksum As UInt16 = BitConverter.ToUInt16(largeReceiveBuffer, 60)

                    If checksum = sentChecksum Then
                        ' Record j sits at offset 10*j: id, type, four bytes of seconds, four
                        ' bytes of engine minutes.
                        For j As Integer = 0 To 5

                            ' An id of 255 leaves the outer While as well, so this page gets no
                            ' acknowledgement and reading stops.
                            If (largeReceiveBuffer(10 * j) = 255) Then
                                ' blank event id is 255 means blank
                                Exit While
                            End If

                            Event_array(currentEvent).Event_id = largeReceiveBuffer(10 * j)
                            Event_array(currentEvent).Event_Type = largeReceiveBuffer(10 * j + 1)

                            totalSeconds = BitConverter.ToUInt32(largeReceiveBuffer, 10 * j + 2)
                            'Extract Date information from the received UTC time.
                            unix_timestamp = totalSeconds \ 86400 ' 86400 is the number of seconds in one day
                            'Extract time information(hours, minutes, seconds) from the received UTC time
                            totalSeconds = totalSeconds Mod 86400
                            ' E.g. a remainder of 45296 seconds gives 12 hours with 2096 left,
                            ' then 34 minutes and 56 seconds.
                            hours = totalSeconds \ 3600
                            totalSeconds = totalSeconds Mod 3600
                            minutes = totalSeconds \ 60
                            seconds = totalSeconds Mod 60

                            'starting yr is 2000 and found weather it is LY or not
                            year = 2000 + 4 * (unix_timestamp \ ((4 * 365) + 1))
                            ' Days are split into 1461-day four-year cycles that start with a leap
                            ' year; the remainder is the day within its cycle.
                            unix_timestamp = unix_timestamp Mod ((4 * 365) + 1)

                            ' Day 59 of a cycle is 29 February of the cycle's leap year, so it is
                            ' handled on its own.
                            If unix_timestamp = 59 Then
                                day = 29
                                month = 2
                            Else
                                ' Dropping 29 February makes every year of the cycle 365 days, so
                                ' division by 365 gives the year offset and the rest is the day of
                                ' that year.
                                If unix_timestamp > 59 Then unix_timestamp -= 1
                                EXTRA_LEAP_YEAR = unix_timestamp \ 365
                                year += EXTRA_LEAP_YEAR
                                unix_timestamp -= EXTRA_LEAP_YEAR * 365

                                ' Subtracts month lengths until the day fits; e.g. with 31 in
                                ' ULY(1), day 40 leaves 9 after January, giving month 2 and day
                                ' 10.
                                For i = 1 To 12
                                    If unix_timestamp < ULY(i) Then
                                        month = i
                                        Exit For
                                    End If
                                    unix_timestamp -= ULY(i)

                                Next
                                day = unix_timestamp + 1
                            End If

                            ' An impossible date throws ArgumentOutOfRangeException, which the
                            ' outer catch turns into False.
                            utc_time = New DateTime(year, month, day, hours, minutes, seconds)
                            Event_array(currentEvent).Event_time = utc_time
                            ' Stored as minutes; the table later splits it into hours and minutes.
                            Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(largeReceiveBuffer, 10 * j + 6)
                            ' The fill index stops rising at 100; any later record of the same
                            ' read reuses that slot.
                            If currentEvent <= 99 Then
                                currentEvent += 1

                            End If

                            If currentEvent > totalEvents Then Exit While

                        Next
                        ' Adds six for each page whose records were all processed.
                        numberOfEvents += 6

                        Exit Do
                    Else
                        ' Five reads in all: the first try plus four resends requested with {0x0F,
                        ' 0x00}.
                        If (loopCount = 4) Then


                            Return False
                        Else

                            ' Clearing bytes 0 to 6 also wipes the address bytes, so any later
                            ' seven-byte write carries zeros there.
                            Array.Clear(sendBuffer, 0, 7)
                            sendBuffer(0) = &HF
                            sendBuffer(1) = &H0
                            frmMain.com1.DiscardInBuffer()
                            frmMain.com1.Write(sendBuffer, 0, 2)
                            loopCount += 1
                        End If

                    End If
                Loop While loopCount <= 4

                ' Acknowledges the accepted page with 0x0F 0x0F and bytes 2 to 6 as they now
                ' stand, which prompts the next page.
                sendBuffer(0) = &HF
                sendBuffer(1) = &HF
                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(sendBuffer, 0, 7)
                Catch ex As Exception
                    Return False

                End Try

            End While
            ' Ends the read session with the two-byte command {0, 0}.
            sendBuffer(0) = 0
            sendBuffer(1) = 0

            Try

                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(sendBuffer, 0, 2)
            Catch ex As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel)

                Return False
            End Try

            ' The two-byte reply is read off the port but its content is not checked.
            Try
                frmMain.com1.DiscardOutBuffer()
                frmMain.com1.Read(receiveBuffer, 0, 2)
            Catch ex As Exception

                Return False
            End Try


            dt.Columns.Add("Sr. No.")
            dt.Columns.Add("Event Description")
            dt.Columns.Add("Event Type")
            dt.Columns.Add("Event Date and Time")
            dt.Columns.Add("Event Engine Hours")

            ' Last valid index of the description array; ids above it fall back to entry 0.
            Dim size_RX_buffer_Array As Integer = eventArraypassed.Length - 1

            ' Display starts at index latestEventId - 2: 5 starts at 3, while 1 wraps to
            ' eventLogTotalNumberOfEvents - 1; 0 would go below zero in the UInt16 and throw.
            If latestEventId = 1 Then
                currentEvent = eventLogTotalNumberOfEvents - 1
            Else
                currentEvent = latestEventId - 2
            End If
            ' Rows are numbered from 1 while the index moves backwards, wrapping from 0 to
            ' totalEvents - 1, so totalEvents slots are shown.
            For n = 0 To totalEvents - 1


                ' Id 0, or an id without a description, is rewritten to 0 and shown with entry 0
                ' and NA fields.
                If Event_array(currentEvent).Event_id = 0 Or Event_array(currentEvent).Event_id > size_RX_buffer_Array Then
                    Event_array(currentEvent).Event_id = 0
                    dt.Rows.Add((n + 1).ToString(), eventArraypassed(Event_array(currentEvent).Event_id), "NA", "NA", "NA")
                ElseIf Not Event_array(currentEvent).Event_id = 255 Or Event_array(currentEvent).Event_id <> 0 Then
                    ' Engine minutes are split for display: 125 gives 2 hrs 5 min.
                    senEngineHrs = Event_array(currentEvent).Engine_Hours \ 60
                    senEngineMins = Event_array(currentEvent).Engine_Hours Mod 60


                    ' Ids above 68 are listed without engine time.
                    If Event_array(currentEvent).Event_id > 68 Then
                        dt.Rows.Add((n + 1).ToString(), eventArraypassed(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString(), "NA")
                    Else
                        dt.Rows.Add((n + 1).ToString(), eventArraypassed(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString(), senEngineHrs.ToString() & "  hrs " & senEngineMins.ToString() & "  min")
                    End If

                End If

                If currentEvent = 0 Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If


            Next n

            ' With no rows the grid keeps its old data source and the call still returns True.
            If (dt.Rows.Count > 0) Then
                DataGridView1.DataSource = dt

                ' Sorting is turned off so the rows keep the order built above.
                For Each column In DataGridView1.Columns
                    column.SortMode = DataGridViewColumnSortMode.NotSortable
                Next
                DataGridView1.AutoResizeColumns()
                DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                ' Grid width is the sum of the column widths plus the scroll bar and 3 pixels; the
                ' grid is then centred in the form.
                DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3
                DataGridView1.Location = New Point((Me.Width / 2) - (DataGridView1.Width / 2), DataGridView1.Location.Y)
            Else
                Return True
            End If
        Catch ex As Exception
            Return False

        End Try

        Return True
    End Function

    Public Function ReadEventLog16ByteLogic(eventLogStartAddressPassed, eventArraypassed) As Boolean
        ' Reads all 100 slots in one ReadPacketData call instead of page by page. It decodes them
        ' as the 10-byte reader does, but with 16-byte records, the local month table and no
        ' closing exchange with the device.
        Try

            Dim dt As List(Of myDefinitions.Event_Log) = New List(Of myDefinitions.Event_Log)(EXT_NO_OF_EVENTS)
            Dim newdt As List(Of myDefinitions.Event_Log) = New List(Of myDefinitions.Event_Log)(EXT_NO_OF_EVENTS)

            Dim sendBuffer(9) As Byte
            Dim receiveBuffer(7) As Byte
            Dim largeReceiveBuffer(64) As Byte
            Dim eventLogStartAddress(4) As Byte
            Dim receive_array(1620) As Byte

            ' Index 0 is a placeholder so months index 1 to 12; February has 28 because 29
            ' February is handled separately.
            Dim noOfDaysInMonth() As Integer = {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
            Dim unix_timestamp, totalSeconds As UInt32
            Dim seconds, minutes, hours, day, month, year As UInt16

            Dim EXTRA_LEAP_YEAR, i As UInt32
            Dim size_RX_buffer_Array As Integer
            Dim senEngineHrs As Integer = 0
            Dim senEngineMins As Integer = 0
            Dim strSenEngineTime As String = String.Empty


            Dim DT1 As DataTable = New System.Data.DataTable
            Dim newdt1 As DataTable = New System.Data.DataTable

            DT1.Clear()
            newdt1.Clear()

            ReDim Event_array(EXT_NO_OF_EVENTS)
            ' Fixed at 100 records, so the ReDim above must leave at least 100 slots.
            totalEvents = 100

            ' A False result from ReadPacketData ends the method with False before anything is
            ' decoded.
            If ReadPacketData(eventLogStartAddressPassed, 26, 0, receive_array) Then

                currentEvent = 0
                Dim index As Integer = 0
                Dim serialno As Integer = 0
                ' Records are 16 bytes apart (index grows by 15 and then 1), so offsets 0 to 1584
                ' give exactly 100 records; only bytes 0 to 9 of each are read.
                While index < 1585
                    totalSeconds = BitConverter.ToUInt32(receive_array, index + 2)
                    'Extract Date information from the received UTC time.
                    unix_timestamp = totalSeconds \ 86400 ' 86400 is the number of seconds in one day
                    'Extract time information(hours, minutes, seconds) from the received UTC time
                    totalSeconds = totalSeconds Mod 86400
                    hours = totalSeconds \ 3600
                    totalSeconds = totalSeconds Mod 3600
                    minutes = totalSeconds \ 60
                    seconds = totalSeconds Mod 60

                    'starting yr is 2000 and found weather it is LY or not
                    year = 2000 + 4 * (unix_timestamp \ ((4 * 365) + 1))
                    unix_timestamp = unix_timestamp Mod ((4 * 365) + 1)

                    'Leap year calculation

                    If unix_timestamp = 59 Then
                        day = 29
                        month = 2
                    Else

                        ' E.g. 5184000 seconds is day 60 of cycle 0 (year 2000), which drops to
                        ' 59; 59 passes January (31) and February (28), leaving 0, so the date is
                        ' 1 March 2000.
                        If unix_timestamp > 59 Then unix_timestamp = unix_timestamp - 1

                        EXTRA_LEAP_YEAR = unix_timestamp \ 365
                        year += EXTRA_LEAP_YEAR
                        unix_timestamp -= EXTRA_LEAP_YEAR * 365

                        For i = 1 To 12
                            If unix_timestamp < noOfDaysInMonth(i) Then
                                month = i
                                Exit For
                            End If
                            unix_timestamp -= noOfDaysInMonth(i)

                        Next
                        day = unix_timestamp + 1
                    End If

                    Dim stringvalue As String
                    Dim utc_time = New DateTime(year, month, day, hours, minutes, seconds)

                    ' The DateTime goes through a string in the current culture and back, so CDate
                    ' must parse what CStr produced.
                    stringvalue = CStr(utc_time)
                    Event_array(currentEvent).Event_id = receive_array(index)
                    Event_array(currentEvent).Event_Type = receive_array(index + 1)
                    Event_array(currentEvent).Event_time = CDate(stringvalue)
                    Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(receive_array, index + 6)

                    If currentEvent <= 99 Then
                        currentEvent += 1
                    End If


                    If currentEvent > totalEvents Then Exit While

                    index += 15
                    serialno += 1
                    index += 1

                End While

                newdt1.Columns.Add("Sr. No.")
                newdt1.Columns.Add("Event Description")
                newdt1.Columns.Add("Event Type")
                newdt1.Columns.Add("Event Date and Time")
                newdt1.Columns.Add("Event Engine Hours")

                size_RX_buffer_Array = CInt(eventArraypassed.Length - 1)
                ' latestEventId is never assigned in this method, so the start slot comes from an
                ' earlier status read such as the one in ReadEventLog10ByteLogic, using the same
                ' rule.
                If latestEventId = 1 Then
                    currentEvent = eventLogTotalNumberOfEvents - 1
                Else
                    currentEvent = latestEventId - 2
                End If

                ' Row numbers run 1 to 100 while the slot index walks backwards and wraps to 99.
                For n = 1 To totalEvents


                    ' A row gets real fields only for an id other than 0 and 255 that has a
                    ' description; unlike the 10-byte reader, every such id shows engine time.
                    If Not Event_array(currentEvent).Event_id = 255 And Not Event_array(currentEvent).Event_id = 0 And Event_array(currentEvent).Event_id <= size_RX_buffer_Array Then

                        senEngineHrs = Event_array(currentEvent).Engine_Hours \ 60
                        senEngineMins = Event_array(currentEvent).Engine_Hours Mod 60
                        strSenEngineTime = senEngineHrs.ToString() & "  hrs " & senEngineMins.ToString() & "  min"

                        newdt1.Rows.Add(n.ToString(), eventArraypassed(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString(), (Event_array(currentEvent).Engine_Hours \ 60).ToString() & "  hrs " & (Event_array(currentEvent).Engine_Hours Mod 60).ToString() & " min")
                    Else
                        Event_array(currentEvent).Event_id = 0
                        newdt1.Rows.Add(n.ToString(), eventArraypassed(Event_array(currentEvent).Event_id), "NA", "NA", "NA")

                    End If
                    If currentEvent = 0 Then
                        currentEvent = totalEvents - 1
                    Else
                        currentEvent -= 1
                    End If


                Next n

                If (newdt1.Rows.Count > 0) Then
                    DataGridView1.DataSource = newdt1

                    For Each column In DataGridView1.Columns
                        column.SortMode = DataGridViewColumnSortMode.NotSortable
                    Next

                    DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3

                    ' Unlike the 10-byte reader, the form is resized to the grid width plus 30
                    ' pixels before the grid is centred.
                    Me.Width = DataGridView1.Width + 30
                    DataGridView1.Location = New Point((Me.Width / 2) - (DataGridView1.Width / 2), DataGridView1.Location.Y)
                Else
                    Return True
                End If


            Else

                Return False
            End If

        Catch ex As Exception
            Return False

        End Try

        Return True
    End Function
End Class
