Imports System.Windows.Forms
Imports System.Drawing.Point
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Text
Imports System.IO.Path
Imports System.IO.File
Imports System.IO.StreamWriter
Imports System.IO.StreamReader
Imports System.Security.Cryptography
Imports System.Management
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml


Partial Public Class MyFunctions


    ''' <summary>
    ''' Copies the stored parameter set into the review table for this version, then binds that
    ''' table to the grid on the final review screen. Column 0 of each Parameter_array_1_4 row is
    ''' read as the raw value and column 5 as its divisor. Column 3 of each table row receives the
    ''' display value. The table needs at least 269 rows and the array at least 257 rows and 6
    ''' columns, or the fill stops part way.
    ''' </summary>
    Friend Shared Function PrepareDatatable_1_4() As Boolean
        ' Every step sits inside one Try, so the first exception ends the fill. Cells already
        ' written keep their new values and the rest keep their old ones.
        Try
            ' A single Char is reused by all three digit loops below. Each pass overwrites it
            ' before it is used, so no character carries from one loop into the next. A negative
            ' raw value such as -3 converts to "-3", so its character is "-", not a digit.
            Dim c As Char
            ' Holds exactly ten characters. Each loop below swaps characters in place, so the
            ' length never changes.
            Dim mytext As String = "0000000000"
            ' This renames table 0 of the shared DataSet. If another table in the same DataSet
            ' already has this name, the DataSet throws and nothing below runs.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_4"
            ' Rows 1 to 10 take parameters 0 to 9, so the row index runs one ahead of the
            ' parameter index. Further down the offset grows wherever a row is filled from another
            ' source.
            frmMain.DataSet_string.Tables(0).Rows.Item(1).Item(3) = GetStringFromInteger(Parameter_array_1_4(0, 0), 46)
            ' Rows 2 to 5 take parameters 1 to 4, all through list 22, which many later rows also
            ' use. Each of these calls receives only column 0 of its parameter, so the column 5
            ' divisor has no effect on rows filled through GetStringFromInteger. Whatever the call
            ' returns goes into the cell unchanged.
            frmMain.DataSet_string.Tables(0).Rows.Item(2).Item(3) = GetStringFromInteger(Parameter_array_1_4(1, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(3).Item(3) = GetStringFromInteger(Parameter_array_1_4(2, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(4).Item(3) = GetStringFromInteger(Parameter_array_1_4(3, 0), 22)
            ' Parameter 4 goes to row 5, which keeps the one-row offset of this block: row =
            ' parameter + 1.
            frmMain.DataSet_string.Tables(0).Rows.Item(5).Item(3) = GetStringFromInteger(Parameter_array_1_4(4, 0), 22)
            ' Lists 46 and 48, used for rows 1 and 6, appear nowhere else in this method. Changing
            ' what either list returns affects only that one row.
            frmMain.DataSet_string.Tables(0).Rows.Item(6).Item(3) = GetStringFromInteger(Parameter_array_1_4(5, 0), 48)
            ' Scaled values are the raw value divided by column 5, stored as a Double. For
            ' example, a raw 250 with divisor 10 shows as 25.
            frmMain.DataSet_string.Tables(0).Rows.Item(7).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(6, 0) / Parameter_array_1_4(6, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(8).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(7, 0) / Parameter_array_1_4(7, 5))
            ' With a divisor of 1 the shown value equals the raw value, so raw 42 stays 42.
            frmMain.DataSet_string.Tables(0).Rows.Item(9).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(8, 0) / Parameter_array_1_4(8, 5))
            ' Row 10, from parameter 9, ends the first run that keeps the one-row offset. Rows 11
            ' to 13 continue it, but they are written further down.
            frmMain.DataSet_string.Tables(0).Rows.Item(10).Item(3) = GetStringFromInteger(Parameter_array_1_4(9, 0), 22)
            ' Parameters 13 to 22 become one ten-character digit string, placed in position order.
            For x As Integer = 0 To 9
                ' Assigning the String to a Char keeps only its first character. A value of 12
                ' therefore contributes "1", and each parameter is expected to be a single digit.
                c = System.Convert.ToString(Parameter_array_1_4(13 + x, 0))
                ' Remove then Insert replaces one character in place. For example, "0000000000"
                ' with 7 at x = 2 becomes "0070000000".
                mytext = mytext.Remove(x, 1)
                ' After Remove the buffer has nine characters, and Insert puts c back at x. At x =
                ' 9, Insert at index 9 appends, because String.Insert accepts an index equal to
                ' the length.
                mytext = mytext.Insert(x, c)
            Next
            ' The same buffer is reused for the next two strings. All ten positions are
            ' overwritten each time, so nothing carries over from the previous string.
            frmMain.DataSet_string.Tables(0).Rows.Item(14).Item(3) = mytext
            ' Parameters 23 to 32 go to row 15.
            For x As Integer = 0 To 9
                ' The three loops read contiguous blocks of ten parameters: 13 to 22, 23 to 32 and
                ' 33 to 42. The last block ends just before parameter 43, the first one used by
                ' the group rows from row 47 on.
                c = System.Convert.ToString(Parameter_array_1_4(23 + x, 0))
                ' Here Remove drops the character left at position x by the first loop, so the
                ' result depends only on parameters 23 to 32.
                mytext = mytext.Remove(x, 1)
                mytext = mytext.Insert(x, c)
            Next
            ' The cell receives text, not a number, so leading zeros survive. Digits 0, 0, 5
            ' followed by seven zeros give "0050000000", not 50000000.
            frmMain.DataSet_string.Tables(0).Rows.Item(15).Item(3) = mytext
            ' Parameters 33 to 42 go to row 16.
            For x As Integer = 0 To 9
                ' The last pass reads parameter 42, the highest index handled by the digit loops.
                c = System.Convert.ToString(Parameter_array_1_4(33 + x, 0))
                mytext = mytext.Remove(x, 1)
                mytext = mytext.Insert(x, c)
            Next
            ' After this assignment mytext is not read again in this method.
            frmMain.DataSet_string.Tables(0).Rows.Item(16).Item(3) = mytext
            ' Rows 11 to 13 take parameters 10 to 12. They are written after rows 14 to 16, but
            ' each statement writes a different cell, so the order has no effect on the result.
            frmMain.DataSet_string.Tables(0).Rows.Item(11).Item(3) = GetStringFromInteger(Parameter_array_1_4(10, 0), 39)
            ' Row 12 is the only scaled value among rows 11 to 13. It reads the value and the
            ' divisor of parameter 11.
            frmMain.DataSet_string.Tables(0).Rows.Item(12).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(11, 0) / Parameter_array_1_4(11, 5))
            ' Row 13 ends the first block of rows. No statement in this method writes rows 17 to
            ' 46, so their column 3 keeps whatever the table held before the call.
            frmMain.DataSet_string.Tables(0).Rows.Item(13).Item(3) = GetStringFromInteger(Parameter_array_1_4(12, 0), 40)
            ' From here on, rows and parameters are paired by fixed, irregular offsets. Row 84
            ' takes parameter 74, row 114 takes 103, row 144 takes 132 and row 172 takes 160. When
            ' the table or array layout changes, each pair must be updated together.
            frmMain.DataSet_string.Tables(0).Rows.Item(84).Item(3) = GetStringFromInteger(Parameter_array_1_4(74, 0), 23)
            ' Row 85 takes parameter 75, keeping the offset of 10 set by the pair of row 84 and
            ' parameter 74.
            frmMain.DataSet_string.Tables(0).Rows.Item(85).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(75, 0) / Parameter_array_1_4(75, 5))
            ' Row 86 takes parameter 76. The same offset of 10 continues through the scaled run of
            ' rows 87 to 106 further down, so rows 84 to 106 match parameters 74 to 96 one to one.
            frmMain.DataSet_string.Tables(0).Rows.Item(86).Item(3) = GetStringFromInteger(Parameter_array_1_4(76, 0), 22)
            ' Rows 114 and 172 both begin their short runs through list 26. Row 144, which begins
            ' the run in between, uses list 22 instead.
            frmMain.DataSet_string.Tables(0).Rows.Item(114).Item(3) = GetStringFromInteger(Parameter_array_1_4(103, 0), 26)
            ' Row 115 takes parameter 104, at the offset of 11 that applies from row 110 to row
            ' 137.
            frmMain.DataSet_string.Tables(0).Rows.Item(115).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(104, 0) / Parameter_array_1_4(104, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(116).Item(3) = GetStringFromInteger(Parameter_array_1_4(105, 0), 22)
            ' Rows 144 to 150 mix lookups and scaled values: rows 144, 146 and 149 use list 22,
            ' and rows 145, 147, 148 and 150 are scaled.
            frmMain.DataSet_string.Tables(0).Rows.Item(144).Item(3) = GetStringFromInteger(Parameter_array_1_4(132, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(145).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(133, 0) / Parameter_array_1_4(133, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(146).Item(3) = GetStringFromInteger(Parameter_array_1_4(134, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(147).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(135, 0) / Parameter_array_1_4(135, 5))
            ' Rows 147 and 148 are two scaled values in a row, from parameters 135 and 136, both
            ' at offset 12.
            frmMain.DataSet_string.Tables(0).Rows.Item(148).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(136, 0) / Parameter_array_1_4(136, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(149).Item(3) = GetStringFromInteger(Parameter_array_1_4(137, 0), 22)
            ' Row 150 takes parameter 138. The next row at this offset, 151 with parameter 139, is
            ' written later in the long scaled run.
            frmMain.DataSet_string.Tables(0).Rows.Item(150).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(138, 0) / Parameter_array_1_4(138, 5))
            ' Row 172 sits between row 171 (parameter 159), written further down, and row 173
            ' (parameter 161) on the next line. All three keep the offset of 12.
            frmMain.DataSet_string.Tables(0).Rows.Item(172).Item(3) = GetStringFromInteger(Parameter_array_1_4(160, 0), 26)
            ' Row 173 is scaled. The next row, 174, starts the list 17 and list 30 pairs with
            ' parameter 162.
            frmMain.DataSet_string.Tables(0).Rows.Item(173).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(161, 0) / Parameter_array_1_4(161, 5))
            ' Rows 47 to 83 form repeating groups: a row from list 4, a skipped row, then rows
            ' from lists 29, 24 and 6 and a scaled value. The skipped rows 48, 54, 60, 66, 72 and
            ' 79 are filled with auxiliary input names near the end. Because those rows take no
            ' parameter, the parameter index falls one further behind the row index for each of
            ' them.
            frmMain.DataSet_string.Tables(0).Rows.Item(47).Item(3) = GetStringFromInteger(Parameter_array_1_4(43, 0), 4)
            ' The offset grows by one at each skipped row. Traced: 47 - 43 = 4, then row 49 with
            ' parameter 44 gives 5; after row 54, 55 - 49 = 6; after 60, 61 - 54 = 7; after 66, 67
            ' - 59 = 8; after 72, 73 - 64 = 9; after 79, 80 - 70 = 10. That last value still holds
            ' at row 84 with parameter 74.
            frmMain.DataSet_string.Tables(0).Rows.Item(49).Item(3) = GetStringFromInteger(Parameter_array_1_4(44, 0), 29)
            ' List 24 is the third lookup in every group. It is also used alone for row 230.
            frmMain.DataSet_string.Tables(0).Rows.Item(50).Item(3) = GetStringFromInteger(Parameter_array_1_4(45, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(51).Item(3) = GetStringFromInteger(Parameter_array_1_4(46, 0), 6)
            ' Each group ends with a scaled value. Here row 52 reads the value and divisor of
            ' parameter 47.
            frmMain.DataSet_string.Tables(0).Rows.Item(52).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(47, 0) / Parameter_array_1_4(47, 5))
            ' Row 53 opens the second group with parameter 48 through list 4, so row 54 stays free
            ' for auxiliary name 1.
            frmMain.DataSet_string.Tables(0).Rows.Item(53).Item(3) = GetStringFromInteger(Parameter_array_1_4(48, 0), 4)
            frmMain.DataSet_string.Tables(0).Rows.Item(55).Item(3) = GetStringFromInteger(Parameter_array_1_4(49, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(56).Item(3) = GetStringFromInteger(Parameter_array_1_4(50, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(57).Item(3) = GetStringFromInteger(Parameter_array_1_4(51, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows.Item(58).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(52, 0) / Parameter_array_1_4(52, 5))
            ' The third group opens at row 59 with parameter 53 and leaves row 60 for auxiliary
            ' name 2.
            frmMain.DataSet_string.Tables(0).Rows.Item(59).Item(3) = GetStringFromInteger(Parameter_array_1_4(53, 0), 4)
            frmMain.DataSet_string.Tables(0).Rows.Item(61).Item(3) = GetStringFromInteger(Parameter_array_1_4(54, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(62).Item(3) = GetStringFromInteger(Parameter_array_1_4(55, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(63).Item(3) = GetStringFromInteger(Parameter_array_1_4(56, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows.Item(64).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(57, 0) / Parameter_array_1_4(57, 5))
            ' The fourth group opens at row 65 with parameter 58 and leaves row 66 for auxiliary
            ' name 3.
            frmMain.DataSet_string.Tables(0).Rows.Item(65).Item(3) = GetStringFromInteger(Parameter_array_1_4(58, 0), 4)
            frmMain.DataSet_string.Tables(0).Rows.Item(67).Item(3) = GetStringFromInteger(Parameter_array_1_4(59, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(68).Item(3) = GetStringFromInteger(Parameter_array_1_4(60, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(69).Item(3) = GetStringFromInteger(Parameter_array_1_4(61, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows.Item(70).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(62, 0) / Parameter_array_1_4(62, 5))
            ' The fifth group opens at row 71 with parameter 63 and leaves row 72 for auxiliary
            ' name 4.
            frmMain.DataSet_string.Tables(0).Rows.Item(71).Item(3) = GetStringFromInteger(Parameter_array_1_4(63, 0), 4)
            frmMain.DataSet_string.Tables(0).Rows.Item(73).Item(3) = GetStringFromInteger(Parameter_array_1_4(64, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(74).Item(3) = GetStringFromInteger(Parameter_array_1_4(65, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(75).Item(3) = GetStringFromInteger(Parameter_array_1_4(66, 0), 6)
            ' Row 76 closes the fifth group with parameter 67. Row 77 then takes the extra leading
            ' row of the sixth group.
            frmMain.DataSet_string.Tables(0).Rows.Item(76).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(67, 0) / Parameter_array_1_4(67, 5))
            ' Only this last group has an extra leading row, 77, which takes parameter 68 through
            ' list 7. This shifts its own skipped row to 79.
            frmMain.DataSet_string.Tables(0).Rows.Item(77).Item(3) = GetStringFromInteger(Parameter_array_1_4(68, 0), 7)
            ' Row 78 takes parameter 69 through list 4. Its neighbour, row 79, takes auxiliary
            ' name 5.
            frmMain.DataSet_string.Tables(0).Rows.Item(78).Item(3) = GetStringFromInteger(Parameter_array_1_4(69, 0), 4)
            ' After the skip at row 79 the offset reaches 10: row 80 takes parameter 70.
            frmMain.DataSet_string.Tables(0).Rows.Item(80).Item(3) = GetStringFromInteger(Parameter_array_1_4(70, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(81).Item(3) = GetStringFromInteger(Parameter_array_1_4(71, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(82).Item(3) = GetStringFromInteger(Parameter_array_1_4(72, 0), 6)
            ' Row 83 closes the last group with parameter 73, and row 84 follows with parameter 74
            ' at the same offset.
            frmMain.DataSet_string.Tables(0).Rows.Item(83).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(73, 0) / Parameter_array_1_4(73, 5))
            ' Rows 107 and 137 follow the same group pattern but lead with lists 11 and 9. Their
            ' skipped rows, 109 and 139, also take auxiliary input names.
            frmMain.DataSet_string.Tables(0).Rows.Item(107).Item(3) = GetStringFromInteger(Parameter_array_1_4(97, 0), 11)
            ' Row 107 with parameter 97 keeps the offset of 10 from the run before it. This row,
            ' 108 with parameter 98, is still at 10, and row 109 is left for auxiliary name 6.
            frmMain.DataSet_string.Tables(0).Rows.Item(108).Item(3) = GetStringFromInteger(Parameter_array_1_4(98, 0), 4)
            ' The skip at row 109 raises the offset to 11. Row 110 takes parameter 99, and the
            ' offset stays at 11 through row 137, covering rows 114 to 116 written above and the
            ' run of rows 117 to 136.
            frmMain.DataSet_string.Tables(0).Rows.Item(110).Item(3) = GetStringFromInteger(Parameter_array_1_4(99, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(111).Item(3) = GetStringFromInteger(Parameter_array_1_4(100, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(112).Item(3) = GetStringFromInteger(Parameter_array_1_4(101, 0), 6)
            ' Row 113 closes this group with parameter 102. Row 114, written earlier, continues
            ' with parameter 103.
            frmMain.DataSet_string.Tables(0).Rows.Item(113).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(102, 0) / Parameter_array_1_4(102, 5))
            ' Row 137 opens the last group with parameter 126, still at offset 11. Row 138 follows
            ' with parameter 127.
            frmMain.DataSet_string.Tables(0).Rows.Item(137).Item(3) = GetStringFromInteger(Parameter_array_1_4(126, 0), 9)
            frmMain.DataSet_string.Tables(0).Rows.Item(138).Item(3) = GetStringFromInteger(Parameter_array_1_4(127, 0), 4)
            ' The skip at row 139 raises the offset to 12. Row 140 takes parameter 128, and every
            ' later row keeps that offset, up to row 268 with parameter 256.
            frmMain.DataSet_string.Tables(0).Rows.Item(140).Item(3) = GetStringFromInteger(Parameter_array_1_4(128, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(141).Item(3) = GetStringFromInteger(Parameter_array_1_4(129, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(142).Item(3) = GetStringFromInteger(Parameter_array_1_4(130, 0), 6)
            ' Row 143 closes the group with parameter 131. Row 144, written earlier, continues
            ' with parameter 132.
            frmMain.DataSet_string.Tables(0).Rows.Item(143).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(131, 0) / Parameter_array_1_4(131, 5))
            ' Row 171 takes parameter 159 through list 12, the only use of that list. It is
            ' written out of row order, but it still fits the offset of 12.
            frmMain.DataSet_string.Tables(0).Rows.Item(171).Item(3) = GetStringFromInteger(Parameter_array_1_4(159, 0), 12)
            ' Rows 87 to 106, 117 to 136 and 151 to 170 are plain scaled values for parameters 77
            ' to 96, 106 to 125 and 139 to 158. In each run the offset stays fixed at 10, 11 and
            ' 12 respectively.
            frmMain.DataSet_string.Tables(0).Rows.Item(87).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(77, 0) / Parameter_array_1_4(77, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(88).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(78, 0) / Parameter_array_1_4(78, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(89).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(79, 0) / Parameter_array_1_4(79, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(90).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(80, 0) / Parameter_array_1_4(80, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(91).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(81, 0) / Parameter_array_1_4(81, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(92).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(82, 0) / Parameter_array_1_4(82, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(93).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(83, 0) / Parameter_array_1_4(83, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(94).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(84, 0) / Parameter_array_1_4(84, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(95).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(85, 0) / Parameter_array_1_4(85, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(96).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(86, 0) / Parameter_array_1_4(86, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(97).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(87, 0) / Parameter_array_1_4(87, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(98).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(88, 0) / Parameter_array_1_4(88, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(99).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(89, 0) / Parameter_array_1_4(89, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(100).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(90, 0) / Parameter_array_1_4(90, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(101).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(91, 0) / Parameter_array_1_4(91, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(102).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(92, 0) / Parameter_array_1_4(92, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(103).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(93, 0) / Parameter_array_1_4(93, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(104).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(94, 0) / Parameter_array_1_4(94, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(105).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(95, 0) / Parameter_array_1_4(95, 5))
            ' Row 106, from parameter 96, ends the first run. Row 107 then opens a group with
            ' parameter 97.
            frmMain.DataSet_string.Tables(0).Rows.Item(106).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(96, 0) / Parameter_array_1_4(96, 5))
            ' The second run starts at row 117 with parameter 106, right after row 116 took
            ' parameter 105.
            frmMain.DataSet_string.Tables(0).Rows.Item(117).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(106, 0) / Parameter_array_1_4(106, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(118).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(107, 0) / Parameter_array_1_4(107, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(119).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(108, 0) / Parameter_array_1_4(108, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(120).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(109, 0) / Parameter_array_1_4(109, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(121).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(110, 0) / Parameter_array_1_4(110, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(122).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(111, 0) / Parameter_array_1_4(111, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(123).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(112, 0) / Parameter_array_1_4(112, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(124).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(113, 0) / Parameter_array_1_4(113, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(125).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(114, 0) / Parameter_array_1_4(114, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(126).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(115, 0) / Parameter_array_1_4(115, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(127).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(116, 0) / Parameter_array_1_4(116, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(128).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(117, 0) / Parameter_array_1_4(117, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(129).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(118, 0) / Parameter_array_1_4(118, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(130).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(119, 0) / Parameter_array_1_4(119, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(131).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(120, 0) / Parameter_array_1_4(120, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(132).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(121, 0) / Parameter_array_1_4(121, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(133).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(122, 0) / Parameter_array_1_4(122, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(134).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(123, 0) / Parameter_array_1_4(123, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(135).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(124, 0) / Parameter_array_1_4(124, 5))
            ' Row 136, from parameter 125, ends the second run. Row 137 opens the next group with
            ' parameter 126.
            frmMain.DataSet_string.Tables(0).Rows.Item(136).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(125, 0) / Parameter_array_1_4(125, 5))
            ' The third run starts at row 151 with parameter 139, right after row 150 took
            ' parameter 138.
            frmMain.DataSet_string.Tables(0).Rows.Item(151).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(139, 0) / Parameter_array_1_4(139, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(152).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(140, 0) / Parameter_array_1_4(140, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(153).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(141, 0) / Parameter_array_1_4(141, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(154).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(142, 0) / Parameter_array_1_4(142, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(155).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(143, 0) / Parameter_array_1_4(143, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(156).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(144, 0) / Parameter_array_1_4(144, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(157).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(145, 0) / Parameter_array_1_4(145, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(158).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(146, 0) / Parameter_array_1_4(146, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(159).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(147, 0) / Parameter_array_1_4(147, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(160).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(148, 0) / Parameter_array_1_4(148, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(161).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(149, 0) / Parameter_array_1_4(149, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(162).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(150, 0) / Parameter_array_1_4(150, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(163).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(151, 0) / Parameter_array_1_4(151, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(164).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(152, 0) / Parameter_array_1_4(152, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(165).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(153, 0) / Parameter_array_1_4(153, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(166).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(154, 0) / Parameter_array_1_4(154, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(167).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(155, 0) / Parameter_array_1_4(155, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(168).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(156, 0) / Parameter_array_1_4(156, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(169).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(157, 0) / Parameter_array_1_4(157, 5))
            ' Row 170, from parameter 158, ends the third run. Row 171, written above, takes
            ' parameter 159.
            frmMain.DataSet_string.Tables(0).Rows.Item(170).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(158, 0) / Parameter_array_1_4(158, 5))
            ' Rows 174 to 185 alternate between lists 17 and 30, one pair per two consecutive
            ' parameters, from 162 to 173.
            frmMain.DataSet_string.Tables(0).Rows.Item(174).Item(3) = GetStringFromInteger(Parameter_array_1_4(162, 0), 17)
            ' Odd rows in this block use list 30 and even rows use list 17, so each pair fills two
            ' adjacent rows from two consecutive parameters.
            frmMain.DataSet_string.Tables(0).Rows.Item(175).Item(3) = GetStringFromInteger(Parameter_array_1_4(163, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows.Item(176).Item(3) = GetStringFromInteger(Parameter_array_1_4(164, 0), 17)
            frmMain.DataSet_string.Tables(0).Rows.Item(177).Item(3) = GetStringFromInteger(Parameter_array_1_4(165, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows.Item(178).Item(3) = GetStringFromInteger(Parameter_array_1_4(166, 0), 17)
            frmMain.DataSet_string.Tables(0).Rows.Item(179).Item(3) = GetStringFromInteger(Parameter_array_1_4(167, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows.Item(180).Item(3) = GetStringFromInteger(Parameter_array_1_4(168, 0), 17)
            frmMain.DataSet_string.Tables(0).Rows.Item(181).Item(3) = GetStringFromInteger(Parameter_array_1_4(169, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows.Item(182).Item(3) = GetStringFromInteger(Parameter_array_1_4(170, 0), 17)
            frmMain.DataSet_string.Tables(0).Rows.Item(183).Item(3) = GetStringFromInteger(Parameter_array_1_4(171, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows.Item(184).Item(3) = GetStringFromInteger(Parameter_array_1_4(172, 0), 17)
            ' Row 185 with parameter 173 completes six pairs in all.
            frmMain.DataSet_string.Tables(0).Rows.Item(185).Item(3) = GetStringFromInteger(Parameter_array_1_4(173, 0), 30)
            ' Rows 186 and 187 and parameters 174 and 175 are not touched here. Those rows keep
            ' whatever value the table already holds.
            frmMain.DataSet_string.Tables(0).Rows.Item(188).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(176, 0) / Parameter_array_1_4(176, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(189).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(177, 0) / Parameter_array_1_4(177, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(190).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(178, 0) / Parameter_array_1_4(178, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(191).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(179, 0) / Parameter_array_1_4(179, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(192).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(180, 0) / Parameter_array_1_4(180, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(193).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(181, 0) / Parameter_array_1_4(181, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(194).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(182, 0) / Parameter_array_1_4(182, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(195).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(183, 0) / Parameter_array_1_4(183, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(196).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(184, 0) / Parameter_array_1_4(184, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(197).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(185, 0) / Parameter_array_1_4(185, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(198).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(186, 0) / Parameter_array_1_4(186, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(199).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(187, 0) / Parameter_array_1_4(187, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(200).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(188, 0) / Parameter_array_1_4(188, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(201).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(189, 0) / Parameter_array_1_4(189, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(202).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(190, 0) / Parameter_array_1_4(190, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(203).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(191, 0) / Parameter_array_1_4(191, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(204).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(192, 0) / Parameter_array_1_4(192, 5))
            ' Row 205 uses list 31, which fills ten rows in this method: 205, the even rows 210 to
            ' 224, and 235.
            frmMain.DataSet_string.Tables(0).Rows.Item(205).Item(3) = GetStringFromInteger(Parameter_array_1_4(193, 0), 31)
            ' This cell stores a count derived from the raw value, not a table lookup. For
            ' example, a raw 3 gives "8".
            frmMain.DataSet_string.Tables(0).Rows.Item(206).Item(3) = System.Convert.ToString((Parameter_array_1_4(194, 0) + 1) * 2)
            ' Row 207 uses list 47, the same list as row 236 further down.
            frmMain.DataSet_string.Tables(0).Rows.Item(207).Item(3) = GetStringFromInteger(Parameter_array_1_4(195, 0), 47)
            ' Row 208 is a scaled Double, unlike row 209 just below.
            frmMain.DataSet_string.Tables(0).Rows.Item(208).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(196, 0) / Parameter_array_1_4(196, 5))
            ' Unlike its neighbours, this scaled value is stored as text. It is formatted with the
            ' current culture's decimal separator, so 12.5 may appear as "12,5".
            frmMain.DataSet_string.Tables(0).Rows.Item(209).Item(3) = System.Convert.ToString(Parameter_array_1_4(197, 0) / Parameter_array_1_4(197, 5))
            ' Rows 210 to 225 alternate between a list 31 lookup and a scaled value, eight pairs
            ' taken from parameters 198 to 213.
            frmMain.DataSet_string.Tables(0).Rows.Item(210).Item(3) = GetStringFromInteger(Parameter_array_1_4(198, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(211).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(199, 0) / Parameter_array_1_4(199, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(212).Item(3) = GetStringFromInteger(Parameter_array_1_4(200, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(213).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(201, 0) / Parameter_array_1_4(201, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(214).Item(3) = GetStringFromInteger(Parameter_array_1_4(202, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(215).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(203, 0) / Parameter_array_1_4(203, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(216).Item(3) = GetStringFromInteger(Parameter_array_1_4(204, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(217).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(205, 0) / Parameter_array_1_4(205, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(218).Item(3) = GetStringFromInteger(Parameter_array_1_4(206, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(219).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(207, 0) / Parameter_array_1_4(207, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(220).Item(3) = GetStringFromInteger(Parameter_array_1_4(208, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(221).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(209, 0) / Parameter_array_1_4(209, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(222).Item(3) = GetStringFromInteger(Parameter_array_1_4(210, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(223).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(211, 0) / Parameter_array_1_4(211, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(224).Item(3) = GetStringFromInteger(Parameter_array_1_4(212, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(225).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(213, 0) / Parameter_array_1_4(213, 5))
            ' Rows 226 to 229 are four scaled values in a row, from parameters 214 to 217.
            frmMain.DataSet_string.Tables(0).Rows.Item(226).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(214, 0) / Parameter_array_1_4(214, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(227).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(215, 0) / Parameter_array_1_4(215, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(228).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(216, 0) / Parameter_array_1_4(216, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(229).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(217, 0) / Parameter_array_1_4(217, 5))
            ' Row 230 is the only lookup in rows 226 to 233, through list 24.
            frmMain.DataSet_string.Tables(0).Rows.Item(230).Item(3) = GetStringFromInteger(Parameter_array_1_4(218, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(231).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(219, 0) / Parameter_array_1_4(219, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(232).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(220, 0) / Parameter_array_1_4(220, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(233).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(221, 0) / Parameter_array_1_4(221, 5))
            ' Row 234 uses list 23, as do rows 84, 257, 260, 263 and 266.
            frmMain.DataSet_string.Tables(0).Rows.Item(234).Item(3) = GetStringFromInteger(Parameter_array_1_4(222, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows.Item(235).Item(3) = GetStringFromInteger(Parameter_array_1_4(223, 0), 31)
            ' At this point row 236 still holds its old value, because parameter 224 is written to
            ' it only after row 248. The offset of 12 holds here: 237 - 225 = 12.
            frmMain.DataSet_string.Tables(0).Rows.Item(237).Item(3) = GetStringFromInteger(Parameter_array_1_4(225, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(238).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(226, 0) / Parameter_array_1_4(226, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(239).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(227, 0) / Parameter_array_1_4(227, 5))
            ' Rows 237 to 248 repeat a three-row pattern four times: a list 22 lookup followed by
            ' two scaled values, from parameters 225 to 236.
            frmMain.DataSet_string.Tables(0).Rows.Item(240).Item(3) = GetStringFromInteger(Parameter_array_1_4(228, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(241).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(229, 0) / Parameter_array_1_4(229, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(242).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(230, 0) / Parameter_array_1_4(230, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(243).Item(3) = GetStringFromInteger(Parameter_array_1_4(231, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(244).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(232, 0) / Parameter_array_1_4(232, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(245).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(233, 0) / Parameter_array_1_4(233, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(246).Item(3) = GetStringFromInteger(Parameter_array_1_4(234, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(247).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(235, 0) / Parameter_array_1_4(235, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(248).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(236, 0) / Parameter_array_1_4(236, 5))
            ' Row 236 is written after rows 237 to 248. This is harmless because each statement
            ' writes a separate cell.
            frmMain.DataSet_string.Tables(0).Rows.Item(236).Item(3) = GetStringFromInteger(Parameter_array_1_4(224, 0), 47)
            ' The raw value is shown unscaled, without applying column 5.
            frmMain.DataSet_string.Tables(0).Rows.Item(249).Item(3) = System.Convert.ToString(Parameter_array_1_4(237, 0))
            ' Row 250 takes parameter 238 through list 22, right after the unscaled row 249.
            frmMain.DataSet_string.Tables(0).Rows.Item(250).Item(3) = GetStringFromInteger(Parameter_array_1_4(238, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(251).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(239, 0) / Parameter_array_1_4(239, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(252).Item(3) = GetStringFromInteger(Parameter_array_1_4(240, 0), 22)
            ' Rows 252 and 253 are two list 22 lookups in a row, from parameters 240 and 241.
            frmMain.DataSet_string.Tables(0).Rows.Item(253).Item(3) = GetStringFromInteger(Parameter_array_1_4(241, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(254).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(242, 0) / Parameter_array_1_4(242, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(255).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(243, 0) / Parameter_array_1_4(243, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(256).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(244, 0) / Parameter_array_1_4(244, 5))
            ' From row 257 to row 268 the same three-row pattern repeats four times, each starting
            ' with a list 23 lookup followed by two scaled values.
            frmMain.DataSet_string.Tables(0).Rows.Item(257).Item(3) = GetStringFromInteger(Parameter_array_1_4(245, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows.Item(258).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(246, 0) / Parameter_array_1_4(246, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(259).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(247, 0) / Parameter_array_1_4(247, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(260).Item(3) = GetStringFromInteger(Parameter_array_1_4(248, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows.Item(261).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(249, 0) / Parameter_array_1_4(249, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(262).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(250, 0) / Parameter_array_1_4(250, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(263).Item(3) = GetStringFromInteger(Parameter_array_1_4(251, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows.Item(264).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(252, 0) / Parameter_array_1_4(252, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(265).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(253, 0) / Parameter_array_1_4(253, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(266).Item(3) = GetStringFromInteger(Parameter_array_1_4(254, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows.Item(267).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(255, 0) / Parameter_array_1_4(255, 5))
            ' This pair, row 268 and parameter 256, sets the size limits: any smaller table or
            ' array raises an index exception on or before this line.
            frmMain.DataSet_string.Tables(0).Rows.Item(268).Item(3) = System.Convert.ToDouble(Parameter_array_1_4(256, 0) / Parameter_array_1_4(256, 5))
            ' The auxiliary input names fill the rows that the parameter groups skip.
            ' Aux_Inputs_Strings needs at least nine entries.
            frmMain.DataSet_string.Tables(0).Rows.Item(48).Item(3) = Aux_Inputs_Strings(0)
            ' These names are written last, after every parameter row. None of these rows is
            ' written by a parameter statement, so no parameter value is overwritten.
            frmMain.DataSet_string.Tables(0).Rows.Item(54).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows.Item(60).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows.Item(66).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows.Item(72).Item(3) = Aux_Inputs_Strings(4)
            ' Row 79 is the slot of the sixth group, which is one row later than the five-row
            ' spacing of the earlier slots because of row 77.
            frmMain.DataSet_string.Tables(0).Rows.Item(79).Item(3) = Aux_Inputs_Strings(5)
            ' Rows 109 and 139 are the slots left by the groups that start at rows 107 and 137.
            frmMain.DataSet_string.Tables(0).Rows.Item(109).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows.Item(139).Item(3) = Aux_Inputs_Strings(7)
            ' Entry 8 goes to the first row of the table, not after the others.
            frmMain.DataSet_string.Tables(0).Rows.Item(0).Item(3) = Aux_Inputs_Strings(8)
            ' Binding happens only after every cell is written. If any step throws, this line is
            ' skipped and the grid keeps its previous data source.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' Any failure, including an out-of-range row or parameter index, ends up here with the
            ' same reinstall message.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            ' MsgBox is modal, so False reaches the caller only after the user closes the message.
            ' The table keeps whatever was written before the failure.
            Return False
        End Try
        ' Returns True only when every step has completed. The Catch returns False, so callers
        ' can detect failure from the result.
        Return True
    End Function

End Class
