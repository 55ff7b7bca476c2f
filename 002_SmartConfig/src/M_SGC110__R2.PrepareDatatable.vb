Option Explicit On
Imports System.Data.Odbc
Imports System.Drawing.Drawing2D
Partial Module M_SGC110__R2

    ''' <summary>
    ''' Fills column 3 of table 0 in frmMain.DataSet_string from Parameter_array_SGC110_R2, then
    ''' binds that table to the review grid on frmFinalise. Column 0 of the array holds the raw
    ''' value. Column 5 holds the divisor used for scaled rows. Rows are written into but never
    ''' added, so the table must already hold every row index used here. Returns True only when
    ''' every step ran.
    ''' </summary>
    Function PrepareDatatable_SGC110_R2() As Boolean
        ' One Try covers every write and the grid binding. A failure part way leaves the rows
        ' written so far with their new values and the rest with whatever they held before.
        Try

            ' Row 0 is not read from the array; it takes an auxiliary name string near the end. In
            ' this first block the array index is one below the row number, e.g. row 5 reads index
            ' 4.
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(0, 0), 193)
            ' Rows 2 to 4 each send their raw value through lookup 151, which also serves many
            ' single-value rows further down. To give one row different wording it needs a
            ' different lookup number; changing what 151 returns would change every row that uses
            ' it.
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(1, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(3, 0), 151)
            ' Row 5 reads index 4 through lookup 149. No other line in this method uses 149, so
            ' this row is the only one affected by that lookup.
            frmMain.DataSet_string.Tables(0).Rows(5)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(4, 0), 149)
            ' This is the first scaled row. Column 0 of index 5 is divided by column 5 of the same
            ' index and the quotient is stored, e.g. raw 250 with divisor 10 gives 25. Every
            ' scaled line in this method takes its raw value and its divisor from the same array
            ' index, so both indexes must change together if the line is moved.
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(5, 0) / Parameter_array_SGC110_R2(5, 5))
            ' Row 7 goes back to lookup 151, on index 6. The row number is still one above the
            ' index.
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(6, 0), 151)
            ' Row 8 reads index 7 through lookup 182, which appears only here. Row 10 takes index
            ' 9 on the next lines except for the row change noted there.
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(7, 0), 182)
            ' Row 9 scales index 8 the same way as row 6, e.g. raw 1500 with divisor 100 gives 15.
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(8, 0) / Parameter_array_SGC110_R2(8, 5))
            ' The target row here is whatever NumberOfAuxiliaryStings holds when this line runs,
            ' not a literal. The array index stays at 9 and lookup 184 is applied, so the row that
            ' receives this value follows that name's value.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(9, 0), 184)
            ' Here NumberOfAuxiliaryStings is the array index, read from column 0, while the
            ' target is fixed at row 11 with lookup 198. Whatever value that name holds decides
            ' which array entry row 11 shows.
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(NumberOfAuxiliaryStings, 0), 198)
            ' Rows 12 and 13 continue the one-below pattern with indexes 11 and 12. Row 13 uses
            ' lookup 200, the same lookup as row 19, and both of those rows feed a "Daily" test
            ' further down.
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(11, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(12, 0), 200)

            frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(11, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(12, 0), 200)

            ' Reads back the text written to row 13 just above, so this check must stay after that
            ' write. Otherwise it would test the value left from an earlier fill. The match is
            ' exact on "Daily", so a change to the wording returned by GetStringFromInteger stops
            ' this branch from running.
            If frmMain.DataSet_string.Tables(0).Rows(13)(3) = "Daily" Then
                ' When the schedule is daily, row 14 shows fixed text instead of the raw count
                ' from index 13.
                frmMain.DataSet_string.Tables(0).Rows(14)(3) = "Runs Everyday"
            Else
                ' Raw value shown as is, with no divisor applied.
                frmMain.DataSet_string.Tables(0).Rows(14)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(13, 0))
            End If

            ' Fixed divide by 100 rather than the column 5 divisor, e.g. raw 1250 shows as 12.5.
            ' The raw value is converted to Double before dividing.
            frmMain.DataSet_string.Tables(0).Rows(15)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(14, 0)) / 100
            ' Row 16 applies the same fixed divide by 100 to index 15, e.g. raw 2300 gives 23.
            ' Column 5 of indexes 14 and 15 is not read anywhere in this method, so changing those
            ' divisors has no effect on rows 15 and 16.
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(15, 0)) / 100
            ' Rows 17 and 18 are lookups 151 on indexes 16 and 17, still one below the row number.
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(16, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(18)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(17, 0), 151)
            ' Rows 19 to 22 repeat the shape of rows 13 to 16: a lookup 200, the "Daily" switch on
            ' the next row, then two fixed divides by 100. A change to one group usually has to be
            ' mirrored in the other.
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(18, 0), 200)

            ' Same rule as the row 13 check. Row 19 must be written on the line above before it is
            ' compared here, and only the exact text "Daily" swaps row 20 for fixed text.
            If frmMain.DataSet_string.Tables(0).Rows(19)(3) = "Daily" Then
                ' Fixed text replaces the raw count from index 19, so in this case the cell holds
                ' a string rather than a number.
                frmMain.DataSet_string.Tables(0).Rows(20)(3) = "Runs Everyday"
            Else
                ' Otherwise index 19 is shown raw, with no divisor and no offset, e.g. raw 3 shows
                ' as 3.
                frmMain.DataSet_string.Tables(0).Rows(20)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(19, 0))
            End If

            ' Fixed divide by 100, e.g. raw 75 shows as 0.75.
            frmMain.DataSet_string.Tables(0).Rows(21)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(20, 0)) / 100
            ' Row 22 mirrors row 16: index 21 is divided by a fixed 100, e.g. raw 480 gives 4.8.
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(21, 0)) / 100
            ' Row 23 ends the one-below group with index 22 and lookup 151. Index 23 belongs to
            ' the first auxiliary block at row 24, which is written further down.
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(22, 0), 151)

            ' Row 61 sits between the auxiliary block ending at row 60 and the paired rows
            ' starting at row 62. It reads index 54, seven below the row.
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(54, 0), 157)

            ' Rows 89 to 97 read indexes 81 to 89, eight below the row number.
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(81, 0), 151)
            ' Row 90 is scaled by the divisor of its own index, e.g. index 82 with raw 90 and
            ' divisor 10 gives 9. In this group the lookups and the scaled rows are interleaved
            ' row by row, so each line's conversion belongs to its row.
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(82, 0) / Parameter_array_SGC110_R2(82, 5))
            ' Rows 89, 91 and 94 use lookup 151, while rows 90, 92, 93 and 95 are scaled. The
            ' index remains eight below the row throughout the group.
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(83, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(84, 0) / Parameter_array_SGC110_R2(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(85, 0) / Parameter_array_SGC110_R2(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(86, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(87, 0) / Parameter_array_SGC110_R2(87, 5))
            ' Row 96 uses lookup 157, the lookup that most blocks in this method use for their
            ' third entry.
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(88, 0), 157)
            ' Row 97 reads index 89 through lookup 204, which appears only here. Index 90 is
            ' picked up again at row 98 in the scaled run written further down.
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(89, 0), 204)

            ' Row 125 reads index 116, nine below the row.
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(116, 0), 157)

            ' Rows 153 to 157 read indexes 143 to 147, ten below the row number.
            frmMain.DataSet_string.Tables(0).Rows(153)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(143, 0), 151)
            ' Rows 153 and 155 use lookup 151, and rows 154 and 156 are scaled, e.g. index 144
            ' with raw 500 and divisor 100 gives 5 on row 154.
            frmMain.DataSet_string.Tables(0).Rows(154)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(144, 0) / Parameter_array_SGC110_R2(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(155)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(145, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(156)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(146, 0) / Parameter_array_SGC110_R2(146, 5))
            ' Row 157 closes this group with index 147 and lookup 157. Index 148 starts the run of
            ' scaled rows at row 158, where the offset is again ten.
            frmMain.DataSet_string.Tables(0).Rows(157)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(147, 0), 157)

            ' Start of the auxiliary input blocks. Each block spans six rows: code, name, two more
            ' lookups, another lookup and a scaled value. The name row (here row 25) has no array
            ' entry; it is filled from Aux_Inputs_Strings32 near the end. So indexes 23 to 27 land
            ' on rows 24, 26, 27, 28 and 29.
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(23, 0), 43)
            ' Row 26 is the first row after the skipped name row. The index here is therefore two
            ' below the row, e.g. index 24 lands on row 26, not on row 25.
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(24, 0), 166)
            ' Every auxiliary block uses the same lookup order: 43 for the code row, then 166, 157
            ' and 55, then a scaled value. Because each line names its own lookup number, a change
            ' has to be repeated in every block that should follow it.
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(25, 0), 157)
            ' Row 28 takes index 26 through lookup 55. This is the last lookup in the block before
            ' the scaled value.
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(26, 0), 55)
            ' The last row of each block is scaled by its own divisor, e.g. index 27 with raw 1200
            ' and divisor 100 gives 12 on row 29.
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(27, 0) / Parameter_array_SGC110_R2(27, 5))

            ' Each following block moves six rows but only five array indexes, because of the name
            ' row. This block starts at row 30 with index 28, and its name row is 31.
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(28, 0), 43)
            ' The gap between row and index grows by one at each skipped name row. Index 28 goes
            ' to row 30, two below, but index 29 goes to row 32, three below.
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(29, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(33)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(30, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(31, 0), 55)
            ' Index 32 on row 35 ends this block. The next block starts on row 36 with index 33,
            ' so each block's name row adds one more to the row-to-index gap.
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(32, 0) / Parameter_array_SGC110_R2(32, 5))

            ' Block starting at row 36 with index 33; name row 37.
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(33, 0), 43)
            ' Indexes 34 to 36 land on rows 38 to 40 through the same lookups, 166, 157 and 55, as
            ' the earlier blocks.
            frmMain.DataSet_string.Tables(0).Rows(38)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(34, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(35, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(36, 0), 55)
            ' Index 37 is scaled onto row 41, the end of the third block. Here the row is four
            ' above the index.
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(37, 0) / Parameter_array_SGC110_R2(37, 5))

            ' Block starting at row 42 with index 38; name row 43.
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(38, 0), 43)
            ' After the name row at 43, the offset becomes five, e.g. index 39 lands on row 44.
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(39, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(40, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(41, 0), 55)
            ' Index 42 on row 47 ends the fourth block.
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(42, 0) / Parameter_array_SGC110_R2(42, 5))

            ' Block starting at row 48 with index 43; name row 49.
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(43, 0), 43)
            ' In this fifth block the code row has offset five and the later rows have offset six,
            ' e.g. index 44 lands on row 50.
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(44, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(45, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(46, 0), 55)
            ' Index 47 on row 53 ends the last of the five six-row blocks. The block that follows
            ' at row 54 takes six indexes, 48 to 53, because it adds a leading row.
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(47, 0) / Parameter_array_SGC110_R2(47, 5))

            ' This block has an extra leading row. Row 54 uses its own lookup, then the usual
            ' code, lookups and scaled value follow, and row 56 is the name row. Indexes 48 to 53
            ' cover rows 54, 55 and 57 to 60.
            frmMain.DataSet_string.Tables(0).Rows(54)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(48, 0), 88)
            ' In the seven-row layout the code row, with lookup 43, comes second, on row 55. The
            ' name row therefore moves to 56 instead of sitting directly after the block's first
            ' row.
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(49, 0), 43)
            ' After the name row at 56, the index is seven below the row, from index 50 on row 57
            ' to index 53 on row 60. Row 61 with index 54 and the pairs from row 62 keep that same
            ' offset.
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(50, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(51, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(52, 0), 55)
            ' Index 53 is the last index in this block. Index 54 goes to row 61, and indexes 55 to
            ' 74 go to the temperature pairs.
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(53, 0) / Parameter_array_SGC110_R2(53, 5))

            ' Same seven-row layout as the block at row 54. Row 82 is the leading row, indexes 75
            ' to 80 cover rows 82, 83 and 85 to 88, and row 84 is the name row.
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(75, 0), 58)
            ' Each seven-row block uses lookup 43 for its code row. Only the leading row's lookup
            ' differs between them: 88 at row 54, 58 at row 82, 78 at row 146 and 56 at row 118.
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(76, 0), 43)
            ' Index 77 lands on row 85, eight below. That is the same offset that rows 89 to 97
            ' use after this block.
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(77, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(78, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(79, 0), 55)
            ' Index 80 on row 88 ends this block. Index 81 follows on row 89.
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(80, 0) / Parameter_array_SGC110_R2(80, 5))

            ' Seven-row layout again. Row 146 is the leading row, indexes 137 to 142 fill rows
            ' 146, 147 and 149 to 152, and row 148 is the name row.
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(137, 0), 78)
            ' Rows 146 and 147 take indexes 137 and 138, nine below the row, like rows 126 to 145.
            ' After the name row at 148 the offset becomes ten, e.g. index 139 on row 149.
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(138, 0), 43)
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(139, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(150)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(140, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(151)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(141, 0), 55)
            ' Index 142 on row 152 is the end of this block. Index 143 continues on row 153, ten
            ' below.
            frmMain.DataSet_string.Tables(0).Rows(152)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(142, 0) / Parameter_array_SGC110_R2(142, 5))

            ' Seven-row layout again. Row 118 is the leading row, indexes 110 to 115 fill rows
            ' 118, 119 and 121 to 124, and row 120 is the name row.
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(110, 0), 56)
            ' This block is written after the one at row 146, although it sits earlier in the
            ' table. Order does not matter, because none of these rows are read back. Rows 118 and
            ' 119 are eight below the index, like rows 98 to 117, and after name row 120 the
            ' offset is nine, e.g. index 112 on row 121.
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(111, 0), 43)
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(112, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(113, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(114, 0), 55)
            ' Index 115 on row 124 ends the block. Index 116 then goes to row 125 with the same
            ' offset of nine.
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(115, 0) / Parameter_array_SGC110_R2(115, 5))

            ' Rows 158 to 177 are all scaled values from indexes 148 to 167, ten below the row
            ' number.
            frmMain.DataSet_string.Tables(0).Rows(158)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(148, 0) / Parameter_array_SGC110_R2(148, 5))
            ' Each row in this run divides column 0 by column 5 of its own index, e.g. index 149
            ' with raw 45 and divisor 10 gives 4.5 on row 159.
            frmMain.DataSet_string.Tables(0).Rows(159)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(149, 0) / Parameter_array_SGC110_R2(149, 5))
            frmMain.DataSet_string.Tables(0).Rows(160)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(150, 0) / Parameter_array_SGC110_R2(150, 5))
            frmMain.DataSet_string.Tables(0).Rows(161)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(151, 0) / Parameter_array_SGC110_R2(151, 5))
            frmMain.DataSet_string.Tables(0).Rows(162)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(152, 0) / Parameter_array_SGC110_R2(152, 5))
            frmMain.DataSet_string.Tables(0).Rows(163)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(153, 0) / Parameter_array_SGC110_R2(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(164)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(154, 0) / Parameter_array_SGC110_R2(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(165)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(155, 0) / Parameter_array_SGC110_R2(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(166)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(156, 0) / Parameter_array_SGC110_R2(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(167)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(157, 0) / Parameter_array_SGC110_R2(157, 5))
            ' Index 158 lands on row 168. The offset of ten holds for the whole run.
            frmMain.DataSet_string.Tables(0).Rows(168)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(158, 0) / Parameter_array_SGC110_R2(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(169)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(159, 0) / Parameter_array_SGC110_R2(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(170)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(160, 0) / Parameter_array_SGC110_R2(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(171)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(161, 0) / Parameter_array_SGC110_R2(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(172)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(162, 0) / Parameter_array_SGC110_R2(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(163, 0) / Parameter_array_SGC110_R2(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(174)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(164, 0) / Parameter_array_SGC110_R2(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(165, 0) / Parameter_array_SGC110_R2(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(176)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(166, 0) / Parameter_array_SGC110_R2(166, 5))
            ' Index 167 on row 177 is the last of this run. Index 168 starts the paired lookups at
            ' row 178.
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(167, 0) / Parameter_array_SGC110_R2(167, 5))

            ' Rows 62 to 81 come in pairs from indexes 55 to 74, seven below the row. Even rows
            ' are scaled by their divisor. Odd rows are temperatures taken as raw minus 273, with
            ' no divisor, e.g. raw 358 shows as 85. A raw value below 273 shows as a negative
            ' number.
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(55, 0) / Parameter_array_SGC110_R2(55, 5))
            ' This is the odd row of the first pair: index 56 minus 273, with no divisor. For
            ' example raw 293 shows as 20 and raw 273 shows as 0. The subtraction is done on the
            ' raw value before the conversion.
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(56, 0) - 273)
            ' Each pair takes two consecutive indexes. In this run the scaled indexes are odd and
            ' the temperature indexes are even, e.g. 57 on row 64 and 58 on row 65.
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(57, 0) / Parameter_array_SGC110_R2(57, 5))
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(58, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(59, 0) / Parameter_array_SGC110_R2(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(60, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(61, 0) / Parameter_array_SGC110_R2(61, 5))
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(62, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(63, 0) / Parameter_array_SGC110_R2(63, 5))
            ' Row 71 subtracts 273 from index 64, e.g. raw 253 shows as -20.
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(64, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(65, 0) / Parameter_array_SGC110_R2(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(66, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(67, 0) / Parameter_array_SGC110_R2(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(68, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(69, 0) / Parameter_array_SGC110_R2(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(70, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(71, 0) / Parameter_array_SGC110_R2(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(72, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(73, 0) / Parameter_array_SGC110_R2(73, 5))
            ' Index 74 on row 81 ends the pairs. The seven-row block at row 82 starts with index
            ' 75.
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(74, 0) - 273)

            ' Rows 98 to 117 are scaled values from indexes 90 to 109, eight below the row number.
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(90, 0) / Parameter_array_SGC110_R2(90, 5))
            ' Every row in this run uses its own column 5 divisor, e.g. index 91 with raw 600 and
            ' divisor 100 gives 6 on row 99.
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(91, 0) / Parameter_array_SGC110_R2(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(92, 0) / Parameter_array_SGC110_R2(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(93, 0) / Parameter_array_SGC110_R2(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(94, 0) / Parameter_array_SGC110_R2(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(95, 0) / Parameter_array_SGC110_R2(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(96, 0) / Parameter_array_SGC110_R2(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(97, 0) / Parameter_array_SGC110_R2(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(98, 0) / Parameter_array_SGC110_R2(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(99, 0) / Parameter_array_SGC110_R2(99, 5))
            ' Index 100 lands on row 108. The offset of eight is unchanged.
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(100, 0) / Parameter_array_SGC110_R2(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(101, 0) / Parameter_array_SGC110_R2(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(102, 0) / Parameter_array_SGC110_R2(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(103, 0) / Parameter_array_SGC110_R2(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(104, 0) / Parameter_array_SGC110_R2(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(105, 0) / Parameter_array_SGC110_R2(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(106, 0) / Parameter_array_SGC110_R2(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(107, 0) / Parameter_array_SGC110_R2(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(108, 0) / Parameter_array_SGC110_R2(108, 5))
            ' Index 109 on row 117 is the last row of this run. The block at row 118 continues
            ' with index 110.
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(109, 0) / Parameter_array_SGC110_R2(109, 5))

            ' Rows 126 to 145 are scaled values from indexes 117 to 136, nine below the row
            ' number.
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(117, 0) / Parameter_array_SGC110_R2(117, 5))
            ' Index 118 with raw 35 and divisor 10 gives 3.5 on row 127.
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(118, 0) / Parameter_array_SGC110_R2(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(119, 0) / Parameter_array_SGC110_R2(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(120, 0) / Parameter_array_SGC110_R2(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(121, 0) / Parameter_array_SGC110_R2(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(122, 0) / Parameter_array_SGC110_R2(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(123, 0) / Parameter_array_SGC110_R2(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(124, 0) / Parameter_array_SGC110_R2(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(125, 0) / Parameter_array_SGC110_R2(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(126, 0) / Parameter_array_SGC110_R2(126, 5))
            ' Index 127 lands on row 136. The offset of nine is unchanged.
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(127, 0) / Parameter_array_SGC110_R2(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(128, 0) / Parameter_array_SGC110_R2(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(129, 0) / Parameter_array_SGC110_R2(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(130, 0) / Parameter_array_SGC110_R2(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(131, 0) / Parameter_array_SGC110_R2(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(132, 0) / Parameter_array_SGC110_R2(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(133, 0) / Parameter_array_SGC110_R2(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(134, 0) / Parameter_array_SGC110_R2(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(135, 0) / Parameter_array_SGC110_R2(135, 5))
            ' Index 136 on row 145 ends this run. The block at row 146 picks up at index 137.
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(136, 0) / Parameter_array_SGC110_R2(136, 5))

            ' Rows 178 to 189 come in six pairs from indexes 168 to 179. Even rows use the 140
            ' lookup and odd rows the 167 lookup, so each pair must keep that order.
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(168, 0), 140)
            ' The odd row of each pair uses lookup 167 on the odd index, e.g. index 169 on row 179
            ' follows index 168 on row 178 with lookup 140.
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(169, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(170, 0), 140)
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(171, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(172, 0), 140)
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(173, 0), 167)
            ' Pair four: index 174 through lookup 140 on row 184, then index 175 through lookup
            ' 167 on row 185.
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(174, 0), 140)
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(175, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(176, 0), 140)
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(177, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(178, 0), 140)
            ' Index 179 on row 189 ends the pairs. Index 180 begins the scaled run at row 190.
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(179, 0), 167)

            ' Rows 190 to 207 are scaled values from indexes 180 to 197. From here to row 352 the
            ' index stays ten below the row number.
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(180, 0) / Parameter_array_SGC110_R2(180, 5))
            ' Index 181 with raw 720 and divisor 100 gives 7.2 on row 191.
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(181, 0) / Parameter_array_SGC110_R2(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(182, 0) / Parameter_array_SGC110_R2(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(183, 0) / Parameter_array_SGC110_R2(183, 5))
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(184, 0) / Parameter_array_SGC110_R2(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(195)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(185, 0) / Parameter_array_SGC110_R2(185, 5))
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(186, 0) / Parameter_array_SGC110_R2(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(187, 0) / Parameter_array_SGC110_R2(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(198)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(188, 0) / Parameter_array_SGC110_R2(188, 5))
            ' Index 189 lands on row 199, ten below like the rest of this run.
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(189, 0) / Parameter_array_SGC110_R2(189, 5))
            frmMain.DataSet_string.Tables(0).Rows(200)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(190, 0) / Parameter_array_SGC110_R2(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(191, 0) / Parameter_array_SGC110_R2(191, 5))
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(192, 0) / Parameter_array_SGC110_R2(192, 5))
            frmMain.DataSet_string.Tables(0).Rows(203)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(193, 0) / Parameter_array_SGC110_R2(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(194, 0) / Parameter_array_SGC110_R2(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(195, 0) / Parameter_array_SGC110_R2(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(196, 0) / Parameter_array_SGC110_R2(196, 5))
            ' Index 197 on row 207 is the last scaled row before the mixed section.
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(197, 0) / Parameter_array_SGC110_R2(197, 5))

            ' Mixed rows from index 198 on. Each line picks a lookup or a divisor to match its
            ' row, so moving a line to another row also means changing its conversion.
            frmMain.DataSet_string.Tables(0).Rows(208)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(198, 0), 168)
            ' Rows 208 to 210 use three different lookups, 168, 172 and 194. Lookup 172 appears
            ' only here, and lookup 194 appears again at row 246.
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(199, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(200, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(201, 0) / Parameter_array_SGC110_R2(201, 5))
            ' Unlike the rows around it, row 212 stores the quotient as text through
            ' Convert.ToString. For example raw 25 with divisor 10 becomes 2.5 written as a
            ' string, and the decimal separator follows the current culture.
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = Convert.ToString(Parameter_array_SGC110_R2(202, 0) / Parameter_array_SGC110_R2(202, 5))
            ' Rows 213 to 215 are single lookups on indexes 203 to 205, using 151, 157 and 151.
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(203, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(204, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(205, 0), 151)
            ' Rows 216 to 231 come in eight pairs: a 168 lookup on the even row, then the scaled
            ' value from the next index on the odd row.
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(206, 0), 168)
            ' This is the odd row of the first pair: index 207 scaled by its divisor, e.g. raw 300
            ' with divisor 10 gives 30.
            frmMain.DataSet_string.Tables(0).Rows(217)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(207, 0) / Parameter_array_SGC110_R2(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(208, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(209, 0) / Parameter_array_SGC110_R2(209, 5))
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(210, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(211, 0) / Parameter_array_SGC110_R2(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(212, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(223)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(213, 0) / Parameter_array_SGC110_R2(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(224)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(214, 0), 168)
            ' Pair five: index 214 through lookup 168 on row 224, then index 215 scaled on row
            ' 225.
            frmMain.DataSet_string.Tables(0).Rows(225)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(215, 0) / Parameter_array_SGC110_R2(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(226)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(216, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(227)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(217, 0) / Parameter_array_SGC110_R2(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(228)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(218, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(229)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(219, 0) / Parameter_array_SGC110_R2(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(230)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(220, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(231)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(221, 0) / Parameter_array_SGC110_R2(221, 5))
            ' Row 232 is a single scaled value from index 222, placed after the last pair.
            frmMain.DataSet_string.Tables(0).Rows(232)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(222, 0) / Parameter_array_SGC110_R2(222, 5))
            ' Rows 234 and 235 are written before row 233. The order of writes here does not
            ' matter because nothing reads these rows back. The index is still ten below the row
            ' number.
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(224, 0) / Parameter_array_SGC110_R2(224, 5))
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(225, 0) / Parameter_array_SGC110_R2(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(223, 0), 157)
            ' Rows 236 to 238 return to row order: a scaled value, a lookup 169 that appears only
            ' here, and another scaled value.
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(226, 0) / Parameter_array_SGC110_R2(226, 5))
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(227, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(228, 0) / Parameter_array_SGC110_R2(228, 5))
            ' Rows 240 and 241 are written before row 239, the same as the group above. The
            ' mapping is unchanged.
            frmMain.DataSet_string.Tables(0).Rows(240)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(230, 0) / Parameter_array_SGC110_R2(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(231, 0) / Parameter_array_SGC110_R2(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(229, 0), 157)
            ' Rows 242 to 244 match rows 239 to 241 in kind: a lookup 157 followed by two scaled
            ' values.
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(232, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(243)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(233, 0) / Parameter_array_SGC110_R2(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(234, 0) / Parameter_array_SGC110_R2(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(235, 0), 151)
            ' Row 246 uses lookup 194 like row 210. Lookup 156 on row 248 appears only once in
            ' this method.
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(236, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(247)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(237, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(238, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(239, 0), 151)
            ' Rows 250 to 261 repeat a three-row group: a lookup 151 followed by two scaled
            ' values. The first group is index 240 on row 250, then 241 and 242 on rows 251 and
            ' 252.
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(240, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(241, 0) / Parameter_array_SGC110_R2(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(242, 0) / Parameter_array_SGC110_R2(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(243, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(254)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(244, 0) / Parameter_array_SGC110_R2(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(245, 0) / Parameter_array_SGC110_R2(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(246, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(247, 0) / Parameter_array_SGC110_R2(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(258)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(248, 0) / Parameter_array_SGC110_R2(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(259)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(249, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(260)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(250, 0) / Parameter_array_SGC110_R2(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(261)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(251, 0) / Parameter_array_SGC110_R2(251, 5))
            ' Raw value stored as text with no scaling.
            frmMain.DataSet_string.Tables(0).Rows(262)(3) = Convert.ToString(Parameter_array_SGC110_R2(252, 0))
            ' After the unscaled text row, lookups and scaled values resume, with index 253 on row
            ' 263.
            frmMain.DataSet_string.Tables(0).Rows(263)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(253, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(264)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(254, 0) / Parameter_array_SGC110_R2(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(265)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(255, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(266)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(256, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(267)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(257, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(268)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(258, 0) / Parameter_array_SGC110_R2(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(269)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(259, 0) / Parameter_array_SGC110_R2(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(270)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(260, 0) / Parameter_array_SGC110_R2(260, 5))
            frmMain.DataSet_string.Tables(0).Rows(271)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(261, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(272)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(262, 0) / Parameter_array_SGC110_R2(262, 5))
            ' Row 273 is the only row that uses lookup 175.
            frmMain.DataSet_string.Tables(0).Rows(273)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(263, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(274)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(264, 0) / Parameter_array_SGC110_R2(264, 5))
            frmMain.DataSet_string.Tables(0).Rows(275)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(265, 0) / Parameter_array_SGC110_R2(265, 5))
            frmMain.DataSet_string.Tables(0).Rows(276)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(266, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(277)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(267, 0) / Parameter_array_SGC110_R2(267, 5))
            frmMain.DataSet_string.Tables(0).Rows(278)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(268, 0) / Parameter_array_SGC110_R2(268, 5))
            frmMain.DataSet_string.Tables(0).Rows(279)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(269, 0) / Parameter_array_SGC110_R2(269, 5))
            frmMain.DataSet_string.Tables(0).Rows(280)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(270, 0) / Parameter_array_SGC110_R2(270, 5))
            frmMain.DataSet_string.Tables(0).Rows(281)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(271, 0) / Parameter_array_SGC110_R2(271, 5))
            ' Rows 282 to 290 repeat a lookup 157 followed by two scaled values, three times. Row
            ' 291 adds one more scaled value before row 292 returns to lookup 151.
            frmMain.DataSet_string.Tables(0).Rows(282)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(272, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(283)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(273, 0) / Parameter_array_SGC110_R2(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(284)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(274, 0) / Parameter_array_SGC110_R2(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(285)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(275, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(286)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(276, 0) / Parameter_array_SGC110_R2(276, 5))
            frmMain.DataSet_string.Tables(0).Rows(287)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(277, 0) / Parameter_array_SGC110_R2(277, 5))
            frmMain.DataSet_string.Tables(0).Rows(288)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(278, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(289)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(279, 0) / Parameter_array_SGC110_R2(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(290)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(280, 0) / Parameter_array_SGC110_R2(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(291)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(281, 0) / Parameter_array_SGC110_R2(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(292)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(282, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(293)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(283, 0) / Parameter_array_SGC110_R2(283, 5))
            ' Row 294 is the only row that uses lookup 211.
            frmMain.DataSet_string.Tables(0).Rows(294)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(284, 0), 211)
            frmMain.DataSet_string.Tables(0).Rows(295)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(285, 0) / Parameter_array_SGC110_R2(285, 5))
            frmMain.DataSet_string.Tables(0).Rows(296)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(286, 0) / Parameter_array_SGC110_R2(286, 5))
            frmMain.DataSet_string.Tables(0).Rows(297)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(287, 0), 151)
            ' Rows 297 to 304 are eight consecutive lookups 151 on indexes 287 to 294.
            frmMain.DataSet_string.Tables(0).Rows(298)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(288, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(299)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(289, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(300)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(290, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(301)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(291, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(302)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(292, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(303)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(293, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(304)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(294, 0), 151)
            ' This lookup 157 on row 305 goes with the lookup 55 on row 306 and the scaled value
            ' on row 307. Together they form the first group of the repeating three-row pattern.
            frmMain.DataSet_string.Tables(0).Rows(305)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(295, 0), 157)
            ' Rows 306 to 319 repeat a three-row pattern: a 157 lookup, a 55 lookup, then a scaled
            ' value.
            frmMain.DataSet_string.Tables(0).Rows(306)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(296, 0), 55)
            ' Index 297 with raw 80 and divisor 10 gives 8 on row 307.
            frmMain.DataSet_string.Tables(0).Rows(307)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(297, 0) / Parameter_array_SGC110_R2(297, 5))
            frmMain.DataSet_string.Tables(0).Rows(308)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(298, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(309)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(299, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(310)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(300, 0) / Parameter_array_SGC110_R2(300, 5))
            frmMain.DataSet_string.Tables(0).Rows(311)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(301, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(312)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(302, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(313)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(303, 0) / Parameter_array_SGC110_R2(303, 5))
            frmMain.DataSet_string.Tables(0).Rows(314)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(304, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(315)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(305, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(316)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(306, 0) / Parameter_array_SGC110_R2(306, 5))
            frmMain.DataSet_string.Tables(0).Rows(317)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(307, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(318)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(308, 0), 55)
            ' Index 309 on row 319 closes the last group of the pattern.
            frmMain.DataSet_string.Tables(0).Rows(319)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(309, 0) / Parameter_array_SGC110_R2(309, 5))
            ' Rows 320 to 327 alternate a 151 lookup on even rows with a scaled value on odd rows.
            frmMain.DataSet_string.Tables(0).Rows(320)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(310, 0), 151)
            ' Index 311 with raw 150 and divisor 100 gives 1.5 on row 321.
            frmMain.DataSet_string.Tables(0).Rows(321)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(311, 0) / Parameter_array_SGC110_R2(311, 5))
            frmMain.DataSet_string.Tables(0).Rows(322)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(312, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(323)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(313, 0) / Parameter_array_SGC110_R2(313, 5))
            frmMain.DataSet_string.Tables(0).Rows(324)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(314, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(325)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(315, 0) / Parameter_array_SGC110_R2(315, 5))
            frmMain.DataSet_string.Tables(0).Rows(326)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(316, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(327)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(317, 0) / Parameter_array_SGC110_R2(317, 5))
            ' Row 328 is the only row that uses lookup 165. Rows 329 to 332 then take four scaled
            ' values.
            frmMain.DataSet_string.Tables(0).Rows(328)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(318, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(329)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(319, 0) / Parameter_array_SGC110_R2(319, 5))
            frmMain.DataSet_string.Tables(0).Rows(330)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(320, 0) / Parameter_array_SGC110_R2(320, 5))
            frmMain.DataSet_string.Tables(0).Rows(331)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(321, 0) / Parameter_array_SGC110_R2(321, 5))
            frmMain.DataSet_string.Tables(0).Rows(332)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(322, 0) / Parameter_array_SGC110_R2(322, 5))
            ' Rows 333, 335 and 342 use lookups 201, 171 and 202, and each of those lookups
            ' appears only once in this method.
            frmMain.DataSet_string.Tables(0).Rows(333)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(323, 0), 201)
            ' Raw value with no divisor. The same holds for rows 336 to 341, 343, 344 and 352.
            frmMain.DataSet_string.Tables(0).Rows(334)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(324, 0))
            ' Row 335 sits between unscaled rows 334 and 336, so the kind of conversion changes on
            ' every row from 333 to 336.
            frmMain.DataSet_string.Tables(0).Rows(335)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(325, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(336)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(326, 0))
            frmMain.DataSet_string.Tables(0).Rows(337)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(327, 0))
            frmMain.DataSet_string.Tables(0).Rows(338)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(328, 0))
            frmMain.DataSet_string.Tables(0).Rows(339)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(329, 0))
            frmMain.DataSet_string.Tables(0).Rows(340)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(330, 0))
            frmMain.DataSet_string.Tables(0).Rows(341)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(331, 0))
            ' Row 342 interrupts the unscaled rows with lookup 202. Unscaled values resume on rows
            ' 343 and 344.
            frmMain.DataSet_string.Tables(0).Rows(342)(3) = GetStringFromInteger(Parameter_array_SGC110_R2(332, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(343)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(333, 0))
            frmMain.DataSet_string.Tables(0).Rows(344)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(334, 0))
            ' Rows 345 to 351 are scaled by their divisor, unlike the unscaled rows around them.
            frmMain.DataSet_string.Tables(0).Rows(345)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(335, 0) / Parameter_array_SGC110_R2(335, 5))
            ' Index 336 with raw 55 and divisor 10 gives 5.5 on row 346.
            frmMain.DataSet_string.Tables(0).Rows(346)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(336, 0) / Parameter_array_SGC110_R2(336, 5))
            frmMain.DataSet_string.Tables(0).Rows(347)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(337, 0) / Parameter_array_SGC110_R2(337, 5))
            frmMain.DataSet_string.Tables(0).Rows(348)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(338, 0) / Parameter_array_SGC110_R2(338, 5))
            frmMain.DataSet_string.Tables(0).Rows(349)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(339, 0) / Parameter_array_SGC110_R2(339, 5))
            frmMain.DataSet_string.Tables(0).Rows(350)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(340, 0) / Parameter_array_SGC110_R2(340, 5))
            frmMain.DataSet_string.Tables(0).Rows(351)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(341, 0) / Parameter_array_SGC110_R2(341, 5))
            ' Index 342 is the highest array index this method reads, and column 5 is read no
            ' higher than index 341. The array must therefore have at least 343 rows and six
            ' columns, and the table must have at least 353 rows.
            frmMain.DataSet_string.Tables(0).Rows(352)(3) = Convert.ToDouble(Parameter_array_SGC110_R2(342, 0))

            ' The name rows skipped in the auxiliary blocks are filled here from
            ' myDefinitions.Aux_Inputs_Strings32, not from the parameter array. String indexes do
            ' not follow row order: 5 goes to row 120, 6 to row 56, 9 to row 0. Each pairing must
            ' match the block layout above. These lines run last, so they overwrite anything
            ' written to the same rows earlier.
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = myDefinitions.Aux_Inputs_Strings32(0)
            ' Strings 0 to 4 fill the name rows of the five six-row blocks, six rows apart: 25,
            ' 31, 37, 43 and 49. Aux_Inputs_Strings32 must hold at least ten entries for this
            ' group to finish.
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = myDefinitions.Aux_Inputs_Strings32(1)
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = myDefinitions.Aux_Inputs_Strings32(2)
            frmMain.DataSet_string.Tables(0).Rows(43)(3) = myDefinitions.Aux_Inputs_Strings32(3)
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = myDefinitions.Aux_Inputs_Strings32(4)
            ' String 5 fills row 120, the name row of the block at row 118, even though that block
            ' is written after the block at row 146.
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = myDefinitions.Aux_Inputs_Strings32(5)
            ' String 6 fills row 56, the name row of the block at row 54.
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = myDefinitions.Aux_Inputs_Strings32(6)
            ' String 7 fills row 84, the name row of the block at row 82.
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = myDefinitions.Aux_Inputs_Strings32(7)
            ' String 8 fills row 148, the name row of the block at row 146.
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = myDefinitions.Aux_Inputs_Strings32(8)
            ' String 9 fills row 0, which no literal row in the array writes above.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = myDefinitions.Aux_Inputs_Strings32(9)
            ' Bound only after every row is filled, so the review grid shows the complete table.
            ' If any earlier line throws, this line is skipped and the grid keeps its previous
            ' data source.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' Any exception, such as a missing row, an array index out of range or a failed
            ' conversion, ends up here. The caller gets only False; no message is shown, and rows
            ' already written are not rolled back.
            Return False
        End Try
        ' Reached only when every write and the grid binding completed.
        Return True

    End Function


End Module
