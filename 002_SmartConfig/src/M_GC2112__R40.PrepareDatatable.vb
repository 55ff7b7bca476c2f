' Copies each configuration parameter in ParameterArray_GC2112_R40 into column 3 of the first
' table of frmMain.DataSet_string, then shows that table in frmFinalise's grid. Each parameter's
' raw value sits in column 0 of its array row. Numeric parameters are either divided by the factor
' in column 5 of the same array row or reduced by a fixed amount. Coded parameters are turned into
' text by GetStringFromInteger. Table rows with no array entry are filled from Aux_Inputs_Strings,
' and each of these rows shifts the mapping between table rows and array rows further down the
' table. The array and the aux strings must be filled, and the table must already hold its rows,
' before the call.
Partial Module M_GC2112__R40

    ''' <summary>
    ''' Returns True once every cell is written and the grid is bound, and False if any step throws;
    ''' there is no partial-success result. Assignments made before a failure are not undone. A
    ''' False return can therefore leave some rows updated while others keep earlier values, and the
    ''' grid is not rebound.
    ''' </summary>
    Public Function PrepareDatatable_GC2112_R40() As Boolean
        ' One Try wraps every write, so a single failing cell stops every write after it. A cell
        ' can fail through a row index at or beyond the table's row count, a missing array entry,
        ' or a conversion that throws.
        Try
            ' Row 0 takes a fixed Double 1.0 and reads no array entry. No statement in this method
            ' reads array row 0, so the parameter rows begin at array row 1.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Convert.ToDouble(1)
            ' This sets the mapping rule for the rest of the method: table row equals array row
            ' plus the number of Aux_Inputs_Strings rows above it. Only row 1 lies above here, so
            ' row 2 reads array row 1. By row 406 there are eighteen such rows, and it reads array
            ' row 388.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(1, 0), 193)
            ' Coded rows pass only the raw column-0 value plus a per-row second argument to
            ' GetStringFromInteger; the column-5 factor plays no part. Rows that share a second
            ' argument, such as 151 here and at many later rows, make the same call shape.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(2, 0), 151)
            ' Scaled rows divide column 0 by column 5 of the same array row. For example, a raw
            ' 2350 with a factor of 100 stores 23.5. With integral or floating-point elements,
            ' VB's / already yields a Double, so a zero factor gives infinity or NaN rather than
            ' an exception.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(3, 0) / ParameterArray_GC2112_R40(3, 5))
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(4, 0), 151)
            ' Rows 5 to 9 use the second arguments 151, 182, 184 and 198. Apart from 151, each of
            ' these appears nowhere else in the method.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(5, 0), 182)
            ' Row 7 reads array row 6 at the starting offset of 1. No aux row lies between rows 2
            ' and 17, so each row in that stretch reads the array row one below its own index.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(6, 0) / ParameterArray_GC2112_R40(6, 5))
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(7, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(8, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(9, 0), 151)
            ' Rows 11, 12 and 13 look identical in form, but each divides by its own column-5
            ' factor. Neighbouring scaled rows can therefore use different factors.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(10, 0) / ParameterArray_GC2112_R40(10, 5))
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(11, 0) / ParameterArray_GC2112_R40(11, 5))
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(12, 0) / ParameterArray_GC2112_R40(12, 5))
            ' Row 14 reads array row 13. Both its value and its factor come from the same array
            ' row, never from a neighbour.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(13, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(14, 0) / ParameterArray_GC2112_R40(14, 5))
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(15, 0) / ParameterArray_GC2112_R40(15, 5))
            ' Row 17 reads array row 16 with second argument 151. It is the last row of the
            ' opening stretch that holds the offset at 1.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(16, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(17, 0) / ParameterArray_GC2112_R40(17, 5))
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(NumberOfAuxiliaryStings, 0) / ParameterArray_GC2112_R40(NumberOfAuxiliaryStings, 5))
            ' The first six-row block starts here. Row 20 is coded with 31, and row 21 is left for
            ' Aux_Inputs_Strings(0), written near the end. Rows 22 to 24 are coded with 166, 159
            ' and 55, and row 25 is scaled. Each block uses five array rows for six table rows.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(19, 0), 31)
            ' Because row 21 is skipped, the offset grows from 1 to 2 here: row 22 reads array row
            ' 20, while row 20 read array row 19.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(20, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(21, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(22, 0), 55)
            ' Row 25 closes the first block by reading array row 23 at offset 2. The scaled row
            ' always comes last in a block and the coded row with 31 always first.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(23, 0) / ParameterArray_GC2112_R40(23, 5))
            ' The second block starts at row 26 and repeats the first exactly, still at offset 2
            ' for its first row.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(24, 0), 31)
            ' Aux row 27 is skipped, so row 28 reads array row 25 at offset 3. The block pattern
            ' keeps one aux row per block, which adds one to the offset each time.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(25, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(26, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(27, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(28, 0) / ParameterArray_GC2112_R40(28, 5))
            ' The third block covers rows 32 to 37 with aux row 33. Row 34 reads array row 30 at
            ' offset 4.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(29, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(30, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(31, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(32, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(33, 0) / ParameterArray_GC2112_R40(33, 5))
            ' In the fourth block, aux row 39 (Aux_Inputs_Strings(3)) sits between rows 38 and 40.
            ' Array rows 34 and 35 therefore land two table rows apart.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(34, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(35, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(36, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(37, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(38, 0) / ParameterArray_GC2112_R40(38, 5))
            ' In the fifth block, rows 44 to 49 start at offset 5. After aux row 45 the offset
            ' becomes 6, so row 46 reads array row 40.
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(39, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(40, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(41, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(42, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(43, 0) / ParameterArray_GC2112_R40(43, 5))
            ' In the sixth block, row 52 reads array row 45 at offset 7, following aux row 51.
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(44, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(45, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(46, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(47, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(48, 0) / ParameterArray_GC2112_R40(48, 5))
            ' In the seventh block, rows 56 to 61 go with aux row 57. Row 58 reads array row 50 at
            ' offset 8.
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(49, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(50, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(51, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(52, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(53, 0) / ParameterArray_GC2112_R40(53, 5))
            ' In the eighth block, rows 62 to 67 go with aux row 63. Row 64 reads array row 55 at
            ' offset 9.
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(54, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(55, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(56, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(57, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(58, 0) / ParameterArray_GC2112_R40(58, 5))
            ' In the ninth block, rows 68 to 73 go with aux row 69. Row 73 reads array row 63 at
            ' offset 10, which carries over to rows 74 and 75 because no aux row sits between
            ' them.
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(59, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(60, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(61, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(62, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(63, 0) / ParameterArray_GC2112_R40(63, 5))
            ' Row 74 is a lone coded row with second argument 65, placed before the tenth block.
            ' That block therefore starts at 75, and its aux row is 76 rather than 75. This breaks
            ' the six-row spacing that the aux rows 21 to 69 kept.
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(64, 0), 65)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(65, 0), 31)
            ' After aux row 76 (Aux_Inputs_Strings(9)) the offset is 11, so row 77 reads array row
            ' 66. This offset holds until row 107.
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(66, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(67, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(68, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(69, 0) / ParameterArray_GC2112_R40(69, 5))
            ' Rows 81 to 85 alternate coded and scaled entries, ending with second argument 153.
            ' The table rows 86 to 105 that follow are written in the later pass, not here.
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(70, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(71, 0) / ParameterArray_GC2112_R40(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(72, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(73, 0) / ParameterArray_GC2112_R40(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(74, 0), 153)
            ' The table jumps from row 85 to 106, and the array from row 74 to 95; the gap is
            ' filled by the later pass. Row 106 has second argument 67 and heads another six-row
            ' block at 107, whose aux row is 108.
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(95, 0), 67)
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(96, 0), 31)
            ' Row 109 follows aux row 108, so the offset rises to 12 and row 109 reads array row
            ' 97.
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(97, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(98, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(99, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(100, 0) / ParameterArray_GC2112_R40(100, 5))
            ' Rows 112 to 121 mix scaled rows with coded rows using 151. Then the table jumps to
            ' row 142, leaving rows 122 to 141 for the later pass.
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(101, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(102, 0) / ParameterArray_GC2112_R40(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(103, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(104, 0) / ParameterArray_GC2112_R40(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(105, 0) / ParameterArray_GC2112_R40(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(106, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(107, 0) / ParameterArray_GC2112_R40(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(108, 0) / ParameterArray_GC2112_R40(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(109, 0), 151)
            ' Row 142, with second argument 68, heads the block at rows 143 to 148. The block's
            ' aux row 144 lifts the offset to 13, so row 145 reads array row 132.
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(130, 0), 68)
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(131, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(132, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(133, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(134, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(135, 0) / ParameterArray_GC2112_R40(135, 5))
            ' Rows 149 to 151 take second argument 153, a scaled value and second argument 151.
            ' The table then jumps to row 172, leaving rows 152 to 171 for the alternating pairs
            ' written later.
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(136, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(137, 0) / ParameterArray_GC2112_R40(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(138, 0), 151)
            ' Row 172, with second argument 75, heads the block at rows 173 to 178, whose aux row
            ' 174 brings the offset to 14.
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(159, 0), 75)
            GetStringFromInteger(ParameterArray_GC2112_R40(159, 0), 75)
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(160, 0), 31)
            ' Row 175 reads array row 161 at offset 14. The block then ends with five scaled rows,
            ' 178 to 182, instead of the usual single one.
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(161, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(162, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(163, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(164, 0) / ParameterArray_GC2112_R40(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(165, 0) / ParameterArray_GC2112_R40(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(166, 0) / ParameterArray_GC2112_R40(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(167, 0) / ParameterArray_GC2112_R40(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(168, 0) / ParameterArray_GC2112_R40(168, 5))
            ' Row 183 is coded with 151. The table then skips to row 204, leaving rows 184 to 203
            ' for the later pass.
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(169, 0), 151)
            ' Row 204, with second argument 63, heads the block at rows 205 to 210, whose aux row
            ' 206 brings the offset to 15.
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(190, 0), 63)
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(191, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(192, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(193, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(194, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(195, 0) / ParameterArray_GC2112_R40(195, 5))
            ' Rows 211 and 213 use second arguments 154 and 203 around a scaled row 212. Row 214
            ' reads array row 199. Aux row 215 then lifts the offset to 16 before row 216.
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(196, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(197, 0) / ParameterArray_GC2112_R40(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(198, 0), 203)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(199, 0), 151)
            ' Row 236, with second argument 64, heads the block at rows 237 to 242 with aux row
            ' 238. From row 239 onward the offset is 17, so row 239 reads array row 222.
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(220, 0), 64)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(221, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(222, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(223, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(224, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(225, 0) / ParameterArray_GC2112_R40(225, 5))
            ' Rows 243 to 247 alternate coded and scaled entries, ending with second argument 161.
            ' The table then skips to row 268.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(226, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(227, 0) / ParameterArray_GC2112_R40(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(228, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(229, 0) / ParameterArray_GC2112_R40(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(230, 0), 161)
            ' Row 268, with second argument 74, heads the last block, rows 269 to 274, with aux
            ' row 270. After that row the offset stays at 18 to the end of the table.
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(251, 0), 74)
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(252, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(253, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(254, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(255, 0), 55)
            ' Row 274 reads array row 256. It is the last row of the first pass before the method
            ' returns to fill the gaps it left.
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(256, 0) / ParameterArray_GC2112_R40(256, 5))

            ' The second pass fills the gaps left by the first. Rows 86 to 105 take the
            ' consecutive array rows 75 to 94 at a constant offset of 11, since no aux row falls
            ' inside that range.
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(75, 0) / ParameterArray_GC2112_R40(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(76, 0) / ParameterArray_GC2112_R40(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(77, 0) / ParameterArray_GC2112_R40(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(78, 0) / ParameterArray_GC2112_R40(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(79, 0) / ParameterArray_GC2112_R40(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(80, 0) / ParameterArray_GC2112_R40(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(81, 0) / ParameterArray_GC2112_R40(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(82, 0) / ParameterArray_GC2112_R40(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(83, 0) / ParameterArray_GC2112_R40(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(84, 0) / ParameterArray_GC2112_R40(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(85, 0) / ParameterArray_GC2112_R40(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(86, 0) / ParameterArray_GC2112_R40(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(87, 0) / ParameterArray_GC2112_R40(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(88, 0) / ParameterArray_GC2112_R40(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(89, 0) / ParameterArray_GC2112_R40(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(90, 0) / ParameterArray_GC2112_R40(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(91, 0) / ParameterArray_GC2112_R40(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(92, 0) / ParameterArray_GC2112_R40(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(93, 0) / ParameterArray_GC2112_R40(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(94, 0) / ParameterArray_GC2112_R40(94, 5))
            ' Rows 122 to 141 take array rows 110 to 129 at offset 12. The count rose by one for
            ' aux row 108, so nothing here reads the same array row as the first pass.
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(110, 0) / ParameterArray_GC2112_R40(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(111, 0) / ParameterArray_GC2112_R40(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(112, 0) / ParameterArray_GC2112_R40(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(113, 0) / ParameterArray_GC2112_R40(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(114, 0) / ParameterArray_GC2112_R40(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(115, 0) / ParameterArray_GC2112_R40(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(116, 0) / ParameterArray_GC2112_R40(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(117, 0) / ParameterArray_GC2112_R40(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(118, 0) / ParameterArray_GC2112_R40(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(119, 0) / ParameterArray_GC2112_R40(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(120, 0) / ParameterArray_GC2112_R40(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(121, 0) / ParameterArray_GC2112_R40(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(122, 0) / ParameterArray_GC2112_R40(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(123, 0) / ParameterArray_GC2112_R40(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(124, 0) / ParameterArray_GC2112_R40(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(125, 0) / ParameterArray_GC2112_R40(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(126, 0) / ParameterArray_GC2112_R40(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(127, 0) / ParameterArray_GC2112_R40(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(128, 0) / ParameterArray_GC2112_R40(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(129, 0) / ParameterArray_GC2112_R40(129, 5))
            ' Rows 152 to 171 alternate between two forms. Even rows are scaled by column 5; odd
            ' rows take column 0 minus 273 and ignore column 5. A raw 298 in an odd row stores 25,
            ' and a raw 0 stores -273.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(139, 0) / ParameterArray_GC2112_R40(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(140, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(141, 0) / ParameterArray_GC2112_R40(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(142, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(143, 0) / ParameterArray_GC2112_R40(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(144, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(145, 0) / ParameterArray_GC2112_R40(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(146, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(147, 0) / ParameterArray_GC2112_R40(147, 5))
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(148, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(149, 0) / ParameterArray_GC2112_R40(149, 5))
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(150, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(151, 0) / ParameterArray_GC2112_R40(151, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(152, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(153, 0) / ParameterArray_GC2112_R40(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(154, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(155, 0) / ParameterArray_GC2112_R40(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(156, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(157, 0) / ParameterArray_GC2112_R40(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(158, 0) - 273)
            ' Rows 184 to 203 repeat the same alternation with array rows 170 to 189 at offset 14.
            ' The odd table rows are again the ones with 273 subtracted.
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(170, 0) / ParameterArray_GC2112_R40(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(171, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(172, 0) / ParameterArray_GC2112_R40(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(173, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(174, 0) / ParameterArray_GC2112_R40(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(175, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(176, 0) / ParameterArray_GC2112_R40(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(177, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(178, 0) / ParameterArray_GC2112_R40(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(179, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(180, 0) / ParameterArray_GC2112_R40(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(181, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(182, 0) / ParameterArray_GC2112_R40(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(183, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(184, 0) / ParameterArray_GC2112_R40(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(185, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(186, 0) / ParameterArray_GC2112_R40(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(187, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(188, 0) / ParameterArray_GC2112_R40(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(189, 0) - 273)
            ' Rows 216 to 235 take array rows 200 to 219 as scaled values. The offset is 16
            ' because aux rows 206 and 215 both lie above.
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(200, 0) / ParameterArray_GC2112_R40(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(201, 0) / ParameterArray_GC2112_R40(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(202, 0) / ParameterArray_GC2112_R40(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(203, 0) / ParameterArray_GC2112_R40(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(204, 0) / ParameterArray_GC2112_R40(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(205, 0) / ParameterArray_GC2112_R40(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(206, 0) / ParameterArray_GC2112_R40(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(207, 0) / ParameterArray_GC2112_R40(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(208, 0) / ParameterArray_GC2112_R40(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(209, 0) / ParameterArray_GC2112_R40(209, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(210, 0) / ParameterArray_GC2112_R40(210, 5))
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(211, 0) / ParameterArray_GC2112_R40(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(212, 0) / ParameterArray_GC2112_R40(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(213, 0) / ParameterArray_GC2112_R40(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(214, 0) / ParameterArray_GC2112_R40(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(215, 0) / ParameterArray_GC2112_R40(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(216, 0) / ParameterArray_GC2112_R40(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(217, 0) / ParameterArray_GC2112_R40(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(218, 0) / ParameterArray_GC2112_R40(218, 5))
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(219, 0) / ParameterArray_GC2112_R40(219, 5))
            ' Rows 248 to 267 take array rows 231 to 250 as scaled values at offset 17. This fills
            ' the gap between the block ending at row 247 and the block headed by row 268.
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(231, 0) / ParameterArray_GC2112_R40(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(232, 0) / ParameterArray_GC2112_R40(232, 5))
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(233, 0) / ParameterArray_GC2112_R40(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(234, 0) / ParameterArray_GC2112_R40(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(235, 0) / ParameterArray_GC2112_R40(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(236, 0) / ParameterArray_GC2112_R40(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(237, 0) / ParameterArray_GC2112_R40(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(238, 0) / ParameterArray_GC2112_R40(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(239, 0) / ParameterArray_GC2112_R40(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(240, 0) / ParameterArray_GC2112_R40(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(241, 0) / ParameterArray_GC2112_R40(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(242, 0) / ParameterArray_GC2112_R40(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(243, 0) / ParameterArray_GC2112_R40(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(244, 0) / ParameterArray_GC2112_R40(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(245, 0) / ParameterArray_GC2112_R40(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(246, 0) / ParameterArray_GC2112_R40(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(247, 0) / ParameterArray_GC2112_R40(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(248, 0) / ParameterArray_GC2112_R40(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(249, 0) / ParameterArray_GC2112_R40(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(250, 0) / ParameterArray_GC2112_R40(250, 5))
            ' Rows 275 to 288 alternate second arguments: odd rows use 127 and even rows use 167.
            ' These seven pairs come from array rows 257 to 270.
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(257, 0), 127)
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(258, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(259, 0), 127)
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(260, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(261, 0), 127)
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(262, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(263, 0), 127)
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(264, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(265, 0), 127)
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(266, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(267, 0), 127)
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(268, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(269, 0), 127)
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(270, 0), 167)
            ' Rows 289 to 306 are eighteen scaled rows from array rows 271 to 288. Each divides by
            ' its own column-5 entry.
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(271, 0) / ParameterArray_GC2112_R40(271, 5))
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(272, 0) / ParameterArray_GC2112_R40(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(273, 0) / ParameterArray_GC2112_R40(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(274, 0) / ParameterArray_GC2112_R40(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(275, 0) / ParameterArray_GC2112_R40(275, 5))
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(276, 0) / ParameterArray_GC2112_R40(276, 5))
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(277, 0) / ParameterArray_GC2112_R40(277, 5))
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(278, 0) / ParameterArray_GC2112_R40(278, 5))
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(279, 0) / ParameterArray_GC2112_R40(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(280, 0) / ParameterArray_GC2112_R40(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(281, 0) / ParameterArray_GC2112_R40(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(282, 0) / ParameterArray_GC2112_R40(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(283, 0) / ParameterArray_GC2112_R40(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(284, 0) / ParameterArray_GC2112_R40(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(285, 0) / ParameterArray_GC2112_R40(285, 5))
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(286, 0) / ParameterArray_GC2112_R40(286, 5))
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(287, 0) / ParameterArray_GC2112_R40(287, 5))
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(288, 0) / ParameterArray_GC2112_R40(288, 5))
            ' Rows 307 to 309 are coded rows with the second arguments 168, 172 and 194.
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(289, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(290, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(291, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(292, 0) / ParameterArray_GC2112_R40(292, 5))
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToString(ParameterArray_GC2112_R40(293, 0) / ParameterArray_GC2112_R40(293, 5))
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(294, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(295, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(296, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(297, 0), 151)
            ' Rows 316 to 331 alternate a coded row using 168 with a scaled row. These eight pairs
            ' come from array rows 298 to 313.
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(298, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(299, 0) / ParameterArray_GC2112_R40(299, 5))
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(300, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(301, 0) / ParameterArray_GC2112_R40(301, 5))
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(302, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(303, 0) / ParameterArray_GC2112_R40(303, 5))
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(304, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(305, 0) / ParameterArray_GC2112_R40(305, 5))
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(306, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(307, 0) / ParameterArray_GC2112_R40(307, 5))
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(308, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(309, 0) / ParameterArray_GC2112_R40(309, 5))
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(310, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(311, 0) / ParameterArray_GC2112_R40(311, 5))
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(312, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(313, 0) / ParameterArray_GC2112_R40(313, 5))
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(314, 0) / ParameterArray_GC2112_R40(314, 5))
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(315, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(316, 0) / ParameterArray_GC2112_R40(316, 5))
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(317, 0) / ParameterArray_GC2112_R40(317, 5))
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(318, 0) / ParameterArray_GC2112_R40(318, 5))
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(319, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(320, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(321, 0) / ParameterArray_GC2112_R40(321, 5))
            ' Rows 341 and 340 are written in reverse order, as are rows 343 and 342. Each
            ' assignment targets its own cell, so the order only matters if the first of a pair
            ' throws and stops the second.
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(323, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(322, 0) / ParameterArray_GC2112_R40(322, 5))
            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(325, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(324, 0) / ParameterArray_GC2112_R40(324, 5))
            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(326, 0) / ParameterArray_GC2112_R40(326, 5))
            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(327, 0) / ParameterArray_GC2112_R40(327, 5))
            ' Rows 346 and 349 use second argument 154, each followed by two scaled rows. This is
            ' the same three-row shape as rows 333 to 336.
            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(328, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(347).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(329, 0) / ParameterArray_GC2112_R40(329, 5))
            frmMain.DataSet_string.Tables(0).Rows(348).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(330, 0) / ParameterArray_GC2112_R40(330, 5))
            frmMain.DataSet_string.Tables(0).Rows(349).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(331, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(350).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(332, 0) / ParameterArray_GC2112_R40(332, 5))
            frmMain.DataSet_string.Tables(0).Rows(351).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(333, 0) / ParameterArray_GC2112_R40(333, 5))
            frmMain.DataSet_string.Tables(0).Rows(352).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(334, 0) / ParameterArray_GC2112_R40(334, 5))
            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(335, 0), 151)
            ' Rows 353 to 358 are a run of coded rows, mostly using 151, with 194 at row 354 and
            ' 156 at row 356.
            frmMain.DataSet_string.Tables(0).Rows(354).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(336, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(355).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(337, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(356).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(338, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(357).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(339, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(358).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(340, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(359).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(341, 0) / ParameterArray_GC2112_R40(341, 5))
            frmMain.DataSet_string.Tables(0).Rows(360).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(342, 0) / ParameterArray_GC2112_R40(342, 5))
            frmMain.DataSet_string.Tables(0).Rows(361).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(343, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(362).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(344, 0) / ParameterArray_GC2112_R40(344, 5))
            frmMain.DataSet_string.Tables(0).Rows(363).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(345, 0) / ParameterArray_GC2112_R40(345, 5))
            frmMain.DataSet_string.Tables(0).Rows(364).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(346, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(365).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(347, 0) / ParameterArray_GC2112_R40(347, 5))
            frmMain.DataSet_string.Tables(0).Rows(366).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(348, 0) / ParameterArray_GC2112_R40(348, 5))
            frmMain.DataSet_string.Tables(0).Rows(367).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(349, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(368).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(350, 0) / ParameterArray_GC2112_R40(350, 5))
            frmMain.DataSet_string.Tables(0).Rows(369).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(351, 0) / ParameterArray_GC2112_R40(351, 5))
            ' Row 370 stores the raw column-0 value as text, with no factor and no second-argument
            ' conversion applied.
            frmMain.DataSet_string.Tables(0).Rows(370).Item(3) = Convert.ToString(ParameterArray_GC2112_R40(352, 0))
            frmMain.DataSet_string.Tables(0).Rows(371).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(353, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(372).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(354, 0) / ParameterArray_GC2112_R40(354, 5))
            frmMain.DataSet_string.Tables(0).Rows(373).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(355, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(374).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(356, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(375).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(357, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(376).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(358, 0) / ParameterArray_GC2112_R40(358, 5))
            frmMain.DataSet_string.Tables(0).Rows(377).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(359, 0) / ParameterArray_GC2112_R40(359, 5))
            frmMain.DataSet_string.Tables(0).Rows(378).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(360, 0) / ParameterArray_GC2112_R40(360, 5))
            frmMain.DataSet_string.Tables(0).Rows(379).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(361, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(380).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(362, 0) / ParameterArray_GC2112_R40(362, 5))
            ' Row 381 is coded with second argument 175, which appears nowhere else in the method.
            frmMain.DataSet_string.Tables(0).Rows(381).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(363, 0), 175)

            ' Rows 382 to 406 continue at offset 18. Row 406 reads array row 388, the highest this
            ' method uses. The array must therefore reach index 388 in its first dimension and
            ' index 5 in its second, and the table must hold at least 407 rows.
            frmMain.DataSet_string.Tables(0).Rows(382).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(364, 0) / ParameterArray_GC2112_R40(364, 5))
            frmMain.DataSet_string.Tables(0).Rows(383).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(365, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(384).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(366, 0) / ParameterArray_GC2112_R40(366, 5))
            frmMain.DataSet_string.Tables(0).Rows(385).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(367, 0) / ParameterArray_GC2112_R40(367, 5))
            frmMain.DataSet_string.Tables(0).Rows(386).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(368, 0) / ParameterArray_GC2112_R40(368, 5))
            frmMain.DataSet_string.Tables(0).Rows(387).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(369, 0) / ParameterArray_GC2112_R40(369, 5))
            frmMain.DataSet_string.Tables(0).Rows(388).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(370, 0) / ParameterArray_GC2112_R40(370, 5))
            ' Rows 387 to 395 repeat a pair of scaled rows followed by a coded row using 159,
            ' three times.
            frmMain.DataSet_string.Tables(0).Rows(389).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(371, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(390).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(372, 0) / ParameterArray_GC2112_R40(372, 5))
            frmMain.DataSet_string.Tables(0).Rows(391).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(373, 0) / ParameterArray_GC2112_R40(373, 5))
            frmMain.DataSet_string.Tables(0).Rows(392).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(374, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(393).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(375, 0) / ParameterArray_GC2112_R40(375, 5))
            frmMain.DataSet_string.Tables(0).Rows(394).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(376, 0) / ParameterArray_GC2112_R40(376, 5))
            frmMain.DataSet_string.Tables(0).Rows(395).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(377, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(396).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(378, 0) / ParameterArray_GC2112_R40(378, 5))
            frmMain.DataSet_string.Tables(0).Rows(397).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(379, 0) / ParameterArray_GC2112_R40(379, 5))
            frmMain.DataSet_string.Tables(0).Rows(398).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(380, 0) / ParameterArray_GC2112_R40(380, 5))
            frmMain.DataSet_string.Tables(0).Rows(399).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(381, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(400).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(382, 0) / ParameterArray_GC2112_R40(382, 5))
            frmMain.DataSet_string.Tables(0).Rows(401).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(383, 0), 151)
            ' Row 402 uses second argument 155, which appears only here. Rows 403 to 406 are the
            ' last scaled rows of the table.
            frmMain.DataSet_string.Tables(0).Rows(402).Item(3) = GetStringFromInteger(ParameterArray_GC2112_R40(384, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(403).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(385, 0) / ParameterArray_GC2112_R40(385, 5))
            frmMain.DataSet_string.Tables(0).Rows(404).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(386, 0) / ParameterArray_GC2112_R40(386, 5))
            frmMain.DataSet_string.Tables(0).Rows(405).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(387, 0) / ParameterArray_GC2112_R40(387, 5))
            frmMain.DataSet_string.Tables(0).Rows(406).Item(3) = Convert.ToDouble(ParameterArray_GC2112_R40(388, 0) / ParameterArray_GC2112_R40(388, 5))

            ' Aux_Inputs_Strings entries are stored as given, with no conversion. Entries 0 to 9
            ' go to the second row of each early block, and 10 to 15 go to the blocks headed by
            ' rows 106, 142, 172, 204, 236 and 268. These eighteen rows are the ones counted in
            ' the row-to-array offset, so moving one means re-indexing every later parameter row.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Aux_Inputs_Strings(0)
            ' These rows are written after all parameter rows. Any exception earlier in the method
            ' therefore leaves every aux row holding its previous content.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Aux_Inputs_Strings(8)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Aux_Inputs_Strings(9)
            ' Entry 10 at row 108 is the aux row that sets offset 12 for rows 109 onward, where
            ' row 109 reads array row 97.
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Aux_Inputs_Strings(10)
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Aux_Inputs_Strings(11)
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Aux_Inputs_Strings(12)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Aux_Inputs_Strings(13)
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Aux_Inputs_Strings(14)
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Aux_Inputs_Strings(15)
            ' Entry 16 at row 215 sits outside any six-row block, between the coded row 214 and
            ' the scaled run starting at row 216.
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Aux_Inputs_Strings(16)
            ' Entry 17 at row 1 is the only aux row above every parameter row, and it gives the
            ' mapping its starting offset of 1.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Aux_Inputs_Strings(17)

            ' This assignment follows all the writes, so the grid is bound only once the table is
            ' fully updated. Any earlier exception skips it.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception itself is dropped, with no message or logging, so the caller learns
            ' only that some step failed.
            Return False
        End Try
        ' True is reached only when the Try block ran to its end, including the grid binding.
        Return True
    End Function

End Module
