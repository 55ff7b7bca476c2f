' Shows the finalised configuration in a grid and offers four ways out: go back to editing, save
' it through frmMain, write it to the controller through frmParaUpDnld, or export the grid as a
' PDF with iTextSharp. Load builds and finalises the table before it sizes the grid. A successful
' load, a save and a write each set f_finalised, and frmMain.CreateNewFile clears it when a new
' configuration starts.
Imports itextsharp
Imports System.Drawing.Printing
Imports iTextSharp.text.pdf
Imports System.IO
Imports iTextSharp.text

Public Class frmFinalise
    Public f_finalised As Boolean = False
    Private Sub frmFinalise_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor

        InitialiseDataTable()

        ' The grid's width is the sum of its column widths, plus room for the vertical scroll bar
        ' and 3 pixels, so every column shows without a horizontal bar.
        Dim table_width As Integer = 0
        If FinaliseConfiguration() Then
            f_finalised = True

            For Each col As DataGridViewColumn In DataGridView1.Columns
                table_width = table_width + col.Width
            Next
            DataGridView1.Width = table_width + SystemInformation.VerticalScrollBarWidth + 3
            ' Centres the grid across the form. For example, a form 800 wide and a grid 500 wide
            ' give x = 400 - 250 = 150.
            DataGridView1.Location = New System.Drawing.Point((Me.Width / 2) - (DataGridView1.Width / 2), DataGridView1.Location.Y)

            Me.Cursor = Cursors.Default
        Else
            ' The form is closed before the message shows, so the user never sees an empty grid.
            Me.Close()
            MsgBox("Error in reading some files. Please reinstall the software.", vbExclamation + vbOKOnly)
        End If

    End Sub

    Private Sub btEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEdit.Click
        Me.Close()
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        f_finalised = True

        ' SaveFile returns False on any exception, and also when the file dialog for a new file is
        ' cancelled, so either case shows this message.
        If Not frmMain.SaveFile() Then
            MsgBox("Error in saving the configuration file.", MsgBoxStyle.Exclamation, "")
        End If
        Me.Close()
    End Sub

    Private Sub btWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWrite.Click
        f_finalised = True
        Me.Cursor = Cursors.WaitCursor

        ' Modal, so the wait cursor stays on until the upload dialog closes.
        frmParaUpDnld.ShowDialog()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim d As String = "Pdffilename.pdf"
        ' One PDF column per grid column. Cells are added in row order and wrap every ColumnCount
        ' cells, so the header texts form the first row.
        Dim pdfTable As New PdfPTable(DataGridView1.ColumnCount)
        pdfTable.DefaultCell.Padding = 3
        pdfTable.WidthPercentage = 55.0F
        pdfTable.HorizontalAlignment = Element.ALIGN_LEFT
        pdfTable.DefaultCell.BorderWidth = 1

        For Each column As DataGridViewColumn In DataGridView1.Columns
            Dim pdfcell As New PdfPCell(New Phrase(column.HeaderText))
            pdfTable.AddCell(pdfcell)
        Next


        For Each row As DataGridViewRow In DataGridView1.Rows
            For Each cell As DataGridViewCell In row.Cells
                pdfTable.AddCell(cell.Value.ToString)
            Next
        Next

        ' If the dialog is cancelled, no PDF is written.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            d = SaveFileDialog1.FileName

        Else
            Exit Sub
        End If


        ' FileMode.Create replaces any file already at the chosen path.
        Using stream As New FileStream(d, FileMode.Create)
            Dim pdfdocument As New Document(PageSize.A4, 10.0F, 10.0F, 10.0F, 0.0F)

            PdfWriter.GetInstance(pdfdocument, stream)
            pdfdocument.Open()
            pdfdocument.Add(pdfTable)
            pdfdocument.Close()
            stream.Close()

        End Using
    End Sub
End Class
