' Reads the controller's event log out of device memory in one of three record layouts, decodes
' each record's timestamp and readings, and shows them in DataGridView1 with the newest event
' first. The two 32-byte readers copy records into the form-level Event_array and reset
' totalEvents and currentEvent. The 16-byte reader keeps its records in a local list. All three
' then pick a start index from latestEventId and walk backward with wrap-around to build a
' DataTable, bind it, and resize and center the grid. Each returns 1 on success, 0 when the read
' fails or anything throws, and 2 for an empty table.
Imports System.Math

Partial Public Class frmEventLog
    Inherits System.Windows.Forms.Form

    '**************************************************************** 32 BYTE READING
    Public Function ReadEventLogExtendedParams32Byte(ByVal eventLogStartAddressPassed, ByVal eventArraypassed) As Integer
        ' Reads the 32-byte event records into Event_array, then fills the grid newest first.
        ' Returns 1 when the grid is filled, 0 on a failed read or any exception, and 2 when no rows were made,
        ' which happens only with totalEvents 0.
        Try
            Dim eventLogDataList_Extended_ As New List(Of Event_Log)(EXT_NO_OF_EVENTS)
            Dim eventLogDataList As New List(Of Event_Log)(EXT_NO_OF_EVENTS)

            Dim i As Integer
            Dim numberOfEventsPerModule As Integer
            Dim UnixTime(9) As Byte
            Dim UnixTimeString(7) As Byte

            Dim UnixEventTime(64) As Byte   'unix time converted to bytes
            Dim UnixEventId(4) As Byte

            ' The buffer holds 8041 bytes. The last record read starts at 7968, so its timestamp
            ' ends at byte 7995, inside the buffer.
            Dim sampleComm(8040) As Byte


            ' Index 0 is padding so that months index 1 to 12. February has 28 days because 29
            ' February is handled as its own case below.
            Dim DaysPerMonth() As Integer = {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31} 'J F M A M J J A S O N D 
            Dim year_, month_end, FullDayCount As UInt32
            Dim month_, year_end, dayOfMonth As UInt16
            Dim hour_, min_, sec_, millisec_ As UInt16
            Dim KW_ As Double = 0
            Dim LOP_ As Double = 0
            Dim engineHrs_ As Integer = 0
            Dim engineMin_ As Integer = 0
            Dim eventPacketIndex As Integer = 0

            Dim engineHrsString As String = String.Empty
            Dim SBV_ As Double = 0
            'Process readdata

            Dim dtEvents As DataTable = New DataTable
            Dim dt As DataTable = New DataTable

            dtEvents.Clear()
            dt.Clear()

            ' ReDim without Preserve drops earlier events and creates slots 0 to EXT_NO_OF_EVENTS,
            ' which is one more slot than the constant.
            ReDim Event_array(EXT_NO_OF_EVENTS)
            Dim inx As Integer = currentEvent     'Localy storing current event id
            ' totalEvents sets how many grid rows are built and where the backward walk wraps.
            totalEvents = CUShort(EXT_NO_OF_EVENTS)

            ' On a failed read the method returns 0, but Event_array has already been emptied and
            ' totalEvents reset by the lines above.
            If ReadPacketData(eventLogStartAddressPassed, 133, 0, sampleComm) = False Then
                Return 0
            End If

            currentEvent = 0    'events will be shown from first location to last
            i = 0

            ' Each pass decodes one record at offset i: byte 0 is the id, 1 the type, 4-5 speed,
            ' 6-7 kW, 8-9 oil pressure, 10-11 battery volts, 12-15 engine minutes, 16-19 mains
            ' minutes, 20-23 battery minutes and 24-27 the timestamp. BitConverter reads
            ' multi-byte fields in the PC's byte order, which is little-endian on usual Windows
            ' hardware.
            Do

                ' The timestamp counts seconds, and the divisions below split it into whole days
                ' since 1 January 2000 plus the time of day. Example: 90061 gives day 1 at 1 hour,
                ' 1 minute, 1 second, so 2 January 2000 01:01:01.
                FullDayCount = BitConverter.ToUInt32(sampleComm, i + 24)

                ' year_ holds a day count here, not a year, until the month loop turns it into a
                ' day of the month.
                year_ = FullDayCount \ 86400
                FullDayCount = FullDayCount Mod 86400
                hour_ = FullDayCount \ 3600
                FullDayCount = FullDayCount Mod 3600
                min_ = FullDayCount \ 60
                sec_ = FullDayCount Mod 60
                millisec_ = 0

                ' Calculate the year and day of year from the number of days since 2000.
                year_end = 4 * (year_ \ 1461) + 2000
                ' Each 1461-day block is four years starting with a leap year (2000, 2004, ...),
                ' so this scheme matches the calendar for dates through 2099.
                year_ = year_ Mod 1461
                ' Day 59 of the block, counted from zero, comes after 31 January days and 28
                ' February days, so it is 29 February of the block's first year.
                If year_ = 59 Then   ' Feb 29 of leap year 
                    dayOfMonth = 29
                    month_ = 2
                Else
                    ' Removing the leap day from every later day lets each year in the block count
                    ' as 365 days. Example: day 366 becomes 365, giving year offset 1 and day 0,
                    ' which is 1 January 2001.
                    If year_ > 59 Then
                        year_ -= 1
                    End If
                    ' month_end briefly holds the year within the block, 0 to 3, before the For
                    ' loop reuses it as the month counter.
                    month_end = year_ \ 365
                    year_end += month_end
                    year_ = year_ - month_end * 365

                    ' Calculate the month and day of month.
                    For month_end = 1 To 12
                        ' Whole months are subtracted until the remainder fits. Example: day 60 of
                        ' 2000 becomes 59, then 28 after January, then 0 after February, so the
                        ' month is 3 and the date is 1 March 2000.
                        If year_ < DaysPerMonth(month_end) Then
                            month_ = month_end
                            Exit For
                        Else
                            year_ = year_ - DaysPerMonth(month_end)
                        End If
                    Next
                    ' The remaining day is zero-based, hence the +1.
                    dayOfMonth = year_ + 1
                End If

                ' The DateTime is turned into a string in the current culture and parsed back by
                ' CDate below, so the stored time keeps whole seconds only. An impossible date
                ' throws, and the Catch returns 0.
                Dim dateString As String = CStr(New DateTime(year_end, month_, dayOfMonth, hour_, min_, sec_))

                Event_array(currentEvent).Event_id = sampleComm(i)
                Event_array(currentEvent).Event_Type = sampleComm(i + 1)
                Event_array(currentEvent).Event_time = CDate(dateString)
                ' Engine, mains and battery times are stored as Single and later split into hours
                ' and minutes by dividing by 60.
                Event_array(currentEvent).Engine_Hours = CSng(BitConverter.ToUInt32(sampleComm, i + 12))
                Event_array(currentEvent).Engine_Speed = BitConverter.ToUInt16(sampleComm, i + 4)
                Event_array(currentEvent).Total_KW = BitConverter.ToUInt16(sampleComm, i + 6)
                Event_array(currentEvent).LOP_units = BitConverter.ToUInt16(sampleComm, i + 8)
                Event_array(currentEvent).Mains_Hours = CSng(BitConverter.ToUInt32(sampleComm, i + 16))
                Event_array(currentEvent).Sit_Batt_Hours = CSng(BitConverter.ToUInt32(sampleComm, i + 20))
                Event_array(currentEvent).Sit_Batt_Volt = BitConverter.ToUInt16(sampleComm, i + 10)

                ' The cap keeps currentEvent at most EXT_NO_OF_EVENTS, the highest slot the ReDim
                ' above created.
                If (currentEvent > EXT_NO_OF_EVENTS - 1) Then
                Else
                    currentEvent += 1
                End If

                If currentEvent > totalEvents Then
                    Exit Do
                End If

                ' Together with the +1 below, i moves 32 bytes to the next record. The loop ends
                ' after the record at 7968, which is the 250th.
                i = i + 31          'increament of 31 bytes

                eventPacketIndex = eventPacketIndex + 1             'next packet

                i = i + 1
            Loop Until i > 7968

            dtEvents.Columns.Add("Sr. No.")
            dtEvents.Columns.Add("Event Description")
            dtEvents.Columns.Add("Event Type")
            dtEvents.Columns.Add("Event Date and Time")
            dtEvents.Columns.Add("Event Engine Hours")
            dtEvents.Columns.Add("Event Engine Speed RPM")
            dtEvents.Columns.Add("Event Total kW")
            dtEvents.Columns.Add("Event Oil Pressure ")
            dtEvents.Columns.Add("Event Site Battery Volt")
            dtEvents.Columns.Add("Event Mains Hours")
            dtEvents.Columns.Add("Event Site Battery Hrs")

            Dim serialNumber As Integer

            ' This is the highest event id that has a description in eventArraypassed. Ids above
            ' it, as well as 0 and 255, get an NA row.
            numberOfEventsPerModule = CInt(eventArraypassed.Length - 1)        'no of event defined in XML file

            ''CODE CHANGED: Modified for 'Latest event Id'-second request from GC1032 unit.
            If (latestEventId = 1) Then
                ' The walk starts at the slot before latestEventId, read as a one-based id.
                ' Example: latestEventId 5 starts at index 3, then rows show 3, 2, 1, 0 and wrap
                ' to totalEvents - 1. A value of 1 starts from eventLogTotalNumberOfEvents - 1
                ' instead.
                currentEvent = eventLogTotalNumberOfEvents - 1
            Else
                currentEvent = latestEventId - 2
            End If

            ' Exactly totalEvents rows are built, one per slot visited, whether or not the slot
            ' holds a valid event.
            For serialNumber = 1 To totalEvents

                'if the event number is FF then exit
                If ((Event_array(currentEvent).Event_id <> 255) And (Event_array(currentEvent).Event_id <> 0) And (Event_array(currentEvent).Event_id <= numberOfEventsPerModule)) Then

                    ' Engine time is in minutes: 125 gives 2 hrs 5 min.
                    engineHrs_ = Event_array(currentEvent).Engine_Hours \ 60
                    engineMin_ = Event_array(currentEvent).Engine_Hours Mod 60
                    engineHrsString = engineHrs_.ToString & "  hrs " & engineMin_.ToString & "  min"
                    Dim engineSpeed_ = Event_array(currentEvent).Engine_Speed

                    ' kW keeps one decimal of the raw tenths: raw 1234 gives 123.4.
                    KW_ = Event_array(currentEvent).Total_KW / 10
                    KW_ = Truncate(KW_ * 10) / 10

                    LOP_ = Event_array(currentEvent).LOP_units / 1000
                    ' The displayed oil pressure comes from this line: raw 2537 gives 253 / 100 =
                    ' 2.53, dropping the last digit.
                    LOP_ = (Event_array(currentEvent).LOP_units \ 10) / 100

                    SBV_ = Event_array(currentEvent).Sit_Batt_Volt / 1000
                    ' Battery volts: raw 12345 gives 12.345, then 1234.5 truncated to 1234, then
                    ' 123.4.
                    SBV_ = Truncate(SBV_ * 100) / 10

                    engineHrsString = ((Event_array(currentEvent).Engine_Hours \ 60).ToString & "  hrs " & (Event_array(currentEvent).Engine_Hours Mod 60).ToString & "  min")
                    engineHrsString = ((Event_array(currentEvent).Engine_Hours \ 60).ToString & "  hrs " & (Event_array(currentEvent).Engine_Hours Mod 60).ToString & "  min")

                    ' Raw oil pressure 65500 shows NA and 65501 shows Open Circuit; any other
                    ' value shows LOP_. Mains and battery times are split from minutes the same
                    ' way as engine hours.
                    dtEvents.Rows.Add(New Object() {serialNumber.ToString, eventArraypassed(Event_array(currentEvent).Event_id), Event_Type(CInt(Event_array(currentEvent).Event_Type)), Event_array(currentEvent).Event_time.ToString,
                                       (Event_array(currentEvent).Engine_Hours \ 60).ToString & "  hrs " & (Event_array(currentEvent).Engine_Hours Mod 60).ToString & " min",
                                       Event_array(currentEvent).Engine_Speed.ToString, (KW_).ToString, If((Event_array(currentEvent).LOP_units.ToString <> "65500") And (Event_array(currentEvent).LOP_units.ToString <> "65501"), (LOP_).ToString, If((Event_array(currentEvent).LOP_units.ToString = "65500"), "NA", "Open Circuit")), (SBV_.ToString), (Event_array(currentEvent).Mains_Hours \ 60).ToString & "  hrs " & (Event_array(currentEvent).Mains_Hours Mod 60).ToString & " min",
                                       (Event_array(currentEvent).Sit_Batt_Hours \ 60).ToString & "  hrs " & (Event_array(currentEvent).Sit_Batt_Hours Mod 60).ToString & " min"})
                Else
                    ' Setting the id to 0 changes Event_array and makes the row's description come
                    ' from entry 0 of eventArraypassed.
                    Event_array(currentEvent).Event_id = 0
                    dtEvents.Rows.Add(New Object() {serialNumber.ToString, eventArraypassed(Event_array(currentEvent).Event_id), "NA", "NA", "NA", "NA", "NA", "NA", "NA", "NA", "NA"})
                End If

                ' Wrapping from the first slot to totalEvents - 1 treats the buffer as a ring, so
                ' rows run from newest to oldest.
                If currentEvent = 0 Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If
            Next

            If dtEvents.Rows.Count > 0 Then
                DataGridView1.DataSource = dtEvents

                ' Sorting is turned off so that clicking a header cannot reorder the newest-first
                ' rows.
                For Each column_ As DataGridViewColumn In DataGridView1.Columns
                    column_.SortMode = DataGridViewColumnSortMode.NotSortable
                Next

                ' The grid is sized to fit every column plus the vertical scroll bar and 3 pixels,
                ' and the form is made 30 pixels wider than the grid.
                DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3
                Me.Width = DataGridView1.Width + 30
                ' Centers the grid horizontally in the resized form and keeps its vertical
                ' position.
                DataGridView1.Location = New System.Drawing.Point(CInt(Me.Width / 2 - DataGridView1.Width / 2), DataGridView1.Location.Y)
            Else
                Return 2
            End If

        Catch ex As Exception
            ' Any exception, such as an impossible date or an index outside Event_array or
            ' eventArraypassed, ends here with 0.
            Return 0
        End Try
        Return 1
    End Function

    '' For GC1031R6 execution wrong Events Number display on datagridview event display also incorrect, so here modified the same code (changed only the array position index position, this code should applicable only for GC1031R6)

    Public Function ReadEventLogExtendedParams32Byte_GC1031R6(ByVal eventLogStartAddressPassed, ByVal eventArraypassed) As Integer
        ' Follows the same flow as the reader above, but each record stores its date as separate
        ' bytes, has no battery or mains fields, and fills an eight-column grid. The return values
        ' 1, 0 and 2 mean the same.
        Try

            Dim eventLogDataList_Extended_ As New List(Of Event_Log)(EXT_NO_OF_EVENTS)
            Dim eventLogDataList As New List(Of Event_Log)(EXT_NO_OF_EVENTS)

            Dim i As Integer

            Dim UnixTime(9) As Byte
            Dim UnixTimeString(7) As Byte

            Dim UnixEventTime(64) As Byte   'unix time converted to bytes
            Dim UnixEventId(4) As Byte

            ' The buffer holds 3249 bytes. The last record starts at 3168, and its last field ends
            ' at byte 3187.
            Dim sampleComm(3248) As Byte


            Dim eventSecond As UInt16
            Dim eventMinute As UInt16
            Dim eventHour As UInt16
            Dim eventDay As UInt16
            Dim eventMonth As UInt16
            Dim eventYear As UInt16
            Dim KW_ As Double = 0
            Dim LOP_ As Double = 0
            Dim engineHrs_ As Integer = 0
            Dim engineMin_ As Integer = 0
            Dim eventPacketIndex As Integer = 0

            Dim engineHrsString As String = String.Empty

            'Process readdata

            Dim dtEvents As DataTable = New DataTable
            Dim dt As DataTable = New DataTable

            dtEvents.Clear()
            dt.Clear()

            ReDim Event_array(EXT_NO_OF_EVENTS)
            Dim inx As Integer = currentEvent     'Localy storing current event id
            totalEvents = CUShort(EXT_NO_OF_EVENTS)

            ' This uses the GC1031R6 packet reader. A failed read returns 0 after Event_array and
            ' totalEvents have already been reset.
            If ReadPacketData_GC1031R6(eventLogStartAddressPassed, 56, 0, sampleComm) = False Then
                Return 0
            End If

            currentEvent = 0    'events will be shown from first location to last
            i = 0

            Do
                ' Record layout at offset i: byte 0 is the id, 1 the type, 2 second, 3 minute, 4
                ' hour, 5 day, 6 month, 8-9 year, 10-11 speed, 12-13 kW, 14-15 oil pressure and
                ' 16-19 engine minutes. Byte 7 is not read.
                eventSecond = sampleComm(i + 2)
                eventMinute = sampleComm(i + 3)
                eventHour = sampleComm(i + 4)
                eventDay = sampleComm(i + 5)
                eventMonth = sampleComm(i + 6)
                eventYear = BitConverter.ToUInt16(sampleComm, i + 8)

                ' A byte of 255 marks an unset field and is replaced with a default. A record
                ' whose date bytes are all unset therefore becomes 6 February 2000 00:00:00
                ' instead of throwing.
                If eventSecond = 255 Then
                    eventSecond = 0
                End If
                If eventMinute = 255 Then
                    eventMinute = 0
                End If

                If eventHour = 255 Then
                    eventHour = 0
                End If
                '-------------------------------------------------
                If eventDay = 255 Then
                    eventDay = 6
                End If
                If eventMonth = 255 Then
                    eventMonth = 2
                End If
                '------------------------------------------------------------

                If eventYear = 65535 Then
                    ' 65535 is the two-byte unset value, and year 2000 is used in its place.
                    eventYear = 2000
                End If

                ' The DateTime arguments are year, month, day, hour, minute, second: bytes 8-9
                ' give the year, byte 6 the month, byte 5 the day, byte 4 the hour, byte 3 the
                ' minute and byte 2 the second. Any out-of-range part, such as month 13, throws,
                ' and the whole read returns 0 from the Catch.
                Dim dateString As String = CStr(New DateTime(CInt(eventYear), CInt(eventMonth), CInt(eventDay), CInt(eventHour), CInt(eventMinute), CInt(eventSecond)))

                Event_array(currentEvent).Event_id = sampleComm(i)
                Event_array(currentEvent).Event_Type = sampleComm(i + 1)
                Event_array(currentEvent).Event_time = CDate(dateString)
                Event_array(currentEvent).Engine_Speed = BitConverter.ToUInt16(sampleComm, i + 10)
                Event_array(currentEvent).Total_KW = BitConverter.ToUInt16(sampleComm, i + 12)
                Event_array(currentEvent).LOP_units = BitConverter.ToUInt16(sampleComm, i + 14)
                Event_array(currentEvent).Engine_Hours = CSng(BitConverter.ToUInt32(sampleComm, i + 16))

                ' The same cap as in the first reader keeps currentEvent within the slots the
                ' ReDim created.
                If (currentEvent > EXT_NO_OF_EVENTS - 1) Then
                Else
                    currentEvent += 1
                End If

                If currentEvent > totalEvents Then
                    Exit Do
                End If

                ' With the +1 below, each record is 32 bytes. The loop ends after the record at
                ' 3168, which is the 100th.
                i = i + 31          'increament of 31 bytes

                eventPacketIndex = eventPacketIndex + 1             'next packet

                i = i + 1
            Loop Until i > 3168

            ' Eight columns, matching the eight values in each row added below.
            dtEvents.Columns.Add("Sr. No.")
            dtEvents.Columns.Add("Event Description")
            dtEvents.Columns.Add("Event Type")
            dtEvents.Columns.Add("Event Date and Time")
            dtEvents.Columns.Add("Event Engine Hours")
            dtEvents.Columns.Add("Event Engine Speed RPM")
            dtEvents.Columns.Add("Event Total kW")
            dtEvents.Columns.Add("Event Oil Pressure ")

            Dim numberOfEventsPerModule As Integer
            Dim serialNumber As Integer

            numberOfEventsPerModule = CInt(eventArraypassed.Length - 1)        'no of event defined in XML file

            ''CODE CHANGED: Modified for 'Latest event Id'-second request from GC1032 unit.
            If (latestEventId = 1) Then
                currentEvent = eventLogTotalNumberOfEvents - 1
            Else
                ' The start rule matches the first reader: latestEventId 5 starts at index 3 and
                ' the walk goes backward.
                currentEvent = latestEventId - 2
            End If

            ' One row is built for each of totalEvents slots, with the index wrapping below.
            For serialNumber = 1 To totalEvents

                'if the event number is FF then exit
                If ((Event_array(currentEvent).Event_id <> 255) And (Event_array(currentEvent).Event_id <> 0) And (Event_array(currentEvent).Event_id <= numberOfEventsPerModule)) Then

                    ' Engine minutes 61 give 1 hrs 1 min.
                    engineHrs_ = Event_array(currentEvent).Engine_Hours \ 60

                    engineMin_ = Event_array(currentEvent).Engine_Hours Mod 60
                    engineHrsString = engineHrs_.ToString & "  hrs " & engineMin_.ToString & "  min"
                    Dim engineSpeed_ = Event_array(currentEvent).Engine_Speed


                    ' Raw kW 505 shows as 50.5.
                    KW_ = Event_array(currentEvent).Total_KW / 10
                    KW_ = Truncate(KW_ * 10) / 10

                    LOP_ = Event_array(currentEvent).LOP_units / 1000
                    ' Raw oil pressure 1250 shows as 1.25; 65500 and 65501 are replaced with text
                    ' in the row.
                    LOP_ = (Event_array(currentEvent).LOP_units \ 10) / 100


                    dtEvents.Rows.Add(New Object() {serialNumber.ToString, eventArraypassed(Event_array(currentEvent).Event_id), Event_Type(CInt(Event_array(currentEvent).Event_Type)), Event_array(currentEvent).Event_time.ToString,
                                       (Event_array(currentEvent).Engine_Hours \ 60).ToString & "  hrs " & (Event_array(currentEvent).Engine_Hours Mod 60).ToString & " min",
                                       Event_array(currentEvent).Engine_Speed.ToString, (KW_).ToString, If((Event_array(currentEvent).LOP_units.ToString <> "65500") And (Event_array(currentEvent).LOP_units.ToString <> "65501"), (LOP_).ToString, If((Event_array(currentEvent).LOP_units.ToString = "65500"), "NA", "Open Circuit"))})
                Else
                    ' An invalid id is reset to 0, and the row shows description 0 with NA in the
                    ' other seven columns.
                    Event_array(currentEvent).Event_id = 0
                    dtEvents.Rows.Add(New Object() {serialNumber.ToString, eventArraypassed(Event_array(currentEvent).Event_id), "NA", "NA", "NA", "NA", "NA", "NA"})
                End If

                ' Wraps from slot 0 to totalEvents - 1 so the walk continues from newest to
                ' oldest.
                If currentEvent = 0 Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If
            Next

            If dtEvents.Rows.Count > 0 Then
                DataGridView1.DataSource = dtEvents

                ' Sorting is turned off so the newest-first order stays fixed.
                For Each column_ As DataGridViewColumn In DataGridView1.Columns
                    column_.SortMode = DataGridViewColumnSortMode.NotSortable
                Next

                ' Fits the grid to its columns and the scroll bar, widens the form, then centers
                ' the grid.
                DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3
                Me.Width = DataGridView1.Width + 30
                DataGridView1.Location = New System.Drawing.Point(CInt(Me.Width / 2 - DataGridView1.Width / 2), DataGridView1.Location.Y)
            Else
                Return 2
            End If

        Catch ex As Exception
            ' Any exception, such as an impossible date from the device bytes, ends here with 0.
            Return 0
        End Try
        Return 1
    End Function

    '**************************************************************** 16 BYTE READING
    Public Function ReadEventLog(ByVal eventLogStartAddressPassed, ByVal eventArraypassed) As Integer
        ' Reads 16-byte records into a local list instead of Event_array, decodes the timestamp
        ' the same way as the first 32-byte reader, and fills an eight-column grid newest first.
        ' It leaves Event_array and totalEvents as they were but moves currentEvent.
        Try
            Dim eventLogDataList As New List(Of Event_Log)(EXT_NO_OF_EVENTS) ' Our main store
            Dim eventLogDataList_Extended_ As New List(Of Event_Log)(EXT_NO_OF_EVENTS)


            Dim UnixTimeByte(9) As Byte
            Dim timeString(7) As Byte
            Dim UnixEventTime(64) As Byte
            Dim UnixEventId(4) As Byte
            ' Index 0 is padding; 29 February is handled as its own case below.
            Dim DaysPerMonth() As Integer = {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31} 'J F M A M J J A S O N D 

            Dim dtEvents As DataTable = New DataTable

            Dim year_, FullDayCount, month_end As UInt32
            Dim month__, year_end, dayOfMonth, hour_, min_, sec_, ms_ As UInt16


            Dim dt As DataTable = New DataTable


            'All Initializations finished -----------------------------

            Dim eventDataPerPacket_X32(1620) As Byte

            '---------------------------------------------------
            If (ReadPacketData(eventLogStartAddressPassed, 26, 0, eventDataPerPacket_X32) = True) Then
                ' Each pass appends one record at offset j: byte 0 is the id, 1 the type, 2-5 the
                ' timestamp in seconds, 6-9 engine minutes, 10-11 speed, 12-13 kW and 14-15 oil
                ' pressure. j runs from 0 to 1584 in steps of 16, so exactly 100 records are added
                ' in read order.
                Dim j As Integer = 0
                Do     ' Ascending order
                    FullDayCount = BitConverter.ToUInt32(eventDataPerPacket_X32, j + 2)

                    ' Example: 31622400 seconds is day 366 at 00:00:00. Within the block that
                    ' becomes 365, which is year offset 1 and day 0, so 1 January 2001.
                    year_ = FullDayCount \ 86400
                    FullDayCount = FullDayCount Mod 86400
                    hour_ = FullDayCount \ 3600
                    FullDayCount = FullDayCount Mod 3600
                    min_ = FullDayCount \ 60
                    sec_ = FullDayCount Mod 60
                    ms_ = 0

                    ' Calculate the year and day of year from the number of days since 2000.
                    year_end = 4 * (year_ \ 1461) + 2000
                    year_ = year_ Mod 1461
                    ' Day 59 of the four-year block is 29 February of its first year.
                    If year_ = 59 Then   ' Feb 29 of leap year
                        dayOfMonth = 29
                        month__ = 2
                    Else
                        If year_ > 59 Then
                            year_ -= 1
                        End If
                        month_end = year_ \ 365
                        year_end += month_end
                        year_ = year_ - month_end * 365

                        ' Calculate the month and day of month.
                        For month_end = 1 To 12
                            ' Subtracts whole months until the remaining day fits in the current
                            ' month.
                            If year_ < DaysPerMonth(month_end) Then
                                month__ = month_end
                                Exit For
                            Else
                                year_ = year_ - DaysPerMonth(month_end)
                            End If
                        Next
                        ' The remaining day is zero-based, hence the +1.
                        dayOfMonth = year_ + 1
                    End If

                    ' The DateTime is built directly here, so an impossible date throws and the
                    ' method returns 0. Engine_Hours stays in minutes.
                    eventLogDataList.Add(New Event_Log With {.Event_id = eventDataPerPacket_X32(j), .Event_Type = eventDataPerPacket_X32(j + 1), .Event_time = New DateTime(year_end, month__, dayOfMonth, hour_, min_, sec_), .Engine_Hours = BitConverter.ToUInt32(eventDataPerPacket_X32, j + 6), .Engine_Speed = BitConverter.ToUInt16(eventDataPerPacket_X32, j + 10), .Total_KW = BitConverter.ToUInt16(eventDataPerPacket_X32, j + 12), .LOP_units = BitConverter.ToUInt16(eventDataPerPacket_X32, j + 14)})
                    ' Together with the next line, j moves 16 bytes to the next record.
                    j = j + 15
                    j = j + 1
                Loop Until j > 1584

            Else
                ' A failed read returns 0 before the table or the grid is touched.
                Return 0
            End If

            'Start View Updations -------------------------------------------------------------------------

            dt.Columns.Add("Sr. No.")
            dt.Columns.Add("Event Description")
            dt.Columns.Add("Event Type")
            dt.Columns.Add("Event Date and Time")
            dt.Columns.Add("Event Engine Hours")
            dt.Columns.Add("Event Engine Speed")
            dt.Columns.Add("Event Total kW")
            dt.Columns.Add("Event Oil Pressure")

            ' Example: latestEventId 10 starts at index 8, and rows then show 8 down to 0 before
            ' wrapping to 99.
            If (latestEventId = 1) Then
                currentEvent = eventLogDataList.Count - 1
            Else
                currentEvent = latestEventId - 2     'Last known event id - 1 for max scrolling
            End If
            ' The start index has to land in 0 to 99, the entries read above, so latestEventId
            ' must be 1 to 101. As in the 32-byte readers, 1 starts at the last entry.
            For indexloop = 0 To eventLogDataList.Count - 1

                ' Integer division comes before the "n1" format, so kW shows whole units with one
                ' zero decimal. Oil pressure keeps its fraction: raw 2500 shows "2.5 bar".
                If eventLogDataList(currentEvent).Event_id <= eventArraypassed.Length - 1 Then
                    ' Only the upper bound of the id is checked, so ids 0 and 255 show as full
                    ' rows whenever eventArraypassed has those entries. Speed and kW carry unit
                    ' suffixes here, unlike in the 32-byte readers, and oil pressure uses the same
                    ' 65500 and 65501 replacements.
                    dt.Rows.Add(New Object() {(indexloop + 1).ToString(), eventArraypassed(eventLogDataList.Item(currentEvent).Event_id), Event_Type(eventLogDataList(currentEvent).Event_Type).ToString,
                                eventLogDataList(currentEvent).Event_time.ToString,
                                (eventLogDataList(currentEvent).Engine_Hours \ 60).ToString & "  hrs " & (eventLogDataList(currentEvent).Engine_Hours Mod 60).ToString & " min",
                                eventLogDataList(currentEvent).Engine_Speed.ToString & " RPM",
                                (eventLogDataList(currentEvent).Total_KW \ 1000).ToString("n1") & " kW",
                               If(((eventLogDataList(currentEvent).LOP_units.ToString <> "65500") And (eventLogDataList(currentEvent).LOP_units.ToString <> "65501")),
                               (eventLogDataList(currentEvent).LOP_units / 1000).ToString("n1") & " bar", If((eventLogDataList(currentEvent).LOP_units.ToString = "65500"), "NA", "Open Circuit"))})
                Else
                    ' An id with no description gets entry 0 of eventArraypassed and NA in every
                    ' data column.
                    dt.Rows.Add(New Object() {(indexloop + 1).ToString(), eventArraypassed(0), "NA", "NA", "NA", "NA", "NA", "NA"})
                End If

                ' Wraps from index 0 to the last record so that all 100 records are visited once.
                If currentEvent = 0 Then
                    currentEvent = eventLogDataList.Count - 1
                Else
                    currentEvent = currentEvent - 1
                End If

            Next

            ' After a successful read the list holds 100 records, so the table has 100 rows.
            If dt.Rows.Count > 0 Then
                DataGridView1.DataSource = dt

                For Each column_ As DataGridViewColumn In DataGridView1.Columns
                    column_.SortMode = DataGridViewColumnSortMode.NotSortable
                Next

                ' Sizes the grid to its columns plus the scroll bar, widens the form and centers
                ' the grid.
                DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3
                Me.Width = DataGridView1.Width + 30
                DataGridView1.Location = New System.Drawing.Point(CInt(Me.Width / 2 - DataGridView1.Width / 2), DataGridView1.Location.Y)
            Else
                Return 2
            End If

        Catch ex As Exception
            ' Any exception, such as an impossible decoded date or an index outside
            ' eventArraypassed, returns 0.
            Return 0
        End Try
        Return 1
    End Function

End Class
