' Reads an event log from a device over frmMain's serial port, decodes each record into the shared
' Event_array and shows the records newest first in DataGridView1, from which two button handlers
' save a copy. The read method sends a status query to learn the latest event id, then a
' start-address request, then repeatedly fetches pages through ReadWholePage and keeps only those
' whose CRC matches. It closes the exchange with a two-byte command and builds a DataTable that
' becomes the grid's source. The PDF handler copies whatever DataGridView1 currently holds, so it
' only has content after the read has filled the grid.
Imports System.IO
Imports System.Threading
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class frmEventLog
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the path last chosen in either save dialog; both save handlers overwrite it.
    ''' </summary>
    Protected fileName As String

    'Internal flash event array

    Friend WithEvents LogSaveFileDialogxml As System.Windows.Forms.SaveFileDialog
    Friend WithEvents LogSaveFileDialog As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Returns False as soon as any write, read or reply check fails, and also when anything else
    ''' throws. Returns True only after the grid has been filled and resized.
    ''' </summary>
    Public Function ReadEventLog16ByteLogicWithAddedParameters(ByVal eventLogStartAddressPassed, ByVal eventArraypassed) As Boolean
        Dim buff(9) As Byte
        Dim buff_al(7) As Byte
        Dim buff1(64) As Byte
        Dim temp_buff1(4) As Byte
        Dim temp_buff2(10) As Byte
        Dim dt As DataTable = New DataTable()
        Dim DaysBeforeMonth As UInt32 = 0
        Dim Temp As UInt32 = 0
        Dim UTCSeconds As UInt16
        Dim Seconds As UInt16 = 0
        Dim Minutes As UInt16 = 0
        Dim Hours As UInt16 = 0
        Dim Date_1 As UInt16 = 0
        Dim Months As UInt16 = 0
        Dim Years As UInt16 = 0
        Dim i As Integer = 0, j As Integer = 0, loop1 As Integer = 0, loop2 As Integer = 0
        Try
            dt.Clear()
            ' Discards any events from an earlier call, so each read starts from an empty array.
            ReDim Event_array(EXT_NO_OF_EVENTS)

            ' Only the first seven bytes of buff are sent. Bytes 2 to 6 keep whatever is in them,
            ' which is zero on this first request.
            buff(0) = &H0
            buff(1) = &HC
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(buff, 0, 7)
            Catch ex As Exception
                Return False
            End Try
            Try
                Thread.Sleep(60)
                frmMain.com1.Read(buff_al, 0, 7)
                ' The reply counts only when its first two bytes are both &HF. Its byte 3 then
                ' gives the id of the latest event, which later picks the row order.
                If ((buff_al(0) = &HF) And (buff_al(1) = &HF)) Then
                    latestEventId = buff_al(3)
                Else
                    Return False
                End If

            Catch ex As Exception
                Return False
            End Try

            buff(0) = &HF
            buff(1) = &HF
            ' The start address is turned into bytes in BitConverter's byte order and copied into
            ' buff from index 2, after the two header bytes.
            temp_buff1 = BitConverter.GetBytes(eventLogStartAddressPassed)
            System.Array.Copy(temp_buff1, 0, buff, 2, temp_buff1.Length)

            totalEvents = 100 '**************For testing purspose only********************
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(buff, 0, 7)
            Catch ex As Exception
                Return False
            End Try
            currentEvent = 0

            ' Each outer pass makes up to 28 page attempts. currentEvent moves forward only when a
            ' page passes the CRC check, so the loop runs until 100 records are accepted.
            While (currentEvent < 100)
                loop2 = 0
                Do
                    frmMain.com1.DiscardOutBuffer()
                    Thread.Sleep(50)
                    ReadWholePage(buff1)

                    ' A page is accepted only when the CRC of its first 60 bytes equals the UInt16
                    ' stored in bytes 60 and 61.
                    Dim CRC1 As UInt16 = MyFunctions.GetCRC(buff1, 60)

                    UTCSeconds = BitConverter.ToUInt16(buff1, 60)
                    If ((CRC1 = UTCSeconds) AndAlso (loop1 > 0)) Then

                        ' Copies loop1 bytes from the start of the page into the end of
                        ' temp_buff2, finishing at index 9.
                        For j = 0 To (loop1 - 1) Step +1
                            temp_buff2(10 - loop1 + j) = buff1(j)
                        Next

                        Event_array(currentEvent).Event_id = temp_buff2(0)
                        Event_array(currentEvent).Event_Type = temp_buff2(1)


                        ' The timestamp is a count of seconds. For example, 90061 gives 1 day,
                        ' then 3661 s gives 1 hour, 1 minute and 1 second.
                        Temp = BitConverter.ToUInt32(temp_buff2, 2)
                        DaysBeforeMonth = Temp \ (60 * 60 * 24)
                        Temp = Temp Mod (60 * 60 * 24)
                        Hours = Temp \ (60 * 60)
                        Temp = Temp Mod (60 * 60)
                        Minutes = Temp \ 60
                        Seconds = Temp Mod (60)

                        ' 1461 is the number of days in four years (3 × 365 + 366). Whole
                        ' four-year cycles count from year 2000.
                        Years = 4 * (DaysBeforeMonth \ 1461) + 2000

                        DaysBeforeMonth = DaysBeforeMonth Mod 1461
                        ' Day 59 of a cycle is Feb 29 of its first year, which is the leap year.
                        ' Every later day moves back by one, so the rest of the sum can treat each
                        ' year as 365 days.
                        If DaysBeforeMonth = 59 Then
                            Date_1 = 29
                            Months = 2
                        Else
                            If DaysBeforeMonth > 59 Then
                                DaysBeforeMonth -= 1
                            End If
                            Temp = DaysBeforeMonth \ 365
                            Years += Temp
                            DaysBeforeMonth -= (Temp * 365)

                            ' Walks the month indexes 1 to 12 and takes ULY(Temp) off the day
                            ' count until the remainder is smaller than the next ULY value.
                            Temp = 1
                            Do
                                If DaysBeforeMonth < ULY(Temp) Then
                                    Months = Temp
                                    Exit Do
                                End If
                                DaysBeforeMonth -= ULY(Temp)
                                Temp += 1
                            Loop While (Temp <= &HC)
                            Date_1 = DaysBeforeMonth + 1
                        End If
                        Event_array(currentEvent).Event_time = New System.DateTime(Years, Months, Date_1, Hours, Minutes, Seconds)
                        ' Engine_Hours is counted in minutes. The table later splits it into hours
                        ' and minutes.
                        Event_array(currentEvent).Engine_Hours = BitConverter.ToUInt32(temp_buff2, 6)
                        Event_array(currentEvent).Engine_Speed = BitConverter.ToUInt32(temp_buff2, 10)
                        Event_array(currentEvent).Total_KW = BitConverter.ToUInt32(temp_buff2, 12)
                        Event_array(currentEvent).LOP_units = BitConverter.ToUInt32(temp_buff2, 14)

                        ' Caps currentEvent at 100, so it never goes past the last index the table
                        ' walk uses.
                        If currentEvent <= 99 Then currentEvent += 1

                        If currentEvent > totalEvents Then Exit While
                    End If
                    ' Asks for the next page after each attempt, whether the page was accepted or
                    ' not.
                    buff(0) = &HF
                    buff(1) = &HF

                    Try
                        frmMain.com1.DiscardInBuffer()
                        frmMain.com1.Write(buff, 0, 7)
                    Catch ex As Exception
                        Return False
                    End Try
                    loop2 = loop2 + 1
                Loop While loop2 <= 27

                buff(0) = &HF
                buff(1) = &HF
                Try
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(buff, 0, 7)
                Catch ex As Exception
                    Return False
                End Try
            End While

            ' Two zero bytes end the exchange. The two-byte reply is read but not checked.
            buff(0) = &H0
            buff(1) = &H0
            Try
                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(buff, 0, 2)
            Catch ex As Exception
                MsgBox("Cannot communicate with the device. Try re-inserting the USB.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel)
                Return False
            End Try
            Try
                frmMain.com1.DiscardOutBuffer()
                Thread.Sleep(60)
                frmMain.com1.Read(buff_al, 0, 2)
            Catch ex As Exception
                Return False
            End Try
            dt.Columns.Add("Sr. No.")
            dt.Columns.Add("Event Description")
            dt.Columns.Add("Event Type")
            dt.Columns.Add("Event Date and Time")
            dt.Columns.Add("Event Engine Hours")
            dt.Columns.Add("Event Engine Speed")
            dt.Columns.Add("Event Total kW")
            dt.Columns.Add("Event Oil Pressure")

            ' loop1 is reused here as the highest valid index into eventArraypassed, so ids above
            ' it have no description.
            loop1 = eventArraypassed.Length - 1

            ' The newest stored event sits one slot before latestEventId - 1. When latestEventId
            ' is 1, that slot wraps round to the end of the log.
            If latestEventId = 1 Then
                currentEvent = eventLogTotalNumberOfEvents - 1
            Else
                currentEvent = latestEventId - 2
            End If

            ' Walks the array backward as a ring, so rows come out newest first. For example,
            ' latestEventId 5 visits slots 3, 2, 1, 0, 99, 98 and so on.
            For j = 0 To totalEvents - 1 Step +1
                ' An id of zero or an id past the description list is reset to 0. Its row shows
                ' eventArraypassed(0) with every other field set to NA.
                If (Event_array(currentEvent).Event_id = 0 Or Event_array(currentEvent).Event_id > loop1) Then
                    Event_array(currentEvent).Event_id = 0
                    dt.Rows.Add((j + 1).ToString(), eventArraypassed(Event_array(currentEvent).Event_id), "NA", "NA", "NA", "NA", "NA", "NA")
                ElseIf ((Event_array(currentEvent).Event_id <> &HFF) Or (Event_array(currentEvent).Event_id <> 0)) Then
                    ' For example, 125 minutes shows as "2  hrs 5  min".
                    Dim hoursOfEvent As Integer = CInt(Event_array(currentEvent).Engine_Hours \ 60)
                    Dim minutesOfEvent As Integer = CInt(Event_array(currentEvent).Engine_Hours Mod 60)
                    Dim speedOfEvent As UInt32 = Event_array(currentEvent).Engine_Speed
                    Dim kwOfEvent As Integer = CInt(Event_array(currentEvent).Total_KW)
                    Dim oilOfEvent As Integer = CInt(Event_array(currentEvent).LOP_units)
                    dt.Rows.Add((j + 1).ToString(), eventArraypassed(Event_array(currentEvent).Event_id), myDefinitions.Event_Type(Event_array(currentEvent).Event_Type), Event_array(currentEvent).Event_time.ToString(), (hoursOfEvent.ToString() + "  hrs " + minutesOfEvent.ToString() + "  min"), (Event_array(currentEvent).Engine_Speed.ToString() + " RPM"), (Event_array(currentEvent).Total_KW.ToString() + " kW"), (Event_array(currentEvent).LOP_units.ToString() + " bar"))
                End If
                If currentEvent = 0 Then
                    currentEvent = totalEvents - 1
                Else
                    currentEvent -= 1
                End If
            Next

            DataGridView1.DataSource = dt
            ' Turns off column sorting so the rows keep their newest-first order.
            For Each column As Object In DataGridView1.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' The grid is sized to fit every column plus the vertical scrollbar, so no horizontal
            ' scrolling is needed. The form is then made 30 pixels wider and the grid is centred,
            ' keeping its Y position.
            DataGridView1.Width = DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3

            Me.Width = DataGridView1.Width + 30
            DataGridView1.Location = New System.Drawing.Point((((Me.Width / 2) - (DataGridView1.Width / 2))), DataGridView1.Location.Y)


        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Private Sub btnSaveLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLog.Click
        If (LogSaveFileDialogxml.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            fileName = LogSaveFileDialogxml.FileName
            ' Writes the form's data member through WriteXml. The DataTable built by the read
            ' method is not used here.
            data.WriteXml(fileName)
        End If
    End Sub

    Private Sub btnEventLogPDFSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEventLogPDFSave.Click
        Try
            If (LogSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                fileName = LogSaveFileDialog.FileName
                ' The table gets one PDF column for each grid column.
                Dim pdftable As iTextSharp.text.pdf.PdfPTable = New iTextSharp.text.pdf.PdfPTable(DataGridView1.ColumnCount)
                pdftable.DefaultCell.Padding = 3
                pdftable.WidthPercentage = 100
                pdftable.HorizontalAlignment = Element.ALIGN_CENTER
                pdftable.DefaultCell.BorderWidth = 1
                pdftable.SpacingBefore = 20.0F
                pdftable.SpacingAfter = 50.0F
                ' The title cell spans three columns and the date cell spans the rest. With the
                ' eight columns built above, that is 3 + 5, which fills the first row.
                Dim pdfCell As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New Phrase("PRIRIDOR Controller Event Log"))
                pdfCell.Colspan = 3
                pdfCell.Border = 0
                pdfCell.HorizontalAlignment = Element.ALIGN_LEFT
                pdftable.AddCell(pdfCell)
                Dim pdfCellDateTime As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New Phrase((Now.ToLongDateString + "   " + Now.ToShortTimeString)))
                pdfCellDateTime.Colspan = DataGridView1.ColumnCount - 3
                pdfCellDateTime.Border = 0
                pdfCellDateTime.HorizontalAlignment = Element.ALIGN_CENTER
                pdftable.AddCell(pdfCellDateTime)
                ' The title row and the column-header row repeat at the top of every page the
                ' table runs onto.
                pdftable.HeaderRows = 2
                For Each column As DataGridViewColumn In DataGridView1.Columns
                    Dim cell As PdfPCell = New PdfPCell(New Phrase(column.HeaderText))
                    cell.BackgroundColor = New BaseColor(240, 240, 240)
                    cell.BorderColor = New BaseColor(0, 0, 0)
                    pdftable.AddCell(cell)
                Next
                For Each row As DataGridViewRow In DataGridView1.Rows
                    For Each cell As DataGridViewCell In row.Cells
                        ' Every grid cell is written as text. A cell whose Value is Nothing
                        ' throws, and the Catch below turns that into the failure message.
                        pdftable.AddCell(cell.Value.ToString())
                    Next
                Next
                Using stream As FileStream = New FileStream(fileName, FileMode.Create)
                    ' A4 page with 45-point left and right margins and 60-point top and bottom
                    ' margins. PDFFooter gets the writer's page events.
                    Dim pdfDoc As Document = New Document(PageSize.A4, 45.0F, 45.0F, 60.0F, 60.0F)
                    Dim writer As PdfWriter = PdfWriter.GetInstance(pdfDoc, stream)
                    writer.PageEvent = New PDFFooter()
                    pdfDoc.Open()
                    pdfDoc.Add(pdftable)
                    ' The document is closed while the stream is still open, so the finished PDF
                    ' is written into the file before the file is closed.
                    pdfDoc.Close()
                    stream.Close()
                    writer.Close()
                End Using
                MsgBox("Event log saved.")
            End If
        Catch ex As Exception
            ' Any failure, from file creation to building a cell, shows this message, and nothing
            ' is reported as saved.
            MsgBox("Events cannot be saved. Try again.", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
