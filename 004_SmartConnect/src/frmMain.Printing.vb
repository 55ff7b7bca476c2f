' Prints the grid of frmFinalise one page per PrintPage call, with column positions, row position,
' page number and rows-per-page kept in shared fields between the calls. The first page measures
' the visible columns and counts how many rows fit. Each new page draws the title, the date and
' the header row. Rows are drawn until the next one would cross the bottom margin, when the
' handler asks for another page and returns. DrawFooter turns the page-one row count into "n of
' m".
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' Printing of the finalised configuration grid (ported from 002_SmartConfig's frmMain). Mono leaves
    ' InheritedStyle.Font empty on a grid that was never shown, so the grid's own font stands in.
    Private Sub Config_print_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Config_print.PrintPage
        Dim Top As Short = e.MarginBounds.Top
        Dim Left As Short = e.MarginBounds.Left

        PrintTitle = "PRIRIDOR Controller Config Parameters"
        PrintTitle = System.IO.Path.GetFileName(filename)

        ' The printer chosen in PrintDialog1 is applied again on each page.
        Config_print.PrinterSettings = PrintDialog1.PrinterSettings

        Try

            ' When the first sheet of the report is being printed, 
            ' locate and print the title parameters.
            ' 
            If PageNo = 1 Then
                ' Column lefts, widths and types are measured only on page one and appended in
                ' visible-column order, so later pages, and the i and j counters below, index them
                ' by position among visible columns.
                Dim Column As DataGridViewColumn
                For Each Column In frmFinalise.DataGridView1.Columns

                    If Column.Visible Then

                        Dim width As Short

                        ' If FitToPageWidth is enabled, determine the 
                        ' width of the column based on the largest column width
                        ' during printing. If it is disabled, use the column width 
                        ' specified in the DataGridView control.
                        If FitToPageWidth Then

                            ' The expression reduces to Column.Width × MarginBounds.Width /
                            ' TotalWidth, which scales each column to the printable width. For
                            ' example, a column 100 wide of a total 400 on a margin 700 wide
                            ' prints 175 wide.
                            width = CShort(Math.Floor(Column.Width / TotalWidth * TotalWidth * (e.MarginBounds.Width / TotalWidth)))
                        Else
                            width = Column.Width
                        End If

                        Dim HeaderSize As SizeF = e.Graphics.MeasureString(Column.HeaderText, drawfont, width)

                        ' The header height is the tallest that fits the last measured header text
                        ' plus 11, and every header cell on each page uses it.
                        HeaderHeight = CShort(Math.Floor(HeaderSize.Height + 11))

                        ColumnLefts.Add(Left)
                        ColumnWidths.Add(width)
                        ColumnTypes.Add(Column.GetType())
                        Left += width
                    End If
                Next

            End If


            ' RowPos survives between PrintPage calls, so each page resumes at the first row not
            ' yet printed.
            Do While RowPos <= frmFinalise.DataGridView1.Rows.Count - 1



                Dim GridRow As DataGridViewRow = frmFinalise.DataGridView1.Rows(RowPos)

                ' Only the selected rows print unless PrintAllRows is set, and the new-row
                ' placeholder never prints.
                If GridRow.IsNewRow OrElse (Not PrintAllRows AndAlso Not GridRow.Selected) Then
                    RowPos += CShort(1)
                    Continue Do
                End If

                'if the printing reaches bottom of page, start the new page and reset cellHeight value
                CellHeight = CShort(GridRow.Height)

                ' The row is not advanced here, so the row that did not fit is the first one drawn
                ' on the next page.
                If CShort(Top + CellHeight) >= e.MarginBounds.Height + e.MarginBounds.Top Then

                    ' Finish drawing the current page, and indicate 
                    ' that another page should be printed after this one.

                    DrawFooter(e, RowsPerPage)
                    NewPage = True
                    PageNo += CShort(1)
                    e.HasMorePages = True
                    Return
                End If

                ' NewPage must be True when printing starts, so the first page also draws its
                ' title and header.
                If NewPage Then

                    ' Draw the report title and header.
                    e.Graphics.DrawString(PrintTitle, New Font(frmFinalise.DataGridView1.Font, FontStyle.Regular), Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - e.Graphics.MeasureString(PrintTitle, New Font(frmFinalise.DataGridView1.Font, FontStyle.Regular), e.MarginBounds.Width).Height - 13)

                    ' The title is drawn 13 pixels above the top margin, and the date is
                    ' right-aligned on the same baseline, so both stay outside the printable area
                    ' of the grid.
                    Dim PrintDate As String = Now.ToLongDateString & " " & Now.ToShortTimeString

                    e.Graphics.DrawString(PrintDate, New Font(frmFinalise.DataGridView1.Font, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(PrintDate, New Font(frmFinalise.DataGridView1.Font, FontStyle.Bold), e.MarginBounds.Width).Width), e.MarginBounds.Top - e.Graphics.MeasureString(PrintTitle, New Font(New Font(frmFinalise.DataGridView1.Font, FontStyle.Bold), FontStyle.Bold), e.MarginBounds.Width).Height - 13)

                    ' Header cells start at the top margin, and the rows follow below
                    ' HeaderHeight.
                    Top = CShort(e.MarginBounds.Top)

                    Dim Column As DataGridViewColumn
                    Dim i As Short = 0
                    For Each Column In frmFinalise.DataGridView1.Columns

                        If Column.Visible Then
                            e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(CInt(ColumnLefts.Item(i)), CInt(Top), CInt(ColumnWidths(i)), Me.HeaderHeight))

                            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(ColumnLefts(i)), CInt(Top), CInt(ColumnWidths(i)), HeaderHeight))

                            e.Graphics.DrawString(Column.HeaderText, If(Column.InheritedStyle.Font, frmFinalise.DataGridView1.Font), New SolidBrush(Column.InheritedStyle.ForeColor), New RectangleF(ColumnLefts(i), Top, ColumnWidths(i), HeaderHeight), StrFormat)

                            i += CShort(1)
                        End If
                    Next

                    NewPage = False

                    Top += Me.HeaderHeight
                End If

                Dim j As Short = 0
                Dim Cell As DataGridViewCell
                ' Draw Row Cells 
                For Each Cell In GridRow.Cells
                    If Cell.OwningColumn.Visible Then
                        If ColumnTypes(j) Is GetType(DataGridViewTextBoxColumn) OrElse ColumnTypes(j) Is GetType(DataGridViewLinkColumn) Then
                            ' The Name and Address columns print in drawfont1, and every other
                            ' text column prints in drawfont.
                            If Cell.OwningColumn.HeaderText = "Name" Or Cell.OwningColumn.HeaderText = "Address" Then

                                e.Graphics.DrawString(Cell.Value.ToString, drawfont1, New SolidBrush(Cell.InheritedStyle.ForeColor), New RectangleF(ColumnLefts.Item(j), Top, ColumnWidths.Item(j), CellHeight), StrFormat)
                            Else


                                e.Graphics.DrawString(Cell.Value.ToString, drawfont, New SolidBrush(Cell.InheritedStyle.ForeColor), New RectangleF(ColumnLefts.Item(j), Top, ColumnWidths.Item(j), CellHeight), StrFormat)
                            End If

                        ElseIf ColumnTypes(j) Is GetType(DataGridViewButtonColumn) Then

                            ' Button, check box and combo box cells are rendered by drawing a
                            ' reused off-screen control of the same kind into a bitmap at the
                            ' cell's size.
                            CellButton.Text = Cell.Value.ToString()
                            CellButton.Size = New Size(CInt(ColumnWidths.Item(j)), CInt(CellHeight))

                            Dim bmp As New Bitmap(CellButton.Width, CellButton.Height)

                            CellButton.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))

                            e.Graphics.DrawImage(bmp, New Point(CInt(ColumnLefts(j)), Top))
                        ElseIf ColumnTypes(j) Is GetType(DataGridViewCheckBoxColumn) Then

                            ' The check box is 14×14 and centred. For a cell 60×22 it lands at
                            ' (23, 4) within the cell.
                            CellCheckBox.Size = New Size(14, 14)
                            CellCheckBox.Checked = CType(Cell.Value, Boolean)

                            Dim bmp As New Bitmap(CInt(ColumnWidths(j)), CInt(CellHeight))

                            Dim objBitmapGraphics As Graphics = Graphics.FromImage(bmp)
                            objBitmapGraphics.FillRectangle(Brushes.White, New Rectangle(0, 0, bmp.Width, bmp.Height))

                            CellCheckBox.DrawToBitmap(bmp, New Rectangle(CInt((bmp.Width - CellCheckBox.Width) / 2), CInt((bmp.Height - CellCheckBox.Height) / 2), CellCheckBox.Width, CellCheckBox.Height))

                            e.Graphics.DrawImage(bmp, New Point(CInt(ColumnLefts(j)), Top))
                        ElseIf ColumnTypes(j) Is GetType(DataGridViewComboBoxColumn) Then


                            CellComboBox.Size = New Size(CInt(ColumnWidths.Item(j)), CInt(CellHeight))

                            Dim bmp As New Bitmap(CellComboBox.Width, CellComboBox.Height)

                            CellComboBox.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))

                            e.Graphics.DrawImage(bmp, New Point(CInt(ColumnLefts(j)), Top))

                            ' The combo box value is drawn over the rendered control, 16 pixels
                            ' narrower so that it leaves the drop-down arrow clear.
                            e.Graphics.DrawString(Cell.Value.ToString, If(Cell.InheritedStyle.Font, frmFinalise.DataGridView1.Font), New SolidBrush(Cell.InheritedStyle.ForeColor), New RectangleF(ColumnLefts.Item(j) + 1, Top, ColumnWidths.Item(j) - 16, CellHeight), StrFormatComboBox)
                        ElseIf ColumnTypes(j) Is GetType(DataGridViewImageColumn) Then
                            Dim CellSize As New Rectangle(ColumnLefts(j), Top, ColumnWidths(j), CellHeight)
                            Dim ImageSize As Size = CType(Cell.FormattedValue, Image).Size
                            ' The image is centred in the cell. For example, a 40-pixel-wide image
                            ' in a 100-pixel column starts 30 pixels in from the left.
                            e.Graphics.DrawImage(Cell.FormattedValue, New Rectangle(CInt(ColumnLefts(j) + ((CellSize.Width - ImageSize.Width) / 2)), CInt(Top + ((CellSize.Height - ImageSize.Height) / 2)), CType(Cell.FormattedValue, Image).Width, CType(Cell.FormattedValue, Image).Height))
                        End If


                        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(ColumnLefts(j)), CInt(Top), CInt(ColumnWidths.Item(j)), CellHeight))

                        j += CShort(1)
                    End If
                Next
                Top += CellHeight
                RowPos += CShort(1)

                ' Count the number of rows that can fit on each page.
                If PageNo = 1 Then
                    ' Rows are counted only on page one, and that count becomes the per-page
                    ' figure the footer divides by.
                    RowsPerPage += CShort(1)
                End If

            Loop

            ' If no row was printed on page one, the handler returns without a footer, which also
            ' keeps DrawFooter from dividing by zero, and HasMorePages stays False.
            If RowsPerPage = 0 Then
                Exit Sub
            End If

            DrawFooter(e, RowsPerPage)
            e.HasMorePages = False
        Catch ex As Exception
            ' In case something goes wrong.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Shared Sub DrawFooter(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal RowsPerPage As Integer)
        Dim NumberOfRows As Int32
        'must adjust NumberOfPages because of NewRow in DataGridView 
        If PrintAllRows Then
            ' With PrintAllRows, the row total drops the trailing new-row placeholder when the
            ' grid shows one. Otherwise it counts the selected rows.
            If frmFinalise.DataGridView1.Rows(frmFinalise.DataGridView1.Rows.Count - 1).IsNewRow Then
                NumberOfRows = frmFinalise.DataGridView1.Rows.Count - 2
            Else
                NumberOfRows = frmFinalise.DataGridView1.Rows.Count - 1
            End If
        Else
            NumberOfRows = frmFinalise.DataGridView1.SelectedRows.Count
        End If
        ' The total page count is the row total divided by the page-one rows, rounded up. For
        ' example, 45 rows at 20 per page on page 2 reads "2 of 3".
        Dim PageText As String = PageNo.ToString() & " of " & Math.Ceiling(NumberOfRows / RowsPerPage).ToString()
        ' The footer is centred across the margin width, 31 pixels below the bottom margin.
        e.Graphics.DrawString(PageText, drawfont, Brushes.Black, e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(PageText, drawfont, e.MarginBounds.Width).Width) / 2, CInt(e.MarginBounds.Top + e.MarginBounds.Height + 31))

    End Sub
End Class
