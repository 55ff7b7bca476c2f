Partial Module M_GC1031__R6
    ''' <summary>
    ''' Copies the values in Parameter_array_GC1031_R6 into column 3 of the first table in
    ''' frmMain.DataSet_string, then binds that table to the grid on frmFinalise. The table needs
    ''' rows 0 to 322 and at least four columns. The array needs first indices 0 to 312 and second
    ''' indices 0 and 5. A missing row or index raises an exception, which makes the function return
    ''' False.
    ''' </summary>
    Public Function PrepareDatatable_GC1031_R6() As Boolean

        ' A single Try covers the rename, every cell write and the grid binding, so the Boolean
        ' result is the only signal a caller gets. Moving a line earlier or later therefore
        ' changes which cells are filled after a failure, even where it changes nothing on
        ' success.
        Try


            ' The table takes the product's file name before any values are copied. That rename is
            ' kept even if a later assignment fails.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Table row and parameter index do not match. Rows 27, 33, 39, 45, 51, 58, 86, 122,
            ' 154 and row 0 take names from Aux_Inputs_Strings32 and have no parameter. Every such
            ' row below a table row adds one to its offset. Here the offset is 1 because of row 0.
            ' At row 63 it is 7: row 0 plus the six name rows from 27 to 58, so row 63 reads index
            ' 56.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(0, 0), 193)
            ' Rows 2 to 5 all decode through list 151 and keep the offset of 1 set by row 0, so
            ' row r reads index r minus 1. Every GetStringFromInteger call in this function passes
            ' column 0 of the array. Column 5 is read only by the rows that divide.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(1, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(3, 0), 151)
            ' Row 5, reading index 4, is the last of the list-151 run at the top. Row 6 below
            ' switches to list 150.
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(4, 0), 151)
            ' Row 6 decodes through list 150, one below the 151 used on the rows around it. When a
            ' neighbouring line is copied to add a row, the list number needs the same check as
            ' the row and the index.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(5, 0), 150)
            ' Column 0 of the parameter array holds the stored value and column 5 its divisor. "/"
            ' gives a fractional result, so a stored 125 with divisor 10 shows as 12.5. A divisor
            ' of 0 gives no finite value.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(6, 0) / Parameter_array_GC1031_R6(6, 5))
            ' Row 8 reads index 7 through list 151 again. Row 7 above, the first divided row,
            ' takes index 6 without breaking the one-to-one step of row and index.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(7, 0), 151)
            ' Row 9 reads index 8 through list 182. It is the last top row whose row number is
            ' fixed, because the next entry's row comes from NumberOfAuxiliaryStings1X.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(8, 0), 182)
            ' The row index here and the parameter index on the next line come from
            ' NumberOfAuxiliaryStings1X. Neighbouring rows 9 and 11 keep their one-row offset only
            ' while it equals 10. Any other value sends these two entries to a different row and
            ' parameter.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(9, 0) / Parameter_array_GC1031_R6(9, 5))
            ' With NumberOfAuxiliaryStings1X at 10 this reads index 10 through list 184. With 12,
            ' for example, the line above writes row 12 and this line reads index 12. The next
            ' line then writes row 12 again from index 11, so the divided value written there is
            ' replaced.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(NumberOfAuxiliaryStings1X, 0), 184)
            ' Row 12 reads index 11 through list 198. From here the offset of 1 is fixed again,
            ' whatever NumberOfAuxiliaryStings1X holds.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(11, 0), 198)
            ' Rows 13 and 14 use lists 207 and 208 with indices 12 and 13.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(12, 0), 207)
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(13, 0), 208)
            ' The text this call returns for index 14 and list 200 is what the If below compares.
            ' The branch for row 16 therefore depends on what GetStringFromInteger returns, not on
            ' the stored number directly. A change to list 200 or its texts can switch row 16
            ' between text and a Double.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(14, 0), 200)
            ' Row 16 depends on the text just written to row 15, so these two assignments must
            ' stay in this order. Row 16 is decoded through list 199 only when row 15 reads
            ' exactly "Weekly". Any other text, including a different wording from
            ' GetStringFromInteger, shows the raw number instead.
            If frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = "Weekly" Then
                ' Both branches read index 15, and only the conversion differs. For example, a
                ' stored 3 goes through list 199 when row 15 reads Weekly, and is shown as the
                ' Double 3 otherwise.
                frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(15, 0), 199)
            Else
                ' Here the cell gets a number rather than text, so this row holds a different kind
                ' of value depending on row 15.
                frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(15, 0))
            End If

            ' Unlike the rows that divide by column 5, this row uses a fixed divisor of 100. The
            ' conversion comes before the division, so a stored 2550 shows as 25.5.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(16, 0)) / 100
            ' Row 18 reads index 17. Rows 16 and 17 took indices 15 and 16, so the offset of 1
            ' still holds down to row 26.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(17, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(18, 0), 151)
            ' Row 20 decodes index 19 through list 209, which no other row here uses.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(19, 0), 209)
            ' Rows 21 and 24 show the stored value unscaled, while rows 22 and 25 divide by 100.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(20, 0))
            ' Row 22 divides index 21 by 100 after converting, so a stored 1234 shows as 12.34.
            ' Row 25 below does the same with index 24.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(21, 0)) / 100
            ' Row 23 decodes index 22 through list 210, which no other row in this function uses.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(22, 0), 210)
            ' Row 24 shows index 23 unscaled, so a stored 40 shows as 40.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(23, 0))
            ' Row 25 reads index 24. Row 26, next in order, still has offset 1 and reads index 25,
            ' but it is written further down together with its block.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(24, 0)) / 100
            ' From here the rows jump out of ascending order. Only rows 15 and 16 read back from
            ' the table, so the other assignments can be reordered freely. Each one still needs
            ' the right parameter index for its offset: 7 at row 63, 8 at rows 91 to 99, 9 at rows
            ' 127 to 131, and 10 at rows 159 to 163.
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(56, 0), 157)
            ' Row 91 reads index 83. The offset is 8 here because rows 0, 27, 33, 39, 45, 51, 58
            ' and 86 lie below it, and 91 minus 8 gives 83.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(83, 0), 151)
            ' Row 92 reads index 84 for both the value and its divisor. If the index moves, both
            ' subscripts must change together.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(84, 0) / Parameter_array_GC1031_R6(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(85, 0), 151)
            ' Rows 94 and 95 are two divided values in a row, from indices 86 and 87.
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(86, 0) / Parameter_array_GC1031_R6(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(87, 0) / Parameter_array_GC1031_R6(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(88, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(89, 0) / Parameter_array_GC1031_R6(89, 5))
            ' Row 98 decodes index 90 through list 157, as do rows 63, 131 and 163.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(90, 0), 157)
            ' Row 99 reads index 91 through list 204. Index 92 continues at row 100, in the
            ' Warnings run further down.
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(91, 0), 204)
            ' Row 127 reads index 118 at offset 9. Row 122 now lies below it as well, so 127 minus
            ' 9 gives 118.
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(118, 0), 151)
            ' Rows 127 to 131 and rows 159 to 163 share one shape: list 151, a divided value, list
            ' 151, a divided value, then list 157.
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(119, 0) / Parameter_array_GC1031_R6(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(120, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(121, 0) / Parameter_array_GC1031_R6(121, 5))
            ' Row 131 reads index 122. Index 123 picks up at row 132, in the later Warnings run.
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(122, 0), 157)
            ' Row 159 reads index 149. Row 154 is the tenth name row below it, so the offset
            ' reaches 10, and 159 minus 10 gives 149.
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(149, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(150, 0) / Parameter_array_GC1031_R6(150, 5))
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(151, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(152, 0) / Parameter_array_GC1031_R6(152, 5))
            ' Row 163 reads index 153. Index 154 continues at row 164, in the long divided run
            ' below.
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(153, 0), 157)
            ' Rows 26 to 55 form five blocks of six rows. Each block runs list 24, a name from
            ' Aux_Inputs_Strings32, list 166, list 157, list 55, then a value scaled by column 5.
            ' The name row is filled near the end of the function, so a block's parameter indices
            ' skip over it. For example, row 28 reads index 26.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(25, 0), 24)
            ' Row 28 is the first row past name row 27, so the offset grows to 2 and the row reads
            ' index 26 rather than 27.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(26, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(27, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(28, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(29, 0) / Parameter_array_GC1031_R6(29, 5))
            ' Each block starts six rows and five indices after the previous one. Block k,
            ' counting from 0, starts at row 26 plus 6k and at index 25 plus 5k, so this second
            ' block starts at row 32 with index 30.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(30, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(31, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(32, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(33, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(34, 0) / Parameter_array_GC1031_R6(34, 5))
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(35, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(36, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(37, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(38, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(39, 0) / Parameter_array_GC1031_R6(39, 5))
            ' Block 3 starts at row 26 plus 18, which is 44, and at index 25 plus 15, which is 40,
            ' matching this line.
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(40, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(41, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(42, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(43, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(44, 0) / Parameter_array_GC1031_R6(44, 5))
            ' The fifth and last of these blocks starts at row 50 with index 45. Its name row is
            ' 51.
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(45, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(46, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(47, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(48, 0), 55)
            ' Row 55 reads index 49, the last one of the five blocks. Index 50 goes next to row
            ' 56, the extra leading row of the following block.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(49, 0) / Parameter_array_GC1031_R6(49, 5))
            ' This block has one extra leading row, decoded through list 57, before the same
            ' six-row layout. The blocks at rows 84, 152 and 120 follow the same shape with lists
            ' 58, 78 and 56.
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(50, 0), 57)
            ' Row 57 reads index 51 at offset 6. Name row 58 sits between it and row 59, so row 59
            ' reads index 52 at offset 7.
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(51, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(52, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(53, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(54, 0), 55)
            ' Row 62 reads index 55. Index 56 belongs to row 63, written near the top of the
            ' function, and index 57 belongs to row 64 in the HotWarning run.
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(55, 0) / Parameter_array_GC1031_R6(55, 5))
            ' Row 84 reads index 77 at offset 7. Rows 84 and 85 come before name row 86, and row
            ' 87 after it reads index 79 at offset 8.
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(77, 0), 58)
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(78, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(79, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(80, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(81, 0), 55)
            ' Row 90 reads index 82. Index 83 belongs to row 91, which was written earlier.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(82, 0) / Parameter_array_GC1031_R6(82, 5))
            ' Row 152 reads index 143 at offset 9. Name row 154 lies between rows 153 and 155, so
            ' row 155 reads index 145 at offset 10.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(143, 0), 78)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(144, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(145, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(146, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(147, 0), 55)
            ' Row 158 reads index 148. Index 149 belongs to row 159, which was written earlier.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(148, 0) / Parameter_array_GC1031_R6(148, 5))
            ' This block is written after the row-152 block although its rows are lower. Row 120
            ' reads index 112 at offset 8, and name row 122 moves the offset to 9 from row 123
            ' onward.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(112, 0), 56)
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(113, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(114, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(115, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(116, 0), 55)
            ' Row 126 reads index 117. Index 118 was already written to row 127.
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(117, 0) / Parameter_array_GC1031_R6(117, 5))
            ' Rows 164 to 183 read indices 154 to 173. All ten name rows lie below them, so the
            ' offset is 10. It stays 10 for every row from here to row 322.
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(154, 0) / Parameter_array_GC1031_R6(154, 5))
            ' Every line in rows 164 to 183 uses the same index for the value and the divisor,
            ' equal to the row minus 10.
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(155, 0) / Parameter_array_GC1031_R6(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(156, 0) / Parameter_array_GC1031_R6(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(157, 0) / Parameter_array_GC1031_R6(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(158, 0) / Parameter_array_GC1031_R6(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(159, 0) / Parameter_array_GC1031_R6(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(160, 0) / Parameter_array_GC1031_R6(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(161, 0) / Parameter_array_GC1031_R6(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(162, 0) / Parameter_array_GC1031_R6(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(163, 0) / Parameter_array_GC1031_R6(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(164, 0) / Parameter_array_GC1031_R6(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(165, 0) / Parameter_array_GC1031_R6(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(166, 0) / Parameter_array_GC1031_R6(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(167, 0) / Parameter_array_GC1031_R6(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(168, 0) / Parameter_array_GC1031_R6(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(169, 0) / Parameter_array_GC1031_R6(169, 5))
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(170, 0) / Parameter_array_GC1031_R6(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(171, 0) / Parameter_array_GC1031_R6(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(172, 0) / Parameter_array_GC1031_R6(172, 5))
            ' Row 183 reads index 173. The HotWarning and Warnings runs below fill lower rows
            ' before the sequence resumes at row 184 with index 174.
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(173, 0) / Parameter_array_GC1031_R6(173, 5))
            'HotWarning
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(57, 0) / Parameter_array_GC1031_R6(57, 5))
            ' These rows alternate between a value divided by column 5 and a value lowered by a
            ' fixed 273. Row 65 shows a stored 353 as 80. The subtraction happens before the
            ' conversion to Double.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(58, 0) - 273)
            ' Even rows from 64 to 82 divide by column 5 and odd rows from 65 to 83 subtract 273,
            ' ten of each, all at offset 7. The result can go below zero. For example, a stored
            ' 253 at index 60 shows in row 67 as minus 20.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(59, 0) / Parameter_array_GC1031_R6(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(60, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(61, 0) / Parameter_array_GC1031_R6(61, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(62, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(63, 0) / Parameter_array_GC1031_R6(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(64, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(65, 0) / Parameter_array_GC1031_R6(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(66, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(67, 0) / Parameter_array_GC1031_R6(67, 5))
            ' Row 75 reads index 68, the row minus 7, like every other row in this run.
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(68, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(69, 0) / Parameter_array_GC1031_R6(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(70, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(71, 0) / Parameter_array_GC1031_R6(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(72, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(73, 0) / Parameter_array_GC1031_R6(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(74, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(75, 0) / Parameter_array_GC1031_R6(75, 5))
            ' Row 83 reads index 76. Index 77 goes to row 84, which was written earlier with the
            ' list-58 block.
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(76, 0) - 273)
            'Warnings
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(92, 0) / Parameter_array_GC1031_R6(92, 5))
            ' Rows 100 to 119 read indices 92 to 111 at offset 8, and all of them divide by column
            ' 5. Each one therefore needs a usable divisor in its column-5 slot.
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(93, 0) / Parameter_array_GC1031_R6(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(94, 0) / Parameter_array_GC1031_R6(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(95, 0) / Parameter_array_GC1031_R6(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(96, 0) / Parameter_array_GC1031_R6(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(97, 0) / Parameter_array_GC1031_R6(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(98, 0) / Parameter_array_GC1031_R6(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(99, 0) / Parameter_array_GC1031_R6(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(100, 0) / Parameter_array_GC1031_R6(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(101, 0) / Parameter_array_GC1031_R6(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(102, 0) / Parameter_array_GC1031_R6(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(103, 0) / Parameter_array_GC1031_R6(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(104, 0) / Parameter_array_GC1031_R6(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(105, 0) / Parameter_array_GC1031_R6(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(106, 0) / Parameter_array_GC1031_R6(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(107, 0) / Parameter_array_GC1031_R6(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(108, 0) / Parameter_array_GC1031_R6(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(109, 0) / Parameter_array_GC1031_R6(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(110, 0) / Parameter_array_GC1031_R6(110, 5))
            ' Row 119 reads index 111. Index 112 was written to row 120 in the list-56 block.
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(111, 0) / Parameter_array_GC1031_R6(111, 5))
            'Warnings
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(123, 0) / Parameter_array_GC1031_R6(123, 5))
            ' Rows 132 to 151 read indices 123 to 142. Name row 122 lies below them, so the offset
            ' is 9.
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(124, 0) / Parameter_array_GC1031_R6(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(125, 0) / Parameter_array_GC1031_R6(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(126, 0) / Parameter_array_GC1031_R6(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(127, 0) / Parameter_array_GC1031_R6(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(128, 0) / Parameter_array_GC1031_R6(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(129, 0) / Parameter_array_GC1031_R6(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(130, 0) / Parameter_array_GC1031_R6(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(131, 0) / Parameter_array_GC1031_R6(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(132, 0) / Parameter_array_GC1031_R6(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(133, 0) / Parameter_array_GC1031_R6(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(134, 0) / Parameter_array_GC1031_R6(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(135, 0) / Parameter_array_GC1031_R6(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(136, 0) / Parameter_array_GC1031_R6(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(137, 0) / Parameter_array_GC1031_R6(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(138, 0) / Parameter_array_GC1031_R6(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(139, 0) / Parameter_array_GC1031_R6(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(140, 0) / Parameter_array_GC1031_R6(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(141, 0) / Parameter_array_GC1031_R6(141, 5))
            ' Row 151 reads index 142. Index 143 belongs to row 152 in the list-78 block.
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(142, 0) / Parameter_array_GC1031_R6(142, 5))
            ' Rows 184 to 195 alternate between lists 108 and 167, six pairs in all. Each pair
            ' reads two consecutive parameter indices.
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(174, 0), 108)
            ' Pair k, counting from 0, fills row 184 plus 2k through list 108 and row 185 plus 2k
            ' through list 167, from indices 174 plus 2k and 175 plus 2k. For k equal to 3, that
            ' gives rows 190 and 191 with indices 180 and 181.
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(175, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(176, 0), 108)
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(177, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(178, 0), 108)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(179, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(180, 0), 108)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(181, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(182, 0), 108)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(183, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(184, 0), 108)
            ' Row 195, reading index 185, closes the sixth pair.
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(185, 0), 167)
            ' Rows 196 to 213 are eighteen divided values, reading indices 186 to 203 in step.
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(186, 0) / Parameter_array_GC1031_R6(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(187, 0) / Parameter_array_GC1031_R6(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(188, 0) / Parameter_array_GC1031_R6(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(189, 0) / Parameter_array_GC1031_R6(189, 5))
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(190, 0) / Parameter_array_GC1031_R6(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(191, 0) / Parameter_array_GC1031_R6(191, 5))
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(192, 0) / Parameter_array_GC1031_R6(192, 5))
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(193, 0) / Parameter_array_GC1031_R6(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(194, 0) / Parameter_array_GC1031_R6(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(195, 0) / Parameter_array_GC1031_R6(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(196, 0) / Parameter_array_GC1031_R6(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(197, 0) / Parameter_array_GC1031_R6(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(198, 0) / Parameter_array_GC1031_R6(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(199, 0) / Parameter_array_GC1031_R6(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(200, 0) / Parameter_array_GC1031_R6(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(201, 0) / Parameter_array_GC1031_R6(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(202, 0) / Parameter_array_GC1031_R6(202, 5))
            ' Row 213 reads index 203. Row 214 starts a run of lookups through lists 168, 172 and
            ' 195.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(203, 0) / Parameter_array_GC1031_R6(203, 5))
            ' From row 224 to row 239, each list-168 row is followed by a value scaled by column
            ' 5. The pairs read consecutive indices from 214 to 229.
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(204, 0), 168)
            ' Row 215 uses list 172, which no other row in this function uses.
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(205, 0), 172)
            ' Row 216 uses list 195, which row 255 uses as well.
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(206, 0), 195)
            ' Row 217 stores its quotient as a Double, while row 218 below turns its quotient into
            ' text.
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(207, 0) / Parameter_array_GC1031_R6(207, 5))
            ' This row and row 223 store the quotient as text through Convert.ToString, not as a
            ' Double. Anything that reads these cells gets a string, formatted in the current
            ' culture.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToString(Parameter_array_GC1031_R6(208, 0) / Parameter_array_GC1031_R6(208, 5))
            ' Row 219 reads index 209, still at offset 10.
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(209, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(210, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(211, 0), 151)
            ' Rows 222 and 223 repeat the pair at rows 217 and 218: a Double quotient followed by
            ' a text one.
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(212, 0) / Parameter_array_GC1031_R6(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToString(Parameter_array_GC1031_R6(213, 0) / Parameter_array_GC1031_R6(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(214, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(215, 0) / Parameter_array_GC1031_R6(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(216, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(217, 0) / Parameter_array_GC1031_R6(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(218, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(219, 0) / Parameter_array_GC1031_R6(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(220, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(221, 0) / Parameter_array_GC1031_R6(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(222, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(223, 0) / Parameter_array_GC1031_R6(223, 5))
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(224, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(225, 0) / Parameter_array_GC1031_R6(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(226, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(227, 0) / Parameter_array_GC1031_R6(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(228, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(229, 0) / Parameter_array_GC1031_R6(229, 5))
            ' Row 240 comes after the last list-168 pair and divides index 230.
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(230, 0) / Parameter_array_GC1031_R6(230, 5))
            ' Rows 242 and 243 read indices 232 and 233. Index 231 is skipped here and is handled
            ' by the row-241 line further down.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(232, 0) / Parameter_array_GC1031_R6(232, 5))
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(233, 0) / Parameter_array_GC1031_R6(233, 5))
            ' Row 241 is written after rows 242 and 243, and row 246 after rows 247 and 248. Each
            ' assignment reads only the array, so this order does not change the result.
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(231, 0), 157)
            ' Row 244 decodes index 234 through list 169, which no other row uses.
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(234, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(235, 0) / Parameter_array_GC1031_R6(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(237, 0) / Parameter_array_GC1031_R6(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(238, 0) / Parameter_array_GC1031_R6(238, 5))
            ' Row 246 reads index 236 through list 157 and fills the gap left between rows 245 and
            ' 247.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(236, 0), 157)
            ' Row 249 reads index 239, at the same offset of 10 as the rows around it.
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(239, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(240, 0) / Parameter_array_GC1031_R6(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(241, 0) / Parameter_array_GC1031_R6(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(242, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(243, 0) / Parameter_array_GC1031_R6(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(244, 0), 151)
            ' Row 255 reads index 245 through list 195, the list that row 216 also uses.
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(245, 0), 195)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(246, 0), 151)
            ' Row 257 decodes index 247 through list 156, which no other row uses.
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(247, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(248, 0), 151)
            ' Rows 259 to 269 mix lookups and divided values in no fixed pattern. Each line still
            ' reads the index equal to its row minus 10.
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(249, 0) / Parameter_array_GC1031_R6(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(250, 0) / Parameter_array_GC1031_R6(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(251, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(252, 0) / Parameter_array_GC1031_R6(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(253, 0) / Parameter_array_GC1031_R6(253, 5))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(254, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(255, 0) / Parameter_array_GC1031_R6(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(256, 0) / Parameter_array_GC1031_R6(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(257, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(258, 0) / Parameter_array_GC1031_R6(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(259, 0) / Parameter_array_GC1031_R6(259, 5))
            ' The stored value goes in as text without scaling.
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToString(Parameter_array_GC1031_R6(260, 0))
            ' Row 271 reads index 261. Row 270 just before it is the only row that stores an
            ' unscaled value as text.
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(261, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(262, 0) / Parameter_array_GC1031_R6(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(263, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(264, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(265, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(266, 0) / Parameter_array_GC1031_R6(266, 5))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(267, 0) / Parameter_array_GC1031_R6(267, 5))
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(268, 0) / Parameter_array_GC1031_R6(268, 5))
            ' Row 279 decodes index 269 through list 177, which no other row uses.
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(269, 0), 177)
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(270, 0) / Parameter_array_GC1031_R6(270, 5))
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(271, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(272, 0) / Parameter_array_GC1031_R6(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(273, 0) / Parameter_array_GC1031_R6(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(274, 0) / Parameter_array_GC1031_R6(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(275, 0) / Parameter_array_GC1031_R6(275, 5))
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(276, 0) / Parameter_array_GC1031_R6(276, 5))
            ' Rows 287 and 290 both use list 157, and each is followed by two divided values.
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(277, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(278, 0) / Parameter_array_GC1031_R6(278, 5))
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(279, 0) / Parameter_array_GC1031_R6(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(280, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(281, 0) / Parameter_array_GC1031_R6(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(282, 0) / Parameter_array_GC1031_R6(282, 5))
            ' Row 293 decodes index 283 through list 165, which no other row uses.
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(283, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(284, 0) / Parameter_array_GC1031_R6(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(285, 0) / Parameter_array_GC1031_R6(285, 5))
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(286, 0) / Parameter_array_GC1031_R6(286, 5))
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(287, 0) / Parameter_array_GC1031_R6(287, 5))
            ' Row 298 decodes index 288 through list 201. It is the last row before the run of
            ' raw, unscaled values starts.
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(288, 0), 201)
            ' Rows 299 to 314 mix lookups with unscaled raw values. Only rows 315 to 321 divide by
            ' column 5 again. Row 322 is raw.
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(289, 0))
            ' Row 300 decodes index 290 through list 171. Rows 299 and 301 on either side of it
            ' are raw values.
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(290, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(291, 0))
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(292, 0))
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(293, 0))
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(294, 0))
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(295, 0))
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(296, 0))
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(297, 0))
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(298, 0))
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(299, 0))
            ' Row 310 reads index 300 through list 151 and interrupts the raw run for one row.
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(300, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(301, 0))
            ' Row 312 decodes index 302 through list 202. Rows 313 and 314 after it are raw
            ' values.
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R6(302, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(303, 0))
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(304, 0))
            ' Rows 315 to 321 divide indices 305 to 311 by their own column-5 values.
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(305, 0) / Parameter_array_GC1031_R6(305, 5))
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(306, 0) / Parameter_array_GC1031_R6(306, 5))
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(307, 0) / Parameter_array_GC1031_R6(307, 5))
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(308, 0) / Parameter_array_GC1031_R6(308, 5))
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(309, 0) / Parameter_array_GC1031_R6(309, 5))
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(310, 0) / Parameter_array_GC1031_R6(310, 5))
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(311, 0) / Parameter_array_GC1031_R6(311, 5))
            ' Row 322 reads index 312 raw. Offset 10 still holds here, since 322 minus 10 gives
            ' 312.
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R6(312, 0))

            ' These ten rows are the ones the parameter offsets skip. The name index does not
            ' follow row order. Index 5 goes to row 122 and index 6 to row 58, and index 9 fills
            ' row 0. Adding a name row elsewhere would shift every parameter index after it.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = myDefinitions.Aux_Inputs_Strings32(0)
            ' These cells take the array element as it is, with no lookup or scaling. If
            ' NumberOfAuxiliaryStings1X equals one of the ten name rows, for example 27, the
            ' divided value written there earlier is replaced by the name.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = myDefinitions.Aux_Inputs_Strings32(1)
            ' Rows 27, 33, 39, 45 and 51 sit six apart, one in each of the first five blocks, and
            ' take indices 0 to 4 in order.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = myDefinitions.Aux_Inputs_Strings32(2)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = myDefinitions.Aux_Inputs_Strings32(3)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = myDefinitions.Aux_Inputs_Strings32(4)
            ' Row 122 sits inside the list-56 block that starts at row 120, and row 58 sits inside
            ' the list-57 block that starts at row 56.
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = myDefinitions.Aux_Inputs_Strings32(5)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = myDefinitions.Aux_Inputs_Strings32(6)
            ' Row 86 sits inside the list-58 block that starts at row 84, and row 154 sits inside
            ' the list-78 block that starts at row 152.
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = myDefinitions.Aux_Inputs_Strings32(7)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = myDefinitions.Aux_Inputs_Strings32(8)
            ' Aux_Inputs_Strings32 must have entries 0 to 9. These lines run last, so a shorter
            ' array fails only after every parameter row has been written, and the binding is then
            ' not reached.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings32(9)

            ' Binding comes last so the grid shows the finished table. Each call sets the same
            ' table object again.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)


        Catch ex As Exception
            ' Every exception ends up here and its details are discarded. Rows assigned before the
            ' failing line keep their new values, and later rows keep whatever they held before.
            ' The grid binding below the assignments is skipped.
            Return False
        End Try

        ' Reached only when every assignment and the binding have run without an exception.
        Return True
    End Function
End Module
