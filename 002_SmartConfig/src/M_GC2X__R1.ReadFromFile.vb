Partial Module M_GC2X__R1

    ''' <summary>
    ''' Loads the settings table into Parameter_array_GC2X_R1. Every value comes from column 3 of
    ''' table 0 of frmMain.DataSet_string and is written to column 0 of the array. Column 5 of the
    ''' same array row is used as the scale factor, so column 5 must already be filled before this
    ''' runs. The return value is True only if every step below finishes. Any exception returns
    ''' False.
    ''' </summary>
    Public Function ReadFromFile_GC2X_R1() As Boolean

        ' The Try covers both the value loading and the label building. A failure in either part
        ' gives the same False result, and the caller cannot tell which one failed.
        Try

            ' Entries 0..19 are read from rows 1..20, one row higher than the entry index. Row 0
            ' is not a value. It is read last as the label for Aux_Inputs_Strings(20).
            Parameter_array_GC2X_R1(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            ' Entries 1 to 4 go on with the run that began at entry 0, where entry n reads row n +
            ' 1. A row inserted anywhere above row 20 of the table shifts the meaning of every
            ' literal row number in this method, not just the rows in this run.
            Parameter_array_GC2X_R1(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            Parameter_array_GC2X_R1(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC2X_R1(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC2X_R1(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            ' Entry 5 is the only entry in this run that passes 149 to GetIntegerFromString. What
            ' that number selects is decided inside the helper, so keep it paired with row 6 if
            ' rows move.
            Parameter_array_GC2X_R1(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)
            Parameter_array_GC2X_R1(6, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC2X_R1(6, 5)))
            ' Entry 7 passes 151, the second argument most of this run shares, while entry 8 right
            ' after passes 182.
            Parameter_array_GC2X_R1(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            ' Entries 0, 8, 10 and 11 pass 193, 182, 184 and 198. Each of these numbers appears
            ' only once in this method, so what each entry means comes entirely from how
            ' GetIntegerFromString treats that number.
            Parameter_array_GC2X_R1(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            ' A scaled product above 65535 or below zero makes Convert.ToUInt16 throw an
            ' OverflowException, which ends the whole load with False. With a factor of 100, a
            ' cell of 655.36 gives 65536 and fails, while 655.35 gives exactly 65535 and is
            ' stored.
            Parameter_array_GC2X_R1(9, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_GC2X_R1(9, 5)))
            Parameter_array_GC2X_R1(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_GC2X_R1(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            Parameter_array_GC2X_R1(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            ' Entries 13, 14 and 15 are three scaled values in a row, each multiplied by its own
            ' column 5. A factor of zero stores 0 whatever number the cell holds, but the cell
            ' must still parse, or the load fails.
            Parameter_array_GC2X_R1(13, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_GC2X_R1(13, 5)))
            Parameter_array_GC2X_R1(14, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC2X_R1(14, 5)))
            Parameter_array_GC2X_R1(15, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC2X_R1(15, 5)))
            ' Entry 16 is an integer read placed between the scaled entries 15 and 17. Its row
            ' still follows the index + 1 rule, so it reads row 17.
            Parameter_array_GC2X_R1(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 151)
            Parameter_array_GC2X_R1(17, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)) * Parameter_array_GC2X_R1(17, 5)))
            Parameter_array_GC2X_R1(18, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * Parameter_array_GC2X_R1(18, 5)))
            ' Entry 19 reads row 20 and ends the run in which the row number is always the entry
            ' number plus one.
            Parameter_array_GC2X_R1(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 151)

            ' The row for entry 20 is given by NumberOfAuxiliaryStings, not a literal. The value
            ' stored here decides how row 22 is read just below.
            Parameter_array_GC2X_R1(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 200)
            ' The branch tests the value just stored in entry 20. Exactly 1 selects the integer
            ' reading of row 22 with 199. Any other value, including 0, selects the scaled
            ' reading. So whatever GetIntegerFromString returned for row NumberOfAuxiliaryStings
            ' decides how row 22 is interpreted.
            If Parameter_array_GC2X_R1(20, 0) = 1 Then
                ' The target index is NumberOfAuxiliaryStings, the same value that chose the row
                ' for entry 20, so both reads move together if that value changes.
                Parameter_array_GC2X_R1(NumberOfAuxiliaryStings, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22).Item(3), 199)
            Else
                ' On this path the scale factor comes from column 5 of entry
                ' NumberOfAuxiliaryStings. The same Convert.ToUInt16 rounding and 0..65535 range
                ' rule applies as for entry 6.
                Parameter_array_GC2X_R1(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC2X_R1(NumberOfAuxiliaryStings, 5)))
            End If
            ' Entries 22 and 23 read rows 23 and 24, back to the index + 1 pattern after the
            ' conditional read of row 22.
            Parameter_array_GC2X_R1(22, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC2X_R1(22, 5)))
            Parameter_array_GC2X_R1(23, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * Parameter_array_GC2X_R1(23, 5)))
            ' Entries 24 and 25 use the same integer reading as most of the entries above, with
            ' 151 as the second argument.
            Parameter_array_GC2X_R1(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            Parameter_array_GC2X_R1(25, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26).Item(3), 151)

            ' Entry 26 must be read before entry 27 because the test below uses the stored result.
            ' It passes 200, the same second argument as the selector read for entry 20.
            Parameter_array_GC2X_R1(26, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27).Item(3), 200)

            ' This mirrors the branch on entry 20. Exactly 1 takes the integer path with 199. Any
            ' other value scales row 28 by entry 27's column 5, so that factor matters only on the
            ' scaled path.
            If Parameter_array_GC2X_R1(26, 0) = 1 Then
                Parameter_array_GC2X_R1(27, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28).Item(3), 199)
            Else
                Parameter_array_GC2X_R1(27, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(28).Item(3)) * Parameter_array_GC2X_R1(27, 5)))
            End If
            ' Entries 28 and 29 are scaled reads of rows 29 and 30. Entry 30 closes this stretch
            ' with an integer read of row 31, just before the grouped layout starts at row 32.
            Parameter_array_GC2X_R1(28, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29).Item(3)) * Parameter_array_GC2X_R1(28, 5)))
            Parameter_array_GC2X_R1(29, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(30).Item(3)) * Parameter_array_GC2X_R1(29, 5)))
            Parameter_array_GC2X_R1(30, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31).Item(3), 151)

            ' Nine groups of five entries are read, with an array stride of 5 and a table stride
            ' of 6. Each group uses rows 32, 34, 35, 36 and 37 plus 6×i. Row 33+6×i is skipped
            ' because it holds the group's label, which is read further down into
            ' Aux_Inputs_Strings(0..8). For example, i = 2 fills entries 41..45 from rows 44, 46,
            ' 47, 48 and 49, and its label row is 45. The last group, i = 8, fills 71..75 from
            ' rows 80..85.
            For i As Integer = 0 To 8
                ' The first member of each group passes 11. The same number is passed for the
                ' second header entry of every hand-read group below (entries 77, 108, 143, 174,
                ' 210, 242 and 274), so any change to how the helper treats 11 affects all of them
                ' at once.
                Parameter_array_GC2X_R1(31 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * i).Item(3), 11)
                ' The second, third and fourth members use 166, 157 and 55. The same three numbers
                ' appear in the same order straight after the label row of every hand-read group
                ' further down.
                Parameter_array_GC2X_R1(32 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(34 + 6 * i).Item(3), 166)
                Parameter_array_GC2X_R1(33 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(35 + 6 * i).Item(3), 157)
                Parameter_array_GC2X_R1(34 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(36 + 6 * i).Item(3), 55)
                Parameter_array_GC2X_R1(35 + 5 * i, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(37 + 6 * i).Item(3) * Parameter_array_GC2X_R1(35 + 5 * i, 5))
            Next

            ' This group follows the same layout, read by hand. Rows 86 and 87 come first, then
            ' row 88 is skipped because it holds the label for Aux_Inputs_Strings(9). Reading
            ' continues at row 89.
            Parameter_array_GC2X_R1(76, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(86).Item(3), 65)
            ' A tenth loop pass, i = 9, would read rows 86, 88, 89, 90 and 91 into entries 76..80.
            ' This group instead stores row 87 as entry 77, so every later entry shifts by one and
            ' the loop cannot simply be extended to cover it.
            Parameter_array_GC2X_R1(77, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87).Item(3), 11)
            ' Entries 78, 79 and 80 take the same 166, 157, 55 sequence as the loop groups, now
            ' from rows 89..91, one row after the skipped row 88.
            Parameter_array_GC2X_R1(78, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 166)
            Parameter_array_GC2X_R1(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 157)
            Parameter_array_GC2X_R1(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 55)
            ' Entry 81 is scaled like each loop group's fifth member, by the same late-bound
            ' product with no UInt16 range check.
            Parameter_array_GC2X_R1(81, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(92).Item(3) * Parameter_array_GC2X_R1(81, 5))
            ' From entry 82 to 86, integer reads with 151 alternate with scaled reads, and the row
            ' is always the entry plus 11. For example, entry 84 reads row 95.
            Parameter_array_GC2X_R1(82, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 151)
            Parameter_array_GC2X_R1(83, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(94).Item(3) * Parameter_array_GC2X_R1(83, 5))
            Parameter_array_GC2X_R1(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 151)
            Parameter_array_GC2X_R1(85, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC2X_R1(85, 5))
            ' Entry 86 reads row 97, the last row before the paired block 98..117, which the later
            ' loop reads into entries 87..106.
            Parameter_array_GC2X_R1(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)

            ' Rows 118 and 119 come first, then row 120 is skipped because it holds the label for
            ' Aux_Inputs_Strings(10). Reading continues at row 121.
            Parameter_array_GC2X_R1(107, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118).Item(3), 67)
            ' This group starts with the same two-entry header as entries 76 and 77: first a
            ' number used only by this group (67 here, 65 there), then 11.
            Parameter_array_GC2X_R1(108, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119).Item(3), 11)
            ' After the skipped row 120, the row is the entry plus 12. Entry 109 reads row 121 and
            ' entry 119 reads row 131.
            Parameter_array_GC2X_R1(109, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 166)
            Parameter_array_GC2X_R1(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 157)
            Parameter_array_GC2X_R1(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(123).Item(3), 55)
            ' From entry 112, scaled and integer reads alternate, with 151 as the second argument
            ' of the integer reads.
            Parameter_array_GC2X_R1(112, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(124).Item(3) * Parameter_array_GC2X_R1(112, 5))
            Parameter_array_GC2X_R1(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 151)
            Parameter_array_GC2X_R1(114, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(126).Item(3) * Parameter_array_GC2X_R1(114, 5))
            Parameter_array_GC2X_R1(115, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 151)
            ' Entries 116 and 117 are two scaled reads back to back, which breaks the alternation
            ' that runs from entry 112 to entry 115. Each uses its own column 5.
            Parameter_array_GC2X_R1(116, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(128).Item(3) * Parameter_array_GC2X_R1(116, 5))
            Parameter_array_GC2X_R1(117, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(129).Item(3) * Parameter_array_GC2X_R1(117, 5))
            Parameter_array_GC2X_R1(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 151)
            Parameter_array_GC2X_R1(119, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131).Item(3) * Parameter_array_GC2X_R1(119, 5))
            ' Entry 121 reads row 133 and passes 204, a second argument that appears nowhere else
            ' in this method.
            Parameter_array_GC2X_R1(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 204)
            'This is the fix for the listing (fix for the BE group)
            Parameter_array_GC2X_R1(142, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(154).Item(3), 68)
            'ends here
            Parameter_array_GC2X_R1(143, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(155).Item(3), 11)
            ' Entries 144..152 read rows 157..165 in order, after the label row 156.
            Parameter_array_GC2X_R1(144, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 166)
            ' Entry 145 passes 157 and entry 146 passes 55, following the same sequence as the
            ' loop groups after their first member.
            Parameter_array_GC2X_R1(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 157)
            Parameter_array_GC2X_R1(146, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 55)
            ' From entry 147 the stretch runs scaled, integer with 157, scaled, then three integer
            ' reads with 151 for entries 150, 151 and 152 from rows 163..165.
            Parameter_array_GC2X_R1(147, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(160).Item(3) * Parameter_array_GC2X_R1(147, 5))
            Parameter_array_GC2X_R1(148, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 157)
            Parameter_array_GC2X_R1(149, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162).Item(3) * Parameter_array_GC2X_R1(149, 5))
            Parameter_array_GC2X_R1(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 151)
            Parameter_array_GC2X_R1(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(164).Item(3), 151)
            Parameter_array_GC2X_R1(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 151)

            ' Entry 173 reads row 186 with 76. Its stored value later chooses how entries 189..208
            ' are filled. A value of 2 or 3 reads table rows, and any other value zeroes them, so
            ' this read has to stay before that branch.
            Parameter_array_GC2X_R1(173, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186).Item(3), 76)
            ' Entry 174 reads row 187 with 11. Row 188 is skipped before entry 175 because it
            ' holds the label for Aux_Inputs_Strings(12).
            Parameter_array_GC2X_R1(174, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(187).Item(3), 11)
            Parameter_array_GC2X_R1(175, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 166)
            Parameter_array_GC2X_R1(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190).Item(3), 157)
            Parameter_array_GC2X_R1(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191).Item(3), 55)
            Parameter_array_GC2X_R1(178, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(192).Item(3) * Parameter_array_GC2X_R1(178, 5))
            ' From entry 179 to 188 the row is the entry plus 14, and every second read passes
            ' 203. For example, entry 185 reads row 199 with 203, and entry 186 reads row 200 with
            ' 151.
            Parameter_array_GC2X_R1(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 203)
            Parameter_array_GC2X_R1(180, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194).Item(3), 151)
            Parameter_array_GC2X_R1(181, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(195).Item(3), 203)
            Parameter_array_GC2X_R1(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 151)
            Parameter_array_GC2X_R1(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 203)
            Parameter_array_GC2X_R1(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198).Item(3), 157)
            Parameter_array_GC2X_R1(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 203)
            Parameter_array_GC2X_R1(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 151)
            Parameter_array_GC2X_R1(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201).Item(3), 203)
            ' Entry 188 reads row 202. Row 203 is the label for Aux_Inputs_Strings(16), and rows
            ' 204..223 feed the branch on entry 173.
            Parameter_array_GC2X_R1(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202).Item(3), 157)

            ' Row 226, between 225 and 227, is the label row for Aux_Inputs_Strings(13).
            Parameter_array_GC2X_R1(209, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 63)
            ' Entry 210 is the second header read, from row 225 with 11. Entry 209 just above
            ' passes 63, a number used only there.
            Parameter_array_GC2X_R1(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 11)
            Parameter_array_GC2X_R1(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 166)
            Parameter_array_GC2X_R1(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 157)
            Parameter_array_GC2X_R1(213, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 55)
            ' Entries 215..220 use the sequence 203, 151, scaled, 151, scaled, 157. The groups at
            ' entries 247..252 and 279..284 repeat the same sequence, so the three groups can be
            ' compared entry by entry.
            Parameter_array_GC2X_R1(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230).Item(3) * Parameter_array_GC2X_R1(214, 5))
            Parameter_array_GC2X_R1(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 203)
            Parameter_array_GC2X_R1(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 151)
            Parameter_array_GC2X_R1(217, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC2X_R1(217, 5))
            Parameter_array_GC2X_R1(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 151)
            Parameter_array_GC2X_R1(219, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC2X_R1(219, 5))
            ' Entry 220 reads row 236. Row 237 is the label for Aux_Inputs_Strings(17), and rows
            ' 238..257 feed entries 221..240 in the paired loop.
            Parameter_array_GC2X_R1(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 157)

            ' Entry 241 reads row 258 with 73 and selects the mode for entries 253..272. Modes 2
            ' and 4 store rows as given, mode 3 multiplies by 10, and any other value stores fixed
            ' defaults.
            Parameter_array_GC2X_R1(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258).Item(3), 73)
            Parameter_array_GC2X_R1(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 11)
            ' After the label row 260, the row is the entry plus 18. Entry 243 reads row 261 and
            ' entry 252 reads row 270.
            Parameter_array_GC2X_R1(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 166)
            Parameter_array_GC2X_R1(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 157)
            Parameter_array_GC2X_R1(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 55)
            Parameter_array_GC2X_R1(246, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_GC2X_R1(246, 5))
            Parameter_array_GC2X_R1(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 203)
            Parameter_array_GC2X_R1(248, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 151)
            Parameter_array_GC2X_R1(249, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_GC2X_R1(249, 5))
            Parameter_array_GC2X_R1(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(268).Item(3), 151)
            Parameter_array_GC2X_R1(251, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC2X_R1(251, 5))
            ' Row 271, just after this, is the label for Aux_Inputs_Strings(18), and rows 272..291
            ' feed the branch on entry 241.
            Parameter_array_GC2X_R1(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 157)

            ' Row 292 starts this group. Row 294 is the label row for Aux_Inputs_Strings(15).
            Parameter_array_GC2X_R1(273, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292).Item(3), 74)
            ' Entry 274 reads row 293 with 11. Entry 273 in this group is the selector for entries
            ' 285..304 through the branch further down.
            Parameter_array_GC2X_R1(274, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(293).Item(3), 11)
            Parameter_array_GC2X_R1(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 166)
            Parameter_array_GC2X_R1(276, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 157)
            Parameter_array_GC2X_R1(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(297).Item(3), 55)
            Parameter_array_GC2X_R1(278, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC2X_R1(278, 5))
            Parameter_array_GC2X_R1(279, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 203)
            Parameter_array_GC2X_R1(273, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292).Item(3), 74)
            ' After the label row 294, the row is the entry plus 20. Entry 280 reads row 300 and
            ' entry 284 reads row 304.
            Parameter_array_GC2X_R1(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(300).Item(3), 151)
            Parameter_array_GC2X_R1(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC2X_R1(281, 5))
            Parameter_array_GC2X_R1(282, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 151)
            Parameter_array_GC2X_R1(283, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC2X_R1(283, 5))
            ' Row 305, just after this, is the label for Aux_Inputs_Strings(19), and rows 306..325
            ' feed the branch on entry 273.
            Parameter_array_GC2X_R1(284, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(304).Item(3), 157)

            ' Ten pairs are read into each of four blocks, each from two consecutive table rows
            ' per i. Entries 87..106 come from rows 98..117, entries 153..172 from rows 166..185,
            ' entries 122..141 from rows 134..153, and entries 221..240 from rows 238..257. For
            ' example, i = 3 writes entries 93 and 94 from rows 104 and 105.
            For i As Integer = 0 To 9
                ' Each pass fills the four blocks in the order 87.., 153.., 122.., 221... A parse
                ' or range failure at any row stops the loop there, and the later entries of all
                ' four blocks keep their old values. The last pass, i = 9, reads rows 116 and 117,
                ' 184 and 185, 152 and 153, and 256 and 257.
                Parameter_array_GC2X_R1(87 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(87 + 2 * (i), 5))
                Parameter_array_GC2X_R1(88 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(88 + 2 * (i), 5))
                ' In the 153 block, the first value of each pair is scaled by column 5, while the
                ' second value gets the +273 offset. The two halves of each pair are therefore
                ' converted differently.
                Parameter_array_GC2X_R1(153 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(153 + 2 * (i), 5))
                ' The second value of this pair is not scaled. Instead 273 is added to the cell
                ' value. For example, "25" gives 298. Any cell value below −273 makes the sum
                ' negative, so Convert.ToUInt16 throws and the load returns False.
                Parameter_array_GC2X_R1(154 + (2 * i), 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(167 + (i * 2)).Item(3)) + 273))
                ' The 122 block scales both values of each pair by their own column 5. Its last
                ' entry, 141, comes from row 153, just before entry 142 reads row 154.
                Parameter_array_GC2X_R1(122 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(122 + 2 * (i), 5))
                Parameter_array_GC2X_R1(123 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(135 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(123 + 2 * (i), 5))
                ' The 221 block reads rows 238..257. These lie between the label row 237 and rows
                ' 258 and 259, which were read into entries 241 and 242.
                Parameter_array_GC2X_R1(221 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(221 + 2 * (i), 5))
                Parameter_array_GC2X_R1(222 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(222 + 2 * (i), 5))
            Next

            ' Modes 2 and 3 both scale the first value of each pair from rows 204..223 by column
            ' 5. They differ only in the second value: mode 2 multiplies it by 10 and mode 3 adds
            ' 273. Any other mode, 0 included, reads none of these rows.
            If Parameter_array_GC2X_R1(173, 0) = 2 Then
                For i As Integer = 0 To 9
                    ' For i = 0 this writes entry 189 from row 204. For i = 9 it writes entry 207
                    ' from row 222.
                    Parameter_array_GC2X_R1(189 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(189 + 2 * (i), 5))
                    ' In this mode the second value uses the fixed factor 10 instead of column 5.
                    ' For example, "4.5" gives 45.
                    Parameter_array_GC2X_R1(190 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205 + (i * 2)).Item(3)) * 10)
                Next
            ElseIf Parameter_array_GC2X_R1(173, 0) = 3 Then
                For i As Integer = 0 To 9
                    Parameter_array_GC2X_R1(189 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(189 + 2 * (i), 5))
                    ' Here 273 is added before the Double conversion. The late-bound + turns
                    ' numeric text into a Double and adds, so "25" still gives 298, the same as
                    ' the offset in the 153 block. A cell below −273 makes Convert.ToUInt16 throw.
                    Parameter_array_GC2X_R1(190 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205 + (i * 2)).Item(3) + 273))
                Next
            Else
                For i As Integer = 0 To 9
                    ' Zeroing both values of every pair means a mode other than 2 or 3 clears
                    ' entries 189..208 instead of leaving the values of an earlier load in them.
                    Parameter_array_GC2X_R1(189 + (2 * i), 0) = 0
                    Parameter_array_GC2X_R1(190 + (2 * i), 0) = 0
                Next
            End If

            ' Modes 2 and 4 share one path. Inside the loops, the selector value itself is not
            ' read again.
            If Parameter_array_GC2X_R1(241, 0) = 2 Or Parameter_array_GC2X_R1(241, 0) = 4 Then
                For i As Integer = 0 To 9
                    ' Modes 2 and 4 store the first value of each pair as given, rounded to an
                    ' integer with halves to even.
                    Parameter_array_GC2X_R1(253 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272 + (i * 2)).Item(3)))
                    ' In every mode except the default, the second value is scaled by column 5 of
                    ' its own entry. For example, entry 254 reads row 273, and entry 272 reads row
                    ' 291.
                    Parameter_array_GC2X_R1(254 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(254 + 2 * (i), 5))
                Next
            ElseIf Parameter_array_GC2X_R1(241, 0) = 3 Then
                For i As Integer = 0 To 9
                    ' Mode 3 multiplies the first value by the fixed factor 10. For example, "1.2"
                    ' gives 12.
                    Parameter_array_GC2X_R1(253 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272 + (i * 2)).Item(3)) * 10)
                    Parameter_array_GC2X_R1(254 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(254 + 2 * (i), 5))
                Next
            Else
                For i As Integer = 0 To 9
                    ' Outside modes 2, 3 and 4 no rows are read. Every pair gets the fixed values
                    ' 4 and 40, so entries 253, 255 … 271 hold 4 and entries 254, 256 … 272 hold
                    ' 40.
                    Parameter_array_GC2X_R1(253 + 2 * i, 0) = 4
                    Parameter_array_GC2X_R1(254 + 2 * i, 0) = 40
                Next
            End If

            ' Entry 273 is the selector for this block and was read from row 292 above. The three
            ' paths match those for entry 241, moved to entries 285..304 and rows 306..325.
            If Parameter_array_GC2X_R1(273, 0) = 2 Or Parameter_array_GC2X_R1(273, 0) = 4 Then
                For i As Integer = 0 To 9
                    ' For i = 0 this stores row 306 as given. Convert.ToUInt16 rounds halves to
                    ' even, so "2.5" gives 2 and "3.5" gives 4.
                    Parameter_array_GC2X_R1(285 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306 + (i * 2)).Item(3)))
                    Parameter_array_GC2X_R1(286 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(286 + 2 * (i), 5))
                Next
            ElseIf Parameter_array_GC2X_R1(273, 0) = 3 Then
                For i As Integer = 0 To 9
                    ' Convert.ToUInt16 rounds after the product, which absorbs small
                    ' floating-point errors. For example, "7.6" times 10 gives 76.
                    Parameter_array_GC2X_R1(285 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306 + (i * 2)).Item(3)) * 10)
                    Parameter_array_GC2X_R1(286 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(286 + 2 * (i), 5))
                Next
            Else
                For i As Integer = 0 To 9
                    ' These defaults are the same 4 and 40 used for entries 253..272, so both
                    ' blocks hold identical values whenever neither selector is 2, 3 or 4.
                    Parameter_array_GC2X_R1(285 + 2 * i, 0) = 4
                    Parameter_array_GC2X_R1(286 + 2 * i, 0) = 40
                Next
            End If

            ' Seven pairs fill entries 305..318 from rows 326..339. The first value of each pair
            ' uses 100 as GetIntegerFromString's second argument, and the second uses 167.
            For i As Integer = 0 To 6
                ' The last pass, i = 6, reads rows 338 and 339 into entries 317 and 318. Reading
                ' then continues at entry 323 from row 344.
                Parameter_array_GC2X_R1(305 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(326 + (i * 2)).Item(3), 100)
                Parameter_array_GC2X_R1(306 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(327 + (i * 2)).Item(3), 167)
            Next

            ' Entries 323..340 are scaled one-to-one from rows 344..361, index + 21. For example,
            ' entry 330 reads row 351.
            Parameter_array_GC2X_R1(323, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(344).Item(3) * Parameter_array_GC2X_R1(323, 5))
            Parameter_array_GC2X_R1(324, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(345).Item(3) * Parameter_array_GC2X_R1(324, 5))
            Parameter_array_GC2X_R1(325, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(346).Item(3) * Parameter_array_GC2X_R1(325, 5))
            Parameter_array_GC2X_R1(326, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_GC2X_R1(326, 5))
            Parameter_array_GC2X_R1(327, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_GC2X_R1(327, 5))
            Parameter_array_GC2X_R1(328, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * Parameter_array_GC2X_R1(328, 5))
            Parameter_array_GC2X_R1(329, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_GC2X_R1(329, 5))
            ' Every entry in this run uses the late-bound product with no UInt16 step, so a
            ' negative cell or a negative factor is not rejected at this point.
            Parameter_array_GC2X_R1(330, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_GC2X_R1(330, 5))
            Parameter_array_GC2X_R1(331, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * Parameter_array_GC2X_R1(331, 5))
            Parameter_array_GC2X_R1(332, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(353).Item(3) * Parameter_array_GC2X_R1(332, 5))
            Parameter_array_GC2X_R1(333, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(354).Item(3) * Parameter_array_GC2X_R1(333, 5))
            Parameter_array_GC2X_R1(334, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(355).Item(3) * Parameter_array_GC2X_R1(334, 5))
            Parameter_array_GC2X_R1(335, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(356).Item(3) * Parameter_array_GC2X_R1(335, 5))
            Parameter_array_GC2X_R1(336, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(357).Item(3) * Parameter_array_GC2X_R1(336, 5))
            Parameter_array_GC2X_R1(337, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(358).Item(3) * Parameter_array_GC2X_R1(337, 5))
            Parameter_array_GC2X_R1(338, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(359).Item(3) * Parameter_array_GC2X_R1(338, 5))
            Parameter_array_GC2X_R1(339, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(360).Item(3) * Parameter_array_GC2X_R1(339, 5))
            Parameter_array_GC2X_R1(340, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(361).Item(3) * Parameter_array_GC2X_R1(340, 5))

            ' Entry 341 keeps the offset of 21 and reads row 362. It is the last entry of the
            ' unbroken scaled run before integer and scaled reads start to mix.
            Parameter_array_GC2X_R1(341, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(362).Item(3) * Parameter_array_GC2X_R1(341, 5))
            ' Entries 342..438 are read one per row from rows 363..459, index + 21. Each entry is
            ' either an integer through GetIntegerFromString or a value scaled by its own column
            ' 5.
            Parameter_array_GC2X_R1(342, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(363).Item(3), 168)
            ' Entries 342, 343 and 344 are three integer reads in a row, with three different
            ' second arguments: 168, 172 and 194.
            Parameter_array_GC2X_R1(343, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(364).Item(3), 172)
            Parameter_array_GC2X_R1(344, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(365).Item(3), 194)
            Parameter_array_GC2X_R1(345, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(366).Item(3) * Parameter_array_GC2X_R1(345, 5))
            Parameter_array_GC2X_R1(346, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(367).Item(3) * Parameter_array_GC2X_R1(346, 5))
            Parameter_array_GC2X_R1(347, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(368).Item(3), 151)
            Parameter_array_GC2X_R1(348, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(369).Item(3), 157)
            Parameter_array_GC2X_R1(349, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(370).Item(3), 151)
            ' From entry 350 to 365, integer reads with 168 alternate with scaled reads. Entry 350
            ' reads row 371 and entry 364 reads row 385.
            Parameter_array_GC2X_R1(350, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(371).Item(3), 168)
            Parameter_array_GC2X_R1(351, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(372).Item(3) * Parameter_array_GC2X_R1(351, 5))
            Parameter_array_GC2X_R1(352, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(373).Item(3), 168)
            Parameter_array_GC2X_R1(353, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(374).Item(3) * Parameter_array_GC2X_R1(353, 5))
            Parameter_array_GC2X_R1(354, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(375).Item(3), 168)
            Parameter_array_GC2X_R1(355, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(376).Item(3) * Parameter_array_GC2X_R1(355, 5))
            Parameter_array_GC2X_R1(356, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(377).Item(3), 168)
            Parameter_array_GC2X_R1(357, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(378).Item(3) * Parameter_array_GC2X_R1(357, 5))
            Parameter_array_GC2X_R1(358, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(379).Item(3), 168)
            Parameter_array_GC2X_R1(359, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(380).Item(3) * Parameter_array_GC2X_R1(359, 5))
            Parameter_array_GC2X_R1(360, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(381).Item(3), 168)
            Parameter_array_GC2X_R1(361, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(382).Item(3) * Parameter_array_GC2X_R1(361, 5))
            Parameter_array_GC2X_R1(362, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(383).Item(3), 168)
            Parameter_array_GC2X_R1(363, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(384).Item(3) * Parameter_array_GC2X_R1(363, 5))
            Parameter_array_GC2X_R1(364, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(385).Item(3), 168)
            Parameter_array_GC2X_R1(365, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(386).Item(3) * Parameter_array_GC2X_R1(365, 5))
            ' Entry 366 breaks the alternation, since entries 365 and 366 are both scaled. The
            ' pattern after it is irregular, so each entry's kind of read has to be checked on its
            ' own.
            Parameter_array_GC2X_R1(366, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(387).Item(3) * Parameter_array_GC2X_R1(366, 5))
            Parameter_array_GC2X_R1(367, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(388).Item(3), 157)
            Parameter_array_GC2X_R1(368, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(389).Item(3) * Parameter_array_GC2X_R1(368, 5))
            Parameter_array_GC2X_R1(369, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(390).Item(3) * Parameter_array_GC2X_R1(369, 5))
            ' Entry 370 passes 169, and that number is used nowhere else in this method.
            Parameter_array_GC2X_R1(370, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(391).Item(3), 169)
            Parameter_array_GC2X_R1(371, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(392).Item(3) * Parameter_array_GC2X_R1(371, 5))
            Parameter_array_GC2X_R1(372, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(393).Item(3), 157)
            Parameter_array_GC2X_R1(373, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(394).Item(3) * Parameter_array_GC2X_R1(373, 5))
            Parameter_array_GC2X_R1(374, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(395).Item(3) * Parameter_array_GC2X_R1(374, 5))
            Parameter_array_GC2X_R1(375, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(396).Item(3) * Parameter_array_GC2X_R1(375, 5))
            Parameter_array_GC2X_R1(376, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(397).Item(3), 157)
            Parameter_array_GC2X_R1(377, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(398).Item(3) * Parameter_array_GC2X_R1(377, 5))
            Parameter_array_GC2X_R1(378, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(399).Item(3) * Parameter_array_GC2X_R1(378, 5))
            Parameter_array_GC2X_R1(379, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(400).Item(3), 157)
            Parameter_array_GC2X_R1(380, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(401).Item(3) * Parameter_array_GC2X_R1(380, 5))
            Parameter_array_GC2X_R1(381, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(402).Item(3) * Parameter_array_GC2X_R1(381, 5))
            Parameter_array_GC2X_R1(382, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(403).Item(3), 151)
            Parameter_array_GC2X_R1(383, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(404).Item(3) * Parameter_array_GC2X_R1(383, 5))
            Parameter_array_GC2X_R1(384, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(405).Item(3), 151)
            ' Entry 385 passes 194, as entry 344 does. Entry 387, two entries later, passes 156,
            ' which appears only there.
            Parameter_array_GC2X_R1(385, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(406).Item(3), 194)
            Parameter_array_GC2X_R1(386, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(407).Item(3), 151)
            Parameter_array_GC2X_R1(387, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(408).Item(3), 156)
            Parameter_array_GC2X_R1(388, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(409).Item(3), 151)
            Parameter_array_GC2X_R1(389, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(410).Item(3) * Parameter_array_GC2X_R1(389, 5))
            Parameter_array_GC2X_R1(390, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(411).Item(3) * Parameter_array_GC2X_R1(390, 5))
            Parameter_array_GC2X_R1(391, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(412).Item(3), 151)
            Parameter_array_GC2X_R1(392, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(413).Item(3) * Parameter_array_GC2X_R1(392, 5))
            Parameter_array_GC2X_R1(393, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(414).Item(3) * Parameter_array_GC2X_R1(393, 5))
            Parameter_array_GC2X_R1(394, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(415).Item(3), 151)
            Parameter_array_GC2X_R1(395, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(416).Item(3) * Parameter_array_GC2X_R1(395, 5))
            Parameter_array_GC2X_R1(396, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(417).Item(3) * Parameter_array_GC2X_R1(396, 5))
            Parameter_array_GC2X_R1(397, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(418).Item(3), 151)
            Parameter_array_GC2X_R1(398, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(419).Item(3) * Parameter_array_GC2X_R1(398, 5))
            Parameter_array_GC2X_R1(399, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(420).Item(3) * Parameter_array_GC2X_R1(399, 5))
            ' Entry 400 is stored unscaled. Column 5 of this entry is not used.
            Parameter_array_GC2X_R1(400, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(421).Item(3))
            Parameter_array_GC2X_R1(401, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(422).Item(3), 151)
            Parameter_array_GC2X_R1(402, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(423).Item(3) * Parameter_array_GC2X_R1(402, 5))
            Parameter_array_GC2X_R1(403, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(424).Item(3), 151)
            Parameter_array_GC2X_R1(404, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(425).Item(3), 151)
            Parameter_array_GC2X_R1(405, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(426).Item(3), 151)
            Parameter_array_GC2X_R1(406, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(427).Item(3) * Parameter_array_GC2X_R1(406, 5))
            Parameter_array_GC2X_R1(407, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(428).Item(3) * Parameter_array_GC2X_R1(407, 5))
            Parameter_array_GC2X_R1(408, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(429).Item(3) * Parameter_array_GC2X_R1(408, 5))
            Parameter_array_GC2X_R1(409, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(430).Item(3), 151)
            Parameter_array_GC2X_R1(410, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(431).Item(3) * Parameter_array_GC2X_R1(410, 5))
            ' Entry 411 passes 178, and that number is used nowhere else in this method.
            Parameter_array_GC2X_R1(411, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(432).Item(3), 178)
            Parameter_array_GC2X_R1(412, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(433).Item(3) * Parameter_array_GC2X_R1(412, 5))
            Parameter_array_GC2X_R1(413, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(434).Item(3), 151)
            Parameter_array_GC2X_R1(414, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(435).Item(3) * Parameter_array_GC2X_R1(414, 5))
            Parameter_array_GC2X_R1(415, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(436).Item(3) * Parameter_array_GC2X_R1(415, 5))
            Parameter_array_GC2X_R1(416, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(437).Item(3) * Parameter_array_GC2X_R1(416, 5))
            Parameter_array_GC2X_R1(417, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(438).Item(3) * Parameter_array_GC2X_R1(417, 5))
            Parameter_array_GC2X_R1(418, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(439).Item(3) * Parameter_array_GC2X_R1(418, 5))
            Parameter_array_GC2X_R1(419, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(440).Item(3), 157)
            Parameter_array_GC2X_R1(420, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(441).Item(3) * Parameter_array_GC2X_R1(420, 5))
            Parameter_array_GC2X_R1(421, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(442).Item(3) * Parameter_array_GC2X_R1(421, 5))
            Parameter_array_GC2X_R1(422, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(443).Item(3), 157)
            Parameter_array_GC2X_R1(423, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(444).Item(3) * Parameter_array_GC2X_R1(423, 5))
            Parameter_array_GC2X_R1(424, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(445).Item(3) * Parameter_array_GC2X_R1(424, 5))
            Parameter_array_GC2X_R1(425, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(446).Item(3), 157)
            Parameter_array_GC2X_R1(426, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(447).Item(3) * Parameter_array_GC2X_R1(426, 5))
            Parameter_array_GC2X_R1(427, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(448).Item(3) * Parameter_array_GC2X_R1(427, 5))
            Parameter_array_GC2X_R1(428, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(449).Item(3) * Parameter_array_GC2X_R1(428, 5))
            Parameter_array_GC2X_R1(429, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(450).Item(3), 151)
            Parameter_array_GC2X_R1(430, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(451).Item(3) * Parameter_array_GC2X_R1(430, 5))
            ' Entry 431 passes 155, and that number is used nowhere else in this method.
            Parameter_array_GC2X_R1(431, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(452).Item(3), 155)
            Parameter_array_GC2X_R1(432, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(453).Item(3) * Parameter_array_GC2X_R1(432, 5))
            Parameter_array_GC2X_R1(433, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(454).Item(3) * Parameter_array_GC2X_R1(433, 5))
            Parameter_array_GC2X_R1(434, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(455).Item(3) * Parameter_array_GC2X_R1(434, 5))
            Parameter_array_GC2X_R1(435, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(456).Item(3) * Parameter_array_GC2X_R1(435, 5))
            ' Entry 436 passes 201 and entry 438 passes 171. Neither number appears elsewhere, and
            ' row 459, read for entry 438, ends the offset-21 run.
            Parameter_array_GC2X_R1(436, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(457).Item(3), 201)
            Parameter_array_GC2X_R1(437, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(458).Item(3) * Parameter_array_GC2X_R1(437, 5))
            Parameter_array_GC2X_R1(438, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(459).Item(3), 171)

            ' Entries 439..447 read rows 72..86 out of order; the mapping is fixed per line. Some
            ' of these rows, such as 86, are also read earlier in this method into other entries.
            ' Changing the meaning of one of those rows therefore affects both places.
            Parameter_array_GC2X_R1(439, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(72).Item(3), 187)
            ' The rows in this run go 72, 80, 81, 82, 83, 85, 86, 77, 78. Several of the rows left
            ' out here, such as 73, 74, 75 and 79, are read into entries 470..488 below.
            Parameter_array_GC2X_R1(440, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80).Item(3) * Parameter_array_GC2X_R1(440, 5))
            Parameter_array_GC2X_R1(441, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81).Item(3) * Parameter_array_GC2X_R1(441, 5))
            Parameter_array_GC2X_R1(442, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(82).Item(3) * Parameter_array_GC2X_R1(442, 5))
            Parameter_array_GC2X_R1(443, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83).Item(3) * Parameter_array_GC2X_R1(443, 5))
            Parameter_array_GC2X_R1(444, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(85).Item(3) * Parameter_array_GC2X_R1(444, 5))
            Parameter_array_GC2X_R1(445, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86).Item(3) * Parameter_array_GC2X_R1(445, 5))
            Parameter_array_GC2X_R1(446, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(77).Item(3) * Parameter_array_GC2X_R1(446, 5))
            Parameter_array_GC2X_R1(447, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(78).Item(3) * Parameter_array_GC2X_R1(447, 5))

            ' Eleven pairs fill entries 448..469 from rows 87..108, both scaled by column 5. For
            ' example, i = 10 writes entries 468 and 469 from rows 107 and 108. The same rows also
            ' feed entries 77..86 and 87..106 above.
            For i As Integer = 0 To 10
                ' Both values of each pair go through Convert.ToUInt16, so each must fit 0..65535
                ' after scaling. For example, i = 5 writes entries 458 and 459 from rows 97 and
                ' 98.
                Parameter_array_GC2X_R1(448 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(448 + 2 * i, 5))
                Parameter_array_GC2X_R1(449 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88 + (i * 2)).Item(3)) * Parameter_array_GC2X_R1(449 + 2 * i, 5))
            Next

            ' Entry 470 is an integer read from row 73. Entries 471 onward are scaled values from
            ' scattered rows; each line fixes its own row.
            Parameter_array_GC2X_R1(470, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73).Item(3), 202)
            ' Entries 471 and 472 read rows 75 and 79. Entries 473..479 then read rows 109..115 in
            ' order, each row being the entry minus 364.
            Parameter_array_GC2X_R1(471, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(75).Item(3) * Parameter_array_GC2X_R1(471, 5))
            Parameter_array_GC2X_R1(472, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(79).Item(3) * Parameter_array_GC2X_R1(472, 5))
            Parameter_array_GC2X_R1(473, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(109).Item(3) * Parameter_array_GC2X_R1(473, 5))
            Parameter_array_GC2X_R1(474, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(110).Item(3) * Parameter_array_GC2X_R1(474, 5))
            Parameter_array_GC2X_R1(475, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(111).Item(3) * Parameter_array_GC2X_R1(475, 5))
            Parameter_array_GC2X_R1(476, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(112).Item(3) * Parameter_array_GC2X_R1(476, 5))
            Parameter_array_GC2X_R1(477, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(113).Item(3) * Parameter_array_GC2X_R1(477, 5))
            Parameter_array_GC2X_R1(478, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(114).Item(3) * Parameter_array_GC2X_R1(478, 5))
            Parameter_array_GC2X_R1(479, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(115).Item(3) * Parameter_array_GC2X_R1(479, 5))
            ' Entries 480..487 and 493 read rows 501..508 and 514. The table must hold at least
            ' 515 rows, or this part throws and the load returns False.
            Parameter_array_GC2X_R1(480, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(501).Item(3) * Parameter_array_GC2X_R1(480, 5))
            Parameter_array_GC2X_R1(481, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(502).Item(3) * Parameter_array_GC2X_R1(481, 5))
            Parameter_array_GC2X_R1(482, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(503).Item(3) * Parameter_array_GC2X_R1(482, 5))
            Parameter_array_GC2X_R1(483, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(504).Item(3) * Parameter_array_GC2X_R1(483, 5))
            Parameter_array_GC2X_R1(484, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(505).Item(3) * Parameter_array_GC2X_R1(484, 5))
            Parameter_array_GC2X_R1(485, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(506).Item(3) * Parameter_array_GC2X_R1(485, 5))
            Parameter_array_GC2X_R1(486, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(507).Item(3) * Parameter_array_GC2X_R1(486, 5))
            Parameter_array_GC2X_R1(487, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(508).Item(3) * Parameter_array_GC2X_R1(487, 5))
            ' Entry 488 goes back to row 74. Entries 489..492 read rows 116..119 in order, each
            ' row being the entry minus 373, and entry 493 then jumps to row 514.
            Parameter_array_GC2X_R1(488, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(74).Item(3) * Parameter_array_GC2X_R1(488, 5))
            Parameter_array_GC2X_R1(489, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(116).Item(3) * Parameter_array_GC2X_R1(489, 5))
            Parameter_array_GC2X_R1(490, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(117).Item(3) * Parameter_array_GC2X_R1(490, 5))
            Parameter_array_GC2X_R1(491, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(118).Item(3) * Parameter_array_GC2X_R1(491, 5))
            Parameter_array_GC2X_R1(492, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(119).Item(3) * Parameter_array_GC2X_R1(492, 5))
            ' Entry 493 is the last numeric read, and the labels are built only after it. A
            ' numeric failure therefore leaves Aux_Inputs_Strings untouched by this call.
            Parameter_array_GC2X_R1(493, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(514).Item(3) * Parameter_array_GC2X_R1(493, 5))

            'AUX_inputs strings in alignment

            'Name of the AUX_inputs Strings
            Dim a As Integer
            ' All 21 labels, indexes 0..20, start as 20 spaces. Each label below is written into
            ' the middle of that padding, so Aux_Inputs_Strings must have at least 21 elements.
            For a = 0 To 20
                ' Resetting every label here means a successful load never keeps text from an
                ' earlier call. A failure in the numeric part above skips this reset, and the
                ' previous labels stay in place.
                Aux_Inputs_Strings(a) = "                    "
            Next a
            ' Every label block below reuses s and p. Each block sets both before using them, so
            ' the blocks do not depend on each other's results.
            Dim s As String
            Dim p As Integer
            'AO control
            s = frmMain.DataSet_string.Tables(0).Rows(33).Item(3).ToString
            ' This is the centring step. The start position is 10 minus half the text length, and
            ' CInt rounds halves to even. For example, length 5 gives CInt(2.5) = 2 and p = 8,
            ' filling positions 8..12. Length 7 gives CInt(3.5) = 4 and p = 6.
            p = CInt(s.Length / 2)
            p = 10 - p
            ' Removing exactly s.Length spaces before inserting s keeps every label at 20
            ' characters. A label of 20 characters or fewer fits. Length 21 gives p = 0 but
            ' removes 21 characters from a 20-character string, so it throws and the load returns
            ' False. An empty cell gives length 0, and the label stays all spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(p, s)
            'DO 1 control
            s = frmMain.DataSet_string.Tables(0).Rows(39).Item(3).ToString
            ' Row 39 is the label row the grouped loop skips for i = 1, that is 33 + 6 × 1. The
            ' centring works as for label 0.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(p, s)
            'DO 2 control
            s = frmMain.DataSet_string.Tables(0).Rows(45).Item(3).ToString
            ' Row 45 is the skipped label row for i = 2. A 4-character label gives CInt(2) = 2 and
            ' p = 8, so it fills positions 8..11 and leaves 8 spaces on the right.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(p, s)
            'DO 3 control
            s = frmMain.DataSet_string.Tables(0).Rows(51).Item(3).ToString
            ' Row 51 is the skipped label row for i = 3. A 1-character label gives CInt(0.5) = 0
            ' and p = 10, so the character sits at position 10, with 10 spaces before it and 9
            ' after.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(p, s)
            'DO 4 control
            s = frmMain.DataSet_string.Tables(0).Rows(57).Item(3).ToString
            ' Row 57 is the skipped label row for i = 4. A 20-character label gives p = 0, so
            ' Remove(0, 20) empties the padding and the label fills it exactly.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(p, s)
            'DO 5 control
            s = frmMain.DataSet_string.Tables(0).Rows(63).Item(3).ToString
            ' Row 63 is the skipped label row for i = 5. A 3-character label gives CInt(1.5) = 2
            ' and p = 8, filling positions 8..10.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(p, s)
            'DO 6 control
            s = frmMain.DataSet_string.Tables(0).Rows(69).Item(3).ToString
            ' Row 69 is the skipped label row for i = 6. A 19-character label gives CInt(9.5) = 10
            ' and p = 0, so one space of padding stays after the label.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(p, s)
            'DO 7 control
            s = frmMain.DataSet_string.Tables(0).Rows(75).Item(3).ToString
            ' Row 75 is the skipped label row for i = 7. A 9-character label gives CInt(4.5) = 4
            ' and p = 6, filling positions 6..14.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(p, s)
            'DO 8 control
            s = frmMain.DataSet_string.Tables(0).Rows(81).Item(3).ToString
            ' Row 81 is the skipped label row for i = 8, the last loop group. An 11-character
            ' label gives CInt(5.5) = 6 and p = 4, filling positions 4..14.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(p, s)
            'DO C control
            s = frmMain.DataSet_string.Tables(0).Rows(88).Item(3).ToString
            ' Row 88 is the row skipped between entries 77 and 78 of the first hand-read group.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(p, s)
            'Can Open control
            s = frmMain.DataSet_string.Tables(0).Rows(120).Item(3).ToString
            ' Row 120 is the row skipped between entries 108 and 109.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(p, s)
            'DG B control
            s = frmMain.DataSet_string.Tables(0).Rows(156).Item(3).ToString
            ' Row 156 is the row skipped between entries 143 and 144.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(p, s)
            'DG CB control
            s = frmMain.DataSet_string.Tables(0).Rows(188).Item(3).ToString
            ' Row 188 is the row skipped between entries 174 and 175. Its label goes into index
            ' 12.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(p, s)
            'GS CB control
            s = frmMain.DataSet_string.Tables(0).Rows(226).Item(3).ToString
            ' A 13-character label here gives CInt(6.5) = 6 and p = 4, filling positions 4..16.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(p, s)
            'CAN CB control
            s = frmMain.DataSet_string.Tables(0).Rows(260).Item(3).ToString
            ' Row 260 is the row skipped between entries 242 and 243.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(p, s)
            'BTB control
            s = frmMain.DataSet_string.Tables(0).Rows(294).Item(3).ToString
            ' A 15-character label here gives CInt(7.5) = 8 and p = 2, filling positions 2..16.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(p, s)
            'DG Aux control
            s = frmMain.DataSet_string.Tables(0).Rows(203).Item(3).ToString
            ' Row 203 lies between row 202, read for entry 188, and row 204, the first row of the
            ' branch on entry 173.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(p, s)
            'Bus Aux control
            s = frmMain.DataSet_string.Tables(0).Rows(237).Item(3).ToString
            ' Row 237 lies between row 236, read for entry 220, and row 238, the first row of the
            ' 221 block.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(p, s)
            'Grid Aux control
            s = frmMain.DataSet_string.Tables(0).Rows(271).Item(3).ToString
            ' Row 271 lies between row 270, read for entry 252, and row 272, the first row of the
            ' branch on entry 241.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Insert(p, s)
            'Busbar earthing control
            s = frmMain.DataSet_string.Tables(0).Rows(305).Item(3).ToString
            ' Row 305 lies between row 304, read for entry 284, and row 306, the first row of the
            ' branch on entry 273.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Insert(p, s)
            'Fuel control
            s = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            ' Row 0 is read only here. Index 20 is the last label filled, so Aux_Inputs_Strings
            ' needs an element at index 20, or this step throws and the load returns False.
            p = CInt(s.Length / 2)
            p = 10 - p
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Remove(p, s.Length)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Insert(p, s)
        Catch

            ' Any failure inside the Try lands here and returns False. This covers a missing row,
            ' a blank or non-numeric cell, a scaled value outside 0..65535, or a label longer than
            ' 20 characters. Array entries and labels written before the failing line keep their
            ' new values. Entries after it keep what they held before the call. Nothing is rolled
            ' back.
            Return False
        End Try

        ' This is reached only when every numeric read and every label step inside the Try has
        ' finished. True means that all entries written above and all 21 labels hold values from
        ' this call.
        Return True

    End Function

End Module
