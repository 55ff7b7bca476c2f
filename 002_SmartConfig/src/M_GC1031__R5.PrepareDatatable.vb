Partial Module M_GC1031__R5

    ''' <summary>
    ''' Fills column 3 of the first table in frmMain.DataSet_string with display values for the
    ''' GC1031_R5 parameters, then binds that table to the grid on frmFinalise. It returns True only
    ''' when every line succeeds and False on the first exception of any kind. Rows written before
    ''' the failing line keep their new values, so after False the table can be partly updated.
    ''' </summary>
    Public Function PrepareDatatable_GC1031_R5() As Boolean

        ' Every statement below, including the rename and the grid binding, sits inside this Try.
        ' The code needs DataSet_string to hold at least one table with at least 325 rows and 4
        ' columns. Parameter_array_GC1031_R5 must reach index 314 in its first dimension and 5 in
        ' its second, and Aux_Inputs_Strings must have entries 0 to 9. If any of these is shorter,
        ' the first index past its end throws. The Catch turns that into False, and every write
        ' made before that point stays in the table.
        Try
            ' The table is renamed to the product's file name before any value is written. If
            ' another table in DataSet_string already has that name, the setter throws
            ' DuplicateNameException and the function returns False with no values changed.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Each row index is the parameter index plus the number of rows above it that hold an
            ' auxiliary name instead of a parameter. Those rows are 0, 26, 32, 38, 44, 50, 57, 85,
            ' 121 and 153, all filled at the end. For example, parameter 0 lands in row 1 because
            ' row 0 is taken, and parameter 55 lands in row 62 because seven such rows lie above
            ' it. Keep this offset when adding or moving a parameter, or values will sit beside
            ' the wrong labels.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(0, 0), 193)
            ' Rows 2 to 5 take parameters 1 to 4 and keep row = parameter + 1, because only row 0
            ' lies above them. These decoded lines differ only in the row index, the parameter
            ' index and the second argument to GetStringFromInteger. When one is copied to add a
            ' parameter, all three numbers have to be changed together.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(1, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(4, 0), 151)
            ' Row 6 passes 150 where the rows on either side pass 151. Each line's second argument
            ' is set on its own, with no table or loop tying it to the row, so changing one line
            ' never carries over to its neighbours.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(5, 0), 150)
            ' For a scaled value, the raw value in column 0 is divided by the divisor held in
            ' column 5 of the same parameter. VB's / gives a fractional result even for whole
            ' numbers, so raw 2305 with divisor 10 shows as 230.5, and divisor 1 leaves the value
            ' unchanged. If column 5 holds zero, integral element types yield Infinity or NaN,
            ' while Decimal throws and the function returns False.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(6, 0) / Parameter_array_GC1031_R5(6, 5))
            ' Rows 8 and 9 continue the row = parameter + 1 pattern with parameters 7 and 8. Row 9
            ' is decoded with 182, which no other line in this function passes.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(7, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(8, 0), 182)
            ' The row index here is whatever NumberOfAuxiliaryStings1X holds, and the next line
            ' uses that same value as a parameter index. Changing it moves both entries at once,
            ' and the offset rule given at the first parameter line does not apply to these two
            ' lines.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(9, 0) / Parameter_array_GC1031_R5(9, 5))
            ' When NumberOfAuxiliaryStings1X holds 10, row 10 takes parameter 9 and this line
            ' reads parameter 10, the same row = parameter + 1 pattern as the rows around it. With
            ' 7, for example, the value already written to row 7 is overwritten, row 10 keeps its
            ' old content, and row 11 reads parameter 7. For any value other than 10, parameter 10
            ' is not read anywhere in this function.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(NumberOfAuxiliaryStings1X, 0), 184)
            ' Rows 12 to 15 use 198, 207, 208 and 200 as second arguments, and none of these
            ' numbers appears as a second argument on any other line.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(11, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(12, 0), 207)
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(13, 0), 208)
            ' Row 15 is the only cell whose new value is read back inside this function. Changing
            ' the parameter or the 200 here also changes which branch row 16 takes.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(14, 0), 200)

            ' The cell comes back as Object and is compared with a String, so the test is
            ' late-bound text equality under the project's Option Compare setting. Only an exact
            ' match with Weekly picks the decoded branch. Any other text falls to the numeric
            ' branch, including text that differs only in case when binary comparison is in force.
            If frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = "Weekly" Then
                ' Row 16 therefore holds decoded text from 199 in one case and a raw number in the
                ' other. Anything that reads this cell back has to accept both forms.
                frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(15, 0), 199)
            Else
                ' The numeric branch shows the raw value unscaled, so a raw 3 appears as 3.
                frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(15, 0))
            End If

            ' A fixed factor of 100 is used here instead of column 5, so raw 1234 shows as 12.34.
            ' The conversion comes before the division, unlike the scaled rows, but the stored
            ' result is still a Double.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(16, 0)) / 100
            ' Row 18 takes parameter 17 and keeps the row = parameter + 1 pattern, which holds for
            ' every row from 1 through 24.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(17, 0), 151)
            ' Row 19 is decoded with 209, and row 22 below with 210. Neither number appears on any
            ' other line.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(18, 0), 209)
            ' Rows 20 and 23 show the raw value as it is, while rows 21 and 24 divide by a fixed
            ' 100.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(19, 0))
            ' Raw 2550 here becomes 25.5 through the fixed division, while the same raw value on
            ' row 20 would show as 2550. The row alone decides the scale, and column 5 of these
            ' parameters is not read.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(20, 0)) / 100
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(21, 0), 210)
            ' Raw 7 would show as 7 on row 23 and as 0.07 on row 24. Converting to Double before
            ' dividing keeps the fraction whatever the array's element type is.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(22, 0))
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(23, 0)) / 100

            ' Parameters 24 to 54 are written further down in block form. The file therefore jumps
            ' here from row 24 to row 62, and rows 25 to 61 are filled later.
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(55, 0), 157)

            ' Rows 90 to 98 hold parameters 82 to 90 with row = parameter + 8, the offset having
            ' grown by one at name row 85. Decoded codes (151, 157, 204) and scaled values
            ' alternate irregularly here. Check the kind of each row line by line rather than
            ' inferring it from its neighbours.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(82, 0), 151)
            ' Raw 150 with a column-5 divisor of 100 shows here as 1.5. With divisor 1 it would
            ' show as 150.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(83, 0) / Parameter_array_GC1031_R5(83, 5))
            ' Rows 93 and 94 are two scaled values in a row. That differs from the strict code,
            ' scaled, code, scaled order at rows 126 to 129.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(84, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(85, 0) / Parameter_array_GC1031_R5(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(86, 0) / Parameter_array_GC1031_R5(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(87, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(88, 0) / Parameter_array_GC1031_R5(88, 5))
            ' Row 97 decodes parameter 89 with 157, and row 98 decodes parameter 90 with 204, the
            ' only use of 204 in this function.
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(89, 0), 157)
            ' Row 98 is the last row before the scaled run at rows 99 to 118, which is written
            ' much further down. The file jumps from here to row 126.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(90, 0), 204)
            ' Rows 126 to 130 hold parameters 117 to 121 with row = parameter + 9, one more than
            ' rows 90 to 98 because name row 121 now lies above them. Their order of 151, scaled,
            ' 151, scaled, 157 is repeated at rows 158 to 162.
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(117, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(118, 0) / Parameter_array_GC1031_R5(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(119, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(120, 0) / Parameter_array_GC1031_R5(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(121, 0), 157)
            ' Rows 158 to 162 take parameters 148 to 152 with row = parameter + 10. From here to
            ' the last row the offset stays 10, because name row 153 is the last row kept for an
            ' auxiliary name.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(148, 0), 151)
            ' Raw 500 with divisor 100 in parameter 149 shows as 5 on row 159.
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(149, 0) / Parameter_array_GC1031_R5(149, 5))
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(150, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(151, 0) / Parameter_array_GC1031_R5(151, 5))
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(152, 0), 157)
            ' Each auxiliary input takes a block of six rows. The block holds a code decoded with
            ' 23, the name row filled at the end (row 26 here), codes decoded with 166, 157 and
            ' 55, and a value scaled by column 5. Blocks start at rows 25, 31, 37, 43 and 49, then
            ' continue at 56, 84, 120 and 152.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(24, 0), 23)
            ' In the first block the offset changes inside the block. Row 25 takes parameter 24 at
            ' offset 1, then name row 26 pushes rows 27 to 30 onto parameters 25 to 28 at offset
            ' 2.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(25, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(26, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(27, 0), 55)
            ' A six-row block reads five parameters, so each block raises the offset by one. The
            ' second block therefore starts at row 31 (25 + 6) with parameter 29 (24 + 5).
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(28, 0) / Parameter_array_GC1031_R5(28, 5))
            ' In the second block, row 31 takes parameter 29, and after name row 32, rows 33 to 36
            ' take parameters 30 to 33 at offset 3.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(29, 0), 23)
            ' The 166, 157, 55 order inside a block is the same in all nine blocks. A block copied
            ' from any one of them keeps that order, and only the row and parameter indices need
            ' to move.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(30, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(31, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(32, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(33, 0) / Parameter_array_GC1031_R5(33, 5))
            ' In the third block, row 37 takes parameter 34, and rows 39 to 42 take parameters 35
            ' to 38 at offset 4.
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(34, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(35, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(36, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(37, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(38, 0) / Parameter_array_GC1031_R5(38, 5))
            ' In the fourth block, row 43 takes parameter 39, and rows 45 to 48 take parameters 40
            ' to 43 at offset 5.
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(39, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(40, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(41, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(42, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(43, 0) / Parameter_array_GC1031_R5(43, 5))
            ' In the fifth block, row 49 takes parameter 44, and rows 51 to 54 take parameters 45
            ' to 48 at offset 6. This is the last of the five blocks that sit back to back.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(44, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(45, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(46, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(47, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(48, 0) / Parameter_array_GC1031_R5(48, 5))
            ' Row 55 sits just before a block and is decoded with 57. Rows 83, 151 and 119 sit in
            ' the same place before their blocks and are decoded with 58, 78 and 56.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(49, 0), 57)
            ' Row 55 above takes parameter 49 at offset 6. This block starts at row 56 with
            ' parameter 50, and after name row 57, rows 58 to 61 take parameters 51 to 54 at
            ' offset 7.
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(50, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(51, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(52, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(53, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(54, 0) / Parameter_array_GC1031_R5(54, 5))
            ' Row 83 takes parameter 76 at offset 7 and sits one row before a block, like row 55.
            ' The block at row 84 takes parameter 77, and after name row 85, rows 86 to 89 take
            ' parameters 78 to 81 at offset 8.
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(76, 0), 58)
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(77, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(78, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(79, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(80, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(81, 0) / Parameter_array_GC1031_R5(81, 5))
            ' Rows 151 to 157 are filled here, before rows 119 to 125, out of row order. Row 151
            ' takes parameter 142 at offset 9 and row 152 takes parameter 143. After name row 153,
            ' rows 154 to 157 take parameters 144 to 147 at offset 10.
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(142, 0), 78)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(143, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(144, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(145, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(146, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(147, 0) / Parameter_array_GC1031_R5(147, 5))
            ' Row 119 takes parameter 111 at offset 8, and the block at row 120 takes parameter
            ' 112. After name row 121, rows 122 to 125 take parameters 113 to 116 at offset 9.
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(111, 0), 56)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(112, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(113, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(114, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(115, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(116, 0) / Parameter_array_GC1031_R5(116, 5))
            ' Rows 163 to 182 hold only scaled values for parameters 153 to 172, in unbroken
            ' order, so row = parameter + 10 throughout this run.
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(153, 0) / Parameter_array_GC1031_R5(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(154, 0) / Parameter_array_GC1031_R5(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(155, 0) / Parameter_array_GC1031_R5(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(156, 0) / Parameter_array_GC1031_R5(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(157, 0) / Parameter_array_GC1031_R5(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(158, 0) / Parameter_array_GC1031_R5(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(159, 0) / Parameter_array_GC1031_R5(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(160, 0) / Parameter_array_GC1031_R5(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(161, 0) / Parameter_array_GC1031_R5(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(162, 0) / Parameter_array_GC1031_R5(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(163, 0) / Parameter_array_GC1031_R5(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(164, 0) / Parameter_array_GC1031_R5(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(165, 0) / Parameter_array_GC1031_R5(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(166, 0) / Parameter_array_GC1031_R5(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(167, 0) / Parameter_array_GC1031_R5(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(168, 0) / Parameter_array_GC1031_R5(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(169, 0) / Parameter_array_GC1031_R5(169, 5))
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(170, 0) / Parameter_array_GC1031_R5(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(171, 0) / Parameter_array_GC1031_R5(171, 5))
            ' Row 182 closes this run. The decoded pairs from row 183 follow further down, after
            ' the runs for rows 63 to 82, 99 to 118 and 131 to 150.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(172, 0) / Parameter_array_GC1031_R5(172, 5))
            ' For parameters 56 to 75 on rows 63 to 82, a value scaled by column 5 alternates with
            ' one of these temperatures, giving ten pairs.
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(56, 0) / Parameter_array_GC1031_R5(56, 5))
            ' Temperatures subtract a whole 273 from the raw Kelvin value with no 0.15 part, so
            ' raw 298 shows as 25 and raw 273 shows as 0. The subtraction is done on the raw value
            ' before conversion.
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(57, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(58, 0) / Parameter_array_GC1031_R5(58, 5))
            ' Raw 310 in parameter 59 shows as 37 on row 66. A raw value below 273, such as 250,
            ' shows as -23, and nothing here clamps it.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(59, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(60, 0) / Parameter_array_GC1031_R5(60, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(61, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(62, 0) / Parameter_array_GC1031_R5(62, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(63, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(64, 0) / Parameter_array_GC1031_R5(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(65, 0) - 273)
            ' In this run the scaled rows are the odd rows from 63 to 81 and the temperature rows
            ' are the even rows from 64 to 82. Each pair reads two consecutive parameters.
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(66, 0) / Parameter_array_GC1031_R5(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(67, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(68, 0) / Parameter_array_GC1031_R5(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(69, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(70, 0) / Parameter_array_GC1031_R5(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(71, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(72, 0) / Parameter_array_GC1031_R5(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(73, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(74, 0) / Parameter_array_GC1031_R5(74, 5))
            ' Row 82 is the last temperature. Row 83 above the next block was already written with
            ' parameter 76, so the run stops here.
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(75, 0) - 273)
            ' Rows 99 to 118 map to parameters 91 to 110, and rows 131 to 150 map to parameters
            ' 122 to 141, all scaled by column 5. The offsets are 8 and 9 because the name rows 85
            ' and 121 lie above them.
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(91, 0) / Parameter_array_GC1031_R5(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(92, 0) / Parameter_array_GC1031_R5(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(93, 0) / Parameter_array_GC1031_R5(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(94, 0) / Parameter_array_GC1031_R5(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(95, 0) / Parameter_array_GC1031_R5(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(96, 0) / Parameter_array_GC1031_R5(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(97, 0) / Parameter_array_GC1031_R5(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(98, 0) / Parameter_array_GC1031_R5(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(99, 0) / Parameter_array_GC1031_R5(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(100, 0) / Parameter_array_GC1031_R5(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(101, 0) / Parameter_array_GC1031_R5(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(102, 0) / Parameter_array_GC1031_R5(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(103, 0) / Parameter_array_GC1031_R5(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(104, 0) / Parameter_array_GC1031_R5(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(105, 0) / Parameter_array_GC1031_R5(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(106, 0) / Parameter_array_GC1031_R5(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(107, 0) / Parameter_array_GC1031_R5(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(108, 0) / Parameter_array_GC1031_R5(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(109, 0) / Parameter_array_GC1031_R5(109, 5))
            ' Row 118 with parameter 110 ends the first run. The next row in the file is 131,
            ' because rows 119 to 130 were filled earlier.
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(110, 0) / Parameter_array_GC1031_R5(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(122, 0) / Parameter_array_GC1031_R5(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(123, 0) / Parameter_array_GC1031_R5(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(124, 0) / Parameter_array_GC1031_R5(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(125, 0) / Parameter_array_GC1031_R5(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(126, 0) / Parameter_array_GC1031_R5(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(127, 0) / Parameter_array_GC1031_R5(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(128, 0) / Parameter_array_GC1031_R5(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(129, 0) / Parameter_array_GC1031_R5(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(130, 0) / Parameter_array_GC1031_R5(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(131, 0) / Parameter_array_GC1031_R5(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(132, 0) / Parameter_array_GC1031_R5(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(133, 0) / Parameter_array_GC1031_R5(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(134, 0) / Parameter_array_GC1031_R5(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(135, 0) / Parameter_array_GC1031_R5(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(136, 0) / Parameter_array_GC1031_R5(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(137, 0) / Parameter_array_GC1031_R5(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(138, 0) / Parameter_array_GC1031_R5(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(139, 0) / Parameter_array_GC1031_R5(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(140, 0) / Parameter_array_GC1031_R5(140, 5))
            ' Row 150 with parameter 141 ends this run, just before row 151, which was written
            ' earlier with parameter 142.
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(141, 0) / Parameter_array_GC1031_R5(141, 5))
            ' Parameters 173 to 184 on rows 183 to 194 alternate between codes decoded with 107
            ' and with 167, giving six pairs.
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(173, 0), 107)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(174, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(175, 0), 107)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(176, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(177, 0), 107)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(178, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(179, 0), 107)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(180, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(181, 0), 107)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(182, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(183, 0), 107)
            ' Row 194 is the last decoded pair. Rows 195 to 212 then take parameters 185 to 202 as
            ' scaled values, still at row = parameter + 10.
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(184, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(185, 0) / Parameter_array_GC1031_R5(185, 5))
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(186, 0) / Parameter_array_GC1031_R5(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(187, 0) / Parameter_array_GC1031_R5(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(188, 0) / Parameter_array_GC1031_R5(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(189, 0) / Parameter_array_GC1031_R5(189, 5))
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(190, 0) / Parameter_array_GC1031_R5(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(191, 0) / Parameter_array_GC1031_R5(191, 5))
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(192, 0) / Parameter_array_GC1031_R5(192, 5))
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(193, 0) / Parameter_array_GC1031_R5(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(194, 0) / Parameter_array_GC1031_R5(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(195, 0) / Parameter_array_GC1031_R5(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(196, 0) / Parameter_array_GC1031_R5(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(197, 0) / Parameter_array_GC1031_R5(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(198, 0) / Parameter_array_GC1031_R5(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(199, 0) / Parameter_array_GC1031_R5(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(200, 0) / Parameter_array_GC1031_R5(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(201, 0) / Parameter_array_GC1031_R5(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(202, 0) / Parameter_array_GC1031_R5(202, 5))
            ' Rows 213 to 215 are decoded with 168, 172 and 195. 168 is reused for every code in
            ' the paired run from row 223, and 195 comes back on row 254.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(203, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(204, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(205, 0), 195)
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(206, 0) / Parameter_array_GC1031_R5(206, 5))
            ' Unlike its neighbours, row 217 stores the quotient as text through Convert.ToString,
            ' which formats a Double with the current culture. Raw 2305 with divisor 10 becomes
            ' 230.5 under a point-decimal culture and 230,5 under a comma-decimal one.
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToString(Parameter_array_GC1031_R5(207, 0) / Parameter_array_GC1031_R5(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(208, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(209, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(210, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(211, 0) / Parameter_array_GC1031_R5(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToString(Parameter_array_GC1031_R5(212, 0) / Parameter_array_GC1031_R5(212, 5))
            ' From row 223 to row 238, each code decoded with 168 is followed by a value scaled by
            ' column 5 on the next row, giving eight pairs.
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(213, 0), 168)
            ' Each value row reads the parameter one above the code row before it. Row 223 takes
            ' parameter 213 and row 224 takes 214, so the eight pairs use parameters 213 to 228
            ' with none skipped.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(214, 0) / Parameter_array_GC1031_R5(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(215, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(216, 0) / Parameter_array_GC1031_R5(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(217, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(218, 0) / Parameter_array_GC1031_R5(218, 5))
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(219, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(220, 0) / Parameter_array_GC1031_R5(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(221, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(222, 0) / Parameter_array_GC1031_R5(222, 5))
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(223, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(224, 0) / Parameter_array_GC1031_R5(224, 5))
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(225, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(226, 0) / Parameter_array_GC1031_R5(226, 5))
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(227, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(228, 0) / Parameter_array_GC1031_R5(228, 5))
            ' Row 239 takes parameter 229. Row 240 is left for the later line that decodes
            ' parameter 230 with 157, so the file skips to row 241.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(229, 0) / Parameter_array_GC1031_R5(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(231, 0) / Parameter_array_GC1031_R5(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(232, 0) / Parameter_array_GC1031_R5(232, 5))
            ' Rows 240 and 245 are written after the rows that follow them. Each line sets only
            ' its own cell, so the order among these lines has no effect. Only the row 15 and row
            ' 16 pair depends on order.
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(230, 0), 157)
            ' Row 243 takes parameter 233, and this is the only line decoded with 169.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(233, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(234, 0) / Parameter_array_GC1031_R5(234, 5))
            ' Rows 246 and 247 take parameters 236 and 237, and row 245 takes parameter 235 after
            ' them. Row = parameter + 10 still holds for each of these rows.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(236, 0) / Parameter_array_GC1031_R5(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(237, 0) / Parameter_array_GC1031_R5(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(235, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(238, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(239, 0) / Parameter_array_GC1031_R5(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(240, 0) / Parameter_array_GC1031_R5(240, 5))
            ' From row 251 the decoded rows mostly use 151, with 195 on row 254 and 156 on row
            ' 256. The row-to-parameter offset stays 10 throughout.
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(241, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(242, 0) / Parameter_array_GC1031_R5(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(243, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(244, 0), 195)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(245, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(246, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(247, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(248, 0) / Parameter_array_GC1031_R5(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(249, 0) / Parameter_array_GC1031_R5(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(250, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(251, 0) / Parameter_array_GC1031_R5(251, 5))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(252, 0) / Parameter_array_GC1031_R5(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(253, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(254, 0) / Parameter_array_GC1031_R5(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(255, 0) / Parameter_array_GC1031_R5(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(256, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(257, 0) / Parameter_array_GC1031_R5(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(258, 0) / Parameter_array_GC1031_R5(258, 5))
            ' Row 269 turns the raw value straight into text with Convert.ToString, with no
            ' division and no Double step, so raw 42 becomes 42 as text.
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToString(Parameter_array_GC1031_R5(259, 0))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(260, 0), 151)
            ' Rows 272 to 274 are three 151 codes in a row, reading parameters 262 to 264.
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(261, 0) / Parameter_array_GC1031_R5(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(262, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(263, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(264, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(265, 0) / Parameter_array_GC1031_R5(265, 5))
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(266, 0) / Parameter_array_GC1031_R5(266, 5))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(267, 0) / Parameter_array_GC1031_R5(267, 5))
            ' Row 278 is decoded with 177, row 292 with 165 and row 297 with 201. Each of these
            ' numbers is used by no other line.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(268, 0), 177)
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(269, 0) / Parameter_array_GC1031_R5(269, 5))
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(270, 0), 151)
            ' Rows 281 to 285 are five scaled values with no code between them, reading parameters
            ' 271 to 275.
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(271, 0) / Parameter_array_GC1031_R5(271, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(272, 0) / Parameter_array_GC1031_R5(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(273, 0) / Parameter_array_GC1031_R5(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(274, 0) / Parameter_array_GC1031_R5(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(275, 0) / Parameter_array_GC1031_R5(275, 5))
            ' Rows 286 and 289 decode parameters 276 and 279 with 157, between stretches of scaled
            ' values.
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(276, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(277, 0) / Parameter_array_GC1031_R5(277, 5))
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(278, 0) / Parameter_array_GC1031_R5(278, 5))
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(279, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(280, 0) / Parameter_array_GC1031_R5(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(281, 0) / Parameter_array_GC1031_R5(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(282, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(283, 0) / Parameter_array_GC1031_R5(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(284, 0) / Parameter_array_GC1031_R5(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(285, 0) / Parameter_array_GC1031_R5(285, 5))
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(286, 0) / Parameter_array_GC1031_R5(286, 5))
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(287, 0), 201)
            ' From here most numeric entries copy the raw value without dividing by column 5, so
            ' raw 50 shows as 50. Rows 306 and 312 are decoded codes, rows 317 to 323 are scaled
            ' again, and row 324 is raw.
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(288, 0))
            ' Row 299 decodes parameter 289 with 171, the only use of that number, and the raw
            ' copies resume on row 300.
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(289, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(290, 0))
            ' Rows 300 to 305 copy parameters 290 to 295 unchanged. Whatever column 5 holds for
            ' these parameters has no effect on what is shown.
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(291, 0))
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(292, 0))
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(293, 0))
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(294, 0))
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(295, 0))
            ' Rows 306 and 312 decode parameters 296 and 302 with 151 and split the raw copies
            ' into three stretches.
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(296, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(297, 0))
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(298, 0))
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(299, 0))
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(300, 0))
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(301, 0))
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(302, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(303, 0))
            ' Row 314 decodes parameter 304 with 202, the only line that uses that number.
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R5(304, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(305, 0))
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(306, 0))
            ' Raw 45 in parameter 307 with divisor 10 gives 4.5 on row 317, while a raw 45 on row
            ' 316 just above is copied as 45.
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(307, 0) / Parameter_array_GC1031_R5(307, 5))
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(308, 0) / Parameter_array_GC1031_R5(308, 5))
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(309, 0) / Parameter_array_GC1031_R5(309, 5))
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(310, 0) / Parameter_array_GC1031_R5(310, 5))
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(311, 0) / Parameter_array_GC1031_R5(311, 5))
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(312, 0) / Parameter_array_GC1031_R5(312, 5))
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(313, 0) / Parameter_array_GC1031_R5(313, 5))
            ' This is the last parameter line. If it fails, for example on a table of exactly 324
            ' rows, every row above it is already written, but none of the name rows or the
            ' binding below is reached.
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R5(314, 0))
            ' Auxiliary Strings
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' This block fills the name rows left free in the auxiliary blocks. The index into
            ' Aux_Inputs_Strings does not follow row order: index 5 goes to row 121, indices 6, 7
            ' and 8 go to rows 57, 85 and 153, and index 9 fills row 0. No parameter line above
            ' writes any of these rows, so moving this block earlier or later does not change the
            ' result.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            ' Rows 26, 32, 38, 44 and 50 are six rows apart and take indices 0 to 4 in order, one
            ' name for each of the back-to-back blocks.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = myDefinitions.Aux_Inputs_Strings(8)
            ' Row 0 is written last of all, so it changes only when every line above has
            ' succeeded. After a False return it still holds its previous content.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(9)
            ' Binding comes last, after every value is in place. If any earlier line throws, this
            ' line is skipped and the grid keeps its previous data source while the table may be
            ' partly updated.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As System.Exception
            ' The exception itself is discarded, so callers see only False, with nothing to say
            ' which row or parameter failed.
            Return False
        End Try
        ' This is reached only when the whole Try, including the grid binding, ran without an
        ' exception, because the Catch returns before it.
        Return True
    End Function


End Module
