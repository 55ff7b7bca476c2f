' Uploads the event log from the controller that the code calls GCU over frmMain.com1 and shows
' it, newest first, in DataGridView1. Both readers use the same exchange. A 0x00 0x0C request gets
' a 7-byte reply with a 0x0F 0x0F header that gives the storage and the latest event id. A 0x0F
' 0x0F request then carries a four-byte start address, 62-byte pages are fetched with
' ReadWholePage and checked with GetCRC, and a 0x00 0x00 request stops the transfer.
' Read_Event_8bytes parses six 10-byte records per page, while Read_Event_Log_EG_1299 parses
' 10-byte records held in 16-byte slots that can cross pages. Both fill the shared Event_array
' through the shared currentEvent, bounded by totalEvents, and then walk those slots backwards
' starting from latestEventId.
Partial Public Class frmEventLog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start address of the log in internal memory. Its four BitConverter bytes go into request
    ''' bytes 2 to 5 when the reply's storage byte is 0.
    ''' </summary>
    Protected internalEepromEventLogAddress As Integer


    ''' <summary>
    ''' Becomes totalEvents when the reply's storage byte is 0, so both the page loop and the
    ''' newest-first display walk cover this many slots.
    ''' </summary>
    Protected INT_NO_OF_EVENTS As Integer 'No. Of Events that will be saved in internal eeprom.

    ''' <summary>
    ''' Reset to False at the start of each Read_Event_8bytes call and set True only for an empty
    ''' log, so a caller can tell "no events" apart from a real upload, since both return True.
    ''' </summary>
    Private NoEventFound As Boolean

    ''' <summary>
    ''' Returns False on any port exception, on a reply without the 0x0F 0x0F header, or after five
    ''' CRC failures on one page. It returns True for an empty log or after the table is shown.
    ''' </summary>
    Public Function Read_Event_8bytes() As Boolean
        ' Request frame. Only elements 0 to 6 are ever sent, and the array is reused for every
        ' request, so bytes left by one request travel in the next.
        Dim bytes(9) As Byte
        Dim data(7) As Byte

        ' Receives one page: 60 data bytes followed by a two-byte CRC at offsets 60 and 61.
        Dim Recieve_data(64) As Byte
        Dim latestEvent As UInt16 = &HFFFF
        Dim bytes_to_store(4) As Byte

        Dim eventTable As System.Data.DataTable = New DataTable()
        Dim fourByteCRC As UInt32
        Dim EventMonth, i As UInt32
        Dim EventDate, Leap_Year_Bit As UInt16
        Dim EventHour, EventMinute, EventSecond, EventYear As UInt16
        Dim intNoOfEventsLogged As Integer = 0
        Dim intEngineRunHours As Integer = 0

        NoEventFound = False

        ' Open port
        bytes(0) = 0
        ' Opening request is 0x00 0x0C; the other five sent bytes are still zero.
        bytes(1) = &HC

        'Request to GCU to send the Latest Event ID. + Start Address.
        Try
            ' Input is discarded first so that the reply read below belongs to this request.
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(bytes, 0, 7)
        Catch ex As Exception
            Return False
        End Try

        'Recieve last event id(Last event id and total number of events logged) from GCU and validate.
        Try
            ' The 50 ms pause gives the 7-byte reply time to arrive before Read takes what is
            ' buffered.
            Threading.Thread.Sleep(50)
            frmMain.com1.Read(data, 0, 7)

            ' Byte 2 of the reply selects the storage (0 internal, 1 external), and byte 3 is the
            ' id used later to find the newest slot.
            If (data(0) = &HF And data(1) = &HF) Then
                latestEvent = data(2)
                latestEventId = data(3)
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

        'Check whether events are logged.
        If (latestEvent = &HFF Or latestEventId = &HFF) Then
            ' 0xFF in either byte means nothing is logged. The method returns True with
            ' NoEventFound set and leaves the grid untouched.
            MsgBox("No events has been logged so far in GCU.")
            NoEventFound = True
            Return True
        Else
            'Send request to GCU to upload event log.
            bytes(0) = &HF
            bytes(1) = &HF

            ' Only 0 and 1 set the address and totalEvents. Bytes 2 to 5 get the address in
            ' BitConverter order and byte 6 stays zero from the opening request.
            If (latestEvent = 0) Then
                ' internal EEPROM
                bytes_to_store = BitConverter.GetBytes(internalEepromEventLogAddress)
                Array.Copy(bytes_to_store, 0, bytes, 2, bytes_to_store.Length)
                totalEvents = INT_NO_OF_EVENTS
            ElseIf (latestEvent = 1) Then
                ' external EEPROM
                bytes_to_store = BitConverter.GetBytes(externalEepromEventLogAddress)
                Array.Copy(bytes_to_store, 0, bytes, 2, bytes_to_store.Length)
                totalEvents = EXT_NO_OF_EVENTS
            End If

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(bytes, 0, 7)
            Catch ex As Exception
                Return False
            End Try

            ' currentEvent is a shared field: it counts parsed records here, then it is reused
            ' below as the display cursor.
            currentEvent = 0

            'Reading events from GCU.
            While (currentEvent < totalEvents)

                ' Try 5 times
                For loopCount = 0 To 4

                    'Discard out buffer
                    frmMain.com1.DiscardOutBuffer()

                    ' Wait for 50ms
                    Threading.Thread.Sleep(50)

                    ' Read 62 bytes and check CRC
                    ReadWholePage(Recieve_data)

                    ' Calculate CRC for recieved data
                    Dim calCrc As UInt16 = GetCRC(Recieve_data, 62 - 2)

                    ' Getting crc from recieved data bytes
                    Dim recievedCrc As UInt16 = BitConverter.ToUInt16(Recieve_data, 62 - 2)

                    ' Validate CRC
                    If (calCrc = recievedCrc) Then

                        ' A page holds six records at offsets 0, 10, ..., 50. Each has an id byte,
                        ' a type byte, a four-byte count of seconds and a four-byte engine time,
                        ' which fill exactly the 60 bytes covered by the CRC.
                        For j As Integer = 0 To 5
                            ' An id of 0xFF marks an unused slot. It ends all reading at once and
                            ' jumps to the stop request.
                            If Recieve_data(10 * j) = &HFF Then
                                Exit While
                            End If
                            'Retrieving all 6 events from data received.
                            Event_array(currentEvent).Event_id = Recieve_data(10 * j)
                            Event_array(currentEvent).Event_Type = Recieve_data(10 * j + 1)
                            ' The four bytes are read as seconds. Dividing by 86400 gives whole
                            ' days, and the remainder splits into hours, minutes and seconds.
                            fourByteCRC = BitConverter.ToUInt32(Recieve_data, 10 * j + 2)
                            ' Example: 131,331,661 seconds gives day 1520 with remainder 3661,
                            ' which is 01:01:01. Then 1520 \ 1461 = 1 cycle gives year 2004 and
                            ' cycle day 59, so the result is 29 February 2004.
                            EventMonth = fourByteCRC \ 86400
                            fourByteCRC = fourByteCRC Mod 86400
                            EventHour = fourByteCRC \ 3600
                            fourByteCRC = fourByteCRC Mod 3600
                            EventMinute = fourByteCRC \ 60
                            EventSecond = fourByteCRC Mod 60
                            ' A 1461-day cycle is four years starting with the leap year 2000, so
                            ' each whole cycle adds four years and the remainder is the day within
                            ' the cycle.
                            EventYear = 2000 + 4 * (EventMonth \ 1461)
                            EventMonth = EventMonth Mod 1461

                            ' Check leap year
                            If EventMonth = 59 Then
                                ' Cycle day 59, counted from 0, is the only leap day in the cycle.
                                ' Leap_Year_Bit is passed to DateTime as the month, so it becomes
                                ' 2 here.
                                EventDate = 29
                                Leap_Year_Bit = 2
                            Else
                                If EventMonth > 59 Then
                                    ' Removing the single leap day lets every later cycle day
                                    ' split into 365-day years. For example, cycle day 400 becomes
                                    ' 399, which adds one year (2001) and leaves day 34.
                                    EventMonth = EventMonth - 1
                                End If
                                EventYear += EventMonth \ 365
                                EventMonth = EventMonth - (EventMonth \ 365) * 365

                                ' Calculate month
                                For i = 1 To 12
                                    ' Month walk: ULY(i) is subtracted for each month passed, and
                                    ' the first i whose ULY value exceeds the remainder becomes
                                    ' the month. The remainder plus 1 is the day of the month.
                                    If EventMonth < ULY(i) Then
                                        Leap_Year_Bit = i
                                        Exit For
                                    End If

                                    EventMonth = EventMonth - ULY(i)
                                Next

                                EventDate = (EventMonth + 1)
                            End If

                            'Assigning event time to 'Event_array' array.
                            Event_array(currentEvent).Event_time = New DateTime(EventYear, Leap_Year_Bit, EventDate, EventHour, EventMinute, EventSecond)
                            ' Engine time is kept in minutes; the display splits it into hours and
                            ' minutes.
                            Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(Recieve_data, 10 * j + 6)
                            currentEvent += 1

                            If (currentEvent > totalEvents) Then
                                Exit While
                            End If
                        Next
                        ' Adds six per fully parsed page. A page cut short by an 0xFF slot never
                        ' reaches this line because Exit While skips it.
                        numberOfEvents += 6
                        ' A good page ends the retry loop.
                        Exit For
                    ElseIf loopCount = 4 Then ' Uploading fail
                        ' The fifth consecutive CRC mismatch on the same page returns False
                        ' without sending the stop request.
                        Return False
                    End If
                    ' After a mismatch the frame is cleared and 0x0F 0x00 (two bytes) is sent,
                    ' then the loop reads again after 50 ms. Because of the clear, later 0x0F 0x0F
                    ' requests carry zeros in bytes 2 to 6 instead of the address.
                    Array.Clear(bytes, 0, 7)

                    bytes(0) = &HF
                    bytes(1) = 0

                    ' Send request message
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(bytes, 0, 2)
                Next

                ' Next-page request. Bytes 2 to 6 keep whatever the previous request left in them.
                bytes(0) = &HF
                bytes(1) = &HF

                'Request to GCU for the next events.
                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(bytes, 0, 7)
                Catch ex As Exception
                    Return False
                End Try
            End While


            'Requesting GCU to stop sending events.
            bytes(0) = &H0
            ' Stop request: two bytes, 0x00 0x00, sent after a 50 ms pause.
            bytes(1) = &H0
            Try
                frmMain.com1.DiscardInBuffer()
                Threading.Thread.Sleep(50)
                frmMain.com1.Write(bytes, 0, 2)
            Catch ex As Exception
                ' The button the user picks is not read; the method returns False either way.
                MsgBox("Cannot communicate with GCU. Please try removing and insert again.", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, "Upload parameters")
                ' Error
                Return False
            End Try

            Try
                frmMain.com1.DiscardOutBuffer()
                ' The two-byte reply is read only to take it off the port. Its contents are not
                ' checked.
                frmMain.com1.Read(data, 0, 2)

            Catch ex As Exception
                Return False
            End Try

            'Arranging the events in the required order.
            eventTable.Columns.Add("Sr. No.")
            eventTable.Columns.Add("Event Description")
            eventTable.Columns.Add("Event Type")
            eventTable.Columns.Add("Event Date and Time")
            eventTable.Columns.Add("Event Engine Hours")

            'Setting current event to last event.
            If (latestEventId = 1) Then
                currentEvent = totalEvents - 1
            Else
                currentEvent = latestEventId - 2
            End If

            'Displaying all the events in order.
            Try
                ' Visits every slot once, moving backwards with wraparound, so rows come out
                ' newest first and rowIndex + 1 is the serial number.
                For rowIndex As Integer = 0 To totalEvents - 1
                    ' An id of 0 gets the description for id 0 and NA in the other columns. A
                    ' Parameter_set other than the two named adds no row for the slot, in either
                    ' branch.
                    If Event_array(currentEvent).Event_id = &H0 Then
                        If frmMain.Parameter_set = "GC1203_R3" Then
                            eventTable.Rows.Add((rowIndex + 1).ToString, M_GC1203__R3.EventLogArray_GC1203_R3(Event_array(currentEvent).Event_id), "NA", "NA", "NA")
                        ElseIf frmMain.Parameter_set = "GC1204_R1" Then
                            eventTable.Rows.Add((rowIndex + 1).ToString, M_GC1204__R1.EventLogArray_GC1204_R1(Event_array(currentEvent).Event_id), "NA", "NA", "NA")
                        End If
                    ElseIf Not (Event_array(currentEvent).Event_id = &HFF) Or (Event_array(currentEvent).Event_id <> &H0) Then
                        ' Hours and leftover minutes from the minute count; for example, 125
                        ' becomes "2 hrs 5 min".
                        intNoOfEventsLogged = Event_array(currentEvent).Engine_Hours \ 60
                        intEngineRunHours = Event_array(currentEvent).Engine_Hours Mod 60

                        If frmMain.Parameter_set = "GC1203_R3" Then
                            eventTable.Rows.Add((rowIndex + 1).ToString, M_GC1203__R3.EventLogArray_GC1203_R3(Event_array(currentEvent).Event_id), Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString, intNoOfEventsLogged.ToString & "  hrs " & intEngineRunHours.ToString & "  min")
                        ElseIf frmMain.Parameter_set = "GC1204_R1" Then
                            eventTable.Rows.Add((rowIndex + 1).ToString, M_GC1204__R1.EventLogArray_GC1204_R1(Event_array(currentEvent).Event_id), Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString, intNoOfEventsLogged.ToString & "  hrs " & intEngineRunHours.ToString & "  min")
                        End If
                    End If
                    If (currentEvent = 0) Then
                        currentEvent = totalEvents - 1
                    Else
                        currentEvent -= 1
                    End If
                Next

                DataGridView1.DataSource = eventTable

                ' Loop on columns 
                For Each col In DataGridView1.Columns
                    ' Turning sorting off keeps the newest-first order built above.
                    col.SortMode = DataGridViewColumnSortMode.NotSortable
                Next

                ' The grid is sized to its columns plus the scroll bar and 3 px, the form is made
                ' 30 px wider, and the grid is centred horizontally at its old Y.
                DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3
                Me.Width = DataGridView1.Width + 30
                DataGridView1.Location = New Point(Me.Width / 2 - DataGridView1.Width / 2, DataGridView1.Location.Y)
            Catch ex As Exception
                ' Any exception while building or showing the table makes the method return False.
                Return False
            End Try


        End If
        Return True

    End Function

    ''' <summary>
    ''' Same handshake as Read_Event_8bytes, but this reader always uses the external address and
    ''' 100 slots, and it does not check for an empty log. Records are 10 data bytes inside 16-byte
    ''' slots, so a record can start at the end of one page and finish on the next; partialRec joins
    ''' the two pieces. A page with a bad CRC is skipped with no retry. The whole body sits in one
    ''' Try, so any exception returns False.
    ''' </summary>
    Public Function Read_Event_Log_EG_1299() As Boolean
        Try
            Dim Request(9) As Byte
            Dim Recieve_data(64) As Byte
            Dim Send_data(7) As Byte
            Dim latestEvent As UInt16
            Dim eventTable As System.Data.DataTable = New DataTable()
            Dim Leap_Year_Bit As UInt16
            Dim Month, tempData As UInt32
            Dim Date_of_Month, Hour, Minute, Second, Year As UInt16
            Dim intNoOfEventsLogged As Integer = 0
            Dim intEngineRunHours As Integer = 0

            Dim i As Integer = 0
            Dim j As Integer = 0
            Dim currentRecord As Integer = 0

            ' Per-page layout state: firstSetExtraBytes is the offset of the first whole slot in
            ' the current page.
            Dim numberOfCompleteRecords As Integer = 0
            Dim extraBytes As Integer = 0
            Dim firstSetExtraBytes As Integer = 0
            Dim remaining As Integer = 0

            ' partialRecordLastByteCount is how many bytes of a split record end the current page;
            ' partialRecordFirstByteCount is how many the next page must supply.
            Dim partialRecordLastByteCount As Integer = 0
            Dim partialRecordFirstByteCount As Integer = 0

            Dim maxEvent As Integer = 0


            ' Holds a split record's 10 data bytes, elements 0 to 9, in the same order as a record
            ' inside a page.
            Dim partialRec(10) As Byte
            eventTable.Clear()

            ' Open port
            Request(0) = &H0
            Request(1) = &HC

            'Request to GCU to send the Latest Event ID. + Start Address.
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(Request, 0, 7)
            Catch ex As Exception
                ' Error
                Return False
            End Try

            'Recieve last event id(Last event id and total number of events logged) from GCU and validate.
            Try
                ' Unlike the 8-byte reader, there is no pause before this read.
                frmMain.com1.Read(Send_data, 0, 7)
                If (Send_data(0) = &HF And Send_data(1) = &HF) Then

                    latestEvent = Send_data(2)
                    latestEventId = Send_data(3)
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try

            'Send request to GCU to upload event log.
            Request(0) = &HF
            Request(1) = &HF
            'Set EEPROM start address
            Dim bytes_to_store(4) As Byte
            ' The storage byte of the reply is not consulted here; the upload always starts at the
            ' external address.
            bytes_to_store = BitConverter.GetBytes(externalEepromEventLogAddress)
            Array.Copy(bytes_to_store, 0, Request, 2, bytes_to_store.Length)
            ' Fixed 100 slots for both reading and display.
            totalEvents = 100

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(Request, 0, 7)
            Catch ex As Exception
                ' Error
                Return False
            End Try

            currentEvent = 0
            'Reading events from GCU.
            While (currentEvent < 100)
                ' 28 pages × 60 bytes = 1680 bytes = 105 slots of 16, enough for 100 records. The
                ' While repeats a further 28 pages while currentEvent is still below 100.
                For currentRecord = 0 To 27
                    ' Discard out buffer
                    frmMain.com1.DiscardOutBuffer()

                    Threading.Thread.Sleep(50)

                    ' A page whose CRC does not match is dropped with its records, and the next
                    ' page is still requested below.
                    ReadWholePage(Recieve_data)
                    ' Calculate CRC for recieved data
                    Dim calCrc As UInt16 = GetCRC(Recieve_data, 62 - 2)

                    ' Getting crc from recieved data bytes
                    Dim recievedCrc As UInt16 = BitConverter.ToUInt16(Recieve_data, 62 - 2)

                    ' Validate CRC
                    If (calCrc = recievedCrc) Then
                        ' Finishes a record split at the end of the previous page. The first bytes
                        ' of this page land in partialRec after the tail bytes saved earlier,
                        ' which makes 10 in total.
                        If partialRecordFirstByteCount > 0 Then
                            For i = 0 To partialRecordFirstByteCount - 1
                                'Combining partial data bytes of event with first/any event bytes of first/next set
                                partialRec(10 - partialRecordFirstByteCount + i) = Recieve_data(i)
                            Next
                            Event_array(currentEvent).Event_id = partialRec(0)
                            Event_array(currentEvent).Event_Type = partialRec(1)

                            tempData = BitConverter.ToUInt32(partialRec, 2)
                            Month = tempData \ 86400
                            tempData = tempData Mod 86400
                            Hour = tempData \ 3600
                            tempData = tempData Mod 3600
                            Minute = tempData \ 60
                            Second = tempData Mod 60
                            Year = 2000 + 4 * (Month \ 1461)
                            Month = Month Mod 1461

                            ' Check leap year
                            If Month = 59 Then
                                Date_of_Month = 29
                                Leap_Year_Bit = 2
                            Else
                                If Month > 59 Then
                                    Month = Month - 1
                                End If

                                Year += Month \ 365
                                Month = Month - (Month \ 365) * 365

                                ' Calculate month
                                For i = 1 To 12
                                    If Month < ULY(i) Then
                                        Leap_Year_Bit = i
                                        Exit For
                                    End If
                                    Month = Month - ULY(i)
                                Next

                                Date_of_Month = (Month + 1)
                            End If

                            'Assigning event time to 'Event_array' array.
                            Event_array(currentEvent).Event_time = New DateTime(Year, Leap_Year_Bit, Date_of_Month, Hour, Minute, Second)
                            Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(partialRec, 6)
                            ' The increment stops at 100, so currentEvent never exceeds 100 and
                            ' the While condition ends the read.
                            If currentEvent <= 99 Then
                                currentEvent += 1
                            End If

                            If (currentEvent > totalEvents) Then
                                ' All events read
                                Exit While
                            End If
                            ' The split record's slot still has 6 padding bytes after its data, so
                            ' the next slot begins at 6 plus the bytes just taken.
                            firstSetExtraBytes = 6 + partialRecordFirstByteCount
                            partialRecordFirstByteCount = 0
                        End If

                        ' Example cycle from offset 0: 60 gives 3 slots with 12 extra, so 4
                        ' records and next offset 4. Then 56 gives 3 records, 8 split. Then offset
                        ' 8, 3 records, 4 split. Then offset 12 gives 3 records with nothing
                        ' extra. Four pages hold 15 records.
                        remaining = 60 - firstSetExtraBytes 'Remaining Bytes to be inspected for current Event Record Set
                        numberOfCompleteRecords = remaining \ 16
                        extraBytes = remaining Mod 16

                        'If extra bytes is more than 10 then a record must be there across 2 record set
                        If extraBytes > 10 Then
                            numberOfCompleteRecords += 1
                            partialRecordLastByteCount = 0
                        End If

                        For j = 0 To numberOfCompleteRecords - 1
                            ' Unlike the 8-byte reader, an 0xFF slot is skipped without ending the
                            ' read or advancing currentEvent.
                            If Not Recieve_data(16 * j + firstSetExtraBytes) = &HFF Then
                                Event_array(currentEvent).Event_id = Recieve_data(16 * j + firstSetExtraBytes)
                                Event_array(currentEvent).Event_Type = Recieve_data(16 * j + 1 + firstSetExtraBytes)
                                'Assigning event time to 'Event_array' array.
                                tempData = BitConverter.ToUInt32(Recieve_data, 16 * j + 2 + firstSetExtraBytes)
                                Month = tempData \ 86400
                                tempData = tempData Mod 86400
                                Hour = tempData \ 3600
                                tempData = tempData Mod 3600
                                Minute = tempData \ 60
                                Second = tempData Mod 60
                                Year = 2000 + 4 * (Month \ 1461)
                                Month = Month Mod 1461

                                ' Check leap year
                                If Month = 59 Then
                                    Date_of_Month = 29
                                    Leap_Year_Bit = 2
                                Else
                                    If Month > 59 Then
                                        Month = Month - 1
                                    End If

                                    Year += Month \ 365
                                    Month = Month - (Month \ 365) * 365

                                    ' Calculate month
                                    For i = 1 To 12
                                        If Month < ULY(i) Then
                                            Leap_Year_Bit = i
                                            Exit For
                                        End If
                                        Month = Month - ULY(i)
                                    Next

                                    Date_of_Month = (Month + 1)
                                End If

                                'Assigning event time to 'Event_array' array.
                                Event_array(currentEvent).Event_time = New DateTime(Year, Leap_Year_Bit, Date_of_Month, Hour, Minute, Second)
                                Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(Recieve_data, 16 * j + 6 + firstSetExtraBytes)
                                If currentEvent <= 99 Then
                                    currentEvent += 1
                                End If
                                If (currentEvent > totalEvents) Then
                                    Exit While
                                End If

                            End If
                        Next
                        ' Sets the next page's start. Over 10 extra bytes means the spilled
                        ' padding puts it at 16 - extra. Between 1 and 10 means a record is split
                        ' and its tail is saved below. Exactly 0 means the page ended on a slot
                        ' boundary, so the next page starts at 0.
                        If extraBytes > 10 Then
                            firstSetExtraBytes = 16 - extraBytes
                            numberOfCompleteRecords += 1
                            partialRecordLastByteCount = 0
                        ElseIf extraBytes <> 0 Then
                            partialRecordLastByteCount = extraBytes
                        Else
                            firstSetExtraBytes = 0
                            extraBytes = 0
                            firstSetExtraBytes = 0
                            numberOfCompleteRecords = 0
                            partialRecordLastByteCount = 0
                            partialRecordFirstByteCount = 0
                        End If
                        If partialRecordLastByteCount > 0 Then
                            For i = 0 To partialRecordLastByteCount - 1
                                ' Saves the last extra bytes as partialRec(0 ..). The next page
                                ' then supplies 10 - extra bytes at its start.
                                partialRec(i) = Recieve_data(60 - partialRecordLastByteCount + i)
                            Next
                            partialRecordFirstByteCount = 10 - partialRecordLastByteCount
                            partialRecordLastByteCount = 0
                        End If
                    End If
                    ' Asks for the next page after every page, whether its CRC matched or not.
                    Request(0) = &HF
                    Request(1) = &HF

                    'Request to GCU for the next events.
                    Try
                        frmMain.com1.DiscardInBuffer()
                        frmMain.com1.Write(Request, 0, 7)
                    Catch ex As Exception
                        'Error
                        Return False
                    End Try
                Next

                ' One extra next-page request after each group of 28 pages, before the While
                ' condition is tested again.
                Request(0) = &HF
                Request(1) = &HF

                'Request to GCU for the next events.
                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(Request, 0, 7)
                Catch ex As Exception
                    'Error
                    Return False
                End Try
            End While

            'Requesting GCU to stop sending events.
            Request(0) = &H0
            Request(1) = &H0
            Try
                frmMain.com1.DiscardInBuffer()
                ' Stop request 0x00 0x00, sent with no pause, unlike the 8-byte reader.
                frmMain.com1.Write(Request, 0, 2)
            Catch ex As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                ' Error
                Return False
            End Try

            Try
                frmMain.com1.DiscardOutBuffer()
                ' The reply is read only to take it off the port. Its contents are not checked.
                frmMain.com1.Read(Send_data, 0, 2)
            Catch ex As Exception
                'Error
                Return False
            End Try
            'Arranging the events in the required order.
            eventTable.Columns.Add("Sr. No.")
            eventTable.Columns.Add("Event Description")
            eventTable.Columns.Add("Event Type")
            eventTable.Columns.Add("Event Date and Time")
            eventTable.Columns.Add("Event Engine Hours")

            ' Highest id that indexes the description table; ids above it are treated as unknown
            ' below.
            maxEvent = M_EG1299_R1.Event_descrition_1_5.Length - 1

            'Setting current event to last event.
            ' As in Read_Event_8bytes, id 1 means the newest entry is in the last slot.
            If (latestEventId = 1) Then
                currentEvent = totalEvents - 1
            Else
                currentEvent = latestEventId - 2
            End If

            'Displaying all the events in order.
            For i = 0 To totalEvents - 1

                ' An id of 0, or one beyond the table, is rewritten to 0 in Event_array itself and
                ' shown with the id-0 description and NA.
                If ((Event_array(currentEvent).Event_id = 0) Or (Event_array(currentEvent).Event_id > maxEvent)) Then
                    Event_array(currentEvent).Event_id = 0
                    eventTable.Rows.Add((i + 1).ToString, M_EG1299_R1.Event_descrition_1_5(Event_array(currentEvent).Event_id), "NA", "NA", "NA")
                ElseIf Not (Event_array(currentEvent).Event_id = &HFF) Or (Event_array(currentEvent).Event_id <> 0) Then
                    ' Engine time is in minutes; for example, 125 shows as "2 hrs 5 min".
                    intNoOfEventsLogged = Event_array(currentEvent).Engine_Hours \ 60
                    intEngineRunHours = Event_array(currentEvent).Engine_Hours Mod 60

                    eventTable.Rows.Add((i + 1).ToString, M_EG1299_R1.Event_descrition_1_5(Event_array(currentEvent).Event_id), Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString, intNoOfEventsLogged.ToString & "  hrs " & intEngineRunHours.ToString & "  min")
                End If
                If (currentEvent = 0) Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If
            Next

            DataGridView1.DataSource = eventTable

            ' Loop on columns 
            For Each col In DataGridView1.Columns
                ' Sorting off keeps the newest-first order.
                col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' Same sizing as the 8-byte reader: the grid fits its columns plus the scroll bar and
            ' 3 px, the form is 30 px wider, and the grid is centred.
            DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3
            Me.Width = DataGridView1.Width + 30
            DataGridView1.Location = New Point(Me.Width / 2 - DataGridView1.Width / 2, DataGridView1.Location.Y)
        Catch ex As Exception
            'Error
            Return False
        End Try
        Return True
    End Function

End Class
