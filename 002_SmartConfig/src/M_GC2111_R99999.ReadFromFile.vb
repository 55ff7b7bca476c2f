Partial Module M_GC2111_R99999

    ''' <summary>
    ''' Reads column 3 of table 0 (rows 1 to 393) into column 0 of Parameter_array_2_299999, copies
    ''' the result into column 1 and builds the 18 centred labels. Any exception returns False, and
    ''' entries already written keep their new values.
    ''' </summary>
    Function ReadFromFile_2_299999() As Boolean
        ' READ PARAMETER FROM FILE for MODEL GC2111_R99999.GC210

        Try


            ' Entry 0 is fixed at 1 and never read from the table. Row 0 feeds nothing, and row 1
            ' supplies the model name further down.
            Parameter_array_2_299999(0, 0) = 1
            ' The table row is the entry index plus an offset. The offset starts at 1 here and
            ' grows by one after each skipped label row (18, 24, 30, 36, 42, 48, 54, 60, 66, 73,
            ' 105, 141, 171, 180, 203, 212, 235), reaching 18 from entry 218 on. Adding or
            ' removing a table row shifts every later mapping.
            Parameter_array_2_299999(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 193)
            ' Entry 2 takes row 3, with the same offset of 1 as entry 1. The second argument, 151,
            ' is the number passed to GetIntegerFromString most often in this method. The result
            ' goes straight into column 0, and no factor from column 5 is applied.
            Parameter_array_2_299999(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            ' The cell text is parsed with the current culture, multiplied by the factor in column
            ' 5 of the same entry, then passed to Convert.ToUInt16. That call rounds to the
            ' nearest integer, with halves going to even, and throws below 0 or above 65535, which
            ' ends the load with False. Example: "12.5" with factor 10 gives 125. Column 5 must be
            ' filled before this call; a factor of 0 loads 0 without error.
            Parameter_array_2_299999(3, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(4).Item(3)) * Parameter_array_2_299999(3, 5))
            ' Entries 4 and 5 still use offset 1 and read rows 5 and 6. No label row has been
            ' skipped yet; the first skip is row 18, inside the grouped loop below.
            Parameter_array_2_299999(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            ' Entries 1, 5, 7 and 8 pass 193, 182, 184 and 198, and none of these numbers appears
            ' again in the method. By contrast, 151 is used at entries 2, 4, 9 and 13 and then
            ' throughout the rest of the reads.
            Parameter_array_2_299999(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 182)
            ' Entry 6 is multiplied by its own factor at (6, 5). A scaled entry never uses the
            ' factor of a neighbouring index. Example: cell "3" with factor 100 gives 300, while
            ' "700" with factor 100 gives 70000, which makes ToUInt16 throw and returns False.
            Parameter_array_2_299999(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_2_299999(6, 5))
            Parameter_array_2_299999(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 184)
            Parameter_array_2_299999(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 198)
            Parameter_array_2_299999(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10).Item(3), 151)
            ' Entries 10 to 12 are three scaled values in a row, read from rows 11 to 13. If row
            ' 12 cannot be parsed, entry 10 already holds its new value, and entries 11 and 12
            ' keep whatever they held before the call.
            Parameter_array_2_299999(10, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(11).Item(3)) * Parameter_array_2_299999(10, 5))
            Parameter_array_2_299999(11, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(12).Item(3)) * Parameter_array_2_299999(11, 5))
            Parameter_array_2_299999(12, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13).Item(3)) * Parameter_array_2_299999(12, 5))
            Parameter_array_2_299999(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 151)
            Parameter_array_2_299999(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_2_299999(14, 5))
            ' Entry 15 comes from row 16 and is the last single read before the grouped loop. Row
            ' 17 opens the first group, so offset 1 still applies here.
            Parameter_array_2_299999(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_2_299999(15, 5))
            ' There are nine groups of six rows, 17+6j to 22+6j, each feeding five entries. The
            ' second row of each group, 18+6j, is skipped here and read later as label j. The last
            ' group ends at entry 60 and row 70.
            For j As Integer = 0 To 8
                ' The number passed to GetIntegerFromString is the same for matching positions in
                ' every group: 52, 166, 159 and 55 recur in the groups below as well.
                Parameter_array_2_299999(16 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17 + 6 * j).Item(3), 52)
                ' Row 19+6j follows the skipped label row 18+6j, so inside each group the offset
                ' rises from 1+j to 2+j. Example: for j = 1, entry 21 reads row 23 and entry 22
                ' reads row 25.
                Parameter_array_2_299999(17 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19 + 6 * j).Item(3), 166)
                Parameter_array_2_299999(18 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20 + 6 * j).Item(3), 159)
                Parameter_array_2_299999(19 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21 + 6 * j).Item(3), 55)
                Parameter_array_2_299999(20 + 5 * j, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22 + 6 * j).Item(3) * Parameter_array_2_299999(20 + 5 * j, 5))

            Next
            ' This follows the same five-entry pattern as the loop, with row 73 as label 9. The
            ' pattern repeats at entries 92, 127, 156, 186 and 216, whose label rows are 105, 141,
            ' 171, 203 and 235.
            Parameter_array_2_299999(61, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71).Item(3), 65)
            ' Entry 61, just before this line, opens its block with 65. The lead entries of the
            ' later blocks use 67, 68, 62, 63 and 64. The 52, 166, 159 and 55 that follow are the
            ' same in every block.
            Parameter_array_2_299999(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(72).Item(3), 52)
            Parameter_array_2_299999(63, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74).Item(3), 166)
            Parameter_array_2_299999(64, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(75).Item(3), 159)
            Parameter_array_2_299999(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(76).Item(3), 55)
            ' Row 73 was skipped as label 9, so from entry 63 on the offset is 11. Entry 71 maps
            ' to row 82, and the paired loop further down continues with entry 72 from row 83.
            Parameter_array_2_299999(66, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(77).Item(3) * Parameter_array_2_299999(66, 5))
            ' Entries 66 to 71 alternate between scaled values and lookups with 151. The tails of
            ' the later blocks do not copy this pattern exactly: some have two scaled values in a
            ' row, and some use 153, 154 or 203 in place of 151.
            Parameter_array_2_299999(67, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(78).Item(3), 151)
            Parameter_array_2_299999(68, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(79).Item(3) * Parameter_array_2_299999(68, 5))
            Parameter_array_2_299999(69, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(80).Item(3), 151)
            Parameter_array_2_299999(70, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81).Item(3) * Parameter_array_2_299999(70, 5))
            Parameter_array_2_299999(71, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82).Item(3), 151)
            ' Entry 92 follows entry 71 directly because entries 72 to 91 are filled by the paired
            ' loop further down. The block starting here runs to entry 106. At fifteen entries it
            ' is the longest of the six blocks, whose sizes are 11, 15, 9, 10, 10 and 11.
            Parameter_array_2_299999(92, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(103).Item(3), 67)
            Parameter_array_2_299999(93, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 52)
            ' Row 105 is skipped as label 10, so entry 94 reads row 106 and the offset becomes 12
            ' from here to entry 106.
            Parameter_array_2_299999(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(106).Item(3), 166)
            Parameter_array_2_299999(95, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(107).Item(3), 159)
            Parameter_array_2_299999(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(108).Item(3), 55)
            Parameter_array_2_299999(97, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(109).Item(3) * Parameter_array_2_299999(97, 5))
            Parameter_array_2_299999(98, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(110).Item(3), 151)
            Parameter_array_2_299999(99, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(111).Item(3) * Parameter_array_2_299999(99, 5))
            Parameter_array_2_299999(100, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(112).Item(3), 151)
            Parameter_array_2_299999(101, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(113).Item(3) * Parameter_array_2_299999(101, 5))
            ' Entries 101 and 102 are two scaled values back to back. Entries 104 and 105 repeat
            ' this, so the tail of this block breaks the strict alternation seen after entry 66.
            Parameter_array_2_299999(102, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(114).Item(3) * Parameter_array_2_299999(102, 5))
            Parameter_array_2_299999(103, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(115).Item(3), 151)
            Parameter_array_2_299999(104, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(116).Item(3) * Parameter_array_2_299999(104, 5))
            Parameter_array_2_299999(105, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(117).Item(3) * Parameter_array_2_299999(105, 5))
            Parameter_array_2_299999(106, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118).Item(3), 151)
            ' Entry 127 opens the nine-entry block that ends at entry 135. Row 141, between
            ' entries 128 and 129, is label 11 and moves the offset to 13.
            Parameter_array_2_299999(127, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(139).Item(3), 68)
            Parameter_array_2_299999(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(140).Item(3), 52)
            Parameter_array_2_299999(129, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(142).Item(3), 166)
            Parameter_array_2_299999(130, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(143).Item(3), 159)
            Parameter_array_2_299999(131, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(144).Item(3), 55)
            Parameter_array_2_299999(132, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(145).Item(3) * Parameter_array_2_299999(132, 5))
            ' Entry 133 passes 153 where the block after entry 66 passed 151 at the same position.
            ' Matching positions in different blocks therefore do not always share their second
            ' argument.
            Parameter_array_2_299999(133, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146).Item(3), 153)
            Parameter_array_2_299999(134, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(147).Item(3) * Parameter_array_2_299999(134, 5))
            Parameter_array_2_299999(135, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(148).Item(3), 151)
            ' Entry 156 opens the block that ends at entry 165. Label 12 sits at row 171, so entry
            ' 158 reads row 172 with offset 14.
            Parameter_array_2_299999(156, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 62)
            Parameter_array_2_299999(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(170).Item(3), 52)
            Parameter_array_2_299999(158, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(172).Item(3), 166)
            Parameter_array_2_299999(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(173).Item(3), 159)
            Parameter_array_2_299999(160, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(174).Item(3), 55)
            Parameter_array_2_299999(161, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(175).Item(3) * Parameter_array_2_299999(161, 5))
            Parameter_array_2_299999(162, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(176).Item(3), 154)
            Parameter_array_2_299999(163, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(177).Item(3) * Parameter_array_2_299999(163, 5))
            ' Entry 164 passes 203, a position that the blocks starting at 61 and 127 do not have.
            ' The next row after entry 165, row 180, holds label 15 and is never read as an entry.
            Parameter_array_2_299999(164, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178).Item(3), 203)
            Parameter_array_2_299999(165, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(179).Item(3), 151)
            ' Entry 186 reads row 201, which reflects offset 15 after the skip of row 180. Apart
            ' from its opening 63, this block uses the same numbers as the block from 156: 52,
            ' 166, 159, 55, 154, 203 and 151.
            Parameter_array_2_299999(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201).Item(3), 63)
            Parameter_array_2_299999(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202).Item(3), 52)
            Parameter_array_2_299999(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(204).Item(3), 166)
            Parameter_array_2_299999(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 159)
            Parameter_array_2_299999(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206).Item(3), 55)
            Parameter_array_2_299999(191, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_2_299999(191, 5))
            Parameter_array_2_299999(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208).Item(3), 154)
            Parameter_array_2_299999(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_2_299999(193, 5))
            Parameter_array_2_299999(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210).Item(3), 203)
            ' Entry 195 reads row 211. Row 212 holds label 16, so the paired run starting at entry
            ' 196 reads from row 213 with offset 17.
            Parameter_array_2_299999(195, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211).Item(3), 151)
            ' Entry 216 reads row 233 with offset 17. Label 14 follows at row 235, and every entry
            ' from 218 on reads with offset 18.
            Parameter_array_2_299999(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 64)
            ' Entries 222 to 226 are written before entries 217 to 221. Each line touches only its
            ' own entry and its own factor, so the order has no effect.
            Parameter_array_2_299999(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 151)
            Parameter_array_2_299999(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_2_299999(223, 5))
            Parameter_array_2_299999(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 151)
            Parameter_array_2_299999(225, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_2_299999(225, 5))
            Parameter_array_2_299999(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244).Item(3), 151)
            ' Entry 217 reads row 234, the last row before label row 235. Entry 218 therefore
            ' reads row 236.
            Parameter_array_2_299999(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 52)
            Parameter_array_2_299999(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 166)
            Parameter_array_2_299999(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 159)
            Parameter_array_2_299999(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 55)
            ' Entry 221 is the last of the five-entry pattern that follows each label row. After
            ' this, only the paired runs and the long tail from entry 247 remain.
            Parameter_array_2_299999(221, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_2_299999(221, 5))
            ' These are six interleaved runs of ten pairs, each run read from consecutive rows:
            ' entries 72-91, 107-126, 136-155, 166-185, 196-215 and 227-246. Together with the
            ' single lines, every entry from 0 to 375 is written exactly once.
            For j As Integer = 0 To 9
                ' Each pass writes twelve entries, two from each of the six runs. At j = 9 the
                ' last entries written are 91, 155, 126, 185, 215 and 246. Example: for j = 3,
                ' entries 78 and 79 come from rows 89 and 90. If a read throws partway through a
                ' pass, the later runs of that pass and all later passes stay unread.
                Parameter_array_2_299999(72 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83 + 2 * j).Item(3)) * Parameter_array_2_299999(72 + 2 * j, 5))
                Parameter_array_2_299999(73 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(84 + 2 * j).Item(3)) * Parameter_array_2_299999(73 + 2 * j, 5))

                ' This run reads with offset 13, set by label row 141. For j = 0, entry 136 reads
                ' row 149; for j = 9, entry 155 reads row 168.
                Parameter_array_2_299999(136 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(149 + 2 * j).Item(3)) * Parameter_array_2_299999(136 + 2 * j, 5))
                ' The second entry of each pair in this run uses no factor; instead 273 is added
                ' to the cell, so "-20" becomes 253. Results that fall outside 0 to 65535 after
                ' rounding make ToUInt16 throw.
                Parameter_array_2_299999(137 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(150 + 2 * j).Item(3)) + 273)

                ' This run reads with offset 12, set by label row 105, and covers entries 107 to
                ' 126 from rows 119 to 138. It is written after the run from 136 within the same
                ' pass, which only matters for which entries are already updated when a read
                ' fails.
                Parameter_array_2_299999(107 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(119 + 2 * j).Item(3)) * Parameter_array_2_299999(107 + 2 * j, 5))
                Parameter_array_2_299999(108 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(120 + 2 * j).Item(3)) * Parameter_array_2_299999(108 + 2 * j, 5))

                ' This run reads with offset 15, set by label row 180. Entries 166 to 185 come
                ' from rows 181 to 200.
                Parameter_array_2_299999(166 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(181 + 2 * j).Item(3)) * Parameter_array_2_299999(166 + 2 * j, 5))
                Parameter_array_2_299999(167 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182 + 2 * j).Item(3)) * Parameter_array_2_299999(167 + 2 * j, 5))

                ' This run reads with offset 17, set by label row 212. Entries 196 to 215 come
                ' from rows 213 to 232.
                Parameter_array_2_299999(196 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213 + 2 * j).Item(3)) * Parameter_array_2_299999(196 + 2 * j, 5))
                Parameter_array_2_299999(197 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214 + 2 * j).Item(3)) * Parameter_array_2_299999(197 + 2 * j, 5))

                ' This run reads with offset 18, set by label row 235. Entries 227 to 246 come
                ' from rows 245 to 264. Offset 18 then holds for every remaining read up to entry
                ' 375.
                Parameter_array_2_299999(227 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(245 + 2 * j).Item(3)) * Parameter_array_2_299999(227 + 2 * j, 5))
                Parameter_array_2_299999(228 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246 + 2 * j).Item(3)) * Parameter_array_2_299999(228 + 2 * j, 5))


            Next

            ' Entry 247+2j reads row 265+2j. For j = 0, entries 247 and 248 come from rows 265 and
            ' 266; for j = 8, entries 263 and 264 come from rows 281 and 282.
            For j As Integer = 0 To 8
                ' Nine pairs come from rows 265 to 282, and both members of each pair go through
                ' GetIntegerFromString.
                Parameter_array_2_299999(247 + 2 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265 + 2 * j).Item(3), 112)
                ' The first member of each pair passes 112 and the second passes 167. Neither
                ' number is passed anywhere else in the method.
                Parameter_array_2_299999(248 + 2 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266 + 2 * j).Item(3), 167)

            Next

            ' Entries 265 to 282 are eighteen scaled values in a row, read from rows 283 to 300.
            ' Each uses the late-bound multiply, so none of them passes through ToUInt16.
            Parameter_array_2_299999(265, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_2_299999(265, 5))
            Parameter_array_2_299999(266, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_2_299999(266, 5))
            Parameter_array_2_299999(267, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_2_299999(267, 5))
            Parameter_array_2_299999(268, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_2_299999(268, 5))
            Parameter_array_2_299999(269, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_2_299999(269, 5))
            Parameter_array_2_299999(270, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_2_299999(270, 5))
            Parameter_array_2_299999(271, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_2_299999(271, 5))
            Parameter_array_2_299999(272, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_2_299999(272, 5))
            Parameter_array_2_299999(273, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_2_299999(273, 5))
            Parameter_array_2_299999(274, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_2_299999(274, 5))
            Parameter_array_2_299999(275, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_2_299999(275, 5))
            Parameter_array_2_299999(276, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_2_299999(276, 5))
            Parameter_array_2_299999(277, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_2_299999(277, 5))
            Parameter_array_2_299999(278, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_2_299999(278, 5))
            Parameter_array_2_299999(279, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_2_299999(279, 5))
            Parameter_array_2_299999(280, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_2_299999(280, 5))
            Parameter_array_2_299999(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(299).Item(3) * Parameter_array_2_299999(281, 5))
            Parameter_array_2_299999(282, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_2_299999(282, 5))
            ' Entry 283 passes 168, and so does every even entry from 292 to 306. Each of those
            ' even entries is followed by a scaled odd entry.
            Parameter_array_2_299999(283, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(301).Item(3), 168)
            ' The value stored is half the cell minus one, with no rounding: "8" gives 3 and "7"
            ' gives 2.5.
            Parameter_array_2_299999(284, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302).Item(3) / 2 - 1)
            ' Entry 285 passes 194. The same number appears again only at entry 325.
            Parameter_array_2_299999(285, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(303).Item(3), 194)
            ' Entries 286 and 287 are scaled values from rows 304 and 305. As with every scaled
            ' line, their factors at (286, 5) and (287, 5) must already be in place.
            Parameter_array_2_299999(286, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_2_299999(286, 5))
            Parameter_array_2_299999(287, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_2_299999(287, 5))
            ' Entries 288 to 291 are four lookups in a row, passing 151, 154, 151 and 151.
            Parameter_array_2_299999(288, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 151)
            Parameter_array_2_299999(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(307).Item(3), 154)
            Parameter_array_2_299999(290, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), 151)
            Parameter_array_2_299999(291, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(309).Item(3), 151)
            ' From here to entry 307 the entries form pairs: an even lookup with 168 followed by
            ' an odd scaled value. Example: entry 300 reads row 318 and entry 301 reads row 319,
            ' multiplied by (301, 5).
            Parameter_array_2_299999(292, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(310).Item(3), 168)
            Parameter_array_2_299999(293, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_2_299999(293, 5))
            Parameter_array_2_299999(294, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312).Item(3), 168)
            Parameter_array_2_299999(295, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(313).Item(3) * Parameter_array_2_299999(295, 5))
            Parameter_array_2_299999(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(314).Item(3), 168)
            Parameter_array_2_299999(297, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315).Item(3) * Parameter_array_2_299999(297, 5))
            Parameter_array_2_299999(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(316).Item(3), 168)
            Parameter_array_2_299999(299, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_2_299999(299, 5))
            Parameter_array_2_299999(300, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(318).Item(3), 168)
            Parameter_array_2_299999(301, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_2_299999(301, 5))
            Parameter_array_2_299999(302, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(320).Item(3), 168)
            Parameter_array_2_299999(303, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_2_299999(303, 5))
            Parameter_array_2_299999(304, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322).Item(3), 168)
            Parameter_array_2_299999(305, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_2_299999(305, 5))
            Parameter_array_2_299999(306, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(324).Item(3), 168)
            Parameter_array_2_299999(307, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_2_299999(307, 5))
            Parameter_array_2_299999(308, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_2_299999(308, 5))
            ' Entry 309 passes 154. Six entries use this number: 162, 192, 289, 309, 318 and 321.
            Parameter_array_2_299999(309, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(327).Item(3), 154)
            Parameter_array_2_299999(310, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(328).Item(3) * Parameter_array_2_299999(310, 5))
            Parameter_array_2_299999(311, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_2_299999(311, 5))
            ' Entry 312 passes 169, and no other entry uses it.
            Parameter_array_2_299999(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(330).Item(3), 169)
            Parameter_array_2_299999(313, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_2_299999(313, 5))
            ' Entry 314 passes 153, the same number as entry 133.
            Parameter_array_2_299999(314, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(332).Item(3), 153)
            Parameter_array_2_299999(315, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_2_299999(315, 5))
            Parameter_array_2_299999(316, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_2_299999(316, 5))
            Parameter_array_2_299999(317, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_2_299999(317, 5))
            Parameter_array_2_299999(318, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(336).Item(3), 154)
            Parameter_array_2_299999(319, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_2_299999(319, 5))
            Parameter_array_2_299999(320, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_2_299999(320, 5))
            Parameter_array_2_299999(321, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(339).Item(3), 154)
            Parameter_array_2_299999(322, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_2_299999(322, 5))
            Parameter_array_2_299999(323, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(341).Item(3) * Parameter_array_2_299999(323, 5))
            Parameter_array_2_299999(324, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(342).Item(3), 151)
            ' Entry 325 passes 194, the same number as entry 285.
            Parameter_array_2_299999(325, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(343).Item(3), 194)
            Parameter_array_2_299999(326, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(344).Item(3), 151)
            ' Entry 327 passes 157, and no other entry uses it.
            Parameter_array_2_299999(327, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(345).Item(3), 157)
            Parameter_array_2_299999(328, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(346).Item(3), 151)
            Parameter_array_2_299999(329, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_2_299999(329, 5))
            Parameter_array_2_299999(330, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_2_299999(330, 5))
            Parameter_array_2_299999(331, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(349).Item(3), 151)
            Parameter_array_2_299999(332, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_2_299999(332, 5))
            Parameter_array_2_299999(333, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_2_299999(333, 5))
            Parameter_array_2_299999(334, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(352).Item(3), 151)
            Parameter_array_2_299999(335, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(353).Item(3) * Parameter_array_2_299999(335, 5))
            Parameter_array_2_299999(336, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(354).Item(3) * Parameter_array_2_299999(336, 5))
            Parameter_array_2_299999(337, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(355).Item(3), 151)
            Parameter_array_2_299999(338, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(356).Item(3) * Parameter_array_2_299999(338, 5))
            Parameter_array_2_299999(339, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(357).Item(3) * Parameter_array_2_299999(339, 5))
            ' This value is taken as the plain number, with no factor and no lookup.
            Parameter_array_2_299999(340, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(358).Item(3))
            Parameter_array_2_299999(341, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(359).Item(3), 151)
            Parameter_array_2_299999(342, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(360).Item(3) * Parameter_array_2_299999(342, 5))
            Parameter_array_2_299999(343, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(361).Item(3), 151)
            ' Entries 343 to 345 are three lookups in a row, all passing 151, from rows 361 to
            ' 363.
            Parameter_array_2_299999(344, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(362).Item(3), 151)
            Parameter_array_2_299999(345, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(363).Item(3), 151)
            Parameter_array_2_299999(346, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(364).Item(3) * Parameter_array_2_299999(346, 5))
            ' Entries 346 to 348 are three scaled values in a row, from rows 364 to 366.
            Parameter_array_2_299999(347, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(365).Item(3) * Parameter_array_2_299999(347, 5))
            Parameter_array_2_299999(348, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(366).Item(3) * Parameter_array_2_299999(348, 5))
            Parameter_array_2_299999(349, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(367).Item(3), 151)
            Parameter_array_2_299999(350, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(368).Item(3) * Parameter_array_2_299999(350, 5))
            ' Entry 351 passes 175, and no other entry uses it.
            Parameter_array_2_299999(351, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(369).Item(3), 175)
            Parameter_array_2_299999(352, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(370).Item(3) * Parameter_array_2_299999(352, 5))
            Parameter_array_2_299999(353, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(371).Item(3), 151)
            Parameter_array_2_299999(354, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(372).Item(3) * Parameter_array_2_299999(354, 5))
            Parameter_array_2_299999(355, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(373).Item(3) * Parameter_array_2_299999(355, 5))
            Parameter_array_2_299999(356, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(374).Item(3) * Parameter_array_2_299999(356, 5))
            Parameter_array_2_299999(357, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(375).Item(3) * Parameter_array_2_299999(357, 5))
            Parameter_array_2_299999(358, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(376).Item(3) * Parameter_array_2_299999(358, 5))
            ' Entries 359, 362 and 365 pass 159, one entry in every three. Two scaled values
            ' follow each of them, and three follow entry 365.
            Parameter_array_2_299999(359, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(377).Item(3), 159)
            Parameter_array_2_299999(360, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(378).Item(3) * Parameter_array_2_299999(360, 5))
            Parameter_array_2_299999(361, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(379).Item(3) * Parameter_array_2_299999(361, 5))
            Parameter_array_2_299999(362, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(380).Item(3), 159)
            Parameter_array_2_299999(363, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(381).Item(3) * Parameter_array_2_299999(363, 5))
            Parameter_array_2_299999(364, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(382).Item(3) * Parameter_array_2_299999(364, 5))
            Parameter_array_2_299999(365, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(383).Item(3), 159)
            Parameter_array_2_299999(366, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(384).Item(3) * Parameter_array_2_299999(366, 5))
            Parameter_array_2_299999(367, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(385).Item(3) * Parameter_array_2_299999(367, 5))
            Parameter_array_2_299999(368, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(386).Item(3) * Parameter_array_2_299999(368, 5))
            Parameter_array_2_299999(369, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(387).Item(3), 151)
            Parameter_array_2_299999(370, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(388).Item(3) * Parameter_array_2_299999(370, 5))
            ' Entry 371 passes 155, and no other entry uses it.
            Parameter_array_2_299999(371, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(389).Item(3), 155)
            Parameter_array_2_299999(372, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(390).Item(3) * Parameter_array_2_299999(372, 5))
            Parameter_array_2_299999(373, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(391).Item(3) * Parameter_array_2_299999(373, 5))
            Parameter_array_2_299999(374, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(392).Item(3) * Parameter_array_2_299999(374, 5))
            ' Entry 375 reads row 393, so table 0 needs at least 394 rows. With fewer rows the
            ' read throws after entries up to 374 have already been written.
            Parameter_array_2_299999(375, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(393).Item(3) * Parameter_array_2_299999(375, 5))


            ' Column 1 receives a copy of every freshly loaded value. This step is reached only if
            ' all the reads above succeeded, so a failed load leaves column 1 as it was.
            For i As Integer = 0 To 375
                ' The copy runs index by index, so afterwards columns 0 and 1 are equal for
                ' entries 0 to 375. The factors in column 5 are only read in this method and stay
                ' unchanged.
                Parameter_array_2_299999(i, 1) = Parameter_array_2_299999(i, 0)
            Next

            ' Each label starts as 20 spaces. The reset happens before any label is read, so if a
            ' read fails partway, the remaining labels are blank rather than stale.
            For i As Integer = 0 To 17
                ' Every centring step below relies on this 20-character width, and 10 is its
                ' midpoint.
                Aux_Inputs_Strings(i) = "                    "
            Next

            ' Both variables are reused for all eighteen labels. Each label's block sets them
            ' afresh, so no value carries over from one label to the next.
            Dim string_value As String, StartPosition As Integer

            string_value = frmMain.DataSet_string.Tables(0).Rows(18).Item(3).ToString
            ' Assigning a Double to an Integer rounds halves to even. A length of 3 gives 1.5,
            ' rounded to 2, so the start is 8. A length of 7 gives 3.5, rounded to 4, so the start
            ' is 6. Empty text gives a start of 10 and leaves the 20 spaces untouched.
            StartPosition = string_value.Length / 2
            ' A length of 5 gives 2.5, rounded to 2, so the start is 8 and the text fills
            ' positions 8 to 12. That leaves 8 spaces before it and 7 after. A length of 4 also
            ' starts at 8, with 8 spaces on each side, so only odd lengths sit half a space off
            ' centre.
            StartPosition = 10 - StartPosition
            ' Removing as many spaces as are inserted keeps the label at exactly 20 characters.
            ' Text up to 20 characters fits. With 21 characters the start is 0, and Remove on the
            ' 20-character string throws, so the load returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, string_value.Length)
            ' Insert uses the same start that Remove cleared. Example: a length of 19 gives 9.5,
            ' rounded to 10, so the start is 0. Remove(0, 19) leaves one space, and after the
            ' insert the text comes first, followed by a single trailing space.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, string_value)

            ' Label 1 comes from row 24, the row skipped in group 1 of the grouped loop. Labels 2
            ' to 8 follow the same 18+6j rule, using rows 30 to 66.
            string_value = frmMain.DataSet_string.Tables(0).Rows(24).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(30).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(36).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(42).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(48).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(54).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(66).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, string_value)

            ' Row 73 does not follow the 18+6j rule, which would give row 72. The block of entry
            ' 61 takes an extra leading row at 71, so its label row is one further down.
            string_value = frmMain.DataSet_string.Tables(0).Rows(73).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, string_value)

            ' Rows 105, 141, 171, 203 and 235 supply labels 10 to 14. Each is the third row of its
            ' block, lying between the lookup with 52 and the lookup with 166.
            string_value = frmMain.DataSet_string.Tables(0).Rows(105).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(141).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(171).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(203).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(235).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(StartPosition, string_value)

            ' Labels 15 and 16 come from rows 180 and 212, which fall between the rows of labels
            ' 12 to 14. The slot is set by the label index, not by row order.
            string_value = frmMain.DataSet_string.Tables(0).Rows(180).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(StartPosition, string_value)

            string_value = frmMain.DataSet_string.Tables(0).Rows(212).Item(3).ToString
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(StartPosition, string_value)

            ' Label 17 is the model name from row 1, centred the same way as the input labels.
            string_value = frmMain.DataSet_string.Tables(0).Rows(1).Item(3).ToString
            ' The model name uses the same 20-character slot. A name of 21 or more characters
            ' makes the whole load return False, even though column 1 has already received the
            ' copy and labels 0 to 16 are already set.
            StartPosition = string_value.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(StartPosition, string_value.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(StartPosition, string_value)

        Catch ex As Exception
            ' Every failure lands here: a missing row, an empty or unparsable cell, a ToUInt16
            ' result out of range, or a label over 20 characters. Entries and labels written
            ' before the failure keep their new values.
            Return False
        End Try

        ' This is reached only after all 376 entries, the copy into column 1 and all eighteen
        ' labels have completed. Any earlier exception returns False instead.
        Return True

    End Function


End Module
