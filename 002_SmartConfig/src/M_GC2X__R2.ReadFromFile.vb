Partial Module M_GC2X__R2


    ''' <summary>
    ''' Copies the open settings table (column 3 of table 0 holds each value as text) into column 0
    ''' of Parameter_array_GC2X_R2, then builds the centred auxiliary input labels. Returns True
    ''' only if every row converts. Column 5 of each parameter entry must already hold its
    ''' multiplier before this runs, because many values are read as text times that multiplier.
    ''' </summary>
    Public Function ReadFromFile_GC2X_R2() As Boolean

        ' Any exception ends the load with False, but nothing is rolled back. Entries written
        ' before the failing row keep their new values and later ones keep their old values, so a
        ' caller that gets False must not treat the array as either fully old or fully new.
        Try

            'CONTROLLER
            'CONTROLLER panel
            Parameter_array_GC2X_R2(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            ' Rows here map to parameter index + 1 (row 2 to entry 1). Further down the gap widens
            ' because the table has rows that are not stored as parameters, such as the label rows
            ' read at the end. A new row inserted in the table shifts every later index.
            Parameter_array_GC2X_R2(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            ' Entries 2 to 4 keep the row = entry + 1 mapping and pass the same selector to
            ' GetIntegerFromString. The stored number depends on that selector as well as the cell
            ' text, and any exception from the call ends the load with False.
            Parameter_array_GC2X_R2(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC2X_R2(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC2X_R2(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            ' Entry 5 passes selector 149 while entries 1 to 4 pass 151. Moving a value between
            ' these rows therefore also changes the selector its text goes through.
            Parameter_array_GC2X_R2(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)
            ' Text times the multiplier, then rounded to a UInt16. For example "12.5" with a
            ' multiplier of 10 gives 125. Convert.ToUInt16 rounds ties to even (2.5 becomes 2),
            ' and a negative product or one above 65535 throws OverflowException. An empty or
            ' DBNull cell also throws, so any of these ends the load with False.
            Parameter_array_GC2X_R2(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC2X_R2(6, 5))
            ' After the scaled entry 6, text conversion resumes with the same row = entry + 1
            ' rule, here entry 7 from row 8.
            Parameter_array_GC2X_R2(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            ' Entry 8 passes selector 182, which no neighbouring entry shares, so its row cannot
            ' be swapped with an adjacent one without also swapping selectors.
            Parameter_array_GC2X_R2(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            ' Entry 9 is scaled the same way as entry 6. With a multiplier of 100, "3.456" gives
            ' 345.6 and is stored as 346. With a multiplier of 1, "7.5" becomes 8 because 8 is the
            ' even neighbour.
            Parameter_array_GC2X_R2(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_GC2X_R2(9, 5))
            ' Entries 10 and 11 pass selectors 184 and 198, each used only once in this part of
            ' the table.
            Parameter_array_GC2X_R2(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_GC2X_R2(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            Parameter_array_GC2X_R2(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            ' Entries 13, 14 and 15 are three scaled values in adjacent rows. Each takes its own
            ' column-5 multiplier, so adjacent rows can be stored at different precisions.
            Parameter_array_GC2X_R2(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_GC2X_R2(13, 5))
            Parameter_array_GC2X_R2(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC2X_R2(14, 5))
            ' A product that is negative but above -0.5, such as -0.4, still rounds to 0 without
            ' throwing. Only products of -0.5 or lower, or 65535.5 or higher, raise the overflow
            ' that fails the load.
            Parameter_array_GC2X_R2(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC2X_R2(15, 5))
            ' Entry 16 goes back to text conversion between two runs of scaled entries.
            Parameter_array_GC2X_R2(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 151)
            ' Entries 17 and 18 are scaled. A product of 65535.4 is stored as 65535, while 65535.5
            ' throws and ends the load with False.
            Parameter_array_GC2X_R2(17, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)) * Parameter_array_GC2X_R2(17, 5))
            Parameter_array_GC2X_R2(18, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * Parameter_array_GC2X_R2(18, 5))
            ' Entry 19 from row 20 is the last entry in this stretch that follows the plain row =
            ' entry + 1 rule.
            Parameter_array_GC2X_R2(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 151)
            ' The row index here comes from NumberOfAuxiliaryStings. The same name is the entry
            ' index written in both branches below, so changing its value moves both the row read
            ' for entry 20 and the entry that receives row 22.
            Parameter_array_GC2X_R2(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 200)
            ' Code 1 means row 22 holds option text, mapped through list 199. Any other code means
            ' row 22 holds a number, scaled by its multiplier.
            If Parameter_array_GC2X_R2(20, 0) = 1 Then
                ' In this branch the value from GetIntegerFromString with selector 199 is stored
                ' as returned, with no multiplier applied.
                Parameter_array_GC2X_R2(NumberOfAuxiliaryStings, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22).Item(3), 199)
            Else
                ' This branch reads column 5 of the entry named by NumberOfAuxiliaryStings, so
                ' that multiplier must already be loaded whenever entry 20 is anything other than
                ' 1.
                Parameter_array_GC2X_R2(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC2X_R2(NumberOfAuxiliaryStings, 5))
            End If
            ' Entries 22 and 23 are always scaled, whatever code entry 20 holds. Only the handling
            ' of row 22 depends on that code.
            Parameter_array_GC2X_R2(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC2X_R2(22, 5))
            Parameter_array_GC2X_R2(23, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * Parameter_array_GC2X_R2(23, 5))
            ' Entries 24 and 25 come from rows 25 and 26 and pass the same selector as most plain
            ' entries in the controller panel.
            Parameter_array_GC2X_R2(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            Parameter_array_GC2X_R2(25, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26).Item(3), 151)
            ' Entry 26 does for row 28 what entry 20 does for row 22. It must be assigned here,
            ' before the test below, or that test would compare against the value left by the
            ' previous load.
            Parameter_array_GC2X_R2(26, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27).Item(3), 200)
            If Parameter_array_GC2X_R2(26, 0) = 1 Then
                ' As with row 22, code 1 sends row 28 through selector 199 and stores the result
                ' unscaled.
                Parameter_array_GC2X_R2(27, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28).Item(3), 199)
            Else
                ' Any code other than 1, including 0, parses row 28 as a number and scales it by
                ' column 5 of entry 27.
                Parameter_array_GC2X_R2(27, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(28).Item(3)) * Parameter_array_GC2X_R2(27, 5))
            End If
            ' Rows 29 to 34 continue the entry + 1 rule with no gaps. Entries 28 to 33 end the
            ' straight run before the grouped layout begins at row 35.
            Parameter_array_GC2X_R2(28, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29).Item(3)) * Parameter_array_GC2X_R2(28, 5))
            Parameter_array_GC2X_R2(29, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(30).Item(3)) * Parameter_array_GC2X_R2(29, 5))
            ' Entries 30 and 31 are the last text-converted values of the straight run. The two
            ' scaled entries that follow close it at row 34.
            Parameter_array_GC2X_R2(30, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31).Item(3), 151)
            Parameter_array_GC2X_R2(31, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32).Item(3), 151)
            Parameter_array_GC2X_R2(32, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33).Item(3)) * Parameter_array_GC2X_R2(32, 5))
            Parameter_array_GC2X_R2(33, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(34).Item(3)) * Parameter_array_GC2X_R2(33, 5))

            ' labelText and Pos are used only by the label-centring steps at the end.
            Dim labelText As String
            ' Pos holds the start column of the label being centred and is recomputed from scratch
            ' for each label, so no value carries over from one label to the next.
            Dim Pos As Integer
            ' j is shared by every loop in the function. Each For statement resets it, so no loop
            ' depends on where the previous one stopped.
            Dim j As Integer
            ' Nine groups, each spanning six table rows but only five parameters. For j = 1 that
            ' is entries 39–43 from rows 41, 43, 44, 45 and 46. Row 36 + 6j is skipped here
            ' because it is that group's label, read later into Aux_Inputs_Strings(j).
            For j = 0 To 8
                ' Each group's first entry comes from the row just before that group's label row.
                ' For j = 8 this writes entry 74 from row 83.
                Parameter_array_GC2X_R2(34 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(35 + 6 * j).Item(3), 11)
                ' Reads row 37 + 6j, one past the label row. A row inserted or removed inside any
                ' group shifts every later group and every fixed row number further down.
                Parameter_array_GC2X_R2(35 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(37 + 6 * j).Item(3), 166)
                ' Selectors 166, 157 and 55 are passed in this order for the second to fourth
                ' entries of every group. The blocks further down use the same order.
                Parameter_array_GC2X_R2(36 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(38 + 6 * j).Item(3), 157)
                ' For j = 0 this writes entry 37 from row 39. The last group, j = 8, writes entry
                ' 77 from row 87.
                Parameter_array_GC2X_R2(37 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(39 + 6 * j).Item(3), 55)
                ' Unlike the Convert.ToUInt16 lines, this multiplies the cell object directly. It
                ' relies on late binding to parse the text at run time, and any narrowing to the
                ' array's element type happens on assignment. Text that cannot be parsed still
                ' throws and ends the load with False.
                Parameter_array_GC2X_R2(38 + 5 * j, 0) = (frmMain.DataSet_string.Tables(0).Rows(40 + 6 * j).Item(3) * Parameter_array_GC2X_R2(38 + 5 * j, 5))
            Next
            ' From here, blocks of entries start at 79, 110, 145, 176, 212, 244 and 276. Their
            ' rows sit 10, 11, 12, 13, 15, 17 and 19 further on, because each block has a label
            ' row inside it (91, 123, 159, 191, 229, 263, 297) that is not stored.
            Parameter_array_GC2X_R2(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 65)
            ' Entry 80 takes selector 11 from row 90, just before label row 91. This mirrors the
            ' group loop's first entry, with the block's own selector entry 79 placed in front of
            ' it.
            Parameter_array_GC2X_R2(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 11)
            ' Entries 81 to 83 pass selectors 166, 157 and 55 in the same order as the group loop,
            ' so the first six entries of every block from here on share one layout.
            Parameter_array_GC2X_R2(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(92).Item(3), 166)
            Parameter_array_GC2X_R2(82, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 157)
            Parameter_array_GC2X_R2(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 55)
            ' Entry 84 is scaled through late binding like the fifth entry of each group. The cell
            ' object is multiplied directly, without a Convert call.
            Parameter_array_GC2X_R2(84, 0) = frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_GC2X_R2(84, 5)
            ' Entries 85 to 89 alternate between text conversion and late-bound scaling. Entry 89
            ' from row 100 is the last row before the pair table that starts at row 101.
            Parameter_array_GC2X_R2(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96).Item(3), 151)
            Parameter_array_GC2X_R2(86, 0) = frmMain.DataSet_string.Tables(0).Rows(97).Item(3) * Parameter_array_GC2X_R2(86, 5)
            Parameter_array_GC2X_R2(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(98).Item(3), 151)
            Parameter_array_GC2X_R2(88, 0) = frmMain.DataSet_string.Tables(0).Rows(99).Item(3) * Parameter_array_GC2X_R2(88, 5)
            Parameter_array_GC2X_R2(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(100).Item(3), 151)
            ' Rows between the blocks hold the pair tables: rows 101–120 for entries 90–109,
            ' 137–156 for 125–144, 169–188 for 156–175, 207–226 for 192–211, 241–260 for 224–243,
            ' 275–294 for 256–275 and 309–328 for 288–307.
            Parameter_array_GC2X_R2(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 67)
            Parameter_array_GC2X_R2(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 11)
            Parameter_array_GC2X_R2(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124).Item(3), 166)
            Parameter_array_GC2X_R2(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 157)
            Parameter_array_GC2X_R2(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 55)
            Parameter_array_GC2X_R2(115, 0) = frmMain.DataSet_string.Tables(0).Rows(127).Item(3) * Parameter_array_GC2X_R2(115, 5)
            Parameter_array_GC2X_R2(116, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128).Item(3), 151)
            Parameter_array_GC2X_R2(117, 0) = frmMain.DataSet_string.Tables(0).Rows(129).Item(3) * Parameter_array_GC2X_R2(117, 5)
            Parameter_array_GC2X_R2(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 151)
            Parameter_array_GC2X_R2(119, 0) = frmMain.DataSet_string.Tables(0).Rows(131).Item(3) * Parameter_array_GC2X_R2(119, 5)
            ' Entries 119 and 120 are two scaled values in a row. This breaks the strict
            ' alternation the first block used at the same positions.
            Parameter_array_GC2X_R2(120, 0) = frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC2X_R2(120, 5)
            Parameter_array_GC2X_R2(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            ' Entry 123 and row 135 are skipped, so entry 123 keeps whatever value it held before
            ' this call. Entry 124 comes from row 136 with selector 204.
            Parameter_array_GC2X_R2(122, 0) = frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC2X_R2(122, 5)
            Parameter_array_GC2X_R2(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(136).Item(3), 204)
            ' The third block starts at entry 145 from row 157. Rows 137–156 between the blocks
            ' are the pair table for entries 125–144, read in the loop further down.
            Parameter_array_GC2X_R2(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 68)
            Parameter_array_GC2X_R2(146, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 11)
            Parameter_array_GC2X_R2(147, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(160).Item(3), 166)
            Parameter_array_GC2X_R2(148, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 157)
            Parameter_array_GC2X_R2(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 55)
            Parameter_array_GC2X_R2(150, 0) = frmMain.DataSet_string.Tables(0).Rows(163).Item(3) * Parameter_array_GC2X_R2(150, 5)
            ' Entry 151 passes selector 157, while the two earlier blocks pass 151 at the same
            ' position. Values cannot be copied between blocks position by position without
            ' checking the selector.
            Parameter_array_GC2X_R2(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(164).Item(3), 157)
            Parameter_array_GC2X_R2(152, 0) = frmMain.DataSet_string.Tables(0).Rows(165).Item(3) * Parameter_array_GC2X_R2(152, 5)
            Parameter_array_GC2X_R2(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(166).Item(3), 151)
            ' Entries 153 to 155 close the third block. Row 168 is the last row before pair rows
            ' 169–188.
            Parameter_array_GC2X_R2(154, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)
            Parameter_array_GC2X_R2(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(168).Item(3), 151)
            ' Entry 176 is the mode that decides how rows 207–226 are stored further down. It must
            ' be written here, before that test, so the test sees the value from this table.
            Parameter_array_GC2X_R2(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 76)
            Parameter_array_GC2X_R2(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190).Item(3), 11)
            Parameter_array_GC2X_R2(178, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192).Item(3), 166)
            Parameter_array_GC2X_R2(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 157)
            Parameter_array_GC2X_R2(180, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194).Item(3), 55)
            Parameter_array_GC2X_R2(181, 0) = frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_GC2X_R2(181, 5)
            ' In this block, entries 182, 184, 186, 188 and 190 all pass selector 203, interleaved
            ' with selector-151 and selector-157 entries, across rows 196–205.
            Parameter_array_GC2X_R2(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 203)
            Parameter_array_GC2X_R2(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 151)
            Parameter_array_GC2X_R2(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198).Item(3), 203)
            Parameter_array_GC2X_R2(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 151)
            Parameter_array_GC2X_R2(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 203)
            Parameter_array_GC2X_R2(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201).Item(3), 157)
            Parameter_array_GC2X_R2(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202).Item(3), 203)
            Parameter_array_GC2X_R2(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203).Item(3), 151)
            Parameter_array_GC2X_R2(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(204).Item(3), 203)
            Parameter_array_GC2X_R2(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 157)
            ' The fifth block starts at entry 212 from row 227. The gap back to row 205 holds
            ' label row 206 and the mode-176 pair rows 207–226.
            Parameter_array_GC2X_R2(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 63)
            Parameter_array_GC2X_R2(213, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 11)
            Parameter_array_GC2X_R2(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 166)
            Parameter_array_GC2X_R2(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 157)
            Parameter_array_GC2X_R2(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 55)
            Parameter_array_GC2X_R2(217, 0) = frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC2X_R2(217, 5)
            ' As in the fourth block, selector 203 follows the scaled entry, but here the block
            ' ends after entry 223, at row 239.
            Parameter_array_GC2X_R2(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 203)
            Parameter_array_GC2X_R2(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(235).Item(3), 151)
            Parameter_array_GC2X_R2(220, 0) = frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_GC2X_R2(220, 5)
            Parameter_array_GC2X_R2(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 151)
            Parameter_array_GC2X_R2(222, 0) = frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_GC2X_R2(222, 5)
            Parameter_array_GC2X_R2(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 157)
            ' Entry 244 selects how rows 275–294 are stored. Like entry 176, it is written before
            ' the test that reads it.
            Parameter_array_GC2X_R2(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 73)
            Parameter_array_GC2X_R2(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 11)
            Parameter_array_GC2X_R2(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 166)
            Parameter_array_GC2X_R2(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 157)
            Parameter_array_GC2X_R2(248, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 55)
            Parameter_array_GC2X_R2(249, 0) = frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_GC2X_R2(249, 5)
            ' Entries 250 to 255 repeat the fifth block's pattern after its scaled entry: selector
            ' 203, then 151, scaled, 151, scaled, then 157.
            Parameter_array_GC2X_R2(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(268).Item(3), 203)
            Parameter_array_GC2X_R2(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(269).Item(3), 151)
            Parameter_array_GC2X_R2(252, 0) = frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_GC2X_R2(252, 5)
            Parameter_array_GC2X_R2(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 151)
            Parameter_array_GC2X_R2(254, 0) = frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC2X_R2(254, 5)
            Parameter_array_GC2X_R2(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 157)

            ' Column 1 of entry 276 receives the same conversion of row 295 that is stored into
            ' column 0 of this entry further down. After a successful load both columns hold the
            ' same number.
            Parameter_array_GC2X_R2(276, 1) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 74)
            Parameter_array_GC2X_R2(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 11)
            Parameter_array_GC2X_R2(278, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(298).Item(3), 166)
            Parameter_array_GC2X_R2(279, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)
            Parameter_array_GC2X_R2(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(300).Item(3), 55)
            Parameter_array_GC2X_R2(281, 0) = frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC2X_R2(281, 5)
            Parameter_array_GC2X_R2(282, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 203)
            ' The mode test for rows 309–328 reads this column-0 value. It is written before that
            ' test, as for the other two mode entries.
            Parameter_array_GC2X_R2(276, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 74)
            ' Entries 283 to 287 come from rows 303–307, ending just before label row 308.
            Parameter_array_GC2X_R2(283, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(303).Item(3), 151)
            Parameter_array_GC2X_R2(284, 0) = frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC2X_R2(284, 5)
            Parameter_array_GC2X_R2(285, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(305).Item(3), 151)
            Parameter_array_GC2X_R2(286, 0) = frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * Parameter_array_GC2X_R2(286, 5)
            Parameter_array_GC2X_R2(287, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(307).Item(3), 157)

            ' Ten pairs in each of four tables, with rows advancing two per step. Entries 90–109
            ' come from rows 101–120, 125–144 from 137–156, 156–175 from 169–188 and 224–243 from
            ' 241–260.
            For j = 0 To 9
                ' For j = 3 this writes entry 96 from row 107 and entry 97 from row 108, each
                ' multiplied by its own column-5 value.
                Parameter_array_GC2X_R2(90 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(90 + 2 * j, 5))
                Parameter_array_GC2X_R2(91 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(102 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(91 + 2 * j, 5))
                ' Entries 156, 158 and so on up to 174 are scaled by their multipliers. Their
                ' partners 157 to 175 use the offset below, so column 5 of those odd entries is
                ' not read here.
                Parameter_array_GC2X_R2(156 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(169 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(156 + 2 * j, 5))
                ' The second value of each pair in this table is offset by 273 rather than
                ' multiplied. For example, -40 is stored as 233. Any value below -273 goes
                ' negative and makes Convert.ToUInt16 throw, which fails the load.
                Parameter_array_GC2X_R2(157 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 2 * j).Item(3)) + 273)
                ' For j = 9 this writes entries 143 and 144 from rows 155 and 156, the last pair
                ' before the third block's rows begin at 157.
                Parameter_array_GC2X_R2(125 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(137 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(125 + 2 * j, 5))
                Parameter_array_GC2X_R2(126 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(126 + 2 * j, 5))
                ' For j = 0 this writes entry 224 from row 241, one row after label row 240.
                Parameter_array_GC2X_R2(224 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(224 + 2 * j, 5))
                Parameter_array_GC2X_R2(225 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(225 + 2 * j, 5))
            Next

            ' Mode 2 stores the second value of each pair times a fixed 10, ignoring its column-5
            ' multiplier. Mode 3 stores it plus 273. Any other mode zeroes all twenty entries,
            ' whatever the table holds.
            If Parameter_array_GC2X_R2(176, 0) = 2 Then
                ' In mode 2, j = 4 writes entry 200 from row 215 with its multiplier, and entry
                ' 201 from row 216 times 10. So "1.25" becomes 12.5 and is stored as 12.
                For j = 0 To 9
                    ' The first value of each pair is scaled the same way in modes 2 and 3. Only
                    ' the second value differs between the two modes.
                    Parameter_array_GC2X_R2(192 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(192 + 2 * j, 5))
                    Parameter_array_GC2X_R2(193 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208 + 2 * j).Item(3)) * 10)
                Next
            ElseIf Parameter_array_GC2X_R2(176, 0) = 3 Then
                For j = 0 To 9
                    Parameter_array_GC2X_R2(192 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(192 + 2 * j, 5))
                    Parameter_array_GC2X_R2(193 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208 + 2 * j).Item(3) + 273))
                Next
            Else
                ' Any mode other than 2 or 3, including 0, lands here. Rows 207–226 are not read,
                ' so whatever they hold cannot fail the load.
                For j = 0 To 9
                    Parameter_array_GC2X_R2(192 + 2 * j, 0) = 0
                    Parameter_array_GC2X_R2(193 + 2 * j, 0) = 0
                Next
            End If



            ' Modes 2 and 4 store the first value of each pair unscaled, and mode 3 stores it
            ' times 10. The second value always uses its own multiplier. Any other mode ignores
            ' the table and fills every pair with 4 and 40.
            If Parameter_array_GC2X_R2(244, 0) = 2 Or Parameter_array_GC2X_R2(244, 0) = 4 Then
                ' Modes 2 and 4 share one branch. The test reads column 0 of entry 244, written
                ' earlier from row 261.
                For j = 0 To 9
                    ' No multiplier is applied, so "3.5" is rounded to even and stored as 4.
                    Parameter_array_GC2X_R2(256 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275 + 2 * j).Item(3)))
                    Parameter_array_GC2X_R2(257 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(257 + 2 * j, 5))
                Next
            ElseIf Parameter_array_GC2X_R2(244, 0) = 3 Then
                For j = 0 To 9
                    ' In mode 3, "3.75" times 10 gives 37.5, which is stored as 38, the even
                    ' neighbour.
                    Parameter_array_GC2X_R2(256 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275 + 2 * j).Item(3)) * 10)
                    Parameter_array_GC2X_R2(257 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(257 + 2 * j, 5))
                Next
            Else
                ' Rows 275–294 are not read in this branch, so they cannot fail the load whatever
                ' they contain.
                For j = 0 To 9
                    Parameter_array_GC2X_R2(256 + 2 * j, 0) = 4
                    Parameter_array_GC2X_R2(257 + 2 * j, 0) = 40
                Next
            End If

            ' The same three-way choice as for entry 244 applies here to rows 309–328 and entries
            ' 288–307. It is driven by column 0 of entry 276.
            If Parameter_array_GC2X_R2(276, 0) = 2 Or Parameter_array_GC2X_R2(276, 0) = 4 Then
                For j = 0 To 9
                    ' Unscaled, "12.5" is stored as 12 and "13.5" as 14, because ties go to the
                    ' even neighbour.
                    Parameter_array_GC2X_R2(288 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309 + 2 * j).Item(3)))
                    Parameter_array_GC2X_R2(289 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(289 + 2 * j, 5))
                Next
            ElseIf Parameter_array_GC2X_R2(276, 0) = 3 Then
                For j = 0 To 9
                    ' Mode 3 multiplies the first value by a fixed 10 and never reads its column-5
                    ' multiplier, just as for the table at entry 256.
                    Parameter_array_GC2X_R2(288 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309 + 2 * j).Item(3)) * 10)
                    Parameter_array_GC2X_R2(289 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(289 + 2 * j, 5))
                Next
            Else
                ' As for entry 244, rows 309–328 are ignored in this branch, and every pair gets
                ' the fixed values 4 and 40.
                For j = 0 To 9
                    Parameter_array_GC2X_R2(288 + 2 * j, 0) = 4
                    Parameter_array_GC2X_R2(289 + 2 * j, 0) = 40
                Next
            End If

            ' Seven pairs, entries 308–321 from rows 329–342. Even entries map through list 100
            ' and odd ones through list 167.
            For j = 0 To 6
                ' For j = 6 this writes entries 320 and 321 from rows 341 and 342, the last rows
                ' before the skipped range.
                Parameter_array_GC2X_R2(308 + 2 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(329 + 2 * j).Item(3), 100)
                Parameter_array_GC2X_R2(309 + 2 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(330 + 2 * j).Item(3), 167)
            Next


            ' Entries 322 to 325 and rows 343 to 346 are skipped, and those entries keep their
            ' previous values. From here the row is entry + 21, so entry 326 comes from row 347,
            ' scaled by late binding.
            Parameter_array_GC2X_R2(326, 0) = frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_GC2X_R2(326, 5)
            Parameter_array_GC2X_R2(327, 0) = frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_GC2X_R2(327, 5)
            Parameter_array_GC2X_R2(328, 0) = frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * Parameter_array_GC2X_R2(328, 5)
            Parameter_array_GC2X_R2(329, 0) = frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_GC2X_R2(329, 5)
            Parameter_array_GC2X_R2(330, 0) = frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_GC2X_R2(330, 5)
            Parameter_array_GC2X_R2(331, 0) = frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * Parameter_array_GC2X_R2(331, 5)
            Parameter_array_GC2X_R2(332, 0) = frmMain.DataSet_string.Tables(0).Rows(353).Item(3) * Parameter_array_GC2X_R2(332, 5)
            Parameter_array_GC2X_R2(333, 0) = frmMain.DataSet_string.Tables(0).Rows(354).Item(3) * Parameter_array_GC2X_R2(333, 5)
            Parameter_array_GC2X_R2(334, 0) = frmMain.DataSet_string.Tables(0).Rows(355).Item(3) * Parameter_array_GC2X_R2(334, 5)
            ' Entries 326 to 344 are nineteen scaled values in a row. Each one needs its own
            ' column-5 multiplier to be set before this call.
            Parameter_array_GC2X_R2(335, 0) = frmMain.DataSet_string.Tables(0).Rows(356).Item(3) * Parameter_array_GC2X_R2(335, 5)
            Parameter_array_GC2X_R2(336, 0) = frmMain.DataSet_string.Tables(0).Rows(357).Item(3) * Parameter_array_GC2X_R2(336, 5)
            Parameter_array_GC2X_R2(337, 0) = frmMain.DataSet_string.Tables(0).Rows(358).Item(3) * Parameter_array_GC2X_R2(337, 5)
            Parameter_array_GC2X_R2(338, 0) = frmMain.DataSet_string.Tables(0).Rows(359).Item(3) * Parameter_array_GC2X_R2(338, 5)
            Parameter_array_GC2X_R2(339, 0) = frmMain.DataSet_string.Tables(0).Rows(360).Item(3) * Parameter_array_GC2X_R2(339, 5)
            Parameter_array_GC2X_R2(340, 0) = frmMain.DataSet_string.Tables(0).Rows(361).Item(3) * Parameter_array_GC2X_R2(340, 5)
            Parameter_array_GC2X_R2(341, 0) = frmMain.DataSet_string.Tables(0).Rows(362).Item(3) * Parameter_array_GC2X_R2(341, 5)
            Parameter_array_GC2X_R2(342, 0) = frmMain.DataSet_string.Tables(0).Rows(363).Item(3) * Parameter_array_GC2X_R2(342, 5)
            Parameter_array_GC2X_R2(343, 0) = frmMain.DataSet_string.Tables(0).Rows(364).Item(3) * Parameter_array_GC2X_R2(343, 5)
            Parameter_array_GC2X_R2(344, 0) = frmMain.DataSet_string.Tables(0).Rows(365).Item(3) * Parameter_array_GC2X_R2(344, 5)
            ' Entries 345 to 347 each pass a different selector. Selector 194 appears again for
            ' entry 392.
            Parameter_array_GC2X_R2(345, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(366).Item(3), 168)
            Parameter_array_GC2X_R2(346, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(367).Item(3), 172)
            Parameter_array_GC2X_R2(347, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(368).Item(3), 194)
            Parameter_array_GC2X_R2(348, 0) = frmMain.DataSet_string.Tables(0).Rows(369).Item(3) * Parameter_array_GC2X_R2(348, 5)
            Parameter_array_GC2X_R2(349, 0) = frmMain.DataSet_string.Tables(0).Rows(370).Item(3) * Parameter_array_GC2X_R2(349, 5)
            Parameter_array_GC2X_R2(350, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(371).Item(3), 151)
            Parameter_array_GC2X_R2(351, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(372).Item(3), 157)
            Parameter_array_GC2X_R2(352, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(373).Item(3), 151)
            Parameter_array_GC2X_R2(353, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(374).Item(3), 151)
            ' From entry 354 to 369, even entries pass selector 168 and odd ones are scaled. That
            ' gives eight pairs, ending at row 390.
            Parameter_array_GC2X_R2(354, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(375).Item(3), 168)
            Parameter_array_GC2X_R2(355, 0) = frmMain.DataSet_string.Tables(0).Rows(376).Item(3) * Parameter_array_GC2X_R2(355, 5)
            Parameter_array_GC2X_R2(356, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(377).Item(3), 168)
            Parameter_array_GC2X_R2(357, 0) = frmMain.DataSet_string.Tables(0).Rows(378).Item(3) * Parameter_array_GC2X_R2(357, 5)
            Parameter_array_GC2X_R2(358, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(379).Item(3), 168)
            Parameter_array_GC2X_R2(359, 0) = frmMain.DataSet_string.Tables(0).Rows(380).Item(3) * Parameter_array_GC2X_R2(359, 5)
            Parameter_array_GC2X_R2(360, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(381).Item(3), 168)
            Parameter_array_GC2X_R2(361, 0) = frmMain.DataSet_string.Tables(0).Rows(382).Item(3) * Parameter_array_GC2X_R2(361, 5)
            Parameter_array_GC2X_R2(362, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(383).Item(3), 168)
            Parameter_array_GC2X_R2(363, 0) = frmMain.DataSet_string.Tables(0).Rows(384).Item(3) * Parameter_array_GC2X_R2(363, 5)
            Parameter_array_GC2X_R2(364, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(385).Item(3), 168)
            Parameter_array_GC2X_R2(365, 0) = frmMain.DataSet_string.Tables(0).Rows(386).Item(3) * Parameter_array_GC2X_R2(365, 5)
            Parameter_array_GC2X_R2(366, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(387).Item(3), 168)
            Parameter_array_GC2X_R2(367, 0) = frmMain.DataSet_string.Tables(0).Rows(388).Item(3) * Parameter_array_GC2X_R2(367, 5)
            Parameter_array_GC2X_R2(368, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(389).Item(3), 168)
            Parameter_array_GC2X_R2(369, 0) = frmMain.DataSet_string.Tables(0).Rows(390).Item(3) * Parameter_array_GC2X_R2(369, 5)
            Parameter_array_GC2X_R2(370, 0) = frmMain.DataSet_string.Tables(0).Rows(391).Item(3) * Parameter_array_GC2X_R2(370, 5)
            Parameter_array_GC2X_R2(371, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(392).Item(3), 157)
            Parameter_array_GC2X_R2(372, 0) = frmMain.DataSet_string.Tables(0).Rows(393).Item(3) * Parameter_array_GC2X_R2(372, 5)
            Parameter_array_GC2X_R2(373, 0) = frmMain.DataSet_string.Tables(0).Rows(394).Item(3) * Parameter_array_GC2X_R2(373, 5)
            ' Entry 374 comes from row 395 and entry 376 from row 397. Entry 375 and row 396 are
            ' skipped, so entry 375 keeps its previous value.
            Parameter_array_GC2X_R2(374, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(395).Item(3), 169)
            Parameter_array_GC2X_R2(376, 0) = frmMain.DataSet_string.Tables(0).Rows(397).Item(3) * Parameter_array_GC2X_R2(376, 5)
            Parameter_array_GC2X_R2(377, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(398).Item(3), 157)
            Parameter_array_GC2X_R2(378, 0) = frmMain.DataSet_string.Tables(0).Rows(399).Item(3) * Parameter_array_GC2X_R2(378, 5)
            Parameter_array_GC2X_R2(379, 0) = frmMain.DataSet_string.Tables(0).Rows(400).Item(3) * Parameter_array_GC2X_R2(379, 5)
            ' Entries 380 and 381 and rows 401–402 are skipped. The offset stays at 21, so entry
            ' 382 comes from row 403.
            Parameter_array_GC2X_R2(382, 0) = frmMain.DataSet_string.Tables(0).Rows(403).Item(3) * Parameter_array_GC2X_R2(382, 5)
            Parameter_array_GC2X_R2(383, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(404).Item(3), 157)
            Parameter_array_GC2X_R2(384, 0) = frmMain.DataSet_string.Tables(0).Rows(405).Item(3) * Parameter_array_GC2X_R2(384, 5)
            Parameter_array_GC2X_R2(385, 0) = frmMain.DataSet_string.Tables(0).Rows(406).Item(3) * Parameter_array_GC2X_R2(385, 5)
            Parameter_array_GC2X_R2(386, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(407).Item(3), 157)
            Parameter_array_GC2X_R2(387, 0) = frmMain.DataSet_string.Tables(0).Rows(408).Item(3) * Parameter_array_GC2X_R2(387, 5)
            Parameter_array_GC2X_R2(388, 0) = frmMain.DataSet_string.Tables(0).Rows(409).Item(3) * Parameter_array_GC2X_R2(388, 5)
            Parameter_array_GC2X_R2(389, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(410).Item(3), 151)
            Parameter_array_GC2X_R2(390, 0) = frmMain.DataSet_string.Tables(0).Rows(411).Item(3) * Parameter_array_GC2X_R2(390, 5)
            Parameter_array_GC2X_R2(391, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(412).Item(3), 151)
            Parameter_array_GC2X_R2(392, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(413).Item(3), 194)
            Parameter_array_GC2X_R2(393, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(414).Item(3), 151)
            ' Entry 394 passes selector 156, which no other entry uses.
            Parameter_array_GC2X_R2(394, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(415).Item(3), 156)
            Parameter_array_GC2X_R2(395, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(416).Item(3), 151)
            Parameter_array_GC2X_R2(396, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(417).Item(3), 151)
            Parameter_array_GC2X_R2(397, 0) = frmMain.DataSet_string.Tables(0).Rows(418).Item(3) * Parameter_array_GC2X_R2(397, 5)
            Parameter_array_GC2X_R2(398, 0) = frmMain.DataSet_string.Tables(0).Rows(419).Item(3) * Parameter_array_GC2X_R2(398, 5)
            Parameter_array_GC2X_R2(399, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(420).Item(3), 151)
            Parameter_array_GC2X_R2(400, 0) = frmMain.DataSet_string.Tables(0).Rows(421).Item(3) * Parameter_array_GC2X_R2(400, 5)
            Parameter_array_GC2X_R2(401, 0) = frmMain.DataSet_string.Tables(0).Rows(422).Item(3) * Parameter_array_GC2X_R2(401, 5)
            Parameter_array_GC2X_R2(402, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(423).Item(3), 151)
            Parameter_array_GC2X_R2(403, 0) = frmMain.DataSet_string.Tables(0).Rows(424).Item(3) * Parameter_array_GC2X_R2(403, 5)
            Parameter_array_GC2X_R2(404, 0) = frmMain.DataSet_string.Tables(0).Rows(425).Item(3) * Parameter_array_GC2X_R2(404, 5)
            Parameter_array_GC2X_R2(405, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(426).Item(3), 151)
            Parameter_array_GC2X_R2(406, 0) = frmMain.DataSet_string.Tables(0).Rows(427).Item(3) * Parameter_array_GC2X_R2(406, 5)
            Parameter_array_GC2X_R2(407, 0) = frmMain.DataSet_string.Tables(0).Rows(428).Item(3) * Parameter_array_GC2X_R2(407, 5)
            ' CInt rounds ties to even with no multiplier, so "2.5" gives 2. Values beyond the
            ' Integer range throw.
            Parameter_array_GC2X_R2(408, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(429).Item(3)))
            Parameter_array_GC2X_R2(409, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(430).Item(3), 151)
            Parameter_array_GC2X_R2(410, 0) = frmMain.DataSet_string.Tables(0).Rows(431).Item(3) * Parameter_array_GC2X_R2(410, 5)
            Parameter_array_GC2X_R2(411, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(432).Item(3), 151)
            Parameter_array_GC2X_R2(412, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(433).Item(3), 151)
            Parameter_array_GC2X_R2(413, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(434).Item(3), 151)
            Parameter_array_GC2X_R2(414, 0) = frmMain.DataSet_string.Tables(0).Rows(435).Item(3) * Parameter_array_GC2X_R2(414, 5)
            Parameter_array_GC2X_R2(415, 0) = frmMain.DataSet_string.Tables(0).Rows(436).Item(3) * Parameter_array_GC2X_R2(415, 5)
            Parameter_array_GC2X_R2(416, 0) = frmMain.DataSet_string.Tables(0).Rows(437).Item(3) * Parameter_array_GC2X_R2(416, 5)
            Parameter_array_GC2X_R2(417, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(438).Item(3), 151)
            Parameter_array_GC2X_R2(418, 0) = frmMain.DataSet_string.Tables(0).Rows(439).Item(3) * Parameter_array_GC2X_R2(418, 5)
            ' Entry 419 passes selector 178, again used nowhere else in the function.
            Parameter_array_GC2X_R2(419, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(440).Item(3), 178)
            Parameter_array_GC2X_R2(420, 0) = frmMain.DataSet_string.Tables(0).Rows(441).Item(3) * Parameter_array_GC2X_R2(420, 5)
            Parameter_array_GC2X_R2(421, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(442).Item(3), 151)
            Parameter_array_GC2X_R2(422, 0) = frmMain.DataSet_string.Tables(0).Rows(443).Item(3) * Parameter_array_GC2X_R2(422, 5)
            Parameter_array_GC2X_R2(423, 0) = frmMain.DataSet_string.Tables(0).Rows(444).Item(3) * Parameter_array_GC2X_R2(423, 5)
            Parameter_array_GC2X_R2(424, 0) = frmMain.DataSet_string.Tables(0).Rows(445).Item(3) * Parameter_array_GC2X_R2(424, 5)
            Parameter_array_GC2X_R2(425, 0) = frmMain.DataSet_string.Tables(0).Rows(446).Item(3) * Parameter_array_GC2X_R2(425, 5)
            Parameter_array_GC2X_R2(426, 0) = frmMain.DataSet_string.Tables(0).Rows(447).Item(3) * Parameter_array_GC2X_R2(426, 5)
            Parameter_array_GC2X_R2(427, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(448).Item(3), 157)
            Parameter_array_GC2X_R2(428, 0) = frmMain.DataSet_string.Tables(0).Rows(449).Item(3) * Parameter_array_GC2X_R2(428, 5)
            Parameter_array_GC2X_R2(429, 0) = frmMain.DataSet_string.Tables(0).Rows(450).Item(3) * Parameter_array_GC2X_R2(429, 5)
            Parameter_array_GC2X_R2(430, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(451).Item(3), 157)
            Parameter_array_GC2X_R2(431, 0) = frmMain.DataSet_string.Tables(0).Rows(452).Item(3) * Parameter_array_GC2X_R2(431, 5)
            Parameter_array_GC2X_R2(432, 0) = frmMain.DataSet_string.Tables(0).Rows(453).Item(3) * Parameter_array_GC2X_R2(432, 5)
            Parameter_array_GC2X_R2(433, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(454).Item(3), 157)
            Parameter_array_GC2X_R2(434, 0) = frmMain.DataSet_string.Tables(0).Rows(455).Item(3) * Parameter_array_GC2X_R2(434, 5)
            Parameter_array_GC2X_R2(435, 0) = frmMain.DataSet_string.Tables(0).Rows(456).Item(3) * Parameter_array_GC2X_R2(435, 5)
            Parameter_array_GC2X_R2(436, 0) = frmMain.DataSet_string.Tables(0).Rows(457).Item(3) * Parameter_array_GC2X_R2(436, 5)
            Parameter_array_GC2X_R2(437, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(458).Item(3), 151)
            Parameter_array_GC2X_R2(438, 0) = frmMain.DataSet_string.Tables(0).Rows(459).Item(3) * Parameter_array_GC2X_R2(438, 5)
            ' Entry 439 passes selector 155, used only once.
            Parameter_array_GC2X_R2(439, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(460).Item(3), 155)
            Parameter_array_GC2X_R2(440, 0) = frmMain.DataSet_string.Tables(0).Rows(461).Item(3) * Parameter_array_GC2X_R2(440, 5)
            Parameter_array_GC2X_R2(441, 0) = frmMain.DataSet_string.Tables(0).Rows(462).Item(3) * Parameter_array_GC2X_R2(441, 5)
            Parameter_array_GC2X_R2(442, 0) = frmMain.DataSet_string.Tables(0).Rows(463).Item(3) * Parameter_array_GC2X_R2(442, 5)
            Parameter_array_GC2X_R2(443, 0) = frmMain.DataSet_string.Tables(0).Rows(464).Item(3) * Parameter_array_GC2X_R2(443, 5)
            ' Entry 446 from row 467 is the last entry of the +21 run. The entries after it read
            ' rows much earlier in the table.
            Parameter_array_GC2X_R2(444, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(465).Item(3), 201)
            Parameter_array_GC2X_R2(445, 0) = frmMain.DataSet_string.Tables(0).Rows(466).Item(3) * Parameter_array_GC2X_R2(445, 5)
            Parameter_array_GC2X_R2(446, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(467).Item(3), 171)
            ' Entry 447 reads row 72, the same row that is later centred into
            ' Aux_Inputs_Strings(6). That one cell is both converted through selector 187 and
            ' shown as a label.
            Parameter_array_GC2X_R2(447, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(72).Item(3), 187)
            ' Entries 448–453 read rows 80–86, which also lie inside the group loop's range of
            ' rows 35–88. Row 80, for example, feeds both entry 71 and entry 448.
            Parameter_array_GC2X_R2(448, 0) = frmMain.DataSet_string.Tables(0).Rows(80).Item(3) * Parameter_array_GC2X_R2(448, 5)
            Parameter_array_GC2X_R2(449, 0) = frmMain.DataSet_string.Tables(0).Rows(81).Item(3) * Parameter_array_GC2X_R2(449, 5)
            Parameter_array_GC2X_R2(450, 0) = frmMain.DataSet_string.Tables(0).Rows(82).Item(3) * Parameter_array_GC2X_R2(450, 5)
            Parameter_array_GC2X_R2(451, 0) = frmMain.DataSet_string.Tables(0).Rows(83).Item(3) * Parameter_array_GC2X_R2(451, 5)
            Parameter_array_GC2X_R2(452, 0) = frmMain.DataSet_string.Tables(0).Rows(85).Item(3) * Parameter_array_GC2X_R2(452, 5)
            Parameter_array_GC2X_R2(453, 0) = frmMain.DataSet_string.Tables(0).Rows(86).Item(3) * Parameter_array_GC2X_R2(453, 5)
            ' Entry 454 reads row 77, also entry 69. Entry 455 reads row 78, which is the label
            ' row centred into Aux_Inputs_Strings(7).
            Parameter_array_GC2X_R2(454, 0) = frmMain.DataSet_string.Tables(0).Rows(77).Item(3) * Parameter_array_GC2X_R2(454, 5)
            Parameter_array_GC2X_R2(455, 0) = frmMain.DataSet_string.Tables(0).Rows(78).Item(3) * Parameter_array_GC2X_R2(455, 5)
            ' Eleven pairs, entries 456–477 from rows 87–108, each scaled by its own multiplier.
            For j = 0 To 10
                ' For j = 0 this reads rows 87 and 88 into entries 456 and 457. Rows 89–108 also
                ' feed entries 79–89 and 90–97, so these cells are converted a second time by a
                ' different rule, and every cell in rows 87–108 must parse as a number for this
                ' loop to finish.
                Parameter_array_GC2X_R2(456 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(456 + 2 * j, 5))
                Parameter_array_GC2X_R2(457 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88 + 2 * j).Item(3)) * Parameter_array_GC2X_R2(457 + 2 * j, 5))
            Next

            ' Entry 478 reads row 73, which the group loop also stores as entry 65 (j = 6).
            Parameter_array_GC2X_R2(478, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73).Item(3), 202)
            Parameter_array_GC2X_R2(479, 0) = frmMain.DataSet_string.Tables(0).Rows(75).Item(3) * Parameter_array_GC2X_R2(479, 5)
            Parameter_array_GC2X_R2(480, 0) = frmMain.DataSet_string.Tables(0).Rows(79).Item(3) * Parameter_array_GC2X_R2(480, 5)
            ' Entries 481–487 read rows 109–115, and entries 497–500 read rows 116–119. All of
            ' these rows lie in the pair table at rows 101–120, so the same cells also feed
            ' entries 98–108.
            Parameter_array_GC2X_R2(481, 0) = frmMain.DataSet_string.Tables(0).Rows(109).Item(3) * Parameter_array_GC2X_R2(481, 5)
            Parameter_array_GC2X_R2(482, 0) = frmMain.DataSet_string.Tables(0).Rows(110).Item(3) * Parameter_array_GC2X_R2(482, 5)
            Parameter_array_GC2X_R2(483, 0) = frmMain.DataSet_string.Tables(0).Rows(111).Item(3) * Parameter_array_GC2X_R2(483, 5)
            Parameter_array_GC2X_R2(484, 0) = frmMain.DataSet_string.Tables(0).Rows(112).Item(3) * Parameter_array_GC2X_R2(484, 5)
            Parameter_array_GC2X_R2(485, 0) = frmMain.DataSet_string.Tables(0).Rows(113).Item(3) * Parameter_array_GC2X_R2(485, 5)
            Parameter_array_GC2X_R2(486, 0) = frmMain.DataSet_string.Tables(0).Rows(114).Item(3) * Parameter_array_GC2X_R2(486, 5)
            Parameter_array_GC2X_R2(487, 0) = frmMain.DataSet_string.Tables(0).Rows(115).Item(3) * Parameter_array_GC2X_R2(487, 5)
            ' Entries 488–495 jump to rows 509–516, beyond row 467. The table must have at least
            ' 524 rows, because a missing row throws and returns False.
            Parameter_array_GC2X_R2(488, 0) = frmMain.DataSet_string.Tables(0).Rows(509).Item(3) * Parameter_array_GC2X_R2(488, 5)
            Parameter_array_GC2X_R2(489, 0) = frmMain.DataSet_string.Tables(0).Rows(510).Item(3) * Parameter_array_GC2X_R2(489, 5)
            Parameter_array_GC2X_R2(490, 0) = frmMain.DataSet_string.Tables(0).Rows(511).Item(3) * Parameter_array_GC2X_R2(490, 5)
            Parameter_array_GC2X_R2(491, 0) = frmMain.DataSet_string.Tables(0).Rows(512).Item(3) * Parameter_array_GC2X_R2(491, 5)
            Parameter_array_GC2X_R2(492, 0) = frmMain.DataSet_string.Tables(0).Rows(513).Item(3) * Parameter_array_GC2X_R2(492, 5)
            Parameter_array_GC2X_R2(493, 0) = frmMain.DataSet_string.Tables(0).Rows(514).Item(3) * Parameter_array_GC2X_R2(493, 5)
            Parameter_array_GC2X_R2(494, 0) = frmMain.DataSet_string.Tables(0).Rows(515).Item(3) * Parameter_array_GC2X_R2(494, 5)
            Parameter_array_GC2X_R2(495, 0) = frmMain.DataSet_string.Tables(0).Rows(516).Item(3) * Parameter_array_GC2X_R2(495, 5)
            ' Entry 496 reads row 74, which the group loop stores as entry 66 (j = 6).
            Parameter_array_GC2X_R2(496, 0) = frmMain.DataSet_string.Tables(0).Rows(74).Item(3) * Parameter_array_GC2X_R2(496, 5)
            Parameter_array_GC2X_R2(497, 0) = frmMain.DataSet_string.Tables(0).Rows(116).Item(3) * Parameter_array_GC2X_R2(497, 5)
            Parameter_array_GC2X_R2(498, 0) = frmMain.DataSet_string.Tables(0).Rows(117).Item(3) * Parameter_array_GC2X_R2(498, 5)
            Parameter_array_GC2X_R2(499, 0) = frmMain.DataSet_string.Tables(0).Rows(118).Item(3) * Parameter_array_GC2X_R2(499, 5)
            Parameter_array_GC2X_R2(500, 0) = frmMain.DataSet_string.Tables(0).Rows(119).Item(3) * Parameter_array_GC2X_R2(500, 5)
            ' Entry 501 is skipped. Entry 502 from row 523 is the highest row read anywhere in
            ' this function.
            Parameter_array_GC2X_R2(502, 0) = frmMain.DataSet_string.Tables(0).Rows(523).Item(3) * Parameter_array_GC2X_R2(502, 5)
            ' Each label slot is reset to 20 spaces. The centring below removes as many characters
            ' as it inserts, so every label stays exactly 20 characters wide.
            For j = 0 To 20
                ' This reset runs only after every parameter read has succeeded, so a failed
                ' parameter leaves all 21 labels from the previous load. A failure during centring
                ' leaves the earlier slots new and the failing and later slots blank.
                myDefinitions.Aux_Inputs_Strings(j) = "                    "
            Next

            ' DBNull.ToString returns an empty string, so a null label cell produces a label of 20
            ' spaces instead of an exception.
            labelText = frmMain.DataSet_string.Tables(0).Rows(36).Item(3).ToString
            ' "/" is floating division, and assigning the result to an Integer rounds ties to
            ' even. Length 5 gives 2.5, which becomes 2, so Pos is 8. Length 7 gives 3.5, which
            ' becomes 4, so Pos is 6. Both place the text around the middle of the 20 columns.
            Pos = (labelText.Length / 2)
            ' For length 12, half is 6, so Pos is 4 and the text fills columns 4 to 15, with four
            ' spaces on each side.
            Pos = (10 - Pos)
            ' Remove needs Pos + length to be 20 or less. Lengths up to 20 fit, since length 19 or
            ' 20 gives Pos 0. Length 21 gives Pos 0 and removes 21 of 20 characters, which throws
            ' ArgumentOutOfRangeException. That returns False even though all parameters above
            ' were already loaded. Empty text gives Pos 10 and leaves 20 spaces.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(Pos, labelText.Length)
            ' Insert goes at the position just cleared, so the text replaces that many spaces
            ' instead of lengthening the string.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(Pos, labelText)

            ' Length 11 gives 5.5, which rounds to 6, so Pos is 4, with four spaces before the
            ' text and five after.
            labelText = frmMain.DataSet_string.Tables(0).Rows(42).Item(3).ToString
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(Pos, labelText)

            ' Length 13 gives 6.5, which rounds to 6, so Pos is 4, with four spaces before and
            ' three after. Odd lengths put the extra space on either side, depending on the tie
            ' rounding.
            labelText = frmMain.DataSet_string.Tables(0).Rows(48).Item(3).ToString
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(Pos, labelText)

            ' Length 15 gives 7.5, which rounds to 8, so Pos is 2, with two spaces before the text
            ' and three after.
            labelText = frmMain.DataSet_string.Tables(0).Rows(54).Item(3).ToString
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(Pos, labelText)

            ' Length 17 gives 8.5, which rounds to 8, so Pos is 2, with two spaces before and one
            ' after.
            labelText = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(Pos, labelText)

            ' Length 1 gives 0.5, which rounds to 0, so Pos is 10, with ten spaces before the
            ' character and nine after.
            labelText = frmMain.DataSet_string.Tables(0).Rows(66).Item(3).ToString
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(Pos, labelText)

            ' Length 3 gives 1.5, which rounds to 2, so Pos is 8, with eight spaces before and
            ' nine after.
            labelText = frmMain.DataSet_string.Tables(0).Rows(72).Item(3).ToString
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(Pos, labelText)

            ' Length 9 gives 4.5, which rounds to 4, so Pos is 6, with six spaces before and five
            ' after.
            labelText = frmMain.DataSet_string.Tables(0).Rows(78).Item(3).ToString
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(Pos, labelText)

            ' Row 84 is the label row of group j = 8, and no parameter assignment reads it. Length
            ' 4 gives Pos 8, with eight spaces on each side.
            labelText = frmMain.DataSet_string.Tables(0).Rows(84).Item(3).ToString
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(Pos, labelText)

            ' Row 91 is the label inside the block that starts at entry 79. The rows read around
            ' it (90 and 92) skip over it.
            labelText = frmMain.DataSet_string.Tables(0).Rows(91).Item(3).ToString
            ' Length 22 gives 11, so Pos is -1, and Remove throws before Insert runs. Like the
            ' 21-character case, this returns False after every parameter has been stored.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(Pos, labelText)

            ' Row 123 is the label between rows 122 and 124 in the block that starts at entry 110.
            labelText = frmMain.DataSet_string.Tables(0).Rows(123).Item(3).ToString
            ' Length 6 gives 3, so Pos is 7 and the text sits with seven spaces on each side.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).ToString.Insert(Pos, labelText)

            ' Row 159 is the label between rows 158 and 160 in the block that starts at entry 145.
            labelText = frmMain.DataSet_string.Tables(0).Rows(159).Item(3).ToString
            ' Length 10 gives 5, so Pos is 5, with five spaces on each side.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).ToString.Insert(Pos, labelText)

            ' Row 191 is the label between rows 190 and 192 in the block that starts at entry 176.
            labelText = frmMain.DataSet_string.Tables(0).Rows(191).Item(3).ToString
            ' Length 8 gives 4, so Pos is 6, with six spaces on each side.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).ToString.Insert(Pos, labelText)

            ' Row 229 is the label between rows 228 and 230 in the block that starts at entry 212.
            labelText = frmMain.DataSet_string.Tables(0).Rows(229).Item(3).ToString
            ' Length 14 gives 7, so Pos is 3, with three spaces on each side.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).ToString.Insert(Pos, labelText)

            ' Row 263 is the label between rows 262 and 264 in the block that starts at entry 244.
            labelText = frmMain.DataSet_string.Tables(0).Rows(263).Item(3).ToString
            ' Length 16 gives 8, so Pos is 2, with two spaces on each side.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).ToString.Insert(Pos, labelText)

            ' Row 297 falls inside the block that starts at row 295, which reads 295 and then
            ' resumes at 302.
            labelText = frmMain.DataSet_string.Tables(0).Rows(297).Item(3).ToString
            ' Length 18 gives 9, so Pos is 1, with one space on each side.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).ToString.Insert(Pos, labelText)

            ' Row 206 sits between row 205 (entry 191) and the first pair row 207 used by the
            ' mode-176 table.
            labelText = frmMain.DataSet_string.Tables(0).Rows(206).Item(3).ToString
            ' Length 2 gives 1, so Pos is 9, with nine spaces on each side.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).ToString.Insert(Pos, labelText)

            ' Row 240 sits between row 239 (entry 223) and the first pair row 241 of the table at
            ' 224.
            labelText = frmMain.DataSet_string.Tables(0).Rows(240).Item(3).ToString
            ' Length 19 gives 9.5, which rounds to 10, so Pos is 0. The text starts at column 0
            ' and one space is left after it.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(17) = myDefinitions.Aux_Inputs_Strings(17).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(17) = myDefinitions.Aux_Inputs_Strings(17).ToString.Insert(Pos, labelText)

            ' Row 274 sits between row 273 (entry 255) and the first pair row 275 of the mode-244
            ' table.
            labelText = frmMain.DataSet_string.Tables(0).Rows(274).Item(3).ToString
            ' Length 20 gives 10, so Pos is 0. Remove clears the whole slot and Insert fills it
            ' completely.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(18) = myDefinitions.Aux_Inputs_Strings(18).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(18) = myDefinitions.Aux_Inputs_Strings(18).ToString.Insert(Pos, labelText)

            ' Row 308 sits between row 307 (entry 287) and the first pair row 309 of the mode-276
            ' table.
            labelText = frmMain.DataSet_string.Tables(0).Rows(308).Item(3).ToString
            ' The text is not trimmed, so leading or trailing spaces count toward its length and
            ' shift it. " AB " has length 4 and Pos 8, and shows as ten spaces, then AB, then
            ' eight spaces.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(19) = myDefinitions.Aux_Inputs_Strings(19).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(19) = myDefinitions.Aux_Inputs_Strings(19).ToString.Insert(Pos, labelText)

            ' Row 0 is read only here, as the last label. Parameters start at row 1.
            labelText = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            ' Slot 20 is the last one written. Aux_Inputs_Strings must have at least 21 slots,
            ' which the reset loop already requires.
            Pos = (labelText.Length / 2)
            Pos = (10 - Pos)
            myDefinitions.Aux_Inputs_Strings(20) = myDefinitions.Aux_Inputs_Strings(20).ToString.Remove(Pos, labelText.Length)
            myDefinitions.Aux_Inputs_Strings(20) = myDefinitions.Aux_Inputs_Strings(20).ToString.Insert(Pos, labelText)


        Catch ex As Exception
            ' Covers parse failures, UInt16 or Integer overflow, missing rows and labels over 20
            ' characters. The caller gets only False, with no detail of which row failed.
            Return False
        End Try
        ' Reached only when every assignment and every label above succeeded.
        Return True

    End Function


End Module
