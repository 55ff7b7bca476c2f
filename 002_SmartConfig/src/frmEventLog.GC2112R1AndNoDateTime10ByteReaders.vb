' Reads the controller's circular event log over the serial port frmMain.com1 and shows it in
' DataGridView1, newest first. Each reader first asks for the latest event id. It then sends a
' start address and pulls 62-byte pages, each holding six 10-byte records plus a CRC, into the
' shared Event_array until it meets a record id of 0xFF or reaches the slot count. Records are
' decoded into a DateTime counted in seconds from 2000 and an engine time in minutes, the transfer
' is closed with a 0x00 0x00 command, and the slots are walked backward from the latest id into a
' DataTable. The two readers differ in start address, slot count, description table and whether
' date and time are shown.
Imports System.Math
Imports System.Threading
Imports System.Text
Imports System.Drawing.Drawing2D

Partial Public Class frmEventLog
    Inherits System.Windows.Forms.Form

#Region "Variable initialization"

    ''' <summary>
    ''' Number of log slots read and then displayed; both readers set it before paging and reuse it
    ''' as the wrap point when walking the slots backward.
    ''' </summary>
    Protected totalEvents As UInt16

#End Region

    ''' <summary>
    ''' Reads the GC 2112 R1 log from the fixed 2x-series start address as 100 slots and fills a
    ''' five-column table that includes date and time. Returns False on any serial error, a bad
    ''' reply header or five failed CRC checks, and returns True after closing the form when the log
    ''' is empty.
    ''' </summary>
    Public Function Read_Event_Log_GC_2112_R1() As Boolean

        Try
            ' Only the first 7 bytes of command are ever sent; datachunkBuffer is larger than the
            ' 62 bytes a page uses (60 record bytes, then a 2-byte CRC).
            Dim command(9) As Byte, LSB_response(7) As Byte
            Dim datachunkBuffer(64) As Byte
            Dim EEPROMAddress(4) As Byte

            Dim responseCRC, calculatedCRC As UInt16
            Dim eventDatatable As New DataTable
            Dim currentEventDateTime, nos As UInt32
            Dim seconds, minute As UInt16, temp As Integer
            Dim hour, EventYear, EventMonthDay As UInt16
            Dim EventMonth As UInt16

            Dim HrsEvents As Integer = 0
            Dim minEvents As Integer = 0


            eventDatatable.Clear()
            ' Query for the log state; the other five bytes sent are zero because the array is
            ' new.
            command(0) = &H0
            command(1) = &HC
            Try

                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(command, 0, 7)
                ' Pauses so the reply has time to arrive; a second pause follows before Read.
                Thread.Sleep(50)

            Catch u As Exception
                Return False
            End Try


            Try
                Thread.Sleep(50)

                frmMain.com1.Read(LSB_response, 0, 7)

                ' A valid reply starts with 0x0F 0x0F; byte 3 is the latest event id, which later
                ' decides where the backward walk starts.
                If LSB_response(0) = &HF And LSB_response(1) = &HF Then
                    temp = LSB_response(2)
                    latestEventId = LSB_response(3)
                Else
                    Return False
                End If

            Catch e As Exception
                Return False
            End Try

            ' Both 255 and 1 are taken as an empty log here, so the form closes and the method
            ' reports success without reading pages.
            If latestEventId = 255 Or latestEventId = 1 Then
                MsgBox("No events has been logged so far in GCU.")
                Me.Close()
                Return True
            End If

            command(0) = &HF   'adressCommand
            command(1) = &HF   'adressCommand

            ' The start address is copied in the byte order BitConverter gives, right after the
            ' two command bytes, and sent as part of the 7-byte frame.
            EEPROMAddress = BitConverter.GetBytes(INT_EEPROM_EVENT_LOG_START_ADDR_2xSeries)
            Array.Copy(EEPROMAddress, 0, command, 2, EEPROMAddress.Length)
            totalEvents = 100

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(command, 0, 7)
            Catch e As Exception
                Return False
            End Try

            currentEvent = 0

            ' Each pass reads one page; a page holds six records, so currentEvent advances by up
            ' to six per pass.
            While currentEvent < totalEvents
                loopCount = 0
                Do
                    frmMain.com1.DiscardOutBuffer()
                    ' The pause gives the controller time to send a chunk, and Read is called until
                    ' all 62 bytes are in.
                    Thread.Sleep(50)
                    ReadWholePage(datachunkBuffer)

                    ' The CRC covers bytes 0 to 59 and is compared with the UInt16 stored in bytes
                    ' 60 and 61.
                    calculatedCRC = MyFunctions.GetCRC(datachunkBuffer, 62 - 2)
                    responseCRC = System.BitConverter.ToUInt16(datachunkBuffer, 62 - 2)
                    If calculatedCRC = responseCRC Then
                        'if checksum correct
                        For a = 0 To 5
                            ' Record layout at offset 10*a: id, type, four bytes of seconds, four
                            ' bytes of engine minutes. An id of 0xFF ends all paging, not only
                            ' this page.
                            If datachunkBuffer(10 * a) = &HFF Then Exit While

                            Event_array(currentEvent).Event_id = datachunkBuffer(10 * a)
                            Event_array(currentEvent).Event_Type = datachunkBuffer(10 * a + 1)

                            nos = BitConverter.ToUInt32(datachunkBuffer, (10 * a + 2))
                            ' Splits the seconds into whole days and time of day, e.g. 5,274,061 s
                            ' gives 61 days and 3,661 s, which is 01:01:01.
                            currentEventDateTime = nos \ (86400)
                            nos = nos Mod (86400)
                            hour = nos \ 3600
                            nos = nos Mod 3600
                            minute = nos \ 60
                            seconds = nos Mod 60
                            ' Days are counted in 1461-day cycles of four years starting at 2000,
                            ' whose first year is the leap year; 61 days gives year 2000 and day
                            ' 61 of the cycle.
                            EventYear = (currentEventDateTime \ 1461) * 4 + 2000
                            currentEventDateTime = currentEventDateTime Mod 1461
                            ' Day 59 of a cycle is 29 February of its leap year; past it one day
                            ' is removed so the rest of the cycle fits 4 x 365 days, e.g. 61
                            ' becomes 60, and 60 \ 365 = 0 keeps the year at 2000.
                            If currentEventDateTime = 59 Then
                                EventMonthDay = 29
                                EventMonth = 2
                            Else
                                If currentEventDateTime > 59 Then
                                    currentEventDateTime -= 1
                                End If

                                nos = currentEventDateTime \ 365
                                EventYear += nos
                                currentEventDateTime -= nos * 365

                                ' ULY(1) to ULY(12) are used as day counts per month: each is
                                ' subtracted in turn until the remainder is smaller than the next
                                ' one, which fixes the month, and the zero-based remainder plus
                                ' one is the day.
                                For ij As UInt32 = 1 To 12
                                    If currentEventDateTime < ULY(ij) Then
                                        EventMonth = ij
                                        Exit For
                                    Else
                                        currentEventDateTime -= ULY(ij)
                                    End If
                                Next
                                EventMonthDay = currentEventDateTime + 1
                            End If

                            Event_array(currentEvent).Event_time = New DateTime(EventYear, EventMonth, EventMonthDay, hour, minute, seconds)
                            Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(datachunkBuffer, 10 * a + 6)
                            ' The index stops at 100, so this loop writes no more than 100 slots
                            ' of Event_array.
                            If currentEvent <= 99 Then currentEvent += 1


                            If currentEvent > totalEvents Then Exit While
                        Next
                        ' Counted per accepted page, whether or not all six records were stored.
                        numberOfEvents += 6
                        Exit Do
                    Else
                        ' A page is tried five times in all (loopCount 0 to 4); the fifth CRC
                        ' failure aborts the whole read.
                        If loopCount = 4 Then
                            Return False
                        End If
                        ' On a CRC mismatch a 2-byte 0x0F 0x00 frame is sent before the next read;
                        ' clearing also zeroes the address bytes held in command.
                        Array.Clear(command, 0, 7)
                        command(0) = &HF
                        command(1) = &H0
                        frmMain.com1.DiscardInBuffer()
                        frmMain.com1.Write(command, 0, 2)
                    End If
                    loopCount += 1
                Loop While loopCount <= 4
                ' After a page is accepted, 0x0F 0x0F is sent again as a 7-byte frame before the
                ' next page is read.
                command(0) = &HF
                command(1) = &HF
                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(command, 0, 7)
                Catch e As Exception
                    Return False
                End Try
            End While

            ' 0x00 0x00 ends the transfer; the 2-byte reply read next only has to arrive without
            ' error, and its content is not used.
            command(0) = &H0
            command(1) = &H0
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(command, 0, 2)
            Catch e As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the USB.", vbOKOnly + vbCritical)
                Return False
            End Try


            Try
                frmMain.com1.DiscardOutBuffer()
                frmMain.com1.Read(LSB_response, 0, 2)
            Catch e As Exception
                Return False
            End Try

            eventDatatable.Columns.Add("Sr. No.")
            eventDatatable.Columns.Add("Event Description")
            eventDatatable.Columns.Add("Event Type")
            eventDatatable.Columns.Add("Event Date and Time")
            eventDatatable.Columns.Add("Event Engine Hours")

            ' Highest valid description index; ids of 0 or above it are shown as description 0
            ' with NA fields.
            temp = M_GC2112__R1.Event_descrition_2_3.Length - 1

            ' The walk starts at latestEventId - 2 and goes backward, wrapping from 0 to
            ' totalEvents - 1, so rows come newest first; e.g. latestEventId 5 visits slots 3, 2,
            ' 1, 0, 99, 98 and so on for 100 rows.
            currentEvent = latestEventId - 2 'currently points to lastest event. Hence d-crement
            For i As Integer = 0 To totalEvents - 1
                If Event_array(currentEvent).Event_id = 0 Or Event_array(currentEvent).Event_id > temp Then
                    Event_array(currentEvent).Event_id = 0
                    eventDatatable.Rows.Add((i + 1).ToString, M_GC2112__R1.Event_descrition_2_3(Event_array(currentEvent).Event_id), "NA", "NA", "NA")
                ElseIf Not Event_array(currentEvent).Event_id = 255 Or Event_array(currentEvent).Event_id <> 0 Then
                    ' Engine_Hours holds minutes: 125 is shown as 2 hrs 5 min.
                    HrsEvents = ((Event_array(currentEvent).Engine_Hours)) \ 60
                    minEvents = (Event_array(currentEvent).Engine_Hours) Mod 60
                    eventDatatable.Rows.Add((i + 1).ToString, M_GC2112__R1.Event_descrition_2_3(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString, (HrsEvents.ToString) + "  hrs " + (minEvents.ToString) + "  min")
                End If
                If currentEvent = 0 Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If
            Next
            DataGridView1.DataSource = eventDatatable

            ' Sorting is turned off so the newest-first order built above is kept.
            For Each column As Object In DataGridView1.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' The grid is sized to its columns plus the vertical scrollbar, the form is made 30
            ' pixels wider and the grid is centred in it.
            DataGridView1.Width = Me.DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3
            Me.Width = DataGridView1.Width + 30
            DataGridView1.Location = New Point((Me.Width / 2) - (DataGridView1.Width / 2), DataGridView1.Location.Y)
        Catch ex As Exception
            ' Any unexpected error, including an index error in Event_array or the description
            ' table, makes the read report failure.
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Reads the log from a caller-given start address, takes the slot count from
    ''' eventLogTotalNumberOfEvents and descriptions from eventArraypassed, and shows a four-column
    ''' table without date and time. Both parameters are untyped, so the address goes to
    ''' BitConverter.GetBytes and the description array is indexed through late binding.
    ''' </summary>
    Public Function ReadEventLog10ByteLogic_WithoutDateTime(ByVal eventLogStartAddressPassed, ByVal eventArraypassed) As Boolean

        Try
            Dim command(9) As Byte, LSB_response(7) As Byte
            Dim datachunkBuffer(64) As Byte
            Dim EEPROMAddress(4) As Byte
            Dim responseCRC, calculatedCRC As UInt16
            Dim eventDatatable As New DataTable
            Dim dataTemp As New DataTable
            Dim currentEventDateTime, nos As UInt32
            Dim seconds, minute As UInt16, temp As Integer
            Dim hour, EventYear, EventMonthDay As UInt16
            Dim EventMonth As UInt16

            Dim HrsEvents As Integer = 0
            Dim minEvents As Integer = 0
            eventDatatable.Clear()

            ' Event_array is reallocated, so entries left over from an earlier read are dropped
            ' before paging.
            ReDim Event_array(EXT_NO_OF_EVENTS)

            command(0) = &H0
            command(1) = &HC
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(command, 0, 7)
            Catch e As Exception
                Return False
            End Try


            Try
                Thread.Sleep(60)  'wait for response from meter
                frmMain.com1.Read(LSB_response, 0, 7)

                If LSB_response(0) = &HF And LSB_response(1) = &HF Then
                    temp = LSB_response(2)
                    latestEventId = LSB_response(3)
                Else
                    Return False 'Invalid response
                End If
            Catch e As Exception
                Return False 'No response with response pattern received
            End Try


            ' Only 255 counts as an empty log here; an id of 1 is handled later by starting the
            ' walk at the last slot.
            If latestEventId = 255 Then
                MsgBox("No events has been logged so far in GCU.")
                Me.Close()
                Return True
            End If

            command(0) = &HF   'adressCommand
            command(1) = &HF   'adressCommand
            ' The bytes BitConverter produces depend on the runtime type of the untyped argument,
            ' and that sets how many bytes are copied after the two command bytes.
            EEPROMAddress = BitConverter.GetBytes(eventLogStartAddressPassed)
            Array.Copy(EEPROMAddress, 0, command, 2, EEPROMAddress.Length)
            totalEvents = eventLogTotalNumberOfEvents 'first chunk is always total number of events for 1st command only

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(command, 0, 7)
            Catch ex As Exception
                Return False
            End Try

            currentEvent = 0

            While currentEvent < totalEvents
                loopCount = 0
                Do
                    frmMain.com1.DiscardOutBuffer()
                    Thread.Sleep(60)
                    ReadWholePage(datachunkBuffer)

                    ' Same page format, CRC check and record decoding as the GC 2112 R1 reader;
                    ' the decoded time is stored in Event_array but not put in the table.
                    calculatedCRC = MyFunctions.GetCRC(datachunkBuffer, 62 - 2)
                    responseCRC = System.BitConverter.ToUInt16(datachunkBuffer, 62 - 2)
                    If calculatedCRC = responseCRC Then
                        'if checksum correct
                        For a = 0 To 5
                            If datachunkBuffer(10 * a) = &HFF Then Exit While

                            Event_array(currentEvent).Event_id = datachunkBuffer(10 * a)
                            Event_array(currentEvent).Event_Type = datachunkBuffer(10 * a + 1)

                            nos = BitConverter.ToUInt32(datachunkBuffer, (10 * a + 2))
                            currentEventDateTime = nos \ (86400)
                            nos = nos Mod (86400)
                            hour = nos \ 3600
                            nos = nos Mod 3600
                            minute = nos \ 60
                            seconds = nos Mod 60
                            EventYear = (currentEventDateTime \ 1461) * 4 + 2000
                            currentEventDateTime = currentEventDateTime Mod 1461
                            If currentEventDateTime = 59 Then
                                EventMonthDay = 29
                                EventMonth = 2
                            Else
                                If currentEventDateTime > 59 Then
                                    currentEventDateTime -= 1
                                End If

                                nos = currentEventDateTime \ 365
                                EventYear += nos
                                currentEventDateTime -= nos * 365

                                For ij As UInt32 = 1 To 12
                                    If currentEventDateTime < ULY(ij) Then
                                        EventMonth = ij
                                        Exit For
                                    Else
                                        currentEventDateTime -= ULY(ij)
                                    End If
                                Next
                                EventMonthDay = currentEventDateTime + 1
                            End If

                            Event_array(currentEvent).Event_time = New DateTime(EventYear, EventMonth, EventMonthDay, hour, minute, seconds)
                            Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(datachunkBuffer, 10 * a + 6)
                            ' As in the other reader, the index stops at 100.
                            If currentEvent <= 99 Then currentEvent += 1


                            If currentEvent > totalEvents Then Exit While
                        Next
                        numberOfEvents += 6
                        Exit Do
                    Else
                        ' Five attempts per page, then failure, as in the other reader.
                        If loopCount = 4 Then
                            Return False
                        End If
                        Array.Clear(command, 0, 7)
                        command(0) = &HF
                        command(1) = &H0
                        frmMain.com1.DiscardInBuffer()
                        frmMain.com1.Write(command, 0, 2)
                    End If
                    loopCount += 1
                Loop While loopCount <= 4
                command(0) = &HF
                command(1) = &HF
                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(command, 0, 7)
                Catch ex As Exception
                    Return False
                End Try
            End While


            command(0) = &H0
            command(1) = &H0
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(command, 0, 2)
            Catch e As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the USB.", vbOKOnly + vbCritical)
                Return False
            End Try
            Try
                frmMain.com1.DiscardOutBuffer()
                frmMain.com1.Read(LSB_response, 0, 2)
            Catch e As Exception
                Return False
            End Try

            eventDatatable.Columns.Add("Sr. No.")
            eventDatatable.Columns.Add("Event Description")
            eventDatatable.Columns.Add("Event Type")
            eventDatatable.Columns.Add("Event Engine Hours")
            ' Highest index of the passed description array; ids of 0 or above it map to entry 0
            ' with NA fields.
            temp = (eventArraypassed.Length - 1)
            ' latestEventId 1 puts the latest event in the last slot, so the walk starts at
            ' eventLogTotalNumberOfEvents - 1; otherwise it starts at latestEventId - 2, e.g. 5
            ' gives slot 3.
            If latestEventId = 1 Then
                currentEvent = eventLogTotalNumberOfEvents - 1 'go to last event
            Else
                currentEvent = latestEventId - 2 'currently points to lastest event. Hence d-crement
            End If
            For i As Integer = 0 To totalEvents - 1

                If Event_array(currentEvent).Event_id = 0 Or Event_array(currentEvent).Event_id > temp Then
                    Event_array(currentEvent).Event_id = 0
                    eventDatatable.Rows.Add((i + 1).ToString, eventArraypassed(Event_array(currentEvent).Event_id), "NA", "NA")
                ElseIf Not Event_array(currentEvent).Event_id = 255 Or Event_array(currentEvent).Event_id <> 0 Then
                    HrsEvents = ((Event_array(currentEvent).Engine_Hours)) \ 60
                    minEvents = (Event_array(currentEvent).Engine_Hours) Mod 60
                    eventDatatable.Rows.Add((i + 1).ToString, eventArraypassed(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), (HrsEvents.ToString) + "  hrs " + (minEvents.ToString) + "  min")
                End If
                ' Wraps using totalEvents, which was set from eventLogTotalNumberOfEvents, so both
                ' ends of the walk agree.
                If currentEvent = 0 Then
                    currentEvent = totalEvents - 1 'go to last event
                Else
                    currentEvent -= 1
                End If
            Next
            ' A row is added for each slot, so the table is empty only when totalEvents is 0; the
            ' grid is then left unbound and True is still returned.
            If eventDatatable.Rows.Count > 0 Then
                DataGridView1.DataSource = eventDatatable

                For Each column As Object In DataGridView1.Columns
                    column.SortMode = DataGridViewColumnSortMode.NotSortable
                Next

                ' Columns are sized to their contents before their widths are summed; the form
                ' keeps its width and the grid is centred in it.
                DataGridView1.AutoResizeColumns()
                DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                DataGridView1.Width = Me.DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 2
                DataGridView1.Location = New Point((Me.Width / 2) - (DataGridView1.Width / 2), DataGridView1.Location.Y)
            Else
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

End Class
