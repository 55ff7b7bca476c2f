Partial Module M_GC1141__R1

    ''' <summary>
    ''' Fills column 3 of the first table in frmMain.DataSet_string from Parameter_array_1_9 and
    ''' Aux_Inputs_Strings, then binds that table to the grid on frmFinalise. Rows are addressed by
    ''' fixed index, so the table must already hold at least 296 rows (0 to 295) with at least four
    ''' columns. Parameter_array_1_9 needs first-dimension indexes up to 286 and second-dimension
    ''' indexes up to 5. Aux_Inputs_Strings needs indexes 0 to 8. Any exception, including an index
    ''' out of range, ends in a return of False.
    ''' </summary>
    Function PrepareDatatable_1_9() As Boolean
        ' Every write below, including the final grid binding, sits inside this Try. Nothing is
        ' rolled back on failure. Rows written before the failing line keep their new values,
        ' later rows keep whatever they held before, and the DataSource assignment at the end is
        ' never reached.
        Try
            ' The first table is renamed on every call. Anything that later looks the table up by
            ' name, or writes it out by name, sees this parameter-set name.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_9"
            ' Row 1 always receives the constant 1.0; it does not depend on the parameter array.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Convert.ToDouble(1)
            ' GetStringFromInteger turns the raw value into option text. The second argument
            ' chooses the option list, and the same list number is reused wherever rows share a
            ' choice set; 151 is the most common. Column 3 therefore receives both Double and
            ' String values. Its DataType must accept both, because option text written into a
            ' numeric column would throw and end the method with False.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_9(1, 0), 193)
            ' From row 2 to row 23, each row reads the parameter one index lower, so row 3 takes
            ' parameter 2. Rows 0 and 1 take no parameter, yet the first read is parameter 1, so
            ' this method never reads first-dimension index 0.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_1_9(2, 0), 151)
            ' Each option row passes only column 0 of its parameter entry to the lookup. No other
            ' column of that entry is read for these rows, including the column-5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_9(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_1_9(4, 0), 151)
            ' The scaled rows all follow this pattern. The raw value in column 0 is divided by the
            ' divisor stored in column 5 of the same parameter entry. With integral or Double
            ' elements, the VB "/" operator divides in floating point, so a raw value of 2305 with
            ' a divisor of 10 gives 230.5, not 230. For such elements, a divisor of 0 stores
            ' Infinity or NaN rather than reaching the Catch.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Convert.ToDouble(Parameter_array_1_9(5, 0) / Parameter_array_1_9(5, 5))
            ' Row 7 reads parameter 6 at the same one-index offset. It uses list 151 again, so
            ' rows 3, 4, 5 and 7 share one choice set, while row 6 between them is a scaled
            ' number.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_1_9(6, 0), 151)
            ' No other row in this method passes list 182.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_1_9(7, 0), 182)
            ' Row 9 is the second column-5 scaled row. With a raw 120 and a divisor of 10 stored
            ' in column 5 of entry 8, it stores 12.0.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = Convert.ToDouble(Parameter_array_1_9(8, 0) / Parameter_array_1_9(8, 5))
            ' Lists 184 and 198, used here and on the next row, are each passed by only one row in
            ' this method.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = GetStringFromInteger(Parameter_array_1_9(9, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_1_9(10, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_1_9(11, 0), 151)
            ' Row 13 must be written before the test that follows. That test reads the value back
            ' from the table, not from the parameter, so moving this line below it would compare
            ' against whatever row 13 held from an earlier call.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_1_9(12, 0), 200)

            ' The test compares the text just stored in row 13 with the literal "Weekly". Because
            ' Item returns Object, the comparison is late-bound. On a match, row 14 becomes option
            ' text from list 199. Any other text makes row 14 a plain number.
            If frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = "Weekly" Then
                ' Both branches use parameter 13; only its form changes. Row 14 therefore holds
                ' either text or a Double depending on parameter 12, so column 3 must accept both
                ' types here as well.
                frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_1_9(13, 0), 199)
            Else
                ' In this branch the raw value is stored as it is, with no column-5 divisor and no
                ' lookup, so a raw 3 becomes 3.0.
                frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Convert.ToDouble(Parameter_array_1_9(13, 0))
            End If

            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_1_9(14, 0)) / 100
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_1_9(15, 0)) / 100
            ' Rows 17 and 18 read parameters 16 and 17 with list 151. The row index is still one
            ' ahead of the parameter index.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_1_9(16, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_1_9(17, 0), 151)
            ' Row 19 repeats the pattern of row 13. It gets its text from list 200, and the next
            ' test reads that text back to decide how row 20 is shown, so this line must stay
            ' above the test.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_1_9(18, 0), 200)

            ' This applies the same rule as for row 14, one step later. Through the text now in
            ' row 19, parameter 18 decides whether parameter 19 appears in row 20 as option text
            ' from list 199 or as a raw Double.
            If frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_1_9(19, 0), 199)
            Else
                ' The value is stored unscaled, as in the row-14 Else branch, so a raw 7 is stored
                ' as 7.0.
                frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = Convert.ToDouble(Parameter_array_1_9(19, 0))
            End If

            ' These also use a fixed divisor of 100, matching rows 15 and 16 in the first block,
            ' so a raw 875 is shown as 8.75.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_1_9(20, 0)) / 100
            ' Row 22 reads parameter 21 and divides it by the constant 100. Column 5 of that entry
            ' is not read.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_1_9(21, 0)) / 100
            ' Row 23 ends the contiguous run that began at row 2 with a one-index offset. The next
            ' line jumps to row 61, where the offset is already 7 because five aux label rows lie
            ' in between.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_1_9(22, 0), 151)
            ' Assignments are not written in row order; rows 61 to 63, 91 to 97 and 125 to 129 are
            ' filled before rows 24 to 60. Apart from the two "Weekly" tests, each line writes its
            ' own row from its own parameter, so the order of the other lines can change. Row 61
            ' matches parameter 54, so here the row index is 7 ahead of the parameter index.
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_1_9(54, 0), 157)
            ' Row 62 reads parameter 55 and divides by that entry's own column 5. Each scaled row
            ' uses the divisor stored with its own parameter, not a shared one, so two
            ' neighbouring rows can be scaled differently.
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(Parameter_array_1_9(55, 0) / Parameter_array_1_9(55, 5))
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_1_9(56, 0), 151)
            ' Rows 91 to 97 read parameters 83 to 89, an offset of 8. That is one more than at
            ' rows 61 to 63, because the aux label row 86 lies between them and takes no
            ' parameter.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_1_9(83, 0), 151)
            ' Within rows 91 to 97, the even rows 92, 94 and 96 are scaled and the odd rows use
            ' list 151, alternating down the run.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_1_9(84, 0) / Parameter_array_1_9(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_1_9(85, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_1_9(86, 0) / Parameter_array_1_9(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_1_9(87, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_1_9(88, 0) / Parameter_array_1_9(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_1_9(89, 0), 151)
            ' Rows 125 to 129 read parameters 116 to 120, an offset of 9. The aux label row 120 is
            ' the extra gap that raises the offset from 8. They follow the same alternation as
            ' rows 91 to 97: option, scaled, option, scaled, option.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_1_9(116, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_1_9(117, 0) / Parameter_array_1_9(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array_1_9(118, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_1_9(119, 0) / Parameter_array_1_9(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_1_9(120, 0), 151)
            ' Rows 24 to 60 are laid out in blocks of six per input. Each block holds an option
            ' from list 7, an aux label row that is skipped here and filled at the end, options
            ' from lists 166, 157 and 55, and one scaled value. Blocks start at rows 24, 30, 36,
            ' 42 and 48. Row 54 (list 70) comes before the block at 55. Rows 84 to 90 and 118 to
            ' 124 repeat this block after a lone option from list 71 or 72. Parameter indexes run
            ' one to nine behind the row indexes because the aux label rows take no parameter.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_1_9(23, 0), 7)
            ' Row 25 is skipped, so parameter 24 lands in row 26 and the offset rises from 1 to 2
            ' inside the first block. For example, row 24 reads parameter 23 and row 26 reads
            ' parameter 24.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_1_9(24, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_1_9(25, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_1_9(26, 0), 55)
            ' Row 29 closes the first block with the column-5 scaled value of parameter 27.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Convert.ToDouble(Parameter_array_1_9(27, 0) / Parameter_array_1_9(27, 5))
            ' The second block starts here, at row 30 with parameter 28. Row 31 is its aux label
            ' slot, so from row 32 the offset is 3.
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_1_9(28, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_1_9(29, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_1_9(30, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_1_9(31, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = Convert.ToDouble(Parameter_array_1_9(32, 0) / Parameter_array_1_9(32, 5))
            ' In the third block, row 36 reads parameter 33, row 37 is skipped, and row 38 reads
            ' parameter 34 at offset 4.
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_1_9(33, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_1_9(34, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_1_9(35, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_1_9(36, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = Convert.ToDouble(Parameter_array_1_9(37, 0) / Parameter_array_1_9(37, 5))
            ' In the fourth block, row 42 reads parameter 38, row 43 is skipped, and row 44 reads
            ' parameter 39 at offset 5.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_1_9(38, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_1_9(39, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_1_9(40, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_1_9(41, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Convert.ToDouble(Parameter_array_1_9(42, 0) / Parameter_array_1_9(42, 5))
            ' In the fifth block, row 48 reads parameter 43, row 49 is skipped, and row 50 reads
            ' parameter 44 at offset 6.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_1_9(43, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_1_9(44, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_1_9(45, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_1_9(46, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(Parameter_array_1_9(47, 0) / Parameter_array_1_9(47, 5))
            ' Row 54 is a single option and the only row in this method that passes list 70. It
            ' reads parameter 48 at offset 6 and belongs to no block.
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_1_9(48, 0), 70)
            ' In the sixth block, row 55 reads parameter 49 and row 56 is skipped for
            ' Aux_Inputs_Strings(6). Rows 57 to 60 then read parameters 50 to 53 at offset 7, and
            ' rows 61 to 83 keep that offset.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_1_9(49, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_1_9(50, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_1_9(51, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_1_9(52, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Convert.ToDouble(Parameter_array_1_9(53, 0) / Parameter_array_1_9(53, 5))
            ' Row 84 reads parameter 77 at offset 7 with list 71. The block that starts at row 85
            ' skips row 86 for Aux_Inputs_Strings(7), so rows 87 to 90, and rows 91 to 117 after
            ' them, run at offset 8.
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(Parameter_array_1_9(77, 0), 71)
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_1_9(78, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_1_9(79, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = GetStringFromInteger(Parameter_array_1_9(80, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_1_9(81, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_1_9(82, 0) / Parameter_array_1_9(82, 5))
            ' Row 118 reads parameter 110 at offset 8 with list 72. Row 120 is skipped for
            ' Aux_Inputs_Strings(5), so from row 121 the offset is 9 and stays 9 down to row 295.
            ' Adding or removing a parameterless row anywhere above would shift every later
            ' pairing.
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(Parameter_array_1_9(110, 0), 72)
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = GetStringFromInteger(Parameter_array_1_9(111, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_1_9(112, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_1_9(113, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = GetStringFromInteger(Parameter_array_1_9(114, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_1_9(115, 0) / Parameter_array_1_9(115, 5))

            ' Rows 64 to 83 map to parameters 57 to 76, with the row index 7 ahead of the
            ' parameter index. Every one of them is a column-5 scaled value.
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_1_9(57, 0) / Parameter_array_1_9(57, 5))
            ' As an example for this run, row 65 reads parameter 58. With a raw 4500 and a divisor
            ' of 100 in column 5 of entry 58, it stores 45.0.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_1_9(58, 0) / Parameter_array_1_9(58, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_1_9(59, 0) / Parameter_array_1_9(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_1_9(60, 0) / Parameter_array_1_9(60, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_1_9(61, 0) / Parameter_array_1_9(61, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_1_9(62, 0) / Parameter_array_1_9(62, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_1_9(63, 0) / Parameter_array_1_9(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_1_9(64, 0) / Parameter_array_1_9(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_1_9(65, 0) / Parameter_array_1_9(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_1_9(66, 0) / Parameter_array_1_9(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_1_9(67, 0) / Parameter_array_1_9(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_1_9(68, 0) / Parameter_array_1_9(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_1_9(69, 0) / Parameter_array_1_9(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_1_9(70, 0) / Parameter_array_1_9(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_1_9(71, 0) / Parameter_array_1_9(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_1_9(72, 0) / Parameter_array_1_9(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_1_9(73, 0) / Parameter_array_1_9(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_1_9(74, 0) / Parameter_array_1_9(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_1_9(75, 0) / Parameter_array_1_9(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_1_9(76, 0) / Parameter_array_1_9(76, 5))

            '---------------------------------

            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_1_9(90, 0) / Parameter_array_1_9(90, 5))
            ' Together with row 98 on the line above, rows 99 to 117 read parameters 91 to 109 at
            ' offset 8. These twenty rows carry on from rows 91 to 97, and all of them are
            ' column-5 scaled values.
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_1_9(91, 0) / Parameter_array_1_9(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_1_9(92, 0) / Parameter_array_1_9(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_1_9(93, 0) / Parameter_array_1_9(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_1_9(94, 0) / Parameter_array_1_9(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_1_9(95, 0) / Parameter_array_1_9(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_1_9(96, 0) / Parameter_array_1_9(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_1_9(97, 0) / Parameter_array_1_9(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_1_9(98, 0) / Parameter_array_1_9(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_1_9(99, 0) / Parameter_array_1_9(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_1_9(100, 0) / Parameter_array_1_9(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_1_9(101, 0) / Parameter_array_1_9(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_1_9(102, 0) / Parameter_array_1_9(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_1_9(103, 0) / Parameter_array_1_9(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_1_9(104, 0) / Parameter_array_1_9(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_1_9(105, 0) / Parameter_array_1_9(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_1_9(106, 0) / Parameter_array_1_9(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_1_9(107, 0) / Parameter_array_1_9(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_1_9(108, 0) / Parameter_array_1_9(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_1_9(109, 0) / Parameter_array_1_9(109, 5))
            ' Rows 130 to 149 read parameters 121 to 140 at offset 9, picking up right after rows
            ' 125 to 129. All twenty are column-5 scaled values.
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_1_9(121, 0) / Parameter_array_1_9(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_1_9(122, 0) / Parameter_array_1_9(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_1_9(123, 0) / Parameter_array_1_9(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_1_9(124, 0) / Parameter_array_1_9(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_1_9(125, 0) / Parameter_array_1_9(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_1_9(126, 0) / Parameter_array_1_9(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_1_9(127, 0) / Parameter_array_1_9(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_1_9(128, 0) / Parameter_array_1_9(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_1_9(129, 0) / Parameter_array_1_9(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_1_9(130, 0) / Parameter_array_1_9(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_1_9(131, 0) / Parameter_array_1_9(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_1_9(132, 0) / Parameter_array_1_9(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_1_9(133, 0) / Parameter_array_1_9(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_1_9(134, 0) / Parameter_array_1_9(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_1_9(135, 0) / Parameter_array_1_9(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_1_9(136, 0) / Parameter_array_1_9(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_1_9(137, 0) / Parameter_array_1_9(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_1_9(138, 0) / Parameter_array_1_9(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_1_9(139, 0) / Parameter_array_1_9(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_1_9(140, 0) / Parameter_array_1_9(140, 5))

            ' Rows 150 to 161 alternate between list 93 and list 167 in six pairs. Each row takes
            ' the parameter whose index is 9 lower.
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = GetStringFromInteger(Parameter_array_1_9(141, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(Parameter_array_1_9(142, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = GetStringFromInteger(Parameter_array_1_9(143, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_1_9(144, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_1_9(145, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_1_9(146, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_1_9(147, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_1_9(148, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_1_9(149, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_1_9(150, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_1_9(151, 0), 93)
            ' Row 161 reads parameter 152 and closes the six pairs with list 167.
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_1_9(152, 0), 167)

            ' Rows 162 to 177 read parameters 153 to 168. All sixteen are column-5 scaled, and the
            ' run ends just before the option at row 178.
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_1_9(153, 0) / Parameter_array_1_9(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_1_9(154, 0) / Parameter_array_1_9(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_1_9(155, 0) / Parameter_array_1_9(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_1_9(156, 0) / Parameter_array_1_9(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_1_9(157, 0) / Parameter_array_1_9(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_1_9(158, 0) / Parameter_array_1_9(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_1_9(159, 0) / Parameter_array_1_9(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_1_9(160, 0) / Parameter_array_1_9(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_1_9(161, 0) / Parameter_array_1_9(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_1_9(162, 0) / Parameter_array_1_9(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_1_9(163, 0) / Parameter_array_1_9(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_1_9(164, 0) / Parameter_array_1_9(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_1_9(165, 0) / Parameter_array_1_9(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_1_9(166, 0) / Parameter_array_1_9(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_1_9(167, 0) / Parameter_array_1_9(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_1_9(168, 0) / Parameter_array_1_9(168, 5))
            ' List 168 here is the same list used by the option in each of the eight pairs at rows
            ' 186 to 200.
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(Parameter_array_1_9(169, 0), 168)
            ' This stores text rather than a number. The raw value has 1 added and is then
            ' doubled, so a raw 0 shows as "2" and a raw 3 shows as "8". It depends on column 0
            ' holding a numeric value.
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToString((Parameter_array_1_9(170, 0) + 1) * 2)
            ' This method passes list 194 only here and at row 218.
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(Parameter_array_1_9(171, 0), 194)

            ' Row 181 keeps its scaled value as a Double, while the next row turns its scaled
            ' value into text. Code that reads column 3 back therefore gets a Double for row 181
            ' and a String for row 182.
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_1_9(172, 0) / Parameter_array_1_9(172, 5))
            ' This row is stored as text rather than as a Double. The floating-point division
            ' still happens first, so a raw 505 with a divisor of 100 gives "5.05", formatted by
            ' the current culture.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToString(Parameter_array_1_9(173, 0) / Parameter_array_1_9(173, 5))
            ' Rows 183 to 185 are single options. Row 184 uses list 157 between two rows that use
            ' list 151.
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(Parameter_array_1_9(174, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(Parameter_array_1_9(175, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_1_9(176, 0), 151)

            ' Rows 186 to 201 form eight pairs: an option from list 168 followed by a column-5
            ' scaled value.
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_1_9(177, 0), 168)
            ' This is the second member of the first pair. Row 186 on the line above holds the
            ' list-168 text of parameter 177, and this row holds parameter 178 divided by its own
            ' column 5, so 300 divided by 10 gives 30.0.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_1_9(178, 0) / Parameter_array_1_9(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_1_9(179, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_1_9(180, 0) / Parameter_array_1_9(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_1_9(181, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(Parameter_array_1_9(182, 0) / Parameter_array_1_9(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_1_9(183, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(Parameter_array_1_9(184, 0) / Parameter_array_1_9(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_1_9(185, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_1_9(186, 0) / Parameter_array_1_9(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_1_9(187, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_1_9(188, 0) / Parameter_array_1_9(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_1_9(189, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_1_9(190, 0) / Parameter_array_1_9(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_1_9(191, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_1_9(192, 0) / Parameter_array_1_9(192, 5))
            ' Row 202 is scaled like row 201 before it but belongs to no pair; the pairs end at
            ' row 201.
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_1_9(193, 0) / Parameter_array_1_9(193, 5))

            ' Rows 204 and 205 read parameters 195 and 196, still at offset 9, even though they
            ' are written before row 203.
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_1_9(195, 0) / Parameter_array_1_9(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_1_9(196, 0) / Parameter_array_1_9(196, 5))
            ' Row 203 is written after rows 204 and 205. The lines are independent of one another,
            ' so this order has no effect on the result.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = GetStringFromInteger(Parameter_array_1_9(194, 0), 154)
            ' Rows 206 to 208 are a scaled value, an option from list 169 and another scaled
            ' value. No other row in this method passes list 169.
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_1_9(197, 0) / Parameter_array_1_9(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(Parameter_array_1_9(198, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_1_9(199, 0) / Parameter_array_1_9(199, 5))

            ' Rows 210 and 211 read parameters 201 and 202. Row 209, which reads parameter 200, is
            ' written after them.
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_1_9(201, 0) / Parameter_array_1_9(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_1_9(202, 0) / Parameter_array_1_9(202, 5))
            ' Row 209 is written after rows 210 and 211 for the same reason as row 203. Like row
            ' 203, it uses option list 154.
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(Parameter_array_1_9(200, 0), 154)

            ' Rows 212 to 214 read parameters 203 to 205: one list-157 option followed by two
            ' scaled values.
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = GetStringFromInteger(Parameter_array_1_9(203, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_1_9(204, 0) / Parameter_array_1_9(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_1_9(205, 0) / Parameter_array_1_9(205, 5))

            ' Rows 215 to 217 alternate: a list-151 option, a scaled value, then another list-151
            ' option.
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_1_9(206, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_1_9(207, 0) / Parameter_array_1_9(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_1_9(208, 0), 151)

            ' List 194 is used again here, as at row 180. Row 219 beside it uses list 151.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = GetStringFromInteger(Parameter_array_1_9(209, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = GetStringFromInteger(Parameter_array_1_9(210, 0), 151)

            ' Row 220 is the only row in this method that passes list 156. Rows 221 to 224 after
            ' it mix list-151 options with scaled values.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_1_9(211, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_1_9(212, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_1_9(213, 0) / Parameter_array_1_9(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_1_9(214, 0) / Parameter_array_1_9(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_1_9(215, 0), 151)

            ' Rows 225 to 228 read parameters 216 to 219, in the order scaled, scaled, list-151
            ' option, scaled.
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_1_9(216, 0) / Parameter_array_1_9(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_1_9(217, 0) / Parameter_array_1_9(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_1_9(218, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_1_9(219, 0) / Parameter_array_1_9(219, 5))

            ' Rows 229 and 230 are one scaled value and one list-151 option.
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_1_9(220, 0) / Parameter_array_1_9(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_1_9(221, 0), 151)

            ' Rows 231 and 232 are scaled. Row 233, on the next line, stores its parameter as text
            ' instead.
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_1_9(222, 0) / Parameter_array_1_9(222, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_1_9(223, 0) / Parameter_array_1_9(223, 5))
            ' Row 233 receives the raw parameter as text, with no scaling or lookup.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToString(Parameter_array_1_9(224, 0))

            ' Rows 234 to 238 read parameters 225 to 229. The only scaled value among them is row
            ' 235, and the other rows are list-151 options.
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_1_9(225, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_1_9(226, 0) / Parameter_array_1_9(226, 5))
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_1_9(227, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(Parameter_array_1_9(228, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_1_9(229, 0), 151)

            ' Rows 239 to 241 are scaled values from parameters 230 to 232.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_1_9(230, 0) / Parameter_array_1_9(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_1_9(231, 0) / Parameter_array_1_9(231, 5))

            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_1_9(232, 0) / Parameter_array_1_9(232, 5))
            ' Row 242 reads parameter 233 with list 151.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_1_9(233, 0), 151)

            ' Rows 243 to 245 place the only list-175 option in this method between two scaled
            ' values.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_1_9(234, 0) / Parameter_array_1_9(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_1_9(235, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_1_9(236, 0) / Parameter_array_1_9(236, 5))

            ' Rows 246 to 248 are a list-151 option followed by two scaled values.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_1_9(237, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_1_9(238, 0) / Parameter_array_1_9(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_1_9(239, 0) / Parameter_array_1_9(239, 5))

            ' Rows 249 to 251 are all column-5 scaled.
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_1_9(240, 0) / Parameter_array_1_9(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_1_9(241, 0) / Parameter_array_1_9(241, 5))

            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_1_9(242, 0) / Parameter_array_1_9(242, 5))
            ' Rows 252 and 255 both use list 157, and each sits between scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(Parameter_array_1_9(243, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_1_9(244, 0) / Parameter_array_1_9(244, 5))

            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(Parameter_array_1_9(245, 0) / Parameter_array_1_9(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(Parameter_array_1_9(246, 0), 157)

            ' Rows 256 and 257 read parameters 247 and 248, and both are scaled.
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_1_9(247, 0) / Parameter_array_1_9(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(Parameter_array_1_9(248, 0) / Parameter_array_1_9(248, 5))

            ' No other row in this method passes list 153. Row 259 after it is scaled.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_1_9(249, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_1_9(250, 0) / Parameter_array_1_9(250, 5))

            ' Rows 260 and 261 are scaled values from parameters 251 and 252.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_1_9(251, 0) / Parameter_array_1_9(251, 5))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_1_9(252, 0) / Parameter_array_1_9(252, 5))

            ' Row 262 is a list-151 option and row 263 is a scaled value.
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_1_9(253, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_1_9(254, 0) / Parameter_array_1_9(254, 5))

            ' List 155 appears only here. Rows 265 to 268 that follow are column-5 scaled.
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_1_9(255, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_1_9(256, 0) / Parameter_array_1_9(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_1_9(257, 0) / Parameter_array_1_9(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_1_9(258, 0) / Parameter_array_1_9(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_1_9(259, 0) / Parameter_array_1_9(259, 5))

            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = GetStringFromInteger(Parameter_array_1_9(260, 0), 201)
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_1_9(261, 0))
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(Parameter_array_1_9(262, 0), 171)
            ' Rows 272 to 276 read parameters 263 to 267, and all of them are stored unscaled.
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_1_9(263, 0))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_1_9(264, 0))
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_1_9(265, 0))
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_1_9(266, 0))
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_1_9(267, 0))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = GetStringFromInteger(Parameter_array_1_9(268, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_1_9(269, 0))
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_1_9(270, 0))
            ' Scaling resumes at row 280. Rows 280 to 286 divide by column 5 again.
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_1_9(271, 0) / Parameter_array_1_9(271, 5))
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_1_9(272, 0) / Parameter_array_1_9(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_1_9(273, 0) / Parameter_array_1_9(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_1_9(274, 0) / Parameter_array_1_9(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_1_9(275, 0) / Parameter_array_1_9(275, 5))

            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_1_9(276, 0) / Parameter_array_1_9(276, 5))
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_1_9(277, 0) / Parameter_array_1_9(277, 5))
            ' This row is unscaled, unlike the rows on either side of it.
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_1_9(278, 0))

            ' After the unscaled row 287, rows 288 to 292 read parameters 279 to 283 and are
            ' column-5 scaled.
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_1_9(279, 0) / Parameter_array_1_9(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_1_9(280, 0) / Parameter_array_1_9(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_1_9(281, 0) / Parameter_array_1_9(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_1_9(282, 0) / Parameter_array_1_9(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_1_9(283, 0) / Parameter_array_1_9(283, 5))

            ' Rows 293 and 294 are the last scaled rows. Row 295, written next, is unscaled.
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_1_9(284, 0) / Parameter_array_1_9(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_1_9(285, 0) / Parameter_array_1_9(285, 5))
            ' This is the last parameter written: row 295 takes parameter 286 unscaled. The
            ' parameter array must reach index 286 for the method to complete.
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_1_9(286, 0))


            ''''''''''''''''''''auxinputs
            'Cell 25
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Aux_Inputs_Strings(0)
            'Cell 31
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Aux_Inputs_Strings(1)
            'Cell 37
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Aux_Inputs_Strings(2)
            'Cell 43
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = Aux_Inputs_Strings(3)
            'Cell 49
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Aux_Inputs_Strings(4)
            'Cell 120
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Aux_Inputs_Strings(5)
            'Cell 56
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Aux_Inputs_Strings(6)
            'Cell 86
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Aux_Inputs_Strings(7)
            'Cell 0
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(8)

            ' The table is bound only after every row has been written, so the grid never shows a
            ' half-filled table from this call. DataSource holds the table itself, so later edits
            ' to frmMain.DataSet_string.Tables(0) also appear in this grid.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The caught exception is discarded. No message or detail leaves this method, so a
            ' caller sees only False and cannot tell which row or index failed. At that point the
            ' table may hold a mix of new and old values.
            Return False
        End Try
        ' This line is reached only when the whole Try body ran to its end, including the grid
        ' binding.
        Return True
    End Function


End Module
