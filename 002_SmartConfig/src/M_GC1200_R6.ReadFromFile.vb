Partial Module M_GC1200_R6

    ''' <summary>
    ''' Loads column 3 of table rows 0 to 340 into column 0 of Parameter_array_GC1200_R6, copies
    ''' column 0 into column 1, then builds the centred labels in Aux_Inputs_Strings32. Column 5 of
    ''' each entry must already hold its multiplier before this runs, because the scaled reads
    ''' multiply by it. The array needs entries 0 to 330 with columns 0 to 5, and the table needs at
    ''' least 341 rows. Any exception makes the function return False; otherwise it returns True.
    ''' </summary>
    Public Function ReadFromFile_GC1200_R6() As Boolean
        ' Apart from entries 13 and 19, which steer the reads that follow them, no assignment in
        ' this block reads another entry's column 0; the rest read only their own column 5. The
        ' order of the assignments therefore matters only for which entries are already written
        ' when an exception ends the load early.
        Try

            ' The second argument differs from field to field and must stay paired with its row.
            ' When moving a row, move its argument with it.
            Parameter_array_GC1200_R6(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            ' Entries 1 to 4 read rows 2 to 5 with one shared second argument. Up to entry 26 each
            ' entry reads the row one above its own index, as entry 8 reads row 9, because row 0
            ' holds a label and no other label row comes before row 29.
            Parameter_array_GC1200_R6(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            Parameter_array_GC1200_R6(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC1200_R6(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC1200_R6(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            Parameter_array_GC1200_R6(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)

            Parameter_array_GC1200_R6(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC1200_R6(6, 5))

            ' Entry 7 sits between two scaled entries but is read as text, so the kind of read
            ' can't be inferred from the neighbouring lines; each line has to be checked on its
            ' own.
            Parameter_array_GC1200_R6(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            Parameter_array_GC1200_R6(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)

            ' This uses the same parse, scale and round as entry 6. With a multiplier of 100,
            ' "1.234" gives 123.4, which is stored as 123.
            Parameter_array_GC1200_R6(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_GC1200_R6(9, 5))

            ' Entry 10 from row 11 is the last read of the opening run before the two reads
            ' indexed by NumberOfAuxiliaryStings1X.
            Parameter_array_GC1200_R6(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            ' The row index and the array index on these two lines come from
            ' NumberOfAuxiliaryStings1X rather than a literal, so changing that value moves both
            ' reads.
            Parameter_array_GC1200_R6(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3), 198)
            ' The neighbouring entries 10 and 13 read rows 11 and 14. These two reads keep that
            ' one-row offset only when NumberOfAuxiliaryStings1X is 12. Any other value reads a
            ' different row into entry 11 and writes row 13 into a different entry.
            Parameter_array_GC1200_R6(NumberOfAuxiliaryStings1X, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            ' The value stored from row 14 decides how row 15 is read. If it equals 1, row 15 goes
            ' through GetIntegerFromString; otherwise it is scaled by its multiplier. Entry 13
            ' must therefore be assigned before entry 14.
            Parameter_array_GC1200_R6(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200) : If Parameter_array_GC1200_R6(13, 0) = 1 Then
                ' This is the text path, taken only when entry 13 holds exactly 1. The multiplier
                ' in column 5 of entry 14 is not used on this path.
                Parameter_array_GC1200_R6(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199)
            Else


                Parameter_array_GC1200_R6(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC1200_R6(14, 5))

            End If

            ' Entries 15 and 16 are scaled whatever the flag in entry 13 holds. Only entry 14
            ' switches between the two kinds of read.
            Parameter_array_GC1200_R6(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC1200_R6(15, 5))


            Parameter_array_GC1200_R6(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC1200_R6(16, 5))


            ' Entries 17 and 18 read rows 18 and 19 with the same second argument as entries 1 to
            ' 4.
            Parameter_array_GC1200_R6(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            Parameter_array_GC1200_R6(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)
            ' Same dependency as above: entry 19 must be set first, because it decides whether row
            ' 21 is read as text or scaled.
            Parameter_array_GC1200_R6(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200) : If Parameter_array_GC1200_R6(19, 0) = 1 Then
                ' As with entry 14, column 5 of entry 20 is ignored whenever the flag in entry 19
                ' is 1.
                Parameter_array_GC1200_R6(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199)
            Else


                ' Rows 14 to 17 and rows 20 to 23 have the same layout. A flag is read with 200,
                ' the next entry is read with 199 or scaled, and then two entries are always
                ' scaled.
                Parameter_array_GC1200_R6(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC1200_R6(20, 5))

            End If

            ' Entries 21 and 22 are scaled unconditionally, like entries 15 and 16 after the first
            ' flag.
            Parameter_array_GC1200_R6(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC1200_R6(21, 5))


            Parameter_array_GC1200_R6(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC1200_R6(22, 5))


            ' Entries 23 and 24 are text reads with the same argument. Entries 25 and 26 are
            ' scaled, and entry 26 from row 27 closes the run with a one-row offset.
            Parameter_array_GC1200_R6(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151)
            Parameter_array_GC1200_R6(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)

            Parameter_array_GC1200_R6(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_GC1200_R6(25, 5))


            ' After this line, row 28 feeds entry 27 and the loop takes over. From there, the gap
            ' between row and entry starts to grow.
            Parameter_array_GC1200_R6(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_GC1200_R6(26, 5))

            ' Five groups of six rows each fill five consecutive entries. The second row of each
            ' group (29, 35, 41, 47, 53) is skipped here because it holds the text that is centred
            ' into Aux_Inputs_Strings32 entries 0 to 4. Example: ll = 2 reads rows 40 and 42 to 45
            ' into entries 37 to 41.
            For ll As Integer = 0 To 4
                ' Within group ll, row 29 + 6ll is the only row left unread. The row is therefore
                ' 1 + ll above the entry for the first read and 2 + ll above it for the other
                ' four. Each skipped label row adds one to this gap. The nine label rows 29, 35,
                ' 41, 47, 53, 60, 92, 128 and 160 raise it from 1 to 10, which is the gap used
                ' from entry 151 onward.
                Parameter_array_GC1200_R6(27 + (5 * ll), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + (6 * ll)).Item(3), 14)

                ' For ll = 4, entry 47 reads row 52, row 53 is skipped, and entries 48 to 51 read
                ' rows 54 to 57. That leaves a gap of 6, which the block for entry 52 continues at
                ' row 58.
                Parameter_array_GC1200_R6(28 + (5 * ll), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + (6 * ll)).Item(3), 166)

                Parameter_array_GC1200_R6(29 + (5 * ll), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + (6 * ll)).Item(3), 157)


                ' Each group uses the same sequence of second arguments, 14, 166, 157 and 55,
                ' followed by one scaled read. The separate blocks for entries 52, 83, 118 and 149
                ' repeat this sequence after one extra read of their own.
                Parameter_array_GC1200_R6(30 + (5 * ll), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + (6 * ll)).Item(3), 55)

                ' Unlike the Convert.ToUInt16 lines, this product is assigned as it is, so any
                ' rounding or range check comes from the array's element type.
                Parameter_array_GC1200_R6(31 + (5 * ll), 0) = frmMain.DataSet_string.Tables(0).Rows(33 + (6 * ll)).Item(3) * Parameter_array_GC1200_R6(31 + (5 * ll), 5)

            Next

            ' This block fills entries 118 to 123 out of index order. Its row offset is 8, so
            ' entry 118 comes from row 126.
            Parameter_array_GC1200_R6(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 56)
            ' Entry 119 reads row 127. Row 128 is skipped here because it supplies the label for
            ' Aux_Inputs_Strings32 entry 5, so the gap rises from 8 to 9 for entries 120 to 123.
            Parameter_array_GC1200_R6(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 14)
            Parameter_array_GC1200_R6(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 166)
            Parameter_array_GC1200_R6(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)
            Parameter_array_GC1200_R6(122, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 55)
            ' Entry 123 from row 132 ends this block with a gap of 9, the same gap used later by
            ' entries 124 to 128.
            Parameter_array_GC1200_R6(123, 0) = frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC1200_R6(123, 5)


            ' Same six-row layout as the loop above, with row 60 left for the label in entry 6.
            ' The blocks for entries 83, 118 and 149 likewise skip rows 92, 128 and 160.
            Parameter_array_GC1200_R6(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 57)
            ' Entry 52 reads row 58, continuing the gap of 6 left by entry 51 of the loop. Row 60
            ' is skipped after entry 53, so entries 54 to 57 read rows 61 to 64 with a gap of 7.
            Parameter_array_GC1200_R6(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 14)
            Parameter_array_GC1200_R6(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)
            Parameter_array_GC1200_R6(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            Parameter_array_GC1200_R6(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)
            ' Entry 57 from row 64 closes this block with a gap of 7, and entry 58 further down
            ' continues at row 65.
            Parameter_array_GC1200_R6(57, 0) = frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_GC1200_R6(57, 5)

            ' Entries 83 and 84 read rows 90 and 91 with a gap of 7, carried over from entry 82 at
            ' row 89 in the four-range loop below. After row 92 the gap is 8.
            Parameter_array_GC1200_R6(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 58)
            Parameter_array_GC1200_R6(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 14)
            Parameter_array_GC1200_R6(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)
            Parameter_array_GC1200_R6(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)
            Parameter_array_GC1200_R6(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)
            ' Entry 88 from row 96 ends this block with a gap of 8, and entry 89 continues at row
            ' 97.
            Parameter_array_GC1200_R6(88, 0) = frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC1200_R6(88, 5)

            ' Entries 149 and 150 read rows 158 and 159 with a gap of 9, matching entry 148 at row
            ' 157. After row 160 the gap is 10.
            Parameter_array_GC1200_R6(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 78)
            Parameter_array_GC1200_R6(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 14)
            Parameter_array_GC1200_R6(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 166)
            Parameter_array_GC1200_R6(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 157)
            Parameter_array_GC1200_R6(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 55)
            ' Entry 154 from row 164 ends this block with a gap of 10, and entry 155 continues at
            ' row 165.
            Parameter_array_GC1200_R6(154, 0) = frmMain.DataSet_string.Tables(0).Rows(164).Item(3) * Parameter_array_GC1200_R6(154, 5)


            ' Entries 58 to 62 fill the space between entry 57 and the loop range that starts at
            ' 63, with a gap of 7. Their reads run 151, scaled, 151, scaled, 157. The runs at
            ' entries 124 and 155 repeat all five reads, and the run at entry 89 repeats the first
            ' four.
            Parameter_array_GC1200_R6(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)

            Parameter_array_GC1200_R6(59, 0) = frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_GC1200_R6(59, 5)
            Parameter_array_GC1200_R6(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)
            Parameter_array_GC1200_R6(61, 0) = frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_GC1200_R6(61, 5)
            Parameter_array_GC1200_R6(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 157)

            ' Entries 89 to 97 read rows 97 to 105 with a gap of 8, so entry 97 at row 105 meets
            ' entry 98 of the loop at row 106.
            Parameter_array_GC1200_R6(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            Parameter_array_GC1200_R6(90, 0) = frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_GC1200_R6(90, 5)
            Parameter_array_GC1200_R6(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)
            Parameter_array_GC1200_R6(92, 0) = frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_GC1200_R6(92, 5)
            ' Entry 93 is a third scaled entry at the point where the runs at 58, 124 and 155
            ' place their read with 157. In this run that read moves to entry 96.
            Parameter_array_GC1200_R6(93, 0) = frmMain.DataSet_string.Tables(0).Rows(101).Item(3) * Parameter_array_GC1200_R6(93, 5)
            Parameter_array_GC1200_R6(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102).Item(3), 151)
            Parameter_array_GC1200_R6(95, 0) = frmMain.DataSet_string.Tables(0).Rows(103).Item(3) * Parameter_array_GC1200_R6(95, 5)
            Parameter_array_GC1200_R6(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 157)
            ' Entry 97 ends this run and is the only read here with 204 as its second argument.
            Parameter_array_GC1200_R6(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 204)


            ' Entries 124 to 128 read rows 133 to 137 with a gap of 9, ending just before entry
            ' 129 of the loop at row 138.
            Parameter_array_GC1200_R6(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            Parameter_array_GC1200_R6(125, 0) = frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC1200_R6(125, 5)
            Parameter_array_GC1200_R6(126, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135).Item(3), 151)
            Parameter_array_GC1200_R6(127, 0) = frmMain.DataSet_string.Tables(0).Rows(136).Item(3) * Parameter_array_GC1200_R6(127, 5)
            Parameter_array_GC1200_R6(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137).Item(3), 157)

            ' Entries 155 to 159 read rows 165 to 169 with a gap of 10, ending just before entry
            ' 160 of the loop at row 170.
            Parameter_array_GC1200_R6(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 151)
            Parameter_array_GC1200_R6(156, 0) = frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_GC1200_R6(156, 5)
            Parameter_array_GC1200_R6(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)
            Parameter_array_GC1200_R6(158, 0) = frmMain.DataSet_string.Tables(0).Rows(168).Item(3) * Parameter_array_GC1200_R6(158, 5)
            Parameter_array_GC1200_R6(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 157)



            ' Six pairs: entries 180 to 191 come from rows 190 to 201. Even entries use the first
            ' conversion argument and odd entries the second.
            For ll As Integer = 0 To 5
                ' For ll = 5, this writes entry 190 from row 200 and entry 191 from row 201. That
                ' is the same gap of 10 the run from entry 192 continues.
                Parameter_array_GC1200_R6(180 + (2 * ll), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190 + (2 * ll)).Item(3), 102)
                Parameter_array_GC1200_R6(181 + (2 * ll), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191 + (2 * ll)).Item(3), 167)
            Next

            ' Ten passes, each filling one pair of consecutive entries in four ranges. Entries 129
            ' to 148 come from rows 138 to 157, 63 to 82 from rows 70 to 89, 98 to 117 from rows
            ' 106 to 125, and 160 to 179 from rows 170 to 189.
            For ll As Integer = 0 To 9

                ' Each pass writes two entries in each of four separate ranges, eight in all. The
                ' ranges don't overlap, and each assignment reads only its own column 5, so the
                ' interleaving has no effect on the results. For ll = 9, entries 147 and 148 come
                ' from rows 156 and 157.
                Parameter_array_GC1200_R6(129 + (2 * ll), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + (2 * ll)).Item(3)) * Parameter_array_GC1200_R6(129 + (2 * ll), 5))

                ' Both entries of every pair in the range 129 to 148 are scaled, as they are in
                ' the range 98 to 117.
                Parameter_array_GC1200_R6(130 + (2 * ll), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + (2 * ll)).Item(3)) * Parameter_array_GC1200_R6(130 + (2 * ll), 5))

                ' Entries 63 + 2ll are scaled. In the same pass, the entry after each one, 64 +
                ' 2ll, is offset instead. So the ten odd entries 63 to 81 are scaled, and the ten
                ' even entries 64 to 82 carry the offset.
                Parameter_array_GC1200_R6(63 + (2 * ll), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + (2 * ll)).Item(3)) * Parameter_array_GC1200_R6(63 + (2 * ll), 5))


                ' This entry is offset by 273 instead of multiplied by column 5. Example: -20 is
                ' stored as 253. Inputs below about -273 give a negative sum and throw.
                Parameter_array_GC1200_R6(64 + (2 * ll), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + (2 * ll)).Item(3)) + 273)


                ' For ll = 0, entry 98 comes from row 106 and entry 99 from row 107. Each uses its
                ' own column 5 multiplier.
                Parameter_array_GC1200_R6(98 + (2 * ll), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + (2 * ll)).Item(3)) * Parameter_array_GC1200_R6(98 + (2 * ll), 5))

                Parameter_array_GC1200_R6(99 + (2 * ll), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + (2 * ll)).Item(3)) * Parameter_array_GC1200_R6(99 + (2 * ll), 5))

                ' This entry is stored without applying its column 5 multiplier.
                Parameter_array_GC1200_R6(160 + (2 * ll), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + (2 * ll)).Item(3)))


                ' In the range 160 to 179, only the odd entries 161 to 179 are scaled. The even
                ' entries 160 to 178 are rounded from the cell as it is.
                Parameter_array_GC1200_R6(161 + (2 * ll), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + (2 * ll)).Item(3)) * Parameter_array_GC1200_R6(161 + (2 * ll), 5))


            Next

            ' From here to entry 330 each entry reads the row 10 above its own index. For example,
            ' entry 192 reads row 202. Inserting or removing a table row shifts every later
            ' mapping.
            Parameter_array_GC1200_R6(192, 0) = frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC1200_R6(192, 5)
            ' All eighteen entries from 192 to 209 use this unconverted scaled form.
            Parameter_array_GC1200_R6(193, 0) = frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC1200_R6(193, 5)
            Parameter_array_GC1200_R6(194, 0) = frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC1200_R6(194, 5)
            Parameter_array_GC1200_R6(195, 0) = frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC1200_R6(195, 5)
            Parameter_array_GC1200_R6(196, 0) = frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC1200_R6(196, 5)
            Parameter_array_GC1200_R6(197, 0) = frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC1200_R6(197, 5)
            Parameter_array_GC1200_R6(198, 0) = frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC1200_R6(198, 5)
            Parameter_array_GC1200_R6(199, 0) = frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC1200_R6(199, 5)
            Parameter_array_GC1200_R6(200, 0) = frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC1200_R6(200, 5)
            Parameter_array_GC1200_R6(201, 0) = frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC1200_R6(201, 5)
            Parameter_array_GC1200_R6(202, 0) = frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC1200_R6(202, 5)
            Parameter_array_GC1200_R6(203, 0) = frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC1200_R6(203, 5)
            Parameter_array_GC1200_R6(204, 0) = frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC1200_R6(204, 5)
            Parameter_array_GC1200_R6(205, 0) = frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_GC1200_R6(205, 5)
            Parameter_array_GC1200_R6(206, 0) = frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC1200_R6(206, 5)
            Parameter_array_GC1200_R6(207, 0) = frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC1200_R6(207, 5)
            Parameter_array_GC1200_R6(208, 0) = frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC1200_R6(208, 5)
            Parameter_array_GC1200_R6(209, 0) = frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC1200_R6(209, 5)

            Parameter_array_GC1200_R6(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168)
            Parameter_array_GC1200_R6(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 172)
            Parameter_array_GC1200_R6(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 194)
            ' Entries 213 and 214 are scaled. Entries 215 to 218 are then text reads that lead
            ' into the alternating pairs.
            Parameter_array_GC1200_R6(213, 0) = frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC1200_R6(213, 5)
            Parameter_array_GC1200_R6(214, 0) = frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC1200_R6(214, 5)
            Parameter_array_GC1200_R6(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 151)
            Parameter_array_GC1200_R6(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 157)
            Parameter_array_GC1200_R6(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)
            ' From entry 218 to entry 233 the reads alternate in eight pairs. The even entry is
            ' read with 168 and the odd entry is scaled, as with entries 218 and 219 from rows 228
            ' and 229.
            Parameter_array_GC1200_R6(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168)
            Parameter_array_GC1200_R6(219, 0) = frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC1200_R6(219, 5)
            Parameter_array_GC1200_R6(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_GC1200_R6(221, 0) = frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC1200_R6(221, 5)
            Parameter_array_GC1200_R6(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 168)
            Parameter_array_GC1200_R6(223, 0) = frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC1200_R6(223, 5)
            Parameter_array_GC1200_R6(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 168)
            Parameter_array_GC1200_R6(225, 0) = frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC1200_R6(225, 5)
            Parameter_array_GC1200_R6(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 168)
            Parameter_array_GC1200_R6(227, 0) = frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC1200_R6(227, 5)
            Parameter_array_GC1200_R6(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 168)
            Parameter_array_GC1200_R6(229, 0) = frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC1200_R6(229, 5)
            Parameter_array_GC1200_R6(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 168)
            Parameter_array_GC1200_R6(231, 0) = frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC1200_R6(231, 5)
            Parameter_array_GC1200_R6(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 168)
            Parameter_array_GC1200_R6(233, 0) = frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC1200_R6(233, 5)
            ' Entry 234 breaks the alternation with a second scaled read in a row.
            Parameter_array_GC1200_R6(234, 0) = frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC1200_R6(234, 5)
            Parameter_array_GC1200_R6(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 157)
            Parameter_array_GC1200_R6(236, 0) = frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC1200_R6(236, 5)
            Parameter_array_GC1200_R6(237, 0) = frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC1200_R6(237, 5)
            Parameter_array_GC1200_R6(238, 0) = frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC1200_R6(238, 5)
            Parameter_array_GC1200_R6(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 169)
            Parameter_array_GC1200_R6(240, 0) = frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC1200_R6(240, 5)
            Parameter_array_GC1200_R6(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 157)
            Parameter_array_GC1200_R6(242, 0) = frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC1200_R6(242, 5)
            Parameter_array_GC1200_R6(243, 0) = frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC1200_R6(243, 5)
            Parameter_array_GC1200_R6(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 157)
            Parameter_array_GC1200_R6(245, 0) = frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_GC1200_R6(245, 5)
            Parameter_array_GC1200_R6(246, 0) = frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_GC1200_R6(246, 5)
            Parameter_array_GC1200_R6(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 151)
            Parameter_array_GC1200_R6(248, 0) = frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_GC1200_R6(248, 5)
            ' Entries 249 to 254, from rows 259 to 264, are six text reads in a row.
            Parameter_array_GC1200_R6(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            Parameter_array_GC1200_R6(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 194)
            Parameter_array_GC1200_R6(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 151)
            Parameter_array_GC1200_R6(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 156)
            Parameter_array_GC1200_R6(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_GC1200_R6(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 151)
            ' Entries 255 to 285 mix scaled reads with text reads that use 151. The exceptions are
            ' entry 277, which uses 174, and entry 266, which takes the cell as it is.
            Parameter_array_GC1200_R6(255, 0) = frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC1200_R6(255, 5)
            Parameter_array_GC1200_R6(256, 0) = frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC1200_R6(256, 5)
            Parameter_array_GC1200_R6(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_GC1200_R6(258, 0) = frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC1200_R6(258, 5)
            Parameter_array_GC1200_R6(259, 0) = frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC1200_R6(259, 5)
            Parameter_array_GC1200_R6(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 151)
            Parameter_array_GC1200_R6(261, 0) = frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC1200_R6(261, 5)
            Parameter_array_GC1200_R6(262, 0) = frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC1200_R6(262, 5)
            Parameter_array_GC1200_R6(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 151)
            Parameter_array_GC1200_R6(264, 0) = frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_GC1200_R6(264, 5)
            Parameter_array_GC1200_R6(265, 0) = frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC1200_R6(265, 5)
            ' This entry is copied without multiplying by column 5.
            Parameter_array_GC1200_R6(266, 0) = frmMain.DataSet_string.Tables(0).Rows(276).Item(3)
            Parameter_array_GC1200_R6(267, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277).Item(3), 151)
            Parameter_array_GC1200_R6(268, 0) = frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC1200_R6(268, 5)
            Parameter_array_GC1200_R6(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279).Item(3), 151)
            Parameter_array_GC1200_R6(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 151)
            Parameter_array_GC1200_R6(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(281).Item(3), 151)
            Parameter_array_GC1200_R6(272, 0) = frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC1200_R6(272, 5)
            Parameter_array_GC1200_R6(273, 0) = frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC1200_R6(273, 5)
            Parameter_array_GC1200_R6(274, 0) = frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC1200_R6(274, 5)
            Parameter_array_GC1200_R6(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 151)
            Parameter_array_GC1200_R6(276, 0) = frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC1200_R6(276, 5)
            Parameter_array_GC1200_R6(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287).Item(3), 174)
            Parameter_array_GC1200_R6(278, 0) = frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC1200_R6(278, 5)
            Parameter_array_GC1200_R6(279, 0) = frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_GC1200_R6(279, 5)
            Parameter_array_GC1200_R6(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290).Item(3), 151)
            Parameter_array_GC1200_R6(281, 0) = frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC1200_R6(281, 5)
            Parameter_array_GC1200_R6(282, 0) = frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC1200_R6(282, 5)
            Parameter_array_GC1200_R6(283, 0) = frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC1200_R6(283, 5)
            Parameter_array_GC1200_R6(284, 0) = frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC1200_R6(284, 5)
            Parameter_array_GC1200_R6(285, 0) = frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC1200_R6(285, 5)
            ' Entries 286, 289 and 292 are read with 157. Each of the first two is followed by two
            ' scaled entries, and the last by three.
            Parameter_array_GC1200_R6(286, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 157)
            Parameter_array_GC1200_R6(287, 0) = frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC1200_R6(287, 5)
            Parameter_array_GC1200_R6(288, 0) = frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC1200_R6(288, 5)
            Parameter_array_GC1200_R6(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)
            Parameter_array_GC1200_R6(290, 0) = frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC1200_R6(290, 5)
            Parameter_array_GC1200_R6(291, 0) = frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC1200_R6(291, 5)
            Parameter_array_GC1200_R6(292, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 157)
            Parameter_array_GC1200_R6(293, 0) = frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC1200_R6(293, 5)
            Parameter_array_GC1200_R6(294, 0) = frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC1200_R6(294, 5)
            Parameter_array_GC1200_R6(295, 0) = frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC1200_R6(295, 5)
            Parameter_array_GC1200_R6(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 151)
            Parameter_array_GC1200_R6(297, 0) = frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC1200_R6(297, 5)
            Parameter_array_GC1200_R6(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), 165)
            Parameter_array_GC1200_R6(299, 0) = frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC1200_R6(299, 5)
            Parameter_array_GC1200_R6(300, 0) = frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC1200_R6(300, 5)
            Parameter_array_GC1200_R6(301, 0) = frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC1200_R6(301, 5)
            Parameter_array_GC1200_R6(302, 0) = frmMain.DataSet_string.Tables(0).Rows(312).Item(3) * Parameter_array_GC1200_R6(302, 5)
            Parameter_array_GC1200_R6(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313).Item(3), 201)
            Parameter_array_GC1200_R6(304, 0) = frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC1200_R6(304, 5)
            Parameter_array_GC1200_R6(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315).Item(3), 171)
            ' This entry is also copied without multiplying by column 5.
            Parameter_array_GC1200_R6(306, 0) = frmMain.DataSet_string.Tables(0).Rows(316).Item(3)
            Parameter_array_GC1200_R6(307, 0) = frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC1200_R6(307, 5)

            Parameter_array_GC1200_R6(308, 0) = frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC1200_R6(308, 5)

            Parameter_array_GC1200_R6(309, 0) = frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC1200_R6(309, 5)

            ' Entries 307 to 311 are scaled. Entry 312 is the only text read after entry 305.
            Parameter_array_GC1200_R6(310, 0) = frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC1200_R6(310, 5)

            ' Entry 312 is written before entry 311. Neither assignment reads the other, so their
            ' order has no effect.
            Parameter_array_GC1200_R6(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322).Item(3), 202)

            Parameter_array_GC1200_R6(311, 0) = frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_GC1200_R6(311, 5)

            Parameter_array_GC1200_R6(313, 0) = frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_GC1200_R6(313, 5)

            Parameter_array_GC1200_R6(314, 0) = frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_GC1200_R6(314, 5)

            ' Entries 315 to 330 read rows 325 to 340 as scaled products. Rows 325 to 340 are the
            ' last sixteen rows the function reads, and row 340 is the highest row index used
            ' anywhere here.
            Parameter_array_GC1200_R6(315, 0) = frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_GC1200_R6(315, 5)
            Parameter_array_GC1200_R6(316, 0) = frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_GC1200_R6(316, 5)
            Parameter_array_GC1200_R6(317, 0) = frmMain.DataSet_string.Tables(0).Rows(327).Item(3) * Parameter_array_GC1200_R6(317, 5)
            Parameter_array_GC1200_R6(318, 0) = frmMain.DataSet_string.Tables(0).Rows(328).Item(3) * Parameter_array_GC1200_R6(318, 5)
            Parameter_array_GC1200_R6(319, 0) = frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_GC1200_R6(319, 5)
            Parameter_array_GC1200_R6(320, 0) = frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_GC1200_R6(320, 5)
            Parameter_array_GC1200_R6(321, 0) = frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_GC1200_R6(321, 5)
            Parameter_array_GC1200_R6(322, 0) = frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_GC1200_R6(322, 5)
            Parameter_array_GC1200_R6(323, 0) = frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_GC1200_R6(323, 5)
            Parameter_array_GC1200_R6(324, 0) = frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_GC1200_R6(324, 5)
            Parameter_array_GC1200_R6(325, 0) = frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_GC1200_R6(325, 5)
            Parameter_array_GC1200_R6(326, 0) = frmMain.DataSet_string.Tables(0).Rows(336).Item(3) * Parameter_array_GC1200_R6(326, 5)
            Parameter_array_GC1200_R6(327, 0) = frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_GC1200_R6(327, 5)
            Parameter_array_GC1200_R6(328, 0) = frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_GC1200_R6(328, 5)
            Parameter_array_GC1200_R6(329, 0) = frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_GC1200_R6(329, 5)
            ' Entry 330 is the highest index written, which is why the copy loop below stops at
            ' 330.
            Parameter_array_GC1200_R6(330, 0) = frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_GC1200_R6(330, 5)

            Dim j As Integer
            ' This runs only after every read has succeeded, so column 1 always matches the column
            ' 0 values from this same load. The range 0 to 330 must cover the highest entry
            ' written above.
            For j = 0 To 330
                ' This loop runs before any label is built. A failure in the label code below
                ' therefore still returns False, even though columns 0 and 1 already hold the new
                ' values.
                Parameter_array_GC1200_R6(j, 1) = Parameter_array_GC1200_R6(j, 0)
            Next


            ' The loop writes indexes 0 to 11, so Aux_Inputs_Strings32 needs at least twelve
            ' slots. A shorter array throws here, after columns 0 and 1 have already been updated.
            For ll As Integer = 0 To 11
                ' All twelve entries are reset to 32 spaces, but only entries 0 to 9 get a label
                ' below. Entries 10 and 11 stay blank.
                Aux_Inputs_Strings32(ll) = "                                "
            Next

            ' These two locals are overwritten in full for each of the ten labels, so no value
            ' carries over from one label to the next.
            Dim labelText As String
            Dim remove_at As Integer

            ' ToString is taken on the cell before measuring, so a numeric cell is centred as its
            ' text form.
            labelText = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString
            ' "/" is floating division, and storing the result in an Integer rounds half to even.
            ' A 7-character label gives 3.5, which rounds to 4, so it starts at 12 with 12 spaces
            ' before it and 13 after. A 5-character label gives 2.5, which rounds to 2, so it
            ' starts at 14 with 14 spaces before and 13 after.
            remove_at = labelText.Length / 2
            ' An empty label gives 16 - 0 = 16. A DBNull cell is one example, because its ToString
            ' is an empty string. Remove then deletes nothing and Insert adds nothing, so the
            ' entry stays at 32 spaces.
            remove_at = 16 - remove_at
            ' Removing exactly as many spaces as the label is long, then inserting the label,
            ' keeps every entry at 32 characters. A label longer than 32 characters makes Remove
            ' throw, and the function then returns False. A label of 31 or 32 characters starts at
            ' 0.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(remove_at, labelText.Length)
            ' Remove counts on the 32 spaces written by the reset loop, so each Remove and Insert
            ' pair must run once per entry per load. Running it again on an entry that already
            ' holds a label would remove label characters instead of spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(remove_at, labelText)

            ' Label 1 comes from row 35, the skipped second row of loop group ll = 1. Entries 2, 3
            ' and 4 likewise use rows 41, 47 and 53 from groups 2 to 4.
            labelText = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString
            remove_at = labelText.Length / 2
            remove_at = 16 - remove_at
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(remove_at, labelText.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(remove_at, labelText)


            ' Row 41 lies between entry 37 at row 40 and entry 38 at row 42.
            labelText = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString
            remove_at = labelText.Length / 2
            remove_at = 16 - remove_at
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(remove_at, labelText.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(remove_at, labelText)


            ' Row 47 lies between entry 42 at row 46 and entry 43 at row 48.
            labelText = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString
            remove_at = labelText.Length / 2
            remove_at = 16 - remove_at
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(remove_at, labelText.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(remove_at, labelText)

            ' Row 53 lies between entry 47 at row 52 and entry 48 at row 54.
            labelText = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString
            remove_at = labelText.Length / 2
            remove_at = 16 - remove_at
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(remove_at, labelText.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(remove_at, labelText)


            ' Labels 5 to 8 don't follow row order. Entry 5 takes row 128, from the block for
            ' entries 118 to 123, while entries 6, 7 and 8 take rows 60, 92 and 160.
            labelText = frmMain.DataSet_string.Tables(0).Rows(128).Item(3).ToString
            remove_at = labelText.Length / 2
            remove_at = 16 - remove_at
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(remove_at, labelText.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(remove_at, labelText)

            ' Row 60 lies between entry 53 at row 59 and entry 54 at row 61.
            labelText = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            remove_at = labelText.Length / 2
            remove_at = 16 - remove_at
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(remove_at, labelText.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(remove_at, labelText)


            ' Row 92 lies between entry 84 at row 91 and entry 85 at row 93.
            labelText = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString
            remove_at = labelText.Length / 2
            remove_at = 16 - remove_at
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(remove_at, labelText.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(remove_at, labelText)

            ' Row 160 lies between entry 150 at row 159 and entry 151 at row 161.
            labelText = frmMain.DataSet_string.Tables(0).Rows(160).Item(3).ToString
            remove_at = labelText.Length / 2
            remove_at = 16 - remove_at
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(remove_at, labelText.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(remove_at, labelText)

            ' Row 0 supplies the last label even though it is the first row of the table. None of
            ' the numeric reads uses it.
            labelText = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            remove_at = labelText.Length / 2
            remove_at = 16 - remove_at
            ' If this Remove throws, entries 0 to 8 already hold their new labels and entry 9
            ' keeps the 32 spaces from the reset loop.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(remove_at, labelText.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(remove_at, labelText)


        Catch ex As Exception
            ' Assignments made before the failing row are not undone. Column 0 can be left half
            ' updated, and column 1 and the labels keep their old contents whenever the failure
            ' comes before the copy loop.
            Return False
        End Try
        ' This line is reached only when the Try block runs to its end. The Catch block leaves
        ' through its own Return False, so no path returns True after an exception.
        Return True
    End Function


End Module
