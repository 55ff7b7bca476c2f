' Reads paged data and event records from a device over frmMain.com1 and provides a PDF
' page-number footer. Each exchange writes a short request, waits, then reads fixed 62-byte pages
' through ReadWholePage; each page holds 60 bytes followed by a 16-bit checksum that GetCRC must
' match. ReadPacketData and ReadPacketData_GC1031R6 copy pages into a caller buffer.
' ReadEventLogInternalEE10Byte_GC1KNewBTL decodes its pages into Event_array and binds them to
' DataGridView1. All three store the device's latest event id in the shared latestEventId, which
' the event log uses to find where to start listing.
Imports System.Threading
Imports System.Text
Imports System.Deployment.Internal.CodeSigning
Imports System.Security.AccessControl
Imports System.Reflection.Emit
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.StartPanel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.ComponentModel.Design.ObjectSelectorEditor
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class frmEventLog
    Inherits System.Windows.Forms.Form

#Region "Variables2"
    ''' <summary>
    ''' Reads one 62-byte page into buffer. SerialPort.Read returns only what has arrived, so it is
    ''' called until the whole page is in; a silent port still ends in the read timeout.
    ''' </summary>
    Private Shared Sub ReadWholePage(ByVal buffer As Byte())
        Dim bytesRead As Integer = 0
        While bytesRead < 62
            ' Each Read appends at offset bytesRead. The 62 bytes are 60 data bytes plus a
            ' two-byte checksum, as the callers expect.
            bytesRead += frmMain.com1.Read(buffer, bytesRead, 62 - bytesRead)
        End While
    End Sub

    ''' <summary>
    ''' Reads packets of 60 bytes each into CompleteBytesArray from startIndex, between an opening
    ''' 00 0C request and a closing 00 00 request. Returns False on a port error or a bad packet.
    ''' </summary>
    Public Function ReadPacketData(ByVal startAddress As Integer, ByVal numberOfPackets As Integer, ByVal startIndex As Integer, ByRef CompleteBytesArray As Byte()) As Boolean
        Dim ReadPacketRequest As Byte() = New Byte(9) {}
        Dim ReadPacketResponse() As Byte = New Byte(7) {}
        Dim TempByte() As Byte = New Byte(64) {}
        Dim temp() As Byte = New Byte(64) {}
        Dim recievedCRC As UInt16
        Dim StartAdderessByteArray As Byte() = New Byte(4) {}
        Dim dataStartIndex As Integer = startIndex

        ' Only bytes 0 and 1 are set. The other bytes of the 7 written stay zero.
        ReadPacketRequest(0) = &H0
        ReadPacketRequest(1) = &HC

        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(ReadPacketRequest, 0, 7)
        Catch ex As Exception
            Return False
        End Try

        Dim i As Integer = 0

        Try
            Thread.Sleep(60)
            frmMain.com1.DiscardOutBuffer()
            frmMain.com1.Read(ReadPacketResponse, 0, 7)
            ' Byte 3 of the reply is kept as the device's latest event id.
            latestEventId = ReadPacketResponse(3)
        Catch ex As Exception
            Return False
        End Try

        ReadPacketRequest(0) = &HF
        ReadPacketRequest(1) = &HF
        ' BitConverter writes the Integer's four bytes in machine order into bytes 2 to 5. The
        ' request becomes 0F 0F followed by four address bytes and a zero.
        StartAdderessByteArray = BitConverter.GetBytes(startAddress)
        Array.Copy(StartAdderessByteArray, 0, ReadPacketRequest, 2, StartAdderessByteArray.Length)

        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(ReadPacketRequest, 0, 7)
        Catch ex As Exception
            Return False
        End Try
        ' numberOfPackets is the last packet index: callers size their buffers for numberOfPackets + 1
        ' packets, and 26 gives the 1620 bytes that hold 100 16-byte records.
        For i = 0 To numberOfPackets
            Try
                frmMain.com1.DiscardOutBuffer()
                Thread.Sleep(50)
                ReadWholePage(TempByte)
            Catch ex As Exception
                Return False
            End Try

            ' The checksum is computed over bytes 0 to 59 and compared with the UInt16 stored
            ' little-endian in bytes 60 and 61.
            Dim crcReceievedbyControl = GetCRC(TempByte, 60)
            recievedCRC = BitConverter.ToUInt16(TempByte, 60)

            ' A page that fails the check is dropped, not requested again. startIndex then falls
            ' short, and the length test after the loop returns False.
            If crcReceievedbyControl = recievedCRC Then
                Array.Copy(TempByte, 0, CompleteBytesArray, startIndex, 60)
                startIndex = startIndex + 60
            End If

            ' The same request with unchanged address bytes asks for the next page. It is also
            ' sent after the last page, before the closing request.
            ReadPacketRequest(0) = &HF
            ReadPacketRequest(1) = &HF

            Try

                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(ReadPacketRequest, 0, 7)
            Catch ex As Exception
                Return False
            End Try

        Next

        ' The closing request is only two bytes, 00 00.
        ReadPacketRequest(0) = &H0
        ReadPacketRequest(1) = &H0
        Try

            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(ReadPacketRequest, 0, 2)

        Catch ex As Exception
            MessageBox.Show("Cannot communicate with the device. Try removing and inserting the usb again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        Try
            frmMain.com1.DiscardOutBuffer()
            ' The two-byte reply is read, but its content is not checked.
            frmMain.com1.Read(ReadPacketResponse, 0, 2)

        Catch ex As Exception
            Return False
        End Try
        ' With startIndex 0 and numberOfPackets 26, the method expects 27 × 60 = 1620 bytes. One
        ' dropped page leaves 1560 and gives False.
        If startIndex <> dataStartIndex + (numberOfPackets + 1) * 60 Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reads numberOfPackets pages into CompleteBytesArray from startIndex, keeping 58 payload
    ''' bytes of each. First it sends an open request whose reply page carries latestEventId in byte
    ''' 0, then a 00 00 close. It then requests pages one at a time with 00 13 and the current
    ''' address. A page is accepted only if it starts with 0F 0F and its checksum matches. The
    ''' method returns False on a port error or once more than four retries have occurred.
    ''' </summary>
    Public Function ReadPacketData_GC1031R6(ByVal startAddress As Integer, ByVal numberOfPackets As Integer, ByVal startIndex As Integer, ByRef CompleteBytesArray As Byte()) As Boolean
        Dim ReadPacketRequest As Byte() = New Byte(7) {}
        Dim ReadPacketResponse() As Byte = New Byte(7) {}
        Dim TempByte() As Byte = New Byte(64) {}
        Dim recievedCRC As UInt16
        Dim StartAdderessByteArray As Byte() = New Byte(4) {}
        Dim numberOfRetries As Byte = 0
        Dim dataStartIndex As Integer = startIndex

        ReadPacketRequest(0) = &H0
        ReadPacketRequest(1) = &H12
        ReadPacketRequest(2) = &H7C
        ReadPacketRequest(3) = &H0
        ReadPacketRequest(4) = &H0
        ReadPacketRequest(5) = &H14
        ReadPacketRequest(6) = &H0

        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(ReadPacketRequest, 0, 7)
        Catch ex As Exception
            Return False
        End Try

        Dim i As Integer = 0

        Try
            Thread.Sleep(60)
            frmMain.com1.DiscardOutBuffer()
            ' The reply is a full 62-byte page. Only its first byte is used, as latestEventId.
            ReadWholePage(TempByte)
            latestEventId = TempByte(0)
        Catch ex As Exception
            Return False
        End Try

        ReadPacketRequest(0) = &H0
        ReadPacketRequest(1) = &H0

        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(ReadPacketRequest, 0, 2)
        Catch ex As Exception
            MessageBox.Show("Cannot communicate with the device. Try removing and inserting the usb again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        ' Two 60 ms pauses give the device 120 ms after the close before the first page request.
        Thread.Sleep(60)

        Thread.Sleep(60)

        For i = 0 To numberOfPackets - 1
            ReadPacketRequest(0) = &H0
            ReadPacketRequest(1) = &H13
            ' The address is rebuilt on each pass, so a retried page asks for the same address
            ' again. Only an accepted page advances startAddress.
            StartAdderessByteArray = BitConverter.GetBytes(startAddress)
            Array.Copy(StartAdderessByteArray, 0, ReadPacketRequest, 2, StartAdderessByteArray.Length)

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(ReadPacketRequest, 0, 7)
            Catch ex As Exception
                Return False
            End Try

            Try
                frmMain.com1.DiscardOutBuffer()
                Thread.Sleep(50)
                ReadWholePage(TempByte)

            Catch ex As Exception
                Return False
            End Try

            If (TempByte(0) = &HF And TempByte(1) = &HF) Then
                Dim crcReceievedbyControl = GetCRC(TempByte, 60)
                recievedCRC = BitConverter.ToUInt16(TempByte, 60)
                If crcReceievedbyControl = recievedCRC Then
                    ' Bytes 0 and 1 are the 0F 0F marker and bytes 60 and 61 the checksum, so
                    ' bytes 2 to 59 are copied. For example, three pages from startIndex 0 fill
                    ' bytes 0 to 173.
                    Array.Copy(TempByte, 2, CompleteBytesArray, startIndex, 58)
                    startIndex = startIndex + 58
                    startAddress = startAddress + 58
                Else
                    ' Decrementing i makes the For loop repeat the same packet index.
                    i -= 1
                    numberOfRetries += 1
                End If
            Else
                i -= 1
                numberOfRetries += 1
            End If
            ' numberOfRetries is never reset. The limit therefore applies to failures across the
            ' whole read, not to each page.
            If numberOfRetries > 4 Then
                MessageBox.Show("Cannot communicate with the device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        Next

        Return True
    End Function
#End Region

    ''' <summary>
    ''' Reads five packets of 10-byte event records and fills DataGridView1 newest first, naming
    ''' each event from eventArraypassed. Returns -1 when rows are shown, 2 when there are none, and
    ''' 0 on a port error, an unread packet or any exception.
    ''' </summary>
    Public Function ReadEventLogInternalEE10Byte_GC1KNewBTL(ByVal eventLogStartAddressPassed, ByVal eventArraypassed) As Integer

        Try
            Dim eventNOListWrongData As List(Of Event_Log) = New List(Of Event_Log)(EXT_NO_OF_EVENTS)
            Dim eventNOList As List(Of Event_Log) = New List(Of Event_Log)(EXT_NO_OF_EVENTS)
            Dim ReadPacketRequest As Byte() = New Byte(9) {}
            Dim ReadPacketResponse() As Byte = New Byte(7) {}
            Dim TempByte() As Byte = New Byte(64) {}
            Dim recievedCRC As UInt16
            Dim StartAdderessByteArray As Byte() = New Byte(4) {}
            Dim dt As System.Data.DataTable = New DataTable()
            Dim dtWrongData As System.Data.DataTable = New DataTable()
            Dim dtConcataneted As System.Data.DataTable = New DataTable()
            Dim dtHrs As Integer = 0
            Dim dtmin As Integer = 0

            Dim eventReadBuffer() As Byte = New Byte(300) {}
            ' Five 60-byte pages give 300 bytes, which is room for 30 ten-byte records in
            ' eventReadBuffer.
            Dim numberOfPackets As Integer = 5
            Dim dataIndex As Integer = 0
            Dim index As Integer = 0


            dtWrongData.Clear()
            dtConcataneted.Clear()

            ' ReDim gives indices 0 to EXT_NO_OF_EVENTS, one element more than the number of
            ' records decoded.
            ReDim Event_array(EXT_NO_OF_EVENTS)

            totalEvents = EXT_NO_OF_EVENTS
            ReadPacketRequest(0) = &H0
            ReadPacketRequest(1) = &H12
            ReadPacketRequest(2) = &H7C
            ReadPacketRequest(3) = &H0
            ReadPacketRequest(4) = &H0
            ReadPacketRequest(5) = &H14
            ReadPacketRequest(6) = &H0


            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(ReadPacketRequest, 0, 7)
            Catch ex As Exception
                Return 0
            End Try

            Try
                Thread.Sleep(60)
                frmMain.com1.DiscardOutBuffer()
                ReadWholePage(TempByte)
                latestEventId = TempByte(0)
            Catch ex As Exception
                Return 0
            End Try

            ReadPacketRequest(0) = &H0
            ReadPacketRequest(1) = &H0

            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(ReadPacketRequest, 0, 2)
            Catch ex As Exception
                MessageBox.Show("Cannot communicate with the device. Try removing and inserting the usb again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 0
            End Try

            Thread.Sleep(60)

            Thread.Sleep(60)
            For index = 0 To numberOfPackets - 1
                ReadPacketRequest(0) = &H0
                ReadPacketRequest(1) = &H12
                ' The parameter is untyped, so the GetBytes overload is chosen at run time from
                ' the value passed. An Integer yields four address bytes.
                StartAdderessByteArray = BitConverter.GetBytes(eventLogStartAddressPassed)
                Array.Copy(StartAdderessByteArray, 0, ReadPacketRequest, 2, StartAdderessByteArray.Length)


                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(ReadPacketRequest, 0, 7)
                Catch ex As Exception
                    Return 0
                End Try

                frmMain.com1.DiscardOutBuffer()
                Thread.Sleep(60)
                ' This read is outside the per-packet Try. A port failure here reaches the outer
                ' Catch, which also returns 0.
                ReadWholePage(TempByte)


                Dim crcReceievedbyControl = GetCRC(TempByte, 60)
                recievedCRC = BitConverter.ToUInt16(TempByte, 60)
                If crcReceievedbyControl = recievedCRC Then
                    Array.Copy(TempByte, 0, eventReadBuffer, dataIndex, 60)
                    dataIndex = dataIndex + 60
                    ' The address only moves on after a good packet, so a bad one is requested
                    ' again. The loop count is fixed, so trailing packets may then go unread and
                    ' the read then fails.
                    eventLogStartAddressPassed += 60
                End If

            Next
            ' Fewer than 300 bytes means at least one page failed its checksum within the five
            ' fixed attempts.
            If dataIndex < numberOfPackets * 60 Then
                Return 0
            End If
            currentEvent = 0


            ' Each record is 10 bytes. Bytes 4 to 7 hold engine time as a UInt32, byte 8 holds the
            ' event id and byte 9 the type. Record 3, for example, reads hours from offset 34, the
            ' id from 38 and the type from 39.
            For readIndex = 0 To totalEvents - 1
                Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(eventReadBuffer, (10 * readIndex) + 4)
                Event_array(currentEvent).Event_id = eventReadBuffer(10 * readIndex + 8)
                Event_array(currentEvent).Event_Type = eventReadBuffer(10 * readIndex + 9)

                If currentEvent <= EXT_NO_OF_EVENTS - 1 Then
                    currentEvent += 1
                End If
                If currentEvent > totalEvents Then
                    Exit For
                End If
            Next


            dt.Columns.Add("Sr. No.")
            dt.Columns.Add("Event Description")
            dt.Columns.Add("Event Type")
            dt.Columns.Add("Event Engine Hours")
            Dim eventListCount As Integer = eventArraypassed.Length - 1

            ' The records form a ring, and latestEventId points past the newest. Newest-first
            ' listing starts two below it as an index. For example, latestEventId 5 starts at slot
            ' 3. Id 1 wraps to the last slot, eventLogTotalNumberOfEvents - 1.
            If latestEventId = 1 Then
                currentEvent = eventLogTotalNumberOfEvents - 1
            Else
                currentEvent = latestEventId - 2
            End If
            For i = 0 To totalEvents - 1
                ' Id 0, or an id beyond the last entry of eventArraypassed, is reset to 0. Such a
                ' row shows name entry 0 with NA for type and time.
                If Event_array(currentEvent).Event_id = 0 Or Event_array(currentEvent).Event_id > eventListCount Then
                    Event_array(currentEvent).Event_id = 0
                    dt.Rows.Add((i + 1).ToString, eventArraypassed(Event_array(currentEvent).Event_id), "NA", "NA")

                ElseIf Not Event_array(currentEvent).Event_id = 255 Or Event_array(currentEvent).Event_id <> 0 Then
                    ' Engine time is held in minutes. For example, 125 gives 2 hrs and 5 min.
                    dtHrs = Event_array(currentEvent).Engine_Hours \ 60
                    dtmin = Event_array(currentEvent).Engine_Hours Mod 60
                    dt.Rows.Add((i + 1).ToString, eventArraypassed(Event_array(currentEvent).Event_id), Event_Type(Event_array(currentEvent).Event_Type), dtHrs.ToString + "  hrs " + dtmin.ToString + "  min")
                End If
                ' Walking downward wraps from slot 0 to totalEvents - 1, so each slot is visited
                ' once, newest first.
                If currentEvent = 0 Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If
            Next

            If dt.Rows.Count > 0 Then
                DataGridView1.DataSource = dt
                For Each column In DataGridView1.Columns
                    column.SortMode = DataGridViewColumnSortMode.NotSortable
                Next
                DataGridView1.AutoResizeColumns()
                DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                ' The width is the sum of the column widths plus a vertical scrollbar and 3
                ' pixels. This lets all columns show without horizontal scrolling.
                DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + _
                                        System.Windows.Forms.SystemInformation.VerticalScrollBarWidth + 3
                ' The grid is centred horizontally on the form, keeping its vertical position.
                DataGridView1.Location = New Point(Me.Width / 2 - DataGridView1.Width / 2, DataGridView1.Location.Y)
            Else
                Return 2
            End If
        Catch ex As Exception
            Dim i As Integer = currentEvent
            Return 0

        End Try
        Return -1
    End Function

    ''' <summary>
    ''' Page event handler for an iTextSharp writer. It stamps "Page No: n" at the foot of every
    ''' page as the page is finished.
    ''' </summary>
    Public Class PDFFooter
        Inherits PdfPageEventHelper

        Public Overrides Sub OnEndPage(writer As iTextSharp.text.pdf.PdfWriter, document As iTextSharp.text.Document)
            MyBase.OnEndPage(writer, document)
            ' A one-column table is used so the text can be right-aligned inside a fixed 300-point
            ' width.
            Dim footer As PdfPTable = New PdfPTable(New Single() {1})
            footer.TotalWidth = 300.0F
            Dim cell As PdfPCell = New PdfPCell(New Phrase("Page No: " + document.PageNumber.ToString()))
            cell.Border = 0
            cell.HorizontalAlignment = Element.ALIGN_RIGHT
            footer.AddCell(cell)
            ' Rows 0 to -1 means all rows. The table's top-left corner sits at x 150 on the bottom
            ' margin line, so the number ends near x 450 and hangs below the margin.
            footer.WriteSelectedRows(0, -1, 150, document.Bottom, writer.DirectContent)
        End Sub

        Public Overrides Sub OnCloseDocument(writer As PdfWriter, document As Document)
            MyBase.OnCloseDocument(writer, document)
        End Sub
    End Class
End Class
