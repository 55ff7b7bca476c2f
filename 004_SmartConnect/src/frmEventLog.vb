' Reads the GCU's event log over frmMain's serial port, decodes each record's timestamp and engine
' counter, and shows the records newest first in a grid that can be saved as XML or exported to
' PDF. On load the form switches off frmMain's polling and calls Read_Event_Log_V1_1, which runs
' the exchange in a fixed order. It sends a header request that returns a format version and the
' latest event id, then a start-address command, then reads CRC-checked 62-byte blocks of six
' 10-byte records, and finally sends a closing command. The decoded records go into Event_array,
' and the same function walks that array backward as a ring to fill the table. The PDF export
' reads back whatever the grid shows.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Public Class frmEventLog
    ''' <summary>
    ''' Sent as the 4-byte start address when the GCU reports format version 0, paired with
    ''' INT_NO_OF_EVENTS records.
    ''' </summary>
    Public Const INT_EEPROM_EVENT_LOG_START_ADDR = 335544360 'GC2301R1 Firmware SVN rev 299 This is EEPROM memory address
    ''' <summary>
    ''' Start address used instead when the format version is 1, paired with EXT_NO_OF_EVENTS
    ''' records.
    ''' </summary>
    Public Const EXT_EEPROM_EVENT_LOG_START_ADDR = 257024 'GC2301R1 Firmware SVN rev 310
    'THE FOLLOWING NUMBER DEFINES NO OF EVENTS THAT CAN BE STORED IN INTERNAL EEPROM
    Public Const INT_NO_OF_EVENTS = 30
    Public Const EXT_NO_OF_EVENTS = 500
    ''' <summary>
    ''' Set to 30 or 500 by the format version; it bounds both the read loop and the backward walk
    ''' that builds the table.
    ''' </summary>
    Public Total_events As UInt16
    Public Loop_Count As UInt16
    ''' <summary>
    ''' Taken from byte 3 of the header reply; 255 means no events, and the value fixes where the
    ''' newest-first walk starts.
    ''' </summary>
    Public Latest_event_id As UInt16
    Public current_event As UInt16
    Public filename As String
    ''' <summary>
    ''' VB's upper bound makes this 501 slots (0 to 500), enough for the larger log.
    ''' </summary>
    Public Event_array(EXT_NO_OF_EVENTS) As Event_Log
    ''' <summary>
    ''' Month lengths of a non-leap year; index 0 is padding so that month numbers 1 to 12 index
    ''' their own lengths, and 29 February is handled separately.
    ''' </summary>
    Public ULY() As Integer = {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
    ''' <summary>
    ''' Counts records received, six per accepted block; reset after each load.
    ''' </summary>
    Dim no_of_events As UInt16 = 0

    ''' <summary>
    ''' Set by Read_Event_Log_V1_1 when the header shows an empty log, so the load handler can tell
    ''' that case apart from a read failure.
    ''' </summary>
    Dim NoEventFound As Boolean = False

    ''' <summary>
    ''' Shared, so every instance of the form uses and clears the same DataSet; the XML save writes
    ''' whatever tables it holds.
    ''' </summary>
    Public Shared data As New DataSet

    Private Sub frmEventLog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim ret_status As Boolean = False
        data.Tables.Clear()
        ' Polling is switched off for the whole read and switched back on afterwards, whether or
        ' not the read succeeded.
        If frmMain.f_gcu_connected = True Then
            frmMain.f_do_polling = False
            ret_status = Read_Event_Log_V1_1()
            If (NoEventFound = True) Then
                MsgBox("No events has been logged so far in GCU.")
                Me.Close()
            ElseIf ret_status = False Then
                MsgBox("Error in reading event log. Please try again later.")
                Me.Close()
            End If
            frmMain.f_do_polling = True
        Else
            MsgBox("No device found. Please connect a device.")
            Me.Close()
        End If
        no_of_events = 0
        ' frmStart is added to lbMain whatever the outcome, including after Me.Close().
        frmMain.lbMain.Controls.Add(frmStart)
    End Sub

    ''' <summary>
    ''' Returns True only when the whole exchange succeeds and the table is built. It returns False
    ''' on a port error, a bad header, the fifth CRC failure on one block, or an empty log, in which
    ''' case NoEventFound is also set.
    ''' </summary>
    Public Function Read_Event_Log_V1_1() As Boolean
        Dim command(9) As Byte
        Dim resp(7) As Byte
        Dim bufferarray(64) As Byte
        Dim format_version As UInt16 = &HFFFF
        Dim tempbyte(4) As Byte
        Dim calculated_crc As UInt16
        Dim event_table As New DataTable
        NoEventFound = False
        ' Header request: 0x00 0x0C followed by zeros, sent as 7 bytes.
        command(0) = &H0
        command(1) = &HC ' command for event log
        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(command, 0, 7)
        Catch ex As Exception
            Return False
        End Try

        Try
            Threading.Thread.Sleep(50)
            frmMain.com1.Read(resp, 0, 7)
            ' The reply must start 0x0F 0x0F; byte 2 is the format version and byte 3 the latest
            ' event id.
            If resp(0) = &HF And resp(1) = &HF Then
                format_version = resp(2)
                Latest_event_id = resp(3)
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        ' A header byte of 255 in either field means nothing is logged; NoEventFound reports this
        ' separately from a failure.
        If (format_version = 255) Or (Latest_event_id = 255) Then
            NoEventFound = True
            Return False
        End If
        ' Start command: 0x0F 0x0F, then the address in BitConverter's machine byte order
        ' (little-endian on x86/x64) in bytes 2 to 5. For any other version no address is copied
        ' and Total_events keeps its previous value.
        command(0) = &HF
        command(1) = &HF
        If format_version = 0 Then
            tempbyte = BitConverter.GetBytes(INT_EEPROM_EVENT_LOG_START_ADDR)
            System.Array.Copy(tempbyte, 0, command, 2, tempbyte.Length)
            Total_events = INT_NO_OF_EVENTS
        ElseIf format_version = 1 Then
            tempbyte = BitConverter.GetBytes(EXT_EEPROM_EVENT_LOG_START_ADDR)
            System.Array.Copy(tempbyte, 0, command, 2, tempbyte.Length)
            Total_events = EXT_NO_OF_EVENTS
        End If
        Try
            frmMain.com1.DiscardInBuffer()
            frmMain.com1.Write(command, 0, 7)
        Catch ex As Exception
            Return False
        End Try

        Dim retry_count As Integer
        Dim bt As UInt16 = 0
        Dim Float_value As Single
        current_event = 0
        ' Each pass takes one block of six records; a record whose id byte is 0xFF jumps straight
        ' out of this loop to the closing command.
        While current_event < Total_events
            retry_count = 0
            Do
                frmMain.com1.DiscardOutBuffer()
                Threading.Thread.Sleep(50)
                ' Bytes 0 to 59 hold six records; bytes 60 and 61, low byte first, must equal
                ' GetCRC over those 60 bytes.
                frmMain.com1.Read(bufferarray, 0, 62)
                calculated_crc = GetCRC(bufferarray, 60)
                bt = BitConverter.ToUInt16(bufferarray, 60)
                If calculated_crc = bt Then


                    For h As Integer = 0 To 5

                        ' Record layout is id, type, a 4-byte seconds count and a 4-byte engine
                        ' counter.
                        If bufferarray(10 * h) = &HFF Then
                            Exit While

                        End If
                        Event_array(current_event).Event_id = bufferarray(10 * h)
                        Event_array(current_event).Event_Type = bufferarray(10 * h + 1)

                        Dim event_seconds As UInt32 = BitConverter.ToUInt32(bufferarray, 10 * h + 2)


                        Dim dy As UInt16
                        Dim dm As UInt16
                        Dim dd As UInt16
                        Dim th As UInt16
                        Dim tm As UInt16
                        Dim ts As UInt16
                        Dim X As UInteger
                        Dim Y As UInteger
                        Dim z As UInteger

                        ' Splits seconds into whole days X and seconds within the day; e.g. 100000
                        ' gives X = 1 and 13600 s, which is 03:46:40.
                        X = event_seconds \ (24 * 60 * 60)
                        Y = event_seconds Mod (24 * 60 * 60)

                        th = Y \ (60 * 60)
                        z = Y Mod (60 * 60)
                        tm = z \ 60
                        ts = z Mod 60


                        ' Days count from 1 January 2000 in 1461-day four-year cycles whose first
                        ' year is leap; X becomes the day within the cycle.
                        dy = 4 * (X \ (365 * 4 + 1)) + 2000

                        X = X Mod (365 * 4 + 1)

                        ' Day 59 of a cycle is 29 February of its leap year, which the month table
                        ' cannot express.
                        If X = 60 - 1 Then
                            dd = 28 + 1
                            dm = 1 + 1
                        Else
                            ' Later days drop by one so the cycle reads as four 365-day years;
                            ' e.g. day 60 becomes 59, year offset 0, then 59 - 31 - 28 = 0 in
                            ' month 3, which gives 1 March.
                            If X > 60 - 1 Then
                                X = X - 1 ' since we count from February 29 2000
                            End If


                            Y = X \ 365
                            dy = dy + Y



                            X = X - Y * 365
                            Y = 1
                            ' Subtracts month lengths until the remaining days fit; X = 1 stops in
                            ' month 1 with dd = 2, giving 2 January 2000 03:46:40.
                            While Y <= 12

                                If X < ULY(Y) Then
                                    dm = Y
                                    Exit While

                                End If

                                X = X - ULY(Y)
                                Y = Y + 1


                            End While

                            dd = X + 1
                        End If

                        Event_array(current_event).Event_time = New DateTime(dy, dm, dd, th, tm, ts)


                        ' The 4-byte counter is read unsigned and stored as a Single; the table
                        ' later splits it by 60 into hours and minutes.
                        Float_value = BitConverter.ToUInt32(bufferarray, 10 * h + 6)
                        Event_array(current_event).Engine_Hours = Float_value


                        current_event = current_event + 1
                        If current_event > Total_events Then Exit While
                    Next
                    no_of_events = no_of_events + 6
                    Exit Do
                Else
                    ' After a CRC mismatch, 0x0F 0x00 asks for the block again; the fifth mismatch
                    ' in a row aborts the read.
                    If retry_count = 4 Then
                        Return False
                    End If
                    System.Array.Clear(command, 0, 7)
                    command(0) = &HF
                    command(1) = &H0
                    frmMain.com1.DiscardInBuffer()
                    frmMain.com1.Write(command, 0, 2)
                End If

                retry_count = retry_count + 1
            Loop While retry_count <= 4

            ' Each accepted block is followed by 0x0F 0x0F, sent as 7 bytes, to request the next
            ' one.
            command(0) = &HF
            command(1) = &HF
            Try

                frmMain.com1.DiscardInBuffer()
                frmMain.com1.Write(command, 0, 7)

            Catch ex As Exception
                Return False
            End Try
        End While

        ' Closing command 0x00 0x00; its 2-byte reply is read but not checked.
        command(0) = &H0
        command(1) = &H0

        Try
            frmMain.com1.DiscardInBuffer()
            Threading.Thread.Sleep(50)
            frmMain.com1.Write(command, 0, 2)

        Catch ex As Exception
            MsgBox("Cannot communicate with GCU. Please try removing and insert again.", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Upload parameters")

            Return False
        End Try


        Try

            frmMain.com1.DiscardOutBuffer()
            frmMain.com1.Read(resp, 0, 2)

        Catch ex As Exception
            Return False
        End Try

        event_table.Columns.Add("Sr. No.")
        event_table.Columns.Add("Event Description")
        event_table.Columns.Add("Event Type")
        event_table.Columns.Add("Event Date and Time")
        event_table.Columns.Add("Event Engine Hours")

        ' The newest record is taken to sit at Latest_event_id - 2, wrapping to the last slot when
        ' the id is 1; e.g. id 5 starts at slot 3, then 2, 1, 0, Total_events - 1.
        If Latest_event_id = 1 Then
            current_event = Total_events - 1

        Else
            current_event = Latest_event_id - 2
        End If

        Dim hours As Integer = 0
        Dim minutes As Integer = 0


        Try

            ' Visits every slot exactly once going backward through the ring, so rows run newest
            ' to oldest and Sr. No. counts from 1.
            For cnt As Integer = 0 To Total_events - 1

                ' A zero id gets a description and NA in the other columns; the description lookup
                ' depends on frmMain.Parameter_set, and a value that matches no branch adds no
                ' row.
                If Event_array(current_event).Event_id = &H0 Then

                    If (frmMain.Parameter_set = 10) Or (frmMain.Parameter_set = 103) Then
                        event_table.Rows.Add((cnt + 1).ToString, Event_descrition_1_0(Event_array(current_event).Event_id), "NA", "NA", "NA")
                    ElseIf (frmMain.Parameter_set = 103) Then
                        event_table.Rows.Add((cnt + 1).ToString, M_GC1201_R4_1202_R8_1203_R2.Event_descrition_1_03(Event_array(current_event).Event_id), "NA", "NA", "NA")
                    ElseIf (frmMain.Parameter_set = 113) Then
                        event_table.Rows.Add((cnt + 1).ToString, M_GC1211_R5_1212_R3vb.EventArray_GC1211_R5_GC1212_R3(Event_array(current_event).Event_id), "NA", "NA", "NA")

                    ElseIf (frmMain.Parameter_set = 11) Then
                        event_table.Rows.Add((cnt + 1).ToString, Event_descrition_1_1(Event_array(current_event).Event_id), "NA", "NA", "NA")
                    End If
                ElseIf Not (Event_array(current_event).Event_id = &HFF) Or (Event_array(current_event).Event_id <> &H0) Then
                    ' Splits the counter into hours and minutes, e.g. 135 gives 2 hrs 15 min.
                    hours = Int(Event_array(current_event).Engine_Hours / 60)
                    minutes = Event_array(current_event).Engine_Hours Mod 60
                    If (frmMain.Parameter_set = 10) Then
                        event_table.Rows.Add((cnt + 1).ToString, Event_descrition_1_0(Event_array(current_event).Event_id), Event_Type(Event_array(current_event).Event_Type), Event_array(current_event).Event_time.ToString, hours.ToString & "  hrs " & minutes.ToString & "  min")
                    ElseIf (frmMain.Parameter_set = 103) Then
                        event_table.Rows.Add((cnt + 1).ToString, M_GC1201_R4_1202_R8_1203_R2.Event_descrition_1_03(Event_array(current_event).Event_id), Event_Type(Event_array(current_event).Event_Type), Event_array(current_event).Event_time.ToString, hours.ToString & "  hrs " & minutes.ToString & "  min")

                    ElseIf (frmMain.Parameter_set = 113) Then
                        event_table.Rows.Add((cnt + 1).ToString, M_GC1211_R5_1212_R3vb.EventArray_GC1211_R5_GC1212_R3(Event_array(current_event).Event_id), Event_Type(Event_array(current_event).Event_Type), Event_array(current_event).Event_time.ToString, hours.ToString & "  hrs " & minutes.ToString & "  min")
                    ElseIf (frmMain.Parameter_set = 11) Then
                        event_table.Rows.Add((cnt + 1).ToString, Event_descrition_1_1(Event_array(current_event).Event_id), Event_Type(Event_array(current_event).Event_Type), Event_array(current_event).Event_time.ToString, hours.ToString & "  hrs " & minutes.ToString & "  min")
                    End If
                End If
                If current_event = 0 Then
                    current_event = Total_events - 1
                Else
                    current_event = current_event - 1
                End If
            Next
            DataGridView1.DataSource = event_table

            ' Sorting is off, so clicking a header cannot reorder the newest-first rows.
            For Each column As Object In DataGridView1.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' Grid width is the sum of the column widths plus a vertical scroll bar and 3 pixels;
            ' the form is 30 pixels wider and the grid is centred in it.
            Me.DataGridView1.Width = Me.DataGridView1.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 3
            Me.Width = Me.DataGridView1.Width + 30
            DataGridView1.Location = New Point(Me.Width / 2 - DataGridView1.Width / 2, DataGridView1.Location.Y)

        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Saves the shared DataSet as XML to the chosen file; cancelling the dialog writes nothing.
    ''' </summary>
    Private Sub btnSaveLog_Click(sender As Object, e As EventArgs) Handles btnSaveLog.Click


        If LogFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = LogFileDialog.FileName
            data.WriteXml(filename)

        End If
    End Sub

    ''' <summary>
    ''' Page event handler that stamps "Page No: n" at the foot of each page as the page finishes.
    ''' </summary>
    Public Class PDFFooter
        '' This code adds the page number to the footer
        Inherits PdfPageEventHelper

        Public Sub New()
        End Sub
        Public Overrides Sub OnEndPage(ByVal writer As iTextSharp.text.pdf.PdfWriter, ByVal document As iTextSharp.text.Document)
            MyBase.OnEndPage(writer, document)

            '' Temporary Table to add page numbers to
            Dim pageNoDataTable As New PdfPTable(New Single() {1})
            ' A one-cell table 300 points wide, written with its left edge at x = 150 on the
            ' bottom margin line; WriteSelectedRows(0, -1) writes all of its rows.
            pageNoDataTable.TotalWidth = 300

            '' Add the page number
            Dim pageNoCell As New PdfPCell(New Phrase("Page No: " + document.PageNumber.ToString()))
            pageNoCell.Border = iTextSharp.text.Rectangle.NO_BORDER
            pageNoCell.HorizontalAlignment = Element.ALIGN_RIGHT
            pageNoDataTable.AddCell(pageNoCell)

            '' Commit the page numbers
            pageNoDataTable.WriteSelectedRows(0, -1, 150, document.Bottom, writer.DirectContent)
        End Sub
        Public Overrides Sub OnCloseDocument(writer As PdfWriter, document As Document)
            MyBase.OnCloseDocument(writer, document)
        End Sub
    End Class


    ''' <summary>
    ''' Copies the grid into a PDF table, header texts first and then each cell's value as text;
    ''' PdfPTable starts a new row after every ColumnCount cells.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim pdftable As New PdfPTable(DataGridView1.ColumnCount)
        pdftable.DefaultCell.Padding = 3
        ' The table takes 30 percent of the usable page width, aligned left.
        pdftable.WidthPercentage = 30
        pdftable.HorizontalAlignment = Element.ALIGN_LEFT
        pdftable.DefaultCell.BorderWidth = 1
        Dim path As String

        For Each column As DataGridViewColumn In DataGridView1.Columns
            Dim pdftext As New PdfPCell(New Phrase(column.HeaderText))
            pdftable.AddCell(pdftext)
        Next

        For Each row As DataGridViewRow In DataGridView1.Rows
            For Each cell As DataGridViewCell In row.Cells
                pdftable.AddCell(cell.Value.ToString)
            Next

        Next

        ' Output always goes to DataGridViewExport.pdf in this fixed folder, which is created if
        ' missing; FileMode.Create overwrites any earlier export.
        path = "C:\PDFs\"

        If Not (System.IO.Directory.Exists(path)) Then
            System.IO.Directory.CreateDirectory(path)
        End If
        Using stream As New IO.FileStream(path & "DataGridViewExport.pdf", IO.FileMode.Create)
            ' A2 page with 10-point margins at left, right and top and none at the bottom.
            Dim doc As New Document(iTextSharp.text.PageSize.A2, 10.0F, 10.0F, 10.0F, 0.0F)

            PdfWriter.GetInstance(doc, stream)
            doc.Open()
            doc.Add(pdftable)
            doc.Close()
            stream.Close()
        End Using


    End Sub
End Class
