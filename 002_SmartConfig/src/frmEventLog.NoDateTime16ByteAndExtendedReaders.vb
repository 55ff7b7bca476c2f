Partial Public Class frmEventLog
    Inherits System.Windows.Forms.Form

    Protected eventLogLength As Integer

    ''' <summary>
    ''' Decodes 100 records of 16 bytes and shows description, type and engine hours. The time stamp
    ''' is decoded but not displayed. Returns False when the read fails or anything throws, and True
    ''' otherwise.
    ''' </summary>
    Public Function ReadEventLog16ByteLogic_WithoutDateTime(ByVal eventLogStartAddressPassed, ByVal eventArraypassed) As Boolean
        Try
            Dim temp_List As New List(Of myDefinitions.Event_Log)(EXT_NO_OF_EVENTS)
            Dim returnList As New List(Of myDefinitions.Event_Log)(EXT_NO_OF_EVENTS)
            Dim d_event_file_name(9) As Byte
            Dim d_event_cd_date(7) As Byte
            Dim d_event_no(64) As Byte
            Dim n(4) As Byte
            Dim d_data_out(1620) As Byte
            Dim month(12) As Integer ' Number of days a month
            month(0) = 0   'to make the array index same as que month
            month(1) = 31
            month(2) = 28
            month(3) = 31
            month(4) = 30
            month(5) = 31
            month(6) = 30
            month(7) = 31
            month(8) = 31
            month(9) = 30
            month(10) = 31
            month(11) = 30
            month(12) = 31
            Dim year, days As UInt32
            Dim hh, mm As Long
            Dim ss As UInt16
            Dim mon, date1 As UInt16
            Dim e_hours As Integer = 0
            Dim e_minutes As Integer = 0
            Dim numberOfEventsstored As Integer = 0
            Dim currentTime As String = String.Empty
            Dim eventlogDatatable As New DataTable()
            Dim dt_analogdata As New DataTable()
            eventlogDatatable.Clear()
            dt_analogdata.Clear()
            ' ReDim drops earlier records. Writing slots 0 to 99 needs EXT_NO_OF_EVENTS of at
            ' least 99, or the index throws and the method returns False.
            ReDim Event_array(EXT_NO_OF_EVENTS)

            'NOTE: get the latest event, then populate the events preceding to latest on front end or on excel....
            Dim latestEvent As UInt16 = currentEvent 'latest event 
            totalEvents = CUInt(100)

            If ReadPacketData(CInt(eventLogStartAddressPassed), 26, 0, d_data_out) Then
                'get current event
                currentEvent = 0 'latest event pointer
                Dim loopCounter As Integer = 0
                Do
                    ' Record layout: byte 0 event id, byte 1 type, bytes 2-5 time stamp in
                    ' seconds, bytes 6-9 engine hours in minutes. BitConverter reads in the host
                    ' byte order.
                    year = BitConverter.ToUInt32(d_data_out, loopCounter + 2)
                    ' The time stamp counts seconds from 2000-01-01 00:00. For example, 90061
                    ' gives days 1 with 3661 seconds left, which is 01:01:01 on 2 January 2000.
                    days = year \ CUInt(86400) '86400 is number of seconds in one day
                    year = year Mod CUInt(86400)

                    hh = year \ CUInt(3600)
                    year = year Mod CUInt(3600)
                    mm = year \ CUInt(60)
                    ss = year Mod CUInt(60)
                    ' Each 1461-day block is four years starting with a leap year. This matches
                    ' the calendar from 2000 through 2099 only, since 2100 is not a leap year.
                    year = 4 * (days \ 1461) + 2000 'find the exact year
                    days = days Mod 1461
                    If days = 59 Then
                        'handle non-leap year Feb-29
                        date1 = CUInt(29)
                        mon = CUInt(2)
                    Else
                        If days > 59 Then
                            ' Within each 1461-day block, day 59 is 29 February of the leap year.
                            ' Dropping one day after it lets every year in the block count as 365
                            ' days. For example, day 366 becomes 365, which gives year + 1 and 1
                            ' January.
                            days = days - CUInt(1)
                        End If

                        year = year + (days \ 365)  'found the exact year
                        days = days Mod 365
                        ' Subtracts whole months until the remainder falls inside one. For example,
                        ' day 40 passes January (31) and stops in February with 9 left, so date1
                        ' becomes 10.
                        For j As UInt32 = 1 To 12
                            If (days < month(j)) Then
                                mon = CUInt(j)
                                Exit For
                            End If
                            days = days - CUInt(month(j))
                        Next
                        'entire date found at this point
                        date1 = days + 1
                    End If
                    ' CStr formats with the current culture, and CDate below parses back with it,
                    ' so both steps follow the machine's culture. A month or day the constructor
                    ' rejects throws and ends in the catch.
                    currentTime = CStr(New DateTime(year, mon, date1, hh, mm, ss))
                    ' Record k, at bytes 16k to 16k + 15, lands in Event_array(k).
                    Event_array(currentEvent).Event_id = d_data_out(loopCounter)
                    Event_array(currentEvent).Event_Type = d_data_out(loopCounter + 1)
                    Event_array(currentEvent).Event_time = CDate(currentTime)
                    Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(d_data_out, loopCounter + 6)

                    If (currentEvent <= 99) Then
                        currentEvent += CUInt(1)
                    End If
                    If (currentEvent > totalEvents) Then
                        Exit Do
                    End If

                    loopCounter += 15
                    numberOfEventsstored += 1

                    ' With the += 15 above, each pass moves 16 bytes. Starts 0 through 1584 give
                    ' 100 records, the last ending at byte 1599.
                    loopCounter += 1
                Loop While (loopCounter <= 1584)

                'populating the datatable which will be shown in the gridview
                eventlogDatatable.Columns.Add("Sr. No.")
                eventlogDatatable.Columns.Add("Event Description")
                eventlogDatatable.Columns.Add("Event Type")
                eventlogDatatable.Columns.Add("Event Engine Hours")

                'check the starting condition
                Dim eventCount As Integer = eventArraypassed.Length - 1 ' change at both places
                ' For example, latestEventId 5 starts at slot 3 and the walk shows 3, 2, 1, 0,
                ' then wraps to totalEvents - 1. latestEventId 1 starts at the last slot.
                ' latestEventId 0 makes 0 - 2 negative, so CUInt throws and the method returns
                ' False.
                If latestEventId = 1 Then
                    currentEvent = CUInt(eventLogTotalNumberOfEvents - 1)
                Else
                    currentEvent = CUInt(latestEventId - 2)
                End If
                ' Runs exactly totalEvents times and adds a row for every slot, empty ones
                ' included. Sr. No. 1 is therefore the newest event.
                For sr_num As Integer = 1 To totalEvents
                    ' Ids 0 and 255 mark an unused slot. Ids past the last index of
                    ' eventArraypassed have no description to look up. All three cases take the NA
                    ' branch, and And evaluates every test.
                    If ((Event_array(currentEvent).Event_id <> 255) And (Event_array(currentEvent).Event_id <> 0) And Event_array(currentEvent).Event_id <= eventCount) Then
                        'Not Checking the sr num and currentevent count because everything will be displayed at once for the 16 byte logic not for 10 byte logic
                        e_hours = Event_array(currentEvent).Engine_Hours \ 60 'event is in minutes
                        ' Engine hours are stored in minutes, so 125 shows as "2  hrs 5 min".
                        e_minutes = Event_array(currentEvent).Engine_Hours Mod 60
                        Dim eventhours As String = e_hours.ToString() & "  hrs " & e_minutes.ToString() & "  min"
                        eventlogDatatable.Rows.Add(sr_num.ToString(), eventArraypassed(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), (Event_array(currentEvent).Engine_Hours \ 60) & "  hrs " & Event_array(currentEvent).Engine_Hours Mod 60 & " min")

                    Else ' handle this part seperately
                        ' This overwrites Event_id in the field Event_array, so those slots read 0
                        ' afterwards. The row then shows eventArraypassed(0), which must exist.
                        Event_array(currentEvent).Event_id = 0

                        eventlogDatatable.Rows.Add(sr_num.ToString(), eventArraypassed(Event_array(currentEvent).Event_id), "NA", "NA")

                    End If

                    'need to change the currentevent pointer to previous event and show the events upto from record
                    If (currentEvent = 0) Then
                        ' The wrap uses totalEvents, while the start for latestEventId 1 uses
                        ' eventLogTotalNumberOfEvents. The two must agree for each slot to be
                        ' shown once.
                        currentEvent = (totalEvents - 1)
                    Else
                        currentEvent -= 1
                    End If
                Next

                ' Each pass above adds a row, so the count is zero only when totalEvents is zero.
                ' That case still returns True, the same as a shown log.
                If eventlogDatatable.Rows.Count > 0 Then
                    DataGridView1.DataSource = eventlogDatatable

                    'To stop Sorting
                    For Each column In DataGridView1.Columns
                        column.SortMode = DataGridViewColumnSortMode.NotSortable
                    Next

                    ' None filters on no state, so every column counts. The scroll bar width
                    ' reserves room for the vertical bar.
                    DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3

                    Me.Width = DataGridView1.Width + 30
                    ' The form is 30 wider than the grid, so X always works out to 15.
                    DataGridView1.Location = New System.Drawing.Point(CInt((Me.Width / 2) - (DataGridView1.Width / 2)), DataGridView1.Location.Y)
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


    ''' <summary>
    ''' Decodes totalEvents records of eventLogLength bytes, with no time stamp, into a six-column
    ''' grid. Returns 0 when the read fails or anything throws, 2 when no row was added, and 1 when
    ''' rows are shown.
    ''' </summary>
    Public Function ReadEventLogExtendedParams10Byte(ByVal eventLogStartAddressPassed, ByVal eventArraypassed) As Integer

        Try
            Dim temp_List As New List(Of myDefinitions.Event_Log)(EXT_NO_OF_EVENTS)
            Dim returnList As New List(Of myDefinitions.Event_Log)(EXT_NO_OF_EVENTS)

            Dim d_event_file_name(9) As Byte
            Dim d_event_cd_date(7) As Byte
            Dim d_event_no(64) As Byte
            Dim n(4) As Byte
            ' CUShort throws for a negative value or one above 65535. This count also sets the
            ' wrap point of the display walk.
            totalEvents = CUShort(eventLogTotalNumberOfEvents)
            ' For example, 100 events of 10 bytes is 1000 bytes, with the last record starting at
            ' byte 990.
            Dim noOfBytes As Integer = totalEvents * eventLogLength 'we will read either 100 or 200 events hence multiplaying with 100 or 200
            Dim d_data_out(1620) As Byte
            Dim month(12) As Integer ' Number of days a month
            Dim eventTotal As Double = 0.0
            month(0) = 0   'to make the array index same as que month
            month(1) = 31
            month(2) = 28
            month(3) = 31
            month(4) = 30
            month(5) = 31
            month(6) = 30
            month(7) = 31
            month(8) = 31
            month(9) = 30
            month(10) = 31
            month(11) = 30
            month(12) = 31
            Dim eventHoursTotal As Integer = 0
            Dim e_hours As Integer = 0
            Dim e_minutes As Integer = 0
            Dim numberOfEventsstored As Integer = 0
            Dim currentTime As String = String.Empty
            Dim eventlogDatatable As New DataTable()
            Dim dt_analogdata As New DataTable()
            eventlogDatatable.Clear()
            dt_analogdata.Clear()

            ' Slots 0 to totalEvents - 1 are written, so EXT_NO_OF_EVENTS must be at least
            ' totalEvents - 1.
            ReDim Event_array(EXT_NO_OF_EVENTS)

            'NOTE: get the latest event, then populate the events preceding to latest on front end or on excel....
            Dim latestEvent As UInt16 = currentEvent 'latest event 

            If ReadPacketData(CInt(eventLogStartAddressPassed), 5, 0, d_data_out) Then

                currentEvent = 0
                ' The upper bound is fixed on entry. With the += eventLogLength - 1 below, each
                ' step moves one whole record. Layout: byte 0 id, 1 type, 2-5 engine minutes, 6-7
                ' speed, 8-9 oil pressure, so a length below 10 would overlap records.
                For loopCounter As Integer = 0 To noOfBytes - eventLogLength
                    'now all the bytes are read, populate the record here
                    'record is stored and displayed in the porta log, all the events which are logged


                    Event_array(currentEvent).Event_id = d_data_out(loopCounter)

                    Event_array(currentEvent).Event_Type = d_data_out(loopCounter + 1)
                    Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(d_data_out, loopCounter + 2)
                    Event_array(currentEvent).Engine_Speed = BitConverter.ToUInt16(d_data_out, loopCounter + 6)
                    Event_array(currentEvent).LOP_units = BitConverter.ToUInt16(d_data_out, loopCounter + 8)
                    If (currentEvent <= (totalEvents - 1)) Then
                        currentEvent += CUInt(1)
                    End If
                    If (currentEvent > totalEvents) Then
                        Exit For
                    End If

                    ' ADVANCE LOOPCOUNTER BY 10 BYTES
                    'On Windows Time - 10 BYTES are present in the log at 0,1,2,3,4,5,6,7,8,9 position
                    loopCounter += (eventLogLength - 1)
                    numberOfEventsstored += 1
                Next

                'populating the datatable which will be shown in the gridview
                eventlogDatatable.Columns.Add("Sr. No.")
                eventlogDatatable.Columns.Add("Event Description")
                eventlogDatatable.Columns.Add("Event Type")
                eventlogDatatable.Columns.Add("Event Engine Hours")
                eventlogDatatable.Columns.Add("Event Engine Speed")
                eventlogDatatable.Columns.Add("Event Oil Pressure")

                'check the starting condition
                Dim eventCount As Integer = eventArraypassed.Length - 1 ' change at both places
                If latestEventId = 1 Then
                    currentEvent = CUInt(eventLogTotalNumberOfEvents - 1)
                Else
                    currentEvent = CUInt(latestEventId - 2)
                End If
                For sr_num As Integer = 1 To totalEvents
                    If ((Event_array(currentEvent).Event_id <> 255) And (Event_array(currentEvent).Event_id <> 0) And Event_array(currentEvent).Event_id <= eventCount) Then
                        'Not Checking the sr num and currentevent count because everything will be displayed at once for the 16 byte logic not for 10 byte logic
                        e_hours = Event_array(currentEvent).Engine_Hours \ 60 'event is in minutes
                        e_minutes = Event_array(currentEvent).Engine_Hours Mod 60
                        Dim eventhours As String = e_hours.ToString() & "  hrs " & e_minutes.ToString() & "  min"
                        Dim speed As String = Event_array(currentEvent).Engine_Speed

                        'formatting to 2 decimal places 
                        eventTotal = Event_array(currentEvent).LOP_units / 1000.0
                        ' For example, 1234 becomes 1.234 and truncates, without rounding, to 1.23
                        ' bar. ToString uses the current culture's decimal separator.
                        eventTotal = (Event_array(currentEvent).LOP_units \ 10) / 100.0
                        ' Oil pressure 65500 shows "NA" and 65501 shows "Open Circuit". Any other
                        ' value is shown in bar.
                        eventlogDatatable.Rows.Add(sr_num.ToString(), _
                                                   eventArraypassed(Event_array(currentEvent).Event_id), _
                                                   myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), _
                                                   (Event_array(currentEvent).Engine_Hours \ 60) & "  hrs " & Event_array(currentEvent).Engine_Hours Mod 60 & " min", _
                                                   Event_array(currentEvent).Engine_Speed.ToString() & " RPM", _
                                                   If(Event_array(currentEvent).LOP_units.ToString() <> "65500" And Event_array(currentEvent).LOP_units.ToString() <> "65501", eventTotal.ToString() + " bar", If(Event_array(currentEvent).LOP_units.ToString() = "65500", "NA", "Open Circuit")))

                    Else ' handle this part seperately
                        'make the entire current event id invalid
                        Event_array(currentEvent).Event_id = 0
                        ' Six values match the six columns. Every field except serial and
                        ' description shows NA.
                        eventlogDatatable.Rows.Add(sr_num.ToString(), eventArraypassed(Event_array(currentEvent).Event_id), "NA", "NA", "NA", "NA")

                    End If

                    'need to change the currentevent pointer to previous event and show the events upto from record
                    If (currentEvent = 0) Then
                        currentEvent = (totalEvents - 1)
                    Else
                        currentEvent -= 1
                    End If
                Next

                If eventlogDatatable.Rows.Count > 0 Then
                    DataGridView1.DataSource = eventlogDatatable

                    'To stop Sorting
                    For Each column In DataGridView1.Columns
                        column.SortMode = DataGridViewColumnSortMode.NotSortable
                    Next

                    DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3

                    Me.Width = DataGridView1.Width + 30
                    DataGridView1.Location = New System.Drawing.Point(CInt((Me.Width / 2) - (DataGridView1.Width / 2)), DataGridView1.Location.Y)

                Else

                    'No event logged
                    Return 2

                End If

            Else
                'Read Packet failed
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
        Return 1
    End Function

    ''' <summary>
    ''' Same 16-byte decoding as ReadEventLog16ByteLogic_WithoutDateTime, adding date, speed, kW and
    ''' oil pressure in an eight-column grid. Returns 0 on a failed read or exception, 2 when no row
    ''' was added, and 1 when rows are shown.
    ''' </summary>
    Public Function ReadEventLogExtendedParams16Byte(ByVal eventLogStartAddressPassed, ByVal eventArraypassed) As Integer

        Try
            Dim temp_List As New List(Of myDefinitions.Event_Log)(EXT_NO_OF_EVENTS)
            Dim returnList As New List(Of myDefinitions.Event_Log)(EXT_NO_OF_EVENTS)

            Dim d_event_file_name(9) As Byte
            Dim d_event_cd_date(7) As Byte
            Dim d_event_no(64) As Byte
            Dim n(4) As Byte
            Dim d_data_out(1620) As Byte
            Dim month(12) As Integer ' Number of days a month
            Dim eventTotal As Double = 0.0
            Dim eventGenerated As Double = 0.0
            month(0) = 0   'to make the array index same as que month
            month(1) = 31
            month(2) = 28
            month(3) = 31
            month(4) = 30
            month(5) = 31
            month(6) = 30
            month(7) = 31
            month(8) = 31
            month(9) = 30
            month(10) = 31
            month(11) = 30
            month(12) = 31
            Dim year, days As UInt32
            Dim hh, mm, ss As UInt16
            Dim mon, date1 As UInt16
            Dim eventHoursTotal As Integer = 0
            Dim e_hours As Integer = 0
            Dim e_minutes As Integer = 0
            Dim numberOfEventsstored As Integer = 0
            Dim currentTime As String = String.Empty
            Dim eventlogDatatable As New DataTable()
            Dim dt_analogdata As New DataTable()
            eventlogDatatable.Clear()
            dt_analogdata.Clear()

            ReDim Event_array(EXT_NO_OF_EVENTS)

            'NOTE: get the latest event, then populate the events preceding to latest on front end or on excel....
            Dim latestEvent As UInt16 = currentEvent 'latest event 
            totalEvents = CUInt(100)
            If ReadPacketData(CInt(eventLogStartAddressPassed), 26, 0, d_data_out) Then

                currentEvent = 0
                Dim loopCounter As Integer = 0
                Do
                    year = BitConverter.ToUInt32(d_data_out, loopCounter + 2)
                    days = year \ CUInt(86400) '86400 is number of seconds in one day
                    year = year Mod CUInt(86400)

                    hh = year \ CUInt(3600)
                    year = year Mod CUInt(3600)
                    mm = year \ CUInt(60)
                    ss = year Mod CUInt(60)
                    year = 4 * (days \ 1461) + 2000 'find the exact year
                    days = days Mod 1461
                    If days = 59 Then
                        'handle non-leap year Feb-29
                        date1 = CUInt(29)
                        mon = CUInt(2)
                    Else
                        If days > 59 Then
                            days = days - CUInt(1)
                        End If

                        year = year + (days \ 365)  'found the exact year
                        days = days Mod 365
                        For j As UInt32 = 1 To 12
                            If (days < month(j)) Then
                                mon = CUInt(j)
                                Exit For
                            End If
                            days = days - CUInt(month(j))
                        Next
                        'entire date found at this point
                        date1 = days + 1
                    End If
                    currentTime = CStr(New DateTime(year, mon, date1, hh, mm, ss))
                    Event_array(currentEvent).Event_id = d_data_out(loopCounter)
                    Event_array(currentEvent).Event_Type = d_data_out(loopCounter + 1)
                    Event_array(currentEvent).Event_time = CDate(currentTime)
                    Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(d_data_out, loopCounter + 6)
                    ' After the fields of the 16-byte layout, speed sits at bytes 10-11, total kW
                    ' at 12-13 and oil pressure at 14-15.
                    Event_array(currentEvent).Engine_Speed = BitConverter.ToUInt16(d_data_out, loopCounter + 10)
                    Event_array(currentEvent).Total_KW = BitConverter.ToUInt16(d_data_out, loopCounter + 12)
                    Event_array(currentEvent).LOP_units = BitConverter.ToUInt16(d_data_out, loopCounter + 14)

                    If (currentEvent <= 99) Then
                        currentEvent += CUInt(1)
                    End If
                    If (currentEvent > totalEvents) Then
                        Exit Do
                    End If

                    loopCounter += 15
                    numberOfEventsstored += 1

                    loopCounter += 1
                Loop While (loopCounter <= 1584)

                'populating the datatable which will be shown in the gridview
                eventlogDatatable.Columns.Add("Sr. No.")
                eventlogDatatable.Columns.Add("Event Description")
                eventlogDatatable.Columns.Add("Event Type")
                eventlogDatatable.Columns.Add("Event Date and Time")
                eventlogDatatable.Columns.Add("Event Engine Hours")
                eventlogDatatable.Columns.Add("Event Engine Speed")
                eventlogDatatable.Columns.Add("Event Total kW")
                eventlogDatatable.Columns.Add("Event Oil Pressure")

                'check the starting condition
                Dim eventCount As Integer = eventArraypassed.Length - 1 ' change at both places
                If latestEventId = 1 Then
                    currentEvent = CUInt(eventLogTotalNumberOfEvents - 1)
                Else
                    currentEvent = CUInt(latestEventId - 2)
                End If
                For sr_num As Integer = 1 To totalEvents
                    If ((Event_array(currentEvent).Event_id <> 255) And (Event_array(currentEvent).Event_id <> 0) And Event_array(currentEvent).Event_id <= eventCount) Then
                        'Not Checking the sr num and currentevent count because everything will be displayed at once for the 16 byte logic not for 10 byte logic
                        e_hours = Event_array(currentEvent).Engine_Hours \ 60 'event is in minutes
                        e_minutes = Event_array(currentEvent).Engine_Hours Mod 60
                        Dim eventhours As String = e_hours.ToString() & "  hrs " & e_minutes.ToString() & "  min"
                        Dim speed As String = Event_array(currentEvent).Engine_Speed

                        ' For example, 455 gives 45.5 kW.
                        eventGenerated = Event_array(currentEvent).Total_KW / 10.0

                        eventTotal = Event_array(currentEvent).LOP_units / 1000.0
                        eventTotal = (Event_array(currentEvent).LOP_units \ 10) / 100.0
                        eventlogDatatable.Rows.Add(sr_num.ToString(), _
                                                        eventArraypassed(Event_array(currentEvent).Event_id),
                                                        myDefinitions.Event_Type(Event_array(currentEvent).Event_Type),
                                                        Event_array(currentEvent).Event_time.ToString(),
                                                         (Event_array(currentEvent).Engine_Hours \ 60) & "  hrs " & Event_array(currentEvent).Engine_Hours Mod 60 & " min",
                                                        Event_array(currentEvent).Engine_Speed.ToString() & " RPM",
                                                        eventGenerated.ToString() & " kW",
                                                        If(Event_array(currentEvent).LOP_units.ToString() <> "65500" And Event_array(currentEvent).LOP_units.ToString() <> "65501", eventTotal.ToString() + " bar", If(Event_array(currentEvent).LOP_units.ToString() = "65500", "NA", "Open Circuit")))

                    Else ' handle this part seperately
                        'make the entire current event id invalid
                        Event_array(currentEvent).Event_id = 0
                        ' Eight values match the eight columns.
                        eventlogDatatable.Rows.Add(sr_num.ToString(), eventArraypassed(Event_array(currentEvent).Event_id), "NA", "NA", "NA", "NA", "NA", "NA")

                    End If

                    'need to change the currentevent pointer to previous event and show the events upto from record
                    If (currentEvent = 0) Then
                        currentEvent = (totalEvents - 1)
                    Else
                        currentEvent -= 1
                    End If
                Next

                If eventlogDatatable.Rows.Count > 0 Then
                    DataGridView1.DataSource = eventlogDatatable

                    'To stop Sorting
                    For Each column In DataGridView1.Columns
                        column.SortMode = DataGridViewColumnSortMode.NotSortable
                    Next

                    DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3

                    Me.Width = DataGridView1.Width + 30
                    DataGridView1.Location = New System.Drawing.Point(CInt((Me.Width / 2) - (DataGridView1.Width / 2)), DataGridView1.Location.Y)

                Else

                    'No event logged
                    Return 2

                End If

            Else
                'Read Packet failed
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
        Return 1
    End Function

End Class
