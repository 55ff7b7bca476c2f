Partial Module M_GC2X__R2

    ' -----------------------------------------------------------------------------
    ' Prepare the final datatable for writing in INI file
    ' -----------------------------------------------------------------------------
    Public Function PrepareDatatable_GC2X_R2() As Boolean

        ' Any exception in the Try block sends control to the Catch, which returns False. Rows
        ' written before the failing line keep their new values, so the table can be left
        ' half-updated. The grid binding near the end is skipped in that case.
        Try
            ' Give the datatable its name
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            ' Include all control parameter values from array
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(0, 0), 193)
            ' The second argument of GetStringFromInteger picks the option list used to turn the
            ' raw number into a name. The same list number recurs wherever a setting shares the
            ' same set of options, for example 151 here and on many rows below.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(1, 0), 151)
            ' Rows 2 to 20 keep the row number equal to the array index plus one, so index 2 lands
            ' in row 3. Every array read takes column 0 as the raw setting. Column 5 is read only
            ' as the divisor on scaled rows. A row number past the table's last row, or an index
            ' past the array's bounds, throws and sends control to the Catch.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(2, 0), 151)
            ' Rows 3 to 5 all use list 151, like row 2 above. Each cell gets whatever
            ' GetStringFromInteger returns for its pair of raw value and list number. How an
            ' unmatched raw number is handled is decided inside that function, not here.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(4, 0), 151)
            ' List 149 is used only on this row. Because the option list is fixed per line, giving
            ' this setting a different set of options means editing this list number, not the row
            ' or index.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(5, 0), 149)
            ' A scaled setting is raw divided by divisor; for example, raw 125 with divisor 10
            ' gives 12.5. Visual Basic's "/" returns a floating result for integer and floating
            ' operands, so a zero divisor gives Infinity or NaN and stores it. A Decimal element
            ' type would instead throw, and the Catch would return False.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(6, 0) / Parameter_array_GC2X_R2(6, 5))
            ' Row 8 follows the scaled row 7 with the offset unchanged: index 7 goes into row 8.
            ' Scaled rows never change the offset. Only rows skipped for Aux_Inputs_Strings push
            ' later rows one further from their array index.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(7, 0), 151)
            ' Lists 182, 184 and 198, on this row and the next two option rows, are each used once
            ' in the whole method. A change to one of those lists therefore affects only its
            ' single row.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(8, 0), 182)
            ' Row 10 divides column 0 of index 9 by column 5 of the same index. With raw 450 and
            ' divisor 100 it stores 4.5; with raw 7 and divisor 1 it stores 7. Each scaled row
            ' reads its own divisor, so different settings can use different scales.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(9, 0) / Parameter_array_GC2X_R2(9, 5))
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(10, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(11, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(12, 0), 151)
            ' Rows 14, 15 and 16 are three scaled values in a row. A negative raw value with a
            ' positive divisor gives a negative Double; for example, raw -50 with divisor 10 gives
            ' -5. Nothing here clamps or range-checks the result before it is stored.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(13, 0) / Parameter_array_GC2X_R2(13, 5))
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(14, 0) / Parameter_array_GC2X_R2(14, 5))
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(15, 0) / Parameter_array_GC2X_R2(15, 5))
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(16, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(17, 0) / Parameter_array_GC2X_R2(17, 5))
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(18, 0) / Parameter_array_GC2X_R2(18, 5))
            ' Row 20 reads index 19, the last literal pairing before the two lines that use
            ' NumberOfAuxiliaryStings.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(19, 0), 151)
            ' Here the row number is NumberOfAuxiliaryStings instead of a literal, while the array
            ' index is the literal 20. The line before writes row 20 and the line after writes row
            ' 22. This row and the next therefore depend on that value to keep the plus-one
            ' pairing used by their neighbours.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(20, 0) / Parameter_array_GC2X_R2(20, 5))
            ' On this line the roles are swapped: the row is the literal 22, and both array reads
            ' use NumberOfAuxiliaryStings as the index. The numerator and divisor come from the
            ' same index, so they always belong to one setting, whatever that index is.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(NumberOfAuxiliaryStings, 0) / Parameter_array_GC2X_R2(NumberOfAuxiliaryStings, 5))
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(22, 0) / Parameter_array_GC2X_R2(22, 5))
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(23, 0) / Parameter_array_GC2X_R2(23, 5))
            ' Rows 25 and 26 return to the literal index-plus-one pattern. Two adjacent list 151
            ' rows appear here and again at rows 31 and 32, and each pair is followed by scaled
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(24, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(25, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(26, 0) / Parameter_array_GC2X_R2(26, 5))
            ' Rows 27 to 30 are four scaled values, indices 26 to 29. Raw 0 with a nonzero divisor
            ' stores 0.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(27, 0) / Parameter_array_GC2X_R2(27, 5))
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(28, 0) / Parameter_array_GC2X_R2(28, 5))
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(29, 0) / Parameter_array_GC2X_R2(29, 5))
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(30, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(31, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(32, 0) / Parameter_array_GC2X_R2(32, 5))
            ' Row 34 with index 33 is the last row written with an offset of one. The first
            ' auxiliary block starts on the next line, and each free row after it adds one to the
            ' offset.
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(33, 0) / Parameter_array_GC2X_R2(33, 5))
            ' This starts a six-row block that repeats for each auxiliary input: list 11, then a
            ' row left free, then lists 166, 157 and 55, then one scaled value. The free row is
            ' filled later from Aux_Inputs_Strings. Each free row shifts the row number one
            ' further ahead of the array index.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(34, 0), 11)
            ' Row 36 is skipped here and filled from Aux_Inputs_Strings(0) after all array values
            ' are written. From this point the row number is the array index plus two.
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(35, 0), 166)
            ' Row 38 reads index 36, consistent with the plus-two offset. List 157 here is also
            ' used by many rows outside the auxiliary blocks, such as rows 100, 135 and 168, so
            ' the same option names appear in several places in the table.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(36, 0), 157)
            ' Lists 11, 166 and 55 are used only inside auxiliary blocks, and there are sixteen
            ' such blocks in the method. They start at rows 35, 41, 47, 53, 59, 65, 71, 77, 83,
            ' 90, 122, 158, 190, 228, 262 and 296. List 55 is always the fifth row of its block.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(37, 0), 55)
            ' The sixth row of every auxiliary block is a value scaled by its own column-5
            ' divisor. In this first block, index 38 goes into row 40. Raw 35 with divisor 10
            ' stores 3.5.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(38, 0) / Parameter_array_GC2X_R2(38, 5))
            ' The second block starts at row 41 with index 39. Block starts are six rows apart
            ' from row 35 to row 83. The array index of each block's first row grows by only five
            ' (34, 39, 44 up to 74), because the free row has no array value.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(39, 0), 11)
            ' Row 42 is skipped for Aux_Inputs_Strings(1). Each later block likewise skips its
            ' second row, at 48, 54, 60, 66, 72, 78 and 84.
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(40, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(41, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(42, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(43, 0) / Parameter_array_GC2X_R2(43, 5))
            ' Block three starts here, with index 44 going into row 47. After free row 48, index
            ' 45 goes into row 49, so the offset is now four.
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(44, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(45, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(46, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(47, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(48, 0) / Parameter_array_GC2X_R2(48, 5))
            ' Block four begins at row 53 with index 49. Its free row 54 receives
            ' Aux_Inputs_Strings(3), and from row 55 the offset is five.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(49, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(50, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(51, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(52, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(53, 0) / Parameter_array_GC2X_R2(53, 5))
            ' Block five begins at row 59 with index 54. Its free row 60 later takes
            ' Aux_Inputs_Strings(4), making the offset six from row 61.
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(54, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(55, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(56, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(57, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(58, 0) / Parameter_array_GC2X_R2(58, 5))
            ' Block six begins at row 65 with index 59. Its free row 66 later takes
            ' Aux_Inputs_Strings(5), making the offset seven from row 67.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(59, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(60, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(61, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(62, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(63, 0) / Parameter_array_GC2X_R2(63, 5))
            ' Block seven begins at row 71 with index 64. Its free row 72 later takes
            ' Aux_Inputs_Strings(6), making the offset eight from row 73.
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(64, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(65, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(66, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(67, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(68, 0) / Parameter_array_GC2X_R2(68, 5))
            ' Block eight begins at row 77 with index 69. Its free row 78 later takes
            ' Aux_Inputs_Strings(7), making the offset nine from row 79.
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(69, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(70, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(71, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(72, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(73, 0) / Parameter_array_GC2X_R2(73, 5))
            ' Block nine begins at row 83 with index 74. Its free row 84 takes
            ' Aux_Inputs_Strings(8), so from row 85 the offset is ten.
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(74, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(75, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(76, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(77, 0), 55)
            ' Index 78 into row 88 ends the ninth block. The six-row spacing breaks after this
            ' row, because row 89 is the extra list 65 row rather than a block start.
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(78, 0) / Parameter_array_GC2X_R2(78, 5))
            ' List 65 adds one extra row before the next six-row block. Row 91 inside that block
            ' is then left for Aux_Inputs_Strings(9).
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(79, 0), 65)
            ' Block ten starts at row 90 with index 80. That is one row later than the six-row
            ' spacing would place it, because of row 89. Its free row 91 raises the offset to
            ' eleven for row 92 onward.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(80, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(81, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(82, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(83, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(84, 0) / Parameter_array_GC2X_R2(84, 5))
            ' Rows 96 to 101 run list 151, scaled, list 151, scaled, list 157, scaled, for indices
            ' 85 to 90. The same sequence appears again at rows 164 to 169.
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(85, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(86, 0) / Parameter_array_GC2X_R2(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(87, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(88, 0) / Parameter_array_GC2X_R2(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(89, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(90, 0) / Parameter_array_GC2X_R2(90, 5))
            ' Rows 101 to 120 are twenty scaled values with offset eleven, from index 90 in row
            ' 101 to index 109 in row 120. Scales can differ from row to row: raw 2000 with
            ' divisor 1000 gives 2, while raw 2000 with divisor 10 gives 200.
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(91, 0) / Parameter_array_GC2X_R2(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(92, 0) / Parameter_array_GC2X_R2(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(93, 0) / Parameter_array_GC2X_R2(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(94, 0) / Parameter_array_GC2X_R2(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(95, 0) / Parameter_array_GC2X_R2(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(96, 0) / Parameter_array_GC2X_R2(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(97, 0) / Parameter_array_GC2X_R2(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(98, 0) / Parameter_array_GC2X_R2(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(99, 0) / Parameter_array_GC2X_R2(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(100, 0) / Parameter_array_GC2X_R2(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(101, 0) / Parameter_array_GC2X_R2(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(102, 0) / Parameter_array_GC2X_R2(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(103, 0) / Parameter_array_GC2X_R2(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(104, 0) / Parameter_array_GC2X_R2(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(105, 0) / Parameter_array_GC2X_R2(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(106, 0) / Parameter_array_GC2X_R2(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(107, 0) / Parameter_array_GC2X_R2(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(108, 0) / Parameter_array_GC2X_R2(108, 5))
            ' Row 120 ends the run of twenty scaled values. Row 121, the extra list 67 row, still
            ' uses offset eleven.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(109, 0) / Parameter_array_GC2X_R2(109, 5))
            ' List 67 adds one extra row before the block whose free row is 123, filled from
            ' Aux_Inputs_Strings(10).
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(110, 0), 67)
            ' Block eleven starts at row 122 with index 111. Its free row 123 raises the offset to
            ' twelve for rows 124 to 157.
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(111, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(112, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(113, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(114, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(115, 0) / Parameter_array_GC2X_R2(115, 5))
            ' From row 128 the layout is list 151, scaled, list 151, scaled, scaled, list 151,
            ' scaled, list 157, then list 204, for indices 116 to 124. A run of scaled rows
            ' follows.
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(116, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(117, 0) / Parameter_array_GC2X_R2(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(118, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(119, 0) / Parameter_array_GC2X_R2(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(120, 0) / Parameter_array_GC2X_R2(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(121, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(122, 0) / Parameter_array_GC2X_R2(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(123, 0), 157)
            ' List 204 is used only on this row. Rows 137 to 156 after it are twenty scaled
            ' values, indices 125 to 144, the same length as the run at rows 101 to 120.
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(124, 0), 204)
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(125, 0) / Parameter_array_GC2X_R2(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(126, 0) / Parameter_array_GC2X_R2(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(127, 0) / Parameter_array_GC2X_R2(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(128, 0) / Parameter_array_GC2X_R2(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(129, 0) / Parameter_array_GC2X_R2(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(130, 0) / Parameter_array_GC2X_R2(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(131, 0) / Parameter_array_GC2X_R2(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(132, 0) / Parameter_array_GC2X_R2(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(133, 0) / Parameter_array_GC2X_R2(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(134, 0) / Parameter_array_GC2X_R2(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(135, 0) / Parameter_array_GC2X_R2(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(136, 0) / Parameter_array_GC2X_R2(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(137, 0) / Parameter_array_GC2X_R2(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(138, 0) / Parameter_array_GC2X_R2(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(139, 0) / Parameter_array_GC2X_R2(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(140, 0) / Parameter_array_GC2X_R2(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(141, 0) / Parameter_array_GC2X_R2(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(142, 0) / Parameter_array_GC2X_R2(142, 5))
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(143, 0) / Parameter_array_GC2X_R2(143, 5))
            ' Row 156, index 144, ends that run. Row 157, the extra list 68 row, keeps offset
            ' twelve.
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(144, 0) / Parameter_array_GC2X_R2(144, 5))
            ' List 68 adds one extra row before the block whose free row is 159, filled from
            ' Aux_Inputs_Strings(11).
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(145, 0), 68)
            ' Block twelve starts at row 158 with index 146. Its free row 159 raises the offset to
            ' thirteen for rows 160 to 189.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(146, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(147, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(148, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(149, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(150, 0) / Parameter_array_GC2X_R2(150, 5))
            ' Rows 164 to 169 repeat the order list 151, scaled, list 151, scaled, list 157,
            ' scaled, for indices 151 to 156. This matches rows 96 to 101.
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(151, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(152, 0) / Parameter_array_GC2X_R2(152, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(153, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(154, 0) / Parameter_array_GC2X_R2(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(155, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(156, 0) / Parameter_array_GC2X_R2(156, 5))
            ' Rows 170 to 188 alternate between a scaled value and a temperature. The temperature
            ' is the raw value minus 273; for example, raw 298 gives 25. The offset is the whole
            ' number 273, so the result is always a whole number when the raw value is one.
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(157, 0) - 273)
            ' The odd rows in this run are ordinary scaled values with their own divisor; only the
            ' even rows subtract 273. The row pairs 170/171 to 186/187 cover indices 157 to 174,
            ' and row 188 takes the last temperature, index 175.
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(158, 0) / Parameter_array_GC2X_R2(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(159, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(160, 0) / Parameter_array_GC2X_R2(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(161, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(162, 0) / Parameter_array_GC2X_R2(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(163, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(164, 0) / Parameter_array_GC2X_R2(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(165, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(166, 0) / Parameter_array_GC2X_R2(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(167, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(168, 0) / Parameter_array_GC2X_R2(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(169, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(170, 0) / Parameter_array_GC2X_R2(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(171, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(172, 0) / Parameter_array_GC2X_R2(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(173, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(174, 0) / Parameter_array_GC2X_R2(174, 5))
            ' Ten rows use the 273 offset: 170, 172 and so on up to 188. A raw value below 273
            ' gives a negative result, so raw 263 gives -10 and raw 0 gives -273. Nothing rejects
            ' such values.
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(175, 0) - 273)
            ' Row 189 must be written here before the If below reads it. The branch choice depends
            ' on the name produced from list 76, not on the raw number.
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(176, 0), 76)
            ' Block thirteen starts at row 190 with index 177, directly after the first selector
            ' row. Its free row 191 receives Aux_Inputs_Strings(12) and raises the offset to
            ' fourteen.
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(177, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(178, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(179, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(180, 0), 55)
            ' This scaled row closes the auxiliary block inside the first sensor group. Rows 196
            ' to 205 that follow belong to the same group but do not depend on the selector.
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(181, 0) / Parameter_array_GC2X_R2(181, 5))
            ' Each sensor block has the same shape: a selector row (lists 76, 63, 73, 74), a
            ' six-row auxiliary block, then lists 203 and 151, a scaled value, list 151, a scaled
            ' value and list 157. After that come a free row for an Aux_Inputs_Strings name and
            ' twenty curve rows whose meaning depends on the selector.
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(182, 0), 203)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(183, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(184, 0) / Parameter_array_GC2X_R2(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(185, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(186, 0) / Parameter_array_GC2X_R2(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(187, 0), 157)
            ' Rows 202 to 205 are four scaled values in this first group. The other three sensor
            ' groups have no scaled rows between their list 157 row and their free row: rows 239,
            ' 273 and 307 are followed directly by free rows 240, 274 and 308.
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(188, 0) / Parameter_array_GC2X_R2(188, 5))
            ' Row 206 is left free for Aux_Inputs_Strings(16). Rows 207 to 226 then hold the
            ' twenty curve values chosen by the If below.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(189, 0) / Parameter_array_GC2X_R2(189, 5))
            ' Row 204 reads index 190 and row 205 reads index 191, at offset fourteen. After free
            ' row 206 the curve rows use offset fifteen, so row 207 reads index 192.
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(190, 0) / Parameter_array_GC2X_R2(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(191, 0) / Parameter_array_GC2X_R2(191, 5))
            ' The cell is compared with exact text, so the name must match the option list entry
            ' character for character. Any other selector name, including a changed spelling in
            ' list 76, falls through to the Else branch.
            If frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = "S1 Sensor" Then
                ' In this branch, even rows take the raw value unchanged and odd rows take the raw
                ' value in tenths. For example, raw 125 gives 12.5.
                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(192, 0))
                ' Odd rows here divide by the literal 10.0 instead of the column-5 divisor. Any
                ' divisor stored for indices 193, 195 and so on up to 211 is therefore not read in
                ' this branch, and no zero-divisor case can arise on these rows.
                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(193, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(194, 0))
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(195, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(196, 0))
                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(197, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(198, 0))
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(199, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(200, 0))
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(201, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(202, 0))
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(203, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(204, 0))
                frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(205, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(206, 0))
                frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(207, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(208, 0))
                frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(209, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(210, 0))
                ' Row 226 reads index 211, the last of the twenty curve indices, 192 to 211, that
                ' both data branches of this If read.
                frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(211, 0) / 10.0)
            ElseIf frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = "Shelter Temperature Sensor" Then
                ' In this branch, even rows are scaled by their own divisor and odd rows are
                ' temperatures, raw minus 273; for example, raw 300 gives 27. This is the reverse
                ' of the raw/tenths pattern in the branch above.
                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(192, 0) / Parameter_array_GC2X_R2(192, 5))
                ' Row 208 reads the same index 193 that the first branch divides by 10.0, but here
                ' it subtracts 273. Raw 293 therefore gives 20 here, while the first branch would
                ' give 29.3.
                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(193, 0) - 273)
                ' Even rows read their own column-5 divisor. A zero divisor on indices 192, 194
                ' and so on up to 210 therefore matters only when this selector name is chosen.
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(194, 0) / Parameter_array_GC2X_R2(194, 5))
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(195, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(196, 0) / Parameter_array_GC2X_R2(196, 5))
                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(197, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(198, 0) / Parameter_array_GC2X_R2(198, 5))
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(199, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(200, 0) / Parameter_array_GC2X_R2(200, 5))
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(201, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(202, 0) / Parameter_array_GC2X_R2(202, 5))
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(203, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(204, 0) / Parameter_array_GC2X_R2(204, 5))
                frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(205, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(206, 0) / Parameter_array_GC2X_R2(206, 5))
                frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(207, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(208, 0) / Parameter_array_GC2X_R2(208, 5))
                frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(209, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(210, 0) / Parameter_array_GC2X_R2(210, 5))
                ' The last curve row subtracts 273 from index 211, so raw 373 gives 100.
                frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(211, 0) - 273)
            Else
                ' Every branch writes all twenty rows 207 to 226. After this call, none of them
                ' keeps a value from an earlier call, whichever selector is set.
                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = 0
                ' The zeros are Integer literals, so these cells receive Integer values rather
                ' than the Doubles written by the other two branches. Indices 192 to 211 are not
                ' read on this path.
                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = 0
            End If
            ' List 63 is the selector for the second sensor block. Its free auxiliary row is 229,
            ' filled from Aux_Inputs_Strings(13).
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(212, 0), 63)
            ' Block fourteen starts at row 228 with index 213. Its free row 229 raises the offset
            ' to sixteen.
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(213, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(214, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(215, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(216, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(217, 0) / Parameter_array_GC2X_R2(217, 5))
            ' Rows 234 to 239 hold list 203, list 151, scaled, list 151, scaled and list 157 for
            ' indices 218 to 223. This is the same order as rows 196 to 201 of the first sensor
            ' group.
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(218, 0), 203)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(219, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(220, 0) / Parameter_array_GC2X_R2(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(221, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(222, 0) / Parameter_array_GC2X_R2(222, 5))
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(223, 0), 157)
            ' Row 240 is skipped between rows 239 and 241. It is filled from
            ' Aux_Inputs_Strings(17) after the array values are written.
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(224, 0) / Parameter_array_GC2X_R2(224, 5))
            ' Rows 241 to 260 are twenty scaled values, indices 224 to 243. Unlike the other three
            ' sensor groups, this group has no If on its selector row 227. The same column-5
            ' scaling therefore applies whatever list 63 name is stored.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(225, 0) / Parameter_array_GC2X_R2(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(226, 0) / Parameter_array_GC2X_R2(226, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(227, 0) / Parameter_array_GC2X_R2(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(228, 0) / Parameter_array_GC2X_R2(228, 5))
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(229, 0) / Parameter_array_GC2X_R2(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(230, 0) / Parameter_array_GC2X_R2(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(231, 0) / Parameter_array_GC2X_R2(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(232, 0) / Parameter_array_GC2X_R2(232, 5))
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(233, 0) / Parameter_array_GC2X_R2(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(234, 0) / Parameter_array_GC2X_R2(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(235, 0) / Parameter_array_GC2X_R2(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(236, 0) / Parameter_array_GC2X_R2(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(237, 0) / Parameter_array_GC2X_R2(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(238, 0) / Parameter_array_GC2X_R2(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(239, 0) / Parameter_array_GC2X_R2(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(240, 0) / Parameter_array_GC2X_R2(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(241, 0) / Parameter_array_GC2X_R2(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(242, 0) / Parameter_array_GC2X_R2(242, 5))
            ' Row 260, index 243, ends this run. Row 261, the next selector, still uses offset
            ' seventeen.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(243, 0) / Parameter_array_GC2X_R2(243, 5))
            ' Row 261 must be written here before the If below reads it, because the curve layout
            ' for rows 275 to 294 depends on this name. The block's free auxiliary row is 263,
            ' filled from Aux_Inputs_Strings(14).
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(244, 0), 73)
            ' Block fifteen starts at row 262 with index 245. Its free row 263 raises the offset
            ' to eighteen.
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(245, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(246, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(247, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(248, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(249, 0) / Parameter_array_GC2X_R2(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(250, 0), 203)
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(251, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(252, 0) / Parameter_array_GC2X_R2(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(253, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(254, 0) / Parameter_array_GC2X_R2(254, 5))
            ' Row 273 reads index 255. Row 274 is then skipped for Aux_Inputs_Strings(18), so the
            ' curve rows below start at row 275 with index 256, at offset nineteen.
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(255, 0), 157)
            ' Either of two selector names leads to the same layout. "Or" in Visual Basic
            ' evaluates both comparisons, which only costs a second read of the same cell.
            If frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = "S3 Sensor" Or frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = "Lube Oil Pressure" Then
                ' Even rows take the raw value unchanged. Odd rows are scaled by their own divisor
                ' in column 5.
                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(256, 0))
                ' For example, raw 600 with divisor 100 in column 5 of index 257 stores 6. This
                ' odd row is written the same way in both data branches; only the even rows differ
                ' between them.
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(257, 0) / Parameter_array_GC2X_R2(257, 5))
                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(258, 0))
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(259, 0) / Parameter_array_GC2X_R2(259, 5))
                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(260, 0))
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(261, 0) / Parameter_array_GC2X_R2(261, 5))
                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(262, 0))
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(263, 0) / Parameter_array_GC2X_R2(263, 5))
                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(264, 0))
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(265, 0) / Parameter_array_GC2X_R2(265, 5))
                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(266, 0))
                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(267, 0) / Parameter_array_GC2X_R2(267, 5))
                frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(268, 0))
                frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(269, 0) / Parameter_array_GC2X_R2(269, 5))
                frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(270, 0))
                frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(271, 0) / Parameter_array_GC2X_R2(271, 5))
                frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(272, 0))
                frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(273, 0) / Parameter_array_GC2X_R2(273, 5))
                frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(274, 0))
                ' Row 294 reads index 275, the last of the twenty curve indices, 256 to 275.
                frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(275, 0) / Parameter_array_GC2X_R2(275, 5))
            ElseIf frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = "0-5V Sensor" Then
                ' For this selector, even rows are raw values in tenths, so raw 25 gives 2.5. Odd
                ' rows are still scaled by their own divisor, as in the branch above.
                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(256, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(257, 0) / Parameter_array_GC2X_R2(257, 5))
                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(258, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(259, 0) / Parameter_array_GC2X_R2(259, 5))
                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(260, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(261, 0) / Parameter_array_GC2X_R2(261, 5))
                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(262, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(263, 0) / Parameter_array_GC2X_R2(263, 5))
                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(264, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(265, 0) / Parameter_array_GC2X_R2(265, 5))
                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(266, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(267, 0) / Parameter_array_GC2X_R2(267, 5))
                frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(268, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(269, 0) / Parameter_array_GC2X_R2(269, 5))
                frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(270, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(271, 0) / Parameter_array_GC2X_R2(271, 5))
                frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(272, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(273, 0) / Parameter_array_GC2X_R2(273, 5))
                frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(274, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(275, 0) / Parameter_array_GC2X_R2(275, 5))
            Else
                ' With any other selector name, indices 256 to 275 are not read at all. The rows
                ' receive the fixed pair 4 and 40, alternating, written as integers rather than
                ' Doubles.
                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = 4
                ' As in the other fixed-value rows, these are Integer literals that do not depend
                ' on any array value. While the selector name matches neither branch, changing a
                ' stored curve point has no effect on the written table.
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = 40
            End If
            ' Row 295 must be written here before the If below reads it. The block's free
            ' auxiliary row is 297, filled from Aux_Inputs_Strings(15).
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(276, 0), 74)
            ' Block sixteen starts at row 296 with index 277. Its free row 297 raises the offset
            ' to twenty.
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(277, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(278, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(279, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(280, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(281, 0) / Parameter_array_GC2X_R2(281, 5))
            ' Rows 302 to 307 repeat list 203, list 151, scaled, list 151, scaled and list 157 for
            ' indices 282 to 287. This is the same order as the second and third sensor groups.
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(282, 0), 203)
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(283, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(284, 0) / Parameter_array_GC2X_R2(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(285, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(286, 0) / Parameter_array_GC2X_R2(286, 5))
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(287, 0), 157)
            ' The "0-5V Sensor" text in the next branch is the same as for the block above. Lists
            ' 73 and 74 must both produce that exact entry for the tenths layout to apply.
            If frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = "S4 Sensor" Then
                ' Even rows take the raw value unchanged and odd rows are scaled by their own
                ' divisor. This is the same pattern as the first branch of the block above.
                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(288, 0))
                ' In both data branches of this group, odd rows divide by the column-5 divisor;
                ' for example, raw 750 with divisor 10 gives 75.
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(289, 0) / Parameter_array_GC2X_R2(289, 5))
                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(290, 0))
                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(291, 0) / Parameter_array_GC2X_R2(291, 5))
                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(292, 0))
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(293, 0) / Parameter_array_GC2X_R2(293, 5))
                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(294, 0))
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(295, 0) / Parameter_array_GC2X_R2(295, 5))
                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(296, 0))
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(297, 0) / Parameter_array_GC2X_R2(297, 5))
                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(298, 0))
                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(299, 0) / Parameter_array_GC2X_R2(299, 5))
                frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(300, 0))
                frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(301, 0) / Parameter_array_GC2X_R2(301, 5))
                frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(302, 0))
                frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(303, 0) / Parameter_array_GC2X_R2(303, 5))
                frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(304, 0))
                frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(305, 0) / Parameter_array_GC2X_R2(305, 5))
                frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(306, 0))
                frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(307, 0) / Parameter_array_GC2X_R2(307, 5))
            ElseIf frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = "0-5V Sensor" Then
                ' Even rows are raw values in tenths; for example, raw 40 gives 4.0.
                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(288, 0) / 10.0)
                ' This odd row matches its counterpart in the branch above: index 289 divided by
                ' its own divisor.
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(289, 0) / Parameter_array_GC2X_R2(289, 5))
                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(290, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(291, 0) / Parameter_array_GC2X_R2(291, 5))
                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(292, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(293, 0) / Parameter_array_GC2X_R2(293, 5))
                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(294, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(295, 0) / Parameter_array_GC2X_R2(295, 5))
                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(296, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(297, 0) / Parameter_array_GC2X_R2(297, 5))
                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(298, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(299, 0) / Parameter_array_GC2X_R2(299, 5))
                frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(300, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(301, 0) / Parameter_array_GC2X_R2(301, 5))
                frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(302, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(303, 0) / Parameter_array_GC2X_R2(303, 5))
                frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(304, 0) / 10.0)
                frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(305, 0) / Parameter_array_GC2X_R2(305, 5))
                frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(306, 0) / 10.0)
                ' Row 328 reads index 307, the last curve index for this group, whose curve
                ' indices run from 288 to 307.
                frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(307, 0) / Parameter_array_GC2X_R2(307, 5))
            Else
                ' Unmatched selector names get the same fixed 4 and 40 pairs as rows 275 to 294.
                ' Indices 288 to 307 are not read in that case.
                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = 4
                ' Odd rows 310 to 328 all get 40 and even rows 309 to 327 get 4, ten of each.
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = 40
            End If
            ' Nine pairs alternate between lists 100 and 167 for indices 308 to 325, in rows 329
            ' to 346. From here to the end, the row number is the array index plus twenty-one.
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(308, 0), 100)
            ' List 167 alternates with list 100 across all nine pairs; this row reads index 309. A
            ' change to either list therefore affects nine rows at once.
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(309, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(310, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(311, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(312, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(313, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(314, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(315, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(316, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(317, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(318, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(319, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(320, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(321, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(322, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(323, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(324, 0), 100)
            ' Row 346 reads index 325, the last of the eighteen alternating rows.
            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(325, 0), 167)
            ' A long run of scaled values begins here, each divided by its own divisor in column
            ' 5. A zero divisor in any of them behaves as described for row 7.
            frmMain.DataSet_string.Tables(0).Rows(347).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(326, 0) / Parameter_array_GC2X_R2(326, 5))
            ' Nineteen scaled rows run from 347 to 365, covering indices 326 to 344. For example,
            ' raw 1500 with divisor 1000 gives 1.5.
            frmMain.DataSet_string.Tables(0).Rows(348).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(327, 0) / Parameter_array_GC2X_R2(327, 5))
            frmMain.DataSet_string.Tables(0).Rows(349).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(328, 0) / Parameter_array_GC2X_R2(328, 5))
            frmMain.DataSet_string.Tables(0).Rows(350).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(329, 0) / Parameter_array_GC2X_R2(329, 5))
            frmMain.DataSet_string.Tables(0).Rows(351).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(330, 0) / Parameter_array_GC2X_R2(330, 5))
            frmMain.DataSet_string.Tables(0).Rows(352).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(331, 0) / Parameter_array_GC2X_R2(331, 5))
            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(332, 0) / Parameter_array_GC2X_R2(332, 5))
            frmMain.DataSet_string.Tables(0).Rows(354).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(333, 0) / Parameter_array_GC2X_R2(333, 5))
            frmMain.DataSet_string.Tables(0).Rows(355).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(334, 0) / Parameter_array_GC2X_R2(334, 5))
            frmMain.DataSet_string.Tables(0).Rows(356).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(335, 0) / Parameter_array_GC2X_R2(335, 5))
            frmMain.DataSet_string.Tables(0).Rows(357).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(336, 0) / Parameter_array_GC2X_R2(336, 5))
            frmMain.DataSet_string.Tables(0).Rows(358).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(337, 0) / Parameter_array_GC2X_R2(337, 5))
            frmMain.DataSet_string.Tables(0).Rows(359).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(338, 0) / Parameter_array_GC2X_R2(338, 5))
            frmMain.DataSet_string.Tables(0).Rows(360).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(339, 0) / Parameter_array_GC2X_R2(339, 5))
            frmMain.DataSet_string.Tables(0).Rows(361).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(340, 0) / Parameter_array_GC2X_R2(340, 5))
            frmMain.DataSet_string.Tables(0).Rows(362).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(341, 0) / Parameter_array_GC2X_R2(341, 5))
            frmMain.DataSet_string.Tables(0).Rows(363).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(342, 0) / Parameter_array_GC2X_R2(342, 5))
            frmMain.DataSet_string.Tables(0).Rows(364).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(343, 0) / Parameter_array_GC2X_R2(343, 5))
            frmMain.DataSet_string.Tables(0).Rows(365).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(344, 0) / Parameter_array_GC2X_R2(344, 5))
            ' Lists 168, 172 and 194 convert three option settings before the scaled values
            ' resume. From row 375 onward, list 168 alternates with a scaled value through row
            ' 390.
            frmMain.DataSet_string.Tables(0).Rows(366).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(345, 0), 168)
            ' List 172 is used only on this row. List 194, on the next row, appears again only at
            ' row 413.
            frmMain.DataSet_string.Tables(0).Rows(367).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(346, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(368).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(347, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(369).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(348, 0) / Parameter_array_GC2X_R2(348, 5))
            ' This cell receives the quotient as text rather than a Double. Convert.ToString
            ' formats it with the current culture's decimal separator.
            frmMain.DataSet_string.Tables(0).Rows(370).Item(3) = Convert.ToString(Parameter_array_GC2X_R2(349, 0) / Parameter_array_GC2X_R2(349, 5))
            ' After the text row 370, rows 371 to 374 hold lists 151, 157, 151 and 151 for indices
            ' 350 to 353.
            frmMain.DataSet_string.Tables(0).Rows(371).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(350, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(372).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(351, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(373).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(352, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(374).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(353, 0), 151)
            ' Rows 375 to 390 pair each list 168 option with the scaled value on the row after it.
            ' There are eight pairs, covering indices 354 to 369.
            frmMain.DataSet_string.Tables(0).Rows(375).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(354, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(376).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(355, 0) / Parameter_array_GC2X_R2(355, 5))
            frmMain.DataSet_string.Tables(0).Rows(377).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(356, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(378).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(357, 0) / Parameter_array_GC2X_R2(357, 5))
            frmMain.DataSet_string.Tables(0).Rows(379).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(358, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(380).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(359, 0) / Parameter_array_GC2X_R2(359, 5))
            frmMain.DataSet_string.Tables(0).Rows(381).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(360, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(382).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(361, 0) / Parameter_array_GC2X_R2(361, 5))
            frmMain.DataSet_string.Tables(0).Rows(383).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(362, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(384).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(363, 0) / Parameter_array_GC2X_R2(363, 5))
            frmMain.DataSet_string.Tables(0).Rows(385).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(364, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(386).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(365, 0) / Parameter_array_GC2X_R2(365, 5))
            frmMain.DataSet_string.Tables(0).Rows(387).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(366, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(388).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(367, 0) / Parameter_array_GC2X_R2(367, 5))
            frmMain.DataSet_string.Tables(0).Rows(389).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(368, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(390).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(369, 0) / Parameter_array_GC2X_R2(369, 5))
            ' Row 391 is a second scaled value after the last pair. It is followed by list 157 at
            ' row 392 and two more scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(391).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(370, 0) / Parameter_array_GC2X_R2(370, 5))
            frmMain.DataSet_string.Tables(0).Rows(392).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(371, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(393).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(372, 0) / Parameter_array_GC2X_R2(372, 5))
            frmMain.DataSet_string.Tables(0).Rows(394).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(373, 0) / Parameter_array_GC2X_R2(373, 5))
            ' Lists 169 and 205 appear only here. The rows that follow return to the pattern of
            ' list 157 followed by two scaled values.
            frmMain.DataSet_string.Tables(0).Rows(395).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(374, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(396).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(375, 0), 205)
            frmMain.DataSet_string.Tables(0).Rows(397).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(376, 0) / Parameter_array_GC2X_R2(376, 5))
            frmMain.DataSet_string.Tables(0).Rows(398).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(377, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(399).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(378, 0) / Parameter_array_GC2X_R2(378, 5))
            ' The list 157 groups here run through row 409. There are four of them, starting at
            ' rows 398, 401, 404 and 407 and covering indices 377 to 388.
            frmMain.DataSet_string.Tables(0).Rows(400).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(379, 0) / Parameter_array_GC2X_R2(379, 5))
            frmMain.DataSet_string.Tables(0).Rows(401).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(380, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(402).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(381, 0) / Parameter_array_GC2X_R2(381, 5))
            frmMain.DataSet_string.Tables(0).Rows(403).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(382, 0) / Parameter_array_GC2X_R2(382, 5))
            frmMain.DataSet_string.Tables(0).Rows(404).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(383, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(405).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(384, 0) / Parameter_array_GC2X_R2(384, 5))
            frmMain.DataSet_string.Tables(0).Rows(406).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(385, 0) / Parameter_array_GC2X_R2(385, 5))
            frmMain.DataSet_string.Tables(0).Rows(407).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(386, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(408).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(387, 0) / Parameter_array_GC2X_R2(387, 5))
            frmMain.DataSet_string.Tables(0).Rows(409).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(388, 0) / Parameter_array_GC2X_R2(388, 5))
            ' Rows 410 to 417 are mostly list 151 settings, with one scaled row at 411, list 194
            ' at row 413 and list 156 at row 415. They cover indices 389 to 396.
            frmMain.DataSet_string.Tables(0).Rows(410).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(389, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(411).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(390, 0) / Parameter_array_GC2X_R2(390, 5))
            frmMain.DataSet_string.Tables(0).Rows(412).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(391, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(413).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(392, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(414).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(393, 0), 151)
            ' List 156 is used only on this row.
            frmMain.DataSet_string.Tables(0).Rows(415).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(394, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(416).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(395, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(417).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(396, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(418).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(397, 0) / Parameter_array_GC2X_R2(397, 5))
            frmMain.DataSet_string.Tables(0).Rows(419).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(398, 0) / Parameter_array_GC2X_R2(398, 5))
            ' Rows 420 to 428 form three groups of list 151 followed by two scaled values,
            ' covering indices 399 to 407.
            frmMain.DataSet_string.Tables(0).Rows(420).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(399, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(421).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(400, 0) / Parameter_array_GC2X_R2(400, 5))
            frmMain.DataSet_string.Tables(0).Rows(422).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(401, 0) / Parameter_array_GC2X_R2(401, 5))
            frmMain.DataSet_string.Tables(0).Rows(423).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(402, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(424).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(403, 0) / Parameter_array_GC2X_R2(403, 5))
            frmMain.DataSet_string.Tables(0).Rows(425).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(404, 0) / Parameter_array_GC2X_R2(404, 5))
            frmMain.DataSet_string.Tables(0).Rows(426).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(405, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(427).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(406, 0) / Parameter_array_GC2X_R2(406, 5))
            frmMain.DataSet_string.Tables(0).Rows(428).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(407, 0) / Parameter_array_GC2X_R2(407, 5))
            ' The raw value is stored as text without any divisor applied.
            frmMain.DataSet_string.Tables(0).Rows(429).Item(3) = Convert.ToString(Parameter_array_GC2X_R2(408, 0))
            ' Rows 430 to 434 are list 151 settings except for the scaled row 431. Row 430 reads
            ' index 409, still at offset twenty-one.
            frmMain.DataSet_string.Tables(0).Rows(430).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(409, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(431).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(410, 0) / Parameter_array_GC2X_R2(410, 5))
            frmMain.DataSet_string.Tables(0).Rows(432).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(411, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(433).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(412, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(434).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(413, 0), 151)
            ' Rows 435 to 437 are three scaled values, indices 414 to 416. List 151 follows at row
            ' 438.
            frmMain.DataSet_string.Tables(0).Rows(435).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(414, 0) / Parameter_array_GC2X_R2(414, 5))
            frmMain.DataSet_string.Tables(0).Rows(436).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(415, 0) / Parameter_array_GC2X_R2(415, 5))
            frmMain.DataSet_string.Tables(0).Rows(437).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(416, 0) / Parameter_array_GC2X_R2(416, 5))
            frmMain.DataSet_string.Tables(0).Rows(438).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(417, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(439).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(418, 0) / Parameter_array_GC2X_R2(418, 5))
            ' List 178 appears only here. The neighbouring rows use list 151 and scaled values.
            frmMain.DataSet_string.Tables(0).Rows(440).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(419, 0), 178)
            frmMain.DataSet_string.Tables(0).Rows(441).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(420, 0) / Parameter_array_GC2X_R2(420, 5))
            frmMain.DataSet_string.Tables(0).Rows(442).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(421, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(443).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(422, 0) / Parameter_array_GC2X_R2(422, 5))
            frmMain.DataSet_string.Tables(0).Rows(444).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(423, 0) / Parameter_array_GC2X_R2(423, 5))
            frmMain.DataSet_string.Tables(0).Rows(445).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(424, 0) / Parameter_array_GC2X_R2(424, 5))
            frmMain.DataSet_string.Tables(0).Rows(446).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(425, 0) / Parameter_array_GC2X_R2(425, 5))
            frmMain.DataSet_string.Tables(0).Rows(447).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(426, 0) / Parameter_array_GC2X_R2(426, 5))
            ' Rows 448 to 456 form three groups of list 157 followed by two scaled values,
            ' covering indices 427 to 435.
            frmMain.DataSet_string.Tables(0).Rows(448).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(427, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(449).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(428, 0) / Parameter_array_GC2X_R2(428, 5))
            frmMain.DataSet_string.Tables(0).Rows(450).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(429, 0) / Parameter_array_GC2X_R2(429, 5))
            frmMain.DataSet_string.Tables(0).Rows(451).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(430, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(452).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(431, 0) / Parameter_array_GC2X_R2(431, 5))
            frmMain.DataSet_string.Tables(0).Rows(453).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(432, 0) / Parameter_array_GC2X_R2(432, 5))
            frmMain.DataSet_string.Tables(0).Rows(454).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(433, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(455).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(434, 0) / Parameter_array_GC2X_R2(434, 5))
            frmMain.DataSet_string.Tables(0).Rows(456).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(435, 0) / Parameter_array_GC2X_R2(435, 5))
            ' Row 457, index 436, is a single scaled value between the last list 157 group and the
            ' list 151 row at 458.
            frmMain.DataSet_string.Tables(0).Rows(457).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(436, 0) / Parameter_array_GC2X_R2(436, 5))
            frmMain.DataSet_string.Tables(0).Rows(458).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(437, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(459).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(438, 0) / Parameter_array_GC2X_R2(438, 5))
            ' List 155 appears only here.
            frmMain.DataSet_string.Tables(0).Rows(460).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(439, 0), 155)
            ' Rows 461 to 464 are four scaled values after the list 155 row, covering indices 440
            ' to 443.
            frmMain.DataSet_string.Tables(0).Rows(461).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(440, 0) / Parameter_array_GC2X_R2(440, 5))
            frmMain.DataSet_string.Tables(0).Rows(462).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(441, 0) / Parameter_array_GC2X_R2(441, 5))
            frmMain.DataSet_string.Tables(0).Rows(463).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(442, 0) / Parameter_array_GC2X_R2(442, 5))
            frmMain.DataSet_string.Tables(0).Rows(464).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(443, 0) / Parameter_array_GC2X_R2(443, 5))
            ' Lists 201, 171 and 187 convert three option settings. The row between them stores
            ' its raw value unscaled.
            frmMain.DataSet_string.Tables(0).Rows(465).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(444, 0), 201)
            ' The raw value is stored as a Double with no divisor, unlike the scaled rows around
            ' it.
            frmMain.DataSet_string.Tables(0).Rows(466).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(445, 0))
            ' List 171, and list 187 on the next row, are each used only once in this method.
            frmMain.DataSet_string.Tables(0).Rows(467).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(446, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(468).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(447, 0), 187)
            ' Rows 469 to 498 are thirty scaled values, indices 448 to 477. This is the longest
            ' unbroken run of scaled rows in the method. A change to any one divisor affects only
            ' its own row.
            frmMain.DataSet_string.Tables(0).Rows(469).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(448, 0) / Parameter_array_GC2X_R2(448, 5))
            frmMain.DataSet_string.Tables(0).Rows(470).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(449, 0) / Parameter_array_GC2X_R2(449, 5))
            frmMain.DataSet_string.Tables(0).Rows(471).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(450, 0) / Parameter_array_GC2X_R2(450, 5))
            frmMain.DataSet_string.Tables(0).Rows(472).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(451, 0) / Parameter_array_GC2X_R2(451, 5))
            frmMain.DataSet_string.Tables(0).Rows(473).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(452, 0) / Parameter_array_GC2X_R2(452, 5))
            frmMain.DataSet_string.Tables(0).Rows(474).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(453, 0) / Parameter_array_GC2X_R2(453, 5))
            frmMain.DataSet_string.Tables(0).Rows(475).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(454, 0) / Parameter_array_GC2X_R2(454, 5))
            frmMain.DataSet_string.Tables(0).Rows(476).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(455, 0) / Parameter_array_GC2X_R2(455, 5))
            frmMain.DataSet_string.Tables(0).Rows(477).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(456, 0) / Parameter_array_GC2X_R2(456, 5))
            frmMain.DataSet_string.Tables(0).Rows(478).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(457, 0) / Parameter_array_GC2X_R2(457, 5))
            frmMain.DataSet_string.Tables(0).Rows(479).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(458, 0) / Parameter_array_GC2X_R2(458, 5))
            frmMain.DataSet_string.Tables(0).Rows(480).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(459, 0) / Parameter_array_GC2X_R2(459, 5))
            frmMain.DataSet_string.Tables(0).Rows(481).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(460, 0) / Parameter_array_GC2X_R2(460, 5))
            frmMain.DataSet_string.Tables(0).Rows(482).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(461, 0) / Parameter_array_GC2X_R2(461, 5))
            frmMain.DataSet_string.Tables(0).Rows(483).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(462, 0) / Parameter_array_GC2X_R2(462, 5))
            frmMain.DataSet_string.Tables(0).Rows(484).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(463, 0) / Parameter_array_GC2X_R2(463, 5))
            frmMain.DataSet_string.Tables(0).Rows(485).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(464, 0) / Parameter_array_GC2X_R2(464, 5))
            frmMain.DataSet_string.Tables(0).Rows(486).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(465, 0) / Parameter_array_GC2X_R2(465, 5))
            frmMain.DataSet_string.Tables(0).Rows(487).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(466, 0) / Parameter_array_GC2X_R2(466, 5))
            frmMain.DataSet_string.Tables(0).Rows(488).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(467, 0) / Parameter_array_GC2X_R2(467, 5))
            frmMain.DataSet_string.Tables(0).Rows(489).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(468, 0) / Parameter_array_GC2X_R2(468, 5))
            frmMain.DataSet_string.Tables(0).Rows(490).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(469, 0) / Parameter_array_GC2X_R2(469, 5))
            frmMain.DataSet_string.Tables(0).Rows(491).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(470, 0) / Parameter_array_GC2X_R2(470, 5))
            frmMain.DataSet_string.Tables(0).Rows(492).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(471, 0) / Parameter_array_GC2X_R2(471, 5))
            frmMain.DataSet_string.Tables(0).Rows(493).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(472, 0) / Parameter_array_GC2X_R2(472, 5))
            frmMain.DataSet_string.Tables(0).Rows(494).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(473, 0) / Parameter_array_GC2X_R2(473, 5))
            frmMain.DataSet_string.Tables(0).Rows(495).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(474, 0) / Parameter_array_GC2X_R2(474, 5))
            frmMain.DataSet_string.Tables(0).Rows(496).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(475, 0) / Parameter_array_GC2X_R2(475, 5))
            frmMain.DataSet_string.Tables(0).Rows(497).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(476, 0) / Parameter_array_GC2X_R2(476, 5))
            frmMain.DataSet_string.Tables(0).Rows(498).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(477, 0) / Parameter_array_GC2X_R2(477, 5))
            ' List 202 appears only here. The next row stores its raw value with no divisor.
            frmMain.DataSet_string.Tables(0).Rows(499).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R2(478, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(500).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(479, 0))
            ' Rows 501 to 508 are eight scaled values, indices 480 to 487.
            frmMain.DataSet_string.Tables(0).Rows(501).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(480, 0) / Parameter_array_GC2X_R2(480, 5))
            frmMain.DataSet_string.Tables(0).Rows(502).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(481, 0) / Parameter_array_GC2X_R2(481, 5))
            frmMain.DataSet_string.Tables(0).Rows(503).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(482, 0) / Parameter_array_GC2X_R2(482, 5))
            frmMain.DataSet_string.Tables(0).Rows(504).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(483, 0) / Parameter_array_GC2X_R2(483, 5))
            frmMain.DataSet_string.Tables(0).Rows(505).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(484, 0) / Parameter_array_GC2X_R2(484, 5))
            frmMain.DataSet_string.Tables(0).Rows(506).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(485, 0) / Parameter_array_GC2X_R2(485, 5))
            frmMain.DataSet_string.Tables(0).Rows(507).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(486, 0) / Parameter_array_GC2X_R2(486, 5))
            frmMain.DataSet_string.Tables(0).Rows(508).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(487, 0) / Parameter_array_GC2X_R2(487, 5))
            ' This raw value is stored without a divisor, between two runs of scaled values.
            frmMain.DataSet_string.Tables(0).Rows(509).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(488, 0))
            ' Rows 510 to 516 are seven scaled values, indices 489 to 495. They are the last
            ' divisor-scaled rows in the method.
            frmMain.DataSet_string.Tables(0).Rows(510).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(489, 0) / Parameter_array_GC2X_R2(489, 5))
            frmMain.DataSet_string.Tables(0).Rows(511).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(490, 0) / Parameter_array_GC2X_R2(490, 5))
            frmMain.DataSet_string.Tables(0).Rows(512).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(491, 0) / Parameter_array_GC2X_R2(491, 5))
            frmMain.DataSet_string.Tables(0).Rows(513).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(492, 0) / Parameter_array_GC2X_R2(492, 5))
            frmMain.DataSet_string.Tables(0).Rows(514).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(493, 0) / Parameter_array_GC2X_R2(493, 5))
            frmMain.DataSet_string.Tables(0).Rows(515).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(494, 0) / Parameter_array_GC2X_R2(494, 5))
            frmMain.DataSet_string.Tables(0).Rows(516).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(495, 0) / Parameter_array_GC2X_R2(495, 5))
            ' Rows 517 to 523 take the last seven array values, indices 496 to 502, unscaled.
            frmMain.DataSet_string.Tables(0).Rows(517).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(496, 0))
            ' These rows skip column 5, so any divisor stored there for indices 496 to 502 is
            ' ignored. Raw 12 is written as 12.
            frmMain.DataSet_string.Tables(0).Rows(518).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(497, 0))
            frmMain.DataSet_string.Tables(0).Rows(519).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(498, 0))
            frmMain.DataSet_string.Tables(0).Rows(520).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(499, 0))
            frmMain.DataSet_string.Tables(0).Rows(521).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(500, 0))
            frmMain.DataSet_string.Tables(0).Rows(522).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(501, 0))
            ' Row 523 with index 502 is the highest row and index this method writes. The table
            ' therefore needs at least 524 rows, and the array at least 503 entries in its first
            ' dimension and six in its second. Otherwise an exception part-way through sends
            ' control to the Catch.
            frmMain.DataSet_string.Tables(0).Rows(523).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R2(502, 0))

            ' Copy the Aux_Input_Strings to the SpCo_string
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = Aux_Inputs_Strings(0)
            ' The rows filled from Aux_Inputs_Strings are exactly those left free above, so none
            ' of them is overwritten by an array value. Adding or removing a setting above moves
            ' every later row. The free rows must then move with it.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = Aux_Inputs_Strings(1)
            ' Indices 1 to 8 go to rows 42 to 84, six apart. These are the free second rows of the
            ' first nine auxiliary blocks.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Aux_Inputs_Strings(8)
            ' Index 9 goes to row 91 rather than 90, because the extra list 65 row at 89 shifted
            ' the tenth block down by one.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Aux_Inputs_Strings(9)
            ' Indices 10, 11 and 12 go to rows 123, 159 and 191. These are the free rows of the
            ' blocks that follow lists 67, 68 and 76.
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Aux_Inputs_Strings(10)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Aux_Inputs_Strings(11)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Aux_Inputs_Strings(12)
            ' Indices 13, 14 and 15 go to rows 229, 263 and 297, the free rows in the auxiliary
            ' blocks of the second, third and fourth sensor groups.
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Aux_Inputs_Strings(13)
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Aux_Inputs_Strings(14)
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Aux_Inputs_Strings(15)
            ' Indices 16 to 19 go to the free rows just before each sensor block's twenty curve
            ' rows. Those rows are 206, 240, 274 and 308.
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Aux_Inputs_Strings(16)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Aux_Inputs_Strings(17)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Aux_Inputs_Strings(18)
            ' After this line all twenty free rows between 36 and 308 hold a name from
            ' Aux_Inputs_Strings indices 0 to 19: sixteen block rows and four sensor-group rows.
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Aux_Inputs_Strings(19)
            ' Row 0 was never touched by the array mapping, so this is its only source. It holds
            ' Aux_Inputs_Strings(20).
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(20)

            ' The grid is bound only after every row has been written. If anything above throws,
            ' the grid keeps whatever source it had before.
            SmartConfig.frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch e As Exception

            ' The caller learns of a failure only through this False; the exception itself is
            ' discarded. The table may already hold a mix of new and old values.
            PrepareDatatable_GC2X_R2 = False
            ' Exit Function skips the assignment of True after End Try, so False is the value the
            ' caller receives.
            Exit Function
        End Try

        ' This line is reached only when the whole Try block completes without an exception.
        PrepareDatatable_GC2X_R2 = True

    End Function


End Module
