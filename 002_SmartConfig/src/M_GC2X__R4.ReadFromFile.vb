' Turns the rows of the first table in frmMain.DataSet_string into the numeric image
' Parameter_array_GC2X_R4 and a set of centred text cells. ReadFromFile_GC2X_R4 walks the table
' mostly in row order and converts column 3 in one of two ways: through GetIntegerFromString with
' a per-entry second argument, or by parsing it as a number and multiplying by that entry's column
' 5. Entries 20, 26, 176, 244 and 276 are read before the blocks they govern, because their values
' decide how later rows are decoded or whether those rows are read at all. The rows skipped by the
' numeric reads are then laid into Aux_Inputs_Strings32. Any exception ends the pass early and
' leaves everything already written in place.
Imports SmartConfig.myDefinitions
Partial Module M_GC2X__R4
    ''' <summary>
    ''' Fills column 0 of Parameter_array_GC2X_R4 from column 3 of frmMain.DataSet_string.Tables(0);
    ''' entry 276 also gets a column 1 value. It then builds the 21 centred labels in
    ''' Aux_Inputs_Strings32. Column 5 of each scaled entry is read as its factor and never written
    ''' here, so it must already hold the right value. The table needs at least 524 rows, because
    ''' row 523 is the highest one read. The function returns True only when every row converts.
    ''' </summary>
    Public Function ReadFromFile_GC2X_R4() As Boolean
        ' Every statement below runs inside this one Try, so a bad cell, a missing row, an
        ' out-of-range conversion and a label that does not fit all end in the same Catch. Nothing
        ' is rolled back. Entries assigned before the failing statement keep their new values, and
        ' later entries keep whatever they held before the call. From here to entry 33, entry n
        ' comes from row n + 1.
        Try
            '****************************************************************
            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC2X_R4(6, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_GC2X_R4(9, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_GC2X_R4(13, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC2X_R4(14, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC2X_R4(15, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(17, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)) * Parameter_array_GC2X_R4(17, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(18, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * Parameter_array_GC2X_R4(18, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 200)

            ' Entry 20 is assigned just above and decides how row 22 is decoded, so these two
            ' statements must stay in this order. When it equals 1, the cell goes through
            ' GetIntegerFromString. For any other value the cell is parsed and scaled by column 5
            ' of entry 21; for example, 2.5 with a scale of 10 becomes 25.
            If Parameter_array_GC2X_R4(20, 0) = 1 Then
                ' In this branch column 5 of entry 21 is not read at all, and the value comes only
                ' from GetIntegerFromString with argument 199.
                Parameter_array_GC2X_R4(21, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22).Item(3), 199)
            Else
                '***      AUXILIARY INPUT RUN MODE   - 3119_R4
                Parameter_array_GC2X_R4(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC2X_R4(21, 5))
            End If

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC2X_R4(22, 5))


            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(23, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * Parameter_array_GC2X_R4(23, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(25, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(26, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27).Item(3), 200)

            ' This uses the same switch as entries 20 and 21, six rows further on. Entry 26 from
            ' row 27 chooses how row 28 becomes entry 27, so entry 26 must be assigned first.
            If Parameter_array_GC2X_R4(26, 0) = 1 Then
                ' As in the earlier switch, only this branch bypasses the scale in column 5 of
                ' entry 27.
                Parameter_array_GC2X_R4(27, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28).Item(3), 199)
            Else
                '***      AUXILIARY INPUT RUN MODE   - 3119_R4
                Parameter_array_GC2X_R4(27, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(28).Item(3)) * Parameter_array_GC2X_R4(27, 5))
            End If

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(28, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29).Item(3)) * Parameter_array_GC2X_R4(28, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(29, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(30).Item(3)) * Parameter_array_GC2X_R4(29, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(30, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(31, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32).Item(3), 151)

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(32, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33).Item(3)) * Parameter_array_GC2X_R4(32, 5))

            '***        AUXILIARY INPUT MEASUREMENT TOLERANCE - 1           ***
            Parameter_array_GC2X_R4(33, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(34).Item(3)) * Parameter_array_GC2X_R4(33, 5))

            '****************************************************************
            '***           DISCRETE    INPUT DEFINITION   - 3119_R2         ***
            For j = 0 To 8
                ' Nine blocks of six rows starting at row 35 fill nine blocks of five entries
                ' starting at entry 34. The second row of each block (rows 36, 42, …, 84) is not
                ' read here, because it is the text later centred into Aux_Inputs_Strings32(0) to
                ' (8). For j = 2, rows 47 and 49 to 52 fill entries 44 to 48. The last block, j =
                ' 8, ends at row 88 and entry 78, directly before entry 79.
                Parameter_array_GC2X_R4(34 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(35 + 6 * j).Item(3), 13)

                ' Row 37 + 6j comes after the skipped label row, so entries 35 + 5j to 38 + 5j
                ' read four consecutive rows.
                Parameter_array_GC2X_R4(35 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(37 + 6 * j).Item(3), 166)

                Parameter_array_GC2X_R4(36 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(38 + 6 * j).Item(3), 157)

                ' Each of the four GetIntegerFromString calls in the block uses its own second
                ' argument (13, 166, 157, 55). These arguments travel with the row offset, so
                ' changing the block layout means moving both together.
                Parameter_array_GC2X_R4(37 + 5 * j, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(39 + 6 * j).Item(3), 55)

                Parameter_array_GC2X_R4(38 + 5 * j, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(40 + 6 * j).Item(3) * Parameter_array_GC2X_R4(38 + 5 * j, 5)))
            Next

            '***           DISCRETE    INPUT DEFINITION   - 3119_R3         ***
            Parameter_array_GC2X_R4(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 65)


            ' The blocks from here on share one layout. A first entry has its own argument (65
            ' here), then come argument 13, a skipped label row, arguments 166, 157 and 55, and
            ' then a scaled entry. Entries 79 and 80 take rows 89 and 90, right after the last
            ' loop block.
            Parameter_array_GC2X_R4(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 13)


            ' Row 91 is skipped because it holds the text for Aux_Inputs_Strings32(9). From entry
            ' 81 on, entry n comes from row n + 11, up to entry 89 at row 100.
            Parameter_array_GC2X_R4(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(92).Item(3), 166)


            Parameter_array_GC2X_R4(82, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 157)


            ' Argument 55 again sits directly before the scaled entry, as in every discrete-input
            ' block.
            Parameter_array_GC2X_R4(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 55)

            ' Entry 84 is the sixth entry of this block and the first scaled one. The entries
            ' after it alternate between scaled values and GetIntegerFromString with argument 151.
            Parameter_array_GC2X_R4(84, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_GC2X_R4(84, 5)))

            Parameter_array_GC2X_R4(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96).Item(3), 151)

            ' Each scaled entry multiplies by its own column 5, so entries 84, 86 and 88 can use
            ' different scales even though the statements look alike. A zero in column 5 turns any
            ' numeric cell into 0.
            Parameter_array_GC2X_R4(86, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(97).Item(3) * Parameter_array_GC2X_R4(86, 5)))

            Parameter_array_GC2X_R4(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(98).Item(3), 151)

            Parameter_array_GC2X_R4(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99).Item(3) * Parameter_array_GC2X_R4(88, 5)))

            ' Entries 90 to 109, which come next in index order, are filled later by the loop over
            ' i from rows 101 to 120. The next statement jumps straight to entry 110 at row 121.
            Parameter_array_GC2X_R4(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(100).Item(3), 151)
            '***           DISCRETE    INPUT DEFINITION   - 3119_RESERVE    ***
            Parameter_array_GC2X_R4(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 67)


            ' Entry 111 comes from row 122. Row 123 is then skipped because it holds the text for
            ' Aux_Inputs_Strings32(10), so from entry 112 on the row is entry + 12, ending with
            ' entry 122 at row 134.
            Parameter_array_GC2X_R4(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 13)


            Parameter_array_GC2X_R4(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124).Item(3), 166)


            Parameter_array_GC2X_R4(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 157)


            Parameter_array_GC2X_R4(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 55)

            ' Entry 115 is this block's scaled sixth entry, matching entry 84 in the block before.
            Parameter_array_GC2X_R4(115, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127).Item(3) * Parameter_array_GC2X_R4(115, 5)))

            Parameter_array_GC2X_R4(116, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128).Item(3), 151)

            Parameter_array_GC2X_R4(117, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(129).Item(3) * Parameter_array_GC2X_R4(117, 5)))

            Parameter_array_GC2X_R4(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 151)

            Parameter_array_GC2X_R4(119, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131).Item(3) * Parameter_array_GC2X_R4(119, 5)))

            ' Entries 119 and 120 are both scaled with no GetIntegerFromString between them, which
            ' breaks the alternation seen so far. Each still multiplies by its own column 5.
            Parameter_array_GC2X_R4(120, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC2X_R4(120, 5)))

            Parameter_array_GC2X_R4(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)

            ' Entry 123 and row 135 are not used by this function. Entry 124 below reads row 136,
            ' and entries 125 to 144 come from rows 137 to 156 in the loop further down.
            Parameter_array_GC2X_R4(122, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC2X_R4(122, 5)))

            '****************************************************************
            '***              DISCRETE INPUT MODE - 3119_R0                 ***

            Parameter_array_GC2X_R4(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(136).Item(3), 204)

            '****************************************************************
            '***           DISCRETE    INPUT DEFINITION   - 3119_RESERVE    ***
            Parameter_array_GC2X_R4(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 68)


            ' Row 159 is skipped after entry 146 because it holds the text for
            ' Aux_Inputs_Strings32(11). From entry 147 the row is entry + 13, up to entry 155 at
            ' row 168. Entries 156 to 175 follow in the loop from rows 169 to 188.
            Parameter_array_GC2X_R4(146, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 13)


            Parameter_array_GC2X_R4(147, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(160).Item(3), 166)


            Parameter_array_GC2X_R4(148, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 157)


            Parameter_array_GC2X_R4(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 55)

            ' Entry 150 is the scaled sixth entry, in the same position as entries 84 and 115.
            Parameter_array_GC2X_R4(150, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163).Item(3) * Parameter_array_GC2X_R4(150, 5)))

            ' Unlike the block before, the entry after the scaled one uses argument 157 rather
            ' than 151.
            Parameter_array_GC2X_R4(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(164).Item(3), 157)

            Parameter_array_GC2X_R4(152, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165).Item(3) * Parameter_array_GC2X_R4(152, 5)))

            Parameter_array_GC2X_R4(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(166).Item(3), 151)

            Parameter_array_GC2X_R4(154, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)

            Parameter_array_GC2X_R4(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(168).Item(3), 151)
            '****************************************************************
            '***           DISCRETE   OUTPUT DEFINITION   - 3119_RESERVE    ***
            Parameter_array_GC2X_R4(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 76)


            ' Entry 176, one line above from row 189, later selects how entries 192 to 211 are
            ' decoded, so it must be assigned before that check runs. Row 191 is skipped after
            ' entry 177 for the text of Aux_Inputs_Strings32(12), and entries 178 to 191 read rows
            ' 192 to 205.
            Parameter_array_GC2X_R4(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190).Item(3), 13)


            Parameter_array_GC2X_R4(178, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192).Item(3), 166)


            Parameter_array_GC2X_R4(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 157)


            Parameter_array_GC2X_R4(180, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194).Item(3), 55)

            Parameter_array_GC2X_R4(181, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_GC2X_R4(181, 5)))


            ' From entry 182 to entry 190, the even entries use argument 203 and the odd ones use
            ' 151 or 157. Inserting a row here would shift every later argument onto the wrong
            ' cell.
            Parameter_array_GC2X_R4(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 203)


            Parameter_array_GC2X_R4(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 151)


            Parameter_array_GC2X_R4(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198).Item(3), 203)


            Parameter_array_GC2X_R4(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 151)


            Parameter_array_GC2X_R4(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 203)


            Parameter_array_GC2X_R4(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201).Item(3), 157)

            Parameter_array_GC2X_R4(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202).Item(3), 203)


            Parameter_array_GC2X_R4(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203).Item(3), 151)


            Parameter_array_GC2X_R4(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(204).Item(3), 203)


            ' The next row, 206, is the text for Aux_Inputs_Strings32(16). Rows 207 to 226 are
            ' read only inside the conditional block for entries 192 to 211.
            Parameter_array_GC2X_R4(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 157)

            '****************************************************************
            '***           DISCRETE   OUTPUT DEFINITION   - 3119_RESERVE    ***
            '**** OUTPUT C/B
            Parameter_array_GC2X_R4(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 63)


            ' Entry 212 at row 227 leads this block. Row 229, the text for
            ' Aux_Inputs_Strings32(13), is skipped, so from entry 214 the row is entry + 16, up to
            ' entry 223 at row 239.
            Parameter_array_GC2X_R4(213, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 13)


            Parameter_array_GC2X_R4(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 166)


            Parameter_array_GC2X_R4(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 157)


            Parameter_array_GC2X_R4(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 55)

            ' Entry 217 is the scaled sixth entry, and entries 220 and 222 below are scaled the
            ' same way from their own column 5.
            Parameter_array_GC2X_R4(217, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC2X_R4(217, 5)))


            Parameter_array_GC2X_R4(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 203)


            Parameter_array_GC2X_R4(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(235).Item(3), 151)

            Parameter_array_GC2X_R4(220, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_GC2X_R4(220, 5)))


            Parameter_array_GC2X_R4(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 151)


            Parameter_array_GC2X_R4(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_GC2X_R4(222, 5)))


            ' Row 240, the next row, holds the text for Aux_Inputs_Strings32(17). Entries 224 to
            ' 243 come from rows 241 to 260 in the loop below.
            Parameter_array_GC2X_R4(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 157)

            '*****    OUTPUT AL UP DATA
            Parameter_array_GC2X_R4(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 85)


            ' Entry 244, at row 261 above, is read here because the later block for entries 256 to
            ' 275 branches on it. Row 263 is skipped for the text of Aux_Inputs_Strings32(14), so
            ' from entry 246 the row is entry + 18, ending at entry 255 and row 273.
            Parameter_array_GC2X_R4(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 13)


            Parameter_array_GC2X_R4(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 166)


            Parameter_array_GC2X_R4(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 157)


            Parameter_array_GC2X_R4(248, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 55)

            ' Entry 249 is the scaled sixth entry of this block.
            Parameter_array_GC2X_R4(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_GC2X_R4(249, 5)))


            Parameter_array_GC2X_R4(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(268).Item(3), 203)


            Parameter_array_GC2X_R4(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(269).Item(3), 151)


            Parameter_array_GC2X_R4(252, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_GC2X_R4(252, 5)))


            Parameter_array_GC2X_R4(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 151)


            Parameter_array_GC2X_R4(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC2X_R4(254, 5)))


            ' Row 274 holds the text for Aux_Inputs_Strings32(18). Rows 275 to 294 feed entries
            ' 256 to 275 only when entry 244 selects one of the handled types.
            Parameter_array_GC2X_R4(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 157)

            '*****    DG Loading Time
            Parameter_array_GC2X_R4(276, 1) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 86)

            ' Row 295 is read twice. Once it goes into column 1 of entry 276 with argument 86
            ' (above), and once into column 0 of entry 276 with argument 85 (a few lines down), so
            ' one cell yields two values. Row 297, the text for Aux_Inputs_Strings32(15), is
            ' skipped after this entry.
            Parameter_array_GC2X_R4(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 13)

            Parameter_array_GC2X_R4(278, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(298).Item(3), 166)

            Parameter_array_GC2X_R4(279, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)

            Parameter_array_GC2X_R4(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(300).Item(3), 55)

            ' Entry 281 is the scaled sixth entry. From entry 278 on, the row is entry + 20.
            Parameter_array_GC2X_R4(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC2X_R4(281, 5)))

            Parameter_array_GC2X_R4(282, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 203)

            ' Column 0 of entry 276 is set here, not at the start of the block, but still before
            ' the DG loading time check further down reads it. If this line moved below that
            ' check, the check would see whatever the entry held before this call.
            Parameter_array_GC2X_R4(276, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 85)

            ' Entries 283 to 287 continue at row entry + 20 (283 at row 303), ending at row 307.
            ' Row 308 is the text for Aux_Inputs_Strings32(19).
            Parameter_array_GC2X_R4(283, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(303).Item(3), 151)

            Parameter_array_GC2X_R4(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC2X_R4(284, 5)))

            Parameter_array_GC2X_R4(285, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(305).Item(3), 151)

            Parameter_array_GC2X_R4(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * Parameter_array_GC2X_R4(286, 5)))

            Parameter_array_GC2X_R4(287, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(307).Item(3), 157)

            ' This loop fills four interleaved groups of ten pairs: entries 90 to 109 from rows
            ' 101 to 120, 156 to 175 from rows 169 to 188, 125 to 144 from rows 137 to 156, and
            ' 224 to 243 from rows 241 to 260. Every value goes through Convert.ToUInt16, so a
            ' result below 0 or above 65535 throws. For i = 3, entries 96 and 97 come from rows
            ' 107 and 108.
            For i = 0 To 9
                '***        DI LOADING SETTING PARAMETERS       - 3120_R1            ***
                Parameter_array_GC2X_R4(90 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(90 + 2 * i, 5))

                ' Both members of this pair are scaled by their own column 5. With a scale of 100,
                ' a cell of 1.5 gives 150.
                Parameter_array_GC2X_R4(91 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(102 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(91 + 2 * i, 5))

                '***        FREQUENCY SHIFT RUN MODE            - 3120_R4            ***
                Parameter_array_GC2X_R4(156 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(169 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(156 + 2 * i, 5))

                ' The odd entry of each frequency pair ignores column 5 and adds 273 after
                ' parsing, so -40 becomes 233 and 25 becomes 298. Any cell below -273 makes the
                ' sum negative and Convert.ToUInt16 throws. A fractional value such as 20.5 gives
                ' 293.5, which rounds half to even to 294.
                Parameter_array_GC2X_R4(157 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 2 * i).Item(3)) + 273)

                '        FREQ DROOP SETTING PARAMETERS       - 3120_R8            ***
                Parameter_array_GC2X_R4(125 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(137 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(125 + 2 * i, 5))

                ' Entries 125 to 144 are written in this loop, even though their block header sits
                ' earlier in the file.
                Parameter_array_GC2X_R4(126 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(126 + 2 * i, 5))

                '***    VOLT DROOP
                Parameter_array_GC2X_R4(224 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(224 + 2 * i, 5))

                ' If any group in an iteration throws, later groups in that iteration and all
                ' later iterations are left unwritten.
                Parameter_array_GC2X_R4(225 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(225 + 2 * i, 5))
            Next

            '***   SECOND SET RUN POINTS
            If Parameter_array_GC2X_R4(176, 0) = 2 Then
                ' Entry 176 chooses how entries 192 to 211 are decoded. With 2, the odd entry of
                ' each pair is the cell times a fixed 10. With 3, it is the cell plus 273. With
                ' any other value the loop is skipped, and entries 192 to 211 keep what they held
                ' before this call.
                For i = 0 To 9
                    Parameter_array_GC2X_R4(192 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(192 + 2 * i, 5))
                    ' This uses a fixed scale of 10 instead of column 5: 1.5 becomes 15, and
                    ' 6553.6 gives 65536, which overflows Convert.ToUInt16.
                    Parameter_array_GC2X_R4(193 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208 + 2 * i).Item(3)) * 10)

                Next

            ElseIf Parameter_array_GC2X_R4(176, 0) = 3 Then
                ' The even entries are read the same way under both modes. Only the odd entry
                ' differs.
                For i = 0 To 9
                    Parameter_array_GC2X_R4(192 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(192 + 2 * i, 5))
                    Parameter_array_GC2X_R4(193 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208 + 2 * i).Item(3) + 273))

                Next
            End If

            '***   OUTPUT ALARM UP DATA TYPE
            If Parameter_array_GC2X_R4(244, 0) = 2 Or Parameter_array_GC2X_R4(244, 0) = 4 Then
                ' Entry 244 selects how rows 275 to 294 are read. For 2 or 4, the first of each
                ' pair is the raw cell rounded to a whole number. For 3, it is the cell times 10.
                ' For any other value, entries 256 to 275 are left as they were. The second of
                ' each pair is scaled by its own column 5 in both branches.
                For i = 0 To 9
                    ' No scale is applied, so 7.5 rounds half to even to 8, 6.5 rounds to 6, and a
                    ' negative cell throws.
                    Parameter_array_GC2X_R4(256 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275 + 2 * i).Item(3)))
                    Parameter_array_GC2X_R4(257 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(257 + 2 * i, 5))
                Next

            ElseIf Parameter_array_GC2X_R4(244, 0) = 3 Then
                For i = 0 To 9
                    ' The fixed factor of 10 keeps one decimal place: 12.3 becomes 123.
                    Parameter_array_GC2X_R4(256 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275 + 2 * i).Item(3)) * 10)
                    Parameter_array_GC2X_R4(257 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(257 + 2 * i, 5))
                Next

            End If

            '***   DG LOADING TIME DATA TYPE
            If Parameter_array_GC2X_R4(276, 0) = 2 Or Parameter_array_GC2X_R4(276, 0) = 4 Then
                ' This uses the same scheme as the output alarm block, keyed on column 0 of entry
                ' 276 and mapping rows 309 to 328 onto entries 288 to 307. Values other than 2, 3
                ' or 4 leave those entries unchanged.
                For i = 0 To 9
                    Parameter_array_GC2X_R4(288 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309 + 2 * i).Item(3)))
                    Parameter_array_GC2X_R4(289 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(289 + 2 * i, 5))
                Next

            ElseIf Parameter_array_GC2X_R4(276, 0) = 3 Then
                For i = 0 To 9
                    ' Example: 0.7 times 10 gives 7 after rounding, and the paired entry is still
                    ' scaled by its own column 5.
                    Parameter_array_GC2X_R4(288 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309 + 2 * i).Item(3)) * 10)
                    Parameter_array_GC2X_R4(289 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(289 + 2 * i, 5))
                Next

            End If

            '***        ANALOG INPUT PROTECTION 2   - 3121_R1
            For i = 0 To 6
                ' Seven pairs from rows 329 to 342 fill entries 308 to 321, with both members
                ' going through GetIntegerFromString using arguments 139 and 167. For i = 6, that
                ' is rows 341 and 342 into entries 320 and 321. Entries 322 to 325 and rows 343 to
                ' 346 are not used.
                Parameter_array_GC2X_R4(308 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(329 + 2 * i).Item(3), 139)

                Parameter_array_GC2X_R4(309 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(330 + 2 * i).Item(3), 167)

            Next

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R2
            Parameter_array_GC2X_R4(326, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_GC2X_R4(326, 5)))

            ' From entry 326 to entry 446, entry n is read from row n + 21 (326 from 347, 446 from
            ' 467). Entries 375, 380 and 381, and rows 396, 401 and 402, are left out of that run.
            Parameter_array_GC2X_R4(327, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_GC2X_R4(327, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R3
            Parameter_array_GC2X_R4(328, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * Parameter_array_GC2X_R4(328, 5)))

            Parameter_array_GC2X_R4(329, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_GC2X_R4(329, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R4
            Parameter_array_GC2X_R4(330, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_GC2X_R4(330, 5)))

            ' These scaled entries go through CInt, so the product is rounded half to even: 12.5
            ' becomes 12 and 13.5 becomes 14.
            Parameter_array_GC2X_R4(331, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * Parameter_array_GC2X_R4(331, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R5
            Parameter_array_GC2X_R4(332, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(353).Item(3) * Parameter_array_GC2X_R4(332, 5)))

            Parameter_array_GC2X_R4(333, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(354).Item(3) * Parameter_array_GC2X_R4(333, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R6
            Parameter_array_GC2X_R4(334, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(355).Item(3) * Parameter_array_GC2X_R4(334, 5)))

            Parameter_array_GC2X_R4(335, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(356).Item(3) * Parameter_array_GC2X_R4(335, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R7
            Parameter_array_GC2X_R4(336, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(357).Item(3) * Parameter_array_GC2X_R4(336, 5)))

            Parameter_array_GC2X_R4(337, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(358).Item(3) * Parameter_array_GC2X_R4(337, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R8
            Parameter_array_GC2X_R4(338, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(359).Item(3) * Parameter_array_GC2X_R4(338, 5)))

            Parameter_array_GC2X_R4(339, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(360).Item(3) * Parameter_array_GC2X_R4(339, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R10
            Parameter_array_GC2X_R4(340, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(361).Item(3) * Parameter_array_GC2X_R4(340, 5)))

            Parameter_array_GC2X_R4(341, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(362).Item(3) * Parameter_array_GC2X_R4(341, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R11 PF CONTROL GAIN
            Parameter_array_GC2X_R4(342, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(363).Item(3) * Parameter_array_GC2X_R4(342, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R12 PF CONTROL GAIN
            Parameter_array_GC2X_R4(343, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(364).Item(3) * Parameter_array_GC2X_R4(343, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R13 PF CONTROL insert down
            Parameter_array_GC2X_R4(344, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(365).Item(3) * Parameter_array_GC2X_R4(344, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R14 PF CONTROL DELAY
            Parameter_array_GC2X_R4(345, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(366).Item(3), 168)

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R15 PF CONTROL DELAY
            Parameter_array_GC2X_R4(346, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(367).Item(3), 172)

            '***      SYNCHRONIZE CONFIG PARAMETERS - AVR   - 3124_R16 DROOP
            Parameter_array_GC2X_R4(347, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(368).Item(3), 194)

            '***      SYNCHRONIZE CONFIG PARAMETERS - AVR   - 3124_R17 PR/SS GAIN 
            Parameter_array_GC2X_R4(348, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(369).Item(3) * Parameter_array_GC2X_R4(348, 5)))

            '***      SYNCHRONIZE CONFIG PARAMETERS - AVR   - 3124_R18 PR/SS GAIN 
            Parameter_array_GC2X_R4(349, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(370).Item(3) * Parameter_array_GC2X_R4(349, 5)))

            '***      SYNCHRONIZE CONFIG PARAMETERS - AVR   - 3124_R19        
            Parameter_array_GC2X_R4(350, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(371).Item(3), 151)

            '***      SYNCHRONIZE CONFIG PARAMETERS - AVR   - 3124_R20        
            Parameter_array_GC2X_R4(351, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(372).Item(3), 157)

            '***      SYNCHRONIZE CONFIG PARAMETERS - AVR   - 3124_R21        
            Parameter_array_GC2X_R4(352, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(373).Item(3), 151)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R22        
            Parameter_array_GC2X_R4(353, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(374).Item(3), 151)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R23 FEEDBACK TYPE       
            Parameter_array_GC2X_R4(354, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(375).Item(3), 168)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R24 PRESET FREQ       
            Parameter_array_GC2X_R4(355, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(376).Item(3) * Parameter_array_GC2X_R4(355, 5)))

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R25 FEEDBACK TYPE       
            Parameter_array_GC2X_R4(356, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(377).Item(3), 168)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R26 PRESET FREQ       
            Parameter_array_GC2X_R4(357, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(378).Item(3) * Parameter_array_GC2X_R4(357, 5)))

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R27 FEEDBACK TYPE       
            Parameter_array_GC2X_R4(358, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(379).Item(3), 168)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R28 PRESET FREQ       
            Parameter_array_GC2X_R4(359, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(380).Item(3) * Parameter_array_GC2X_R4(359, 5)))

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R29 FEEDBACK TYPE       
            Parameter_array_GC2X_R4(360, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(381).Item(3), 168)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R30 PRESET FREQ       
            Parameter_array_GC2X_R4(361, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(382).Item(3) * Parameter_array_GC2X_R4(361, 5)))

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R31 FEEDBACK TYPE       
            Parameter_array_GC2X_R4(362, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(383).Item(3), 168)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R32 PRESET FREQ       
            Parameter_array_GC2X_R4(363, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(384).Item(3) * Parameter_array_GC2X_R4(363, 5)))

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R33 FEEDBACK TYPE       
            Parameter_array_GC2X_R4(364, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(385).Item(3), 168)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R34 PRESET FREQ       
            Parameter_array_GC2X_R4(365, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(386).Item(3) * Parameter_array_GC2X_R4(365, 5)))

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R35 FEEDBACK TYPE       
            Parameter_array_GC2X_R4(366, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(387).Item(3), 168)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R36 PRESET FREQ       
            Parameter_array_GC2X_R4(367, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(388).Item(3) * Parameter_array_GC2X_R4(367, 5)))

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R37 FEEDBACK TYPE       
            Parameter_array_GC2X_R4(368, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(389).Item(3), 168)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R38 PRESET FREQ       
            Parameter_array_GC2X_R4(369, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(390).Item(3) * Parameter_array_GC2X_R4(369, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R39
            Parameter_array_GC2X_R4(370, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(391).Item(3) * Parameter_array_GC2X_R4(370, 5)))

            Parameter_array_GC2X_R4(371, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(392).Item(3), 157)

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R40
            Parameter_array_GC2X_R4(372, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(393).Item(3) * Parameter_array_GC2X_R4(372, 5)))

            Parameter_array_GC2X_R4(373, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(394).Item(3) * Parameter_array_GC2X_R4(373, 5)))

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R41 FEEDBACK INPUT TYPE       
            Parameter_array_GC2X_R4(374, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(395).Item(3), 169)

            '***      SYNCHRONIZE CONFIG PARAMETERS - ESC   - 3124_R43 PRESET FREQ       
            Parameter_array_GC2X_R4(376, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(397).Item(3) * Parameter_array_GC2X_R4(376, 5)))

            ' Entry 375 and row 396 are skipped between entries 374 and 376, which keeps the row
            ' offset at 21.
            Parameter_array_GC2X_R4(377, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(398).Item(3), 157)

            Parameter_array_GC2X_R4(378, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(399).Item(3) * Parameter_array_GC2X_R4(378, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R46
            Parameter_array_GC2X_R4(379, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(400).Item(3) * Parameter_array_GC2X_R4(379, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R49
            Parameter_array_GC2X_R4(382, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(403).Item(3) * Parameter_array_GC2X_R4(382, 5)))

            ' Entries 380 and 381 (rows 401 and 402) are not read either. Entry 382 picks up at
            ' row 403.
            Parameter_array_GC2X_R4(383, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(404).Item(3), 157)

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R50
            Parameter_array_GC2X_R4(384, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(405).Item(3) * Parameter_array_GC2X_R4(384, 5)))

            Parameter_array_GC2X_R4(385, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(406).Item(3) * Parameter_array_GC2X_R4(385, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R51
            Parameter_array_GC2X_R4(386, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(407).Item(3), 157)

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R52
            Parameter_array_GC2X_R4(387, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(408).Item(3) * Parameter_array_GC2X_R4(387, 5)))

            Parameter_array_GC2X_R4(388, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(409).Item(3) * Parameter_array_GC2X_R4(388, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R53

            Parameter_array_GC2X_R4(389, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(410).Item(3), 151)


            ' From here the scaled entries and the GetIntegerFromString entries alternate
            ' irregularly, so each statement's conversion must match the kind of text its row
            ' holds.
            Parameter_array_GC2X_R4(390, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(411).Item(3) * Parameter_array_GC2X_R4(390, 5)))

            Parameter_array_GC2X_R4(391, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(412).Item(3), 151)


            Parameter_array_GC2X_R4(392, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(413).Item(3), 194)


            Parameter_array_GC2X_R4(393, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(414).Item(3), 151)

            Parameter_array_GC2X_R4(394, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(415).Item(3), 156)

            '****GOV--- LOGIC INPUT
            Parameter_array_GC2X_R4(395, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(416).Item(3), 151)

            Parameter_array_GC2X_R4(396, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(417).Item(3), 151)

            Parameter_array_GC2X_R4(397, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(418).Item(3) * Parameter_array_GC2X_R4(397, 5)))

            Parameter_array_GC2X_R4(398, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(419).Item(3) * Parameter_array_GC2X_R4(398, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R60
            Parameter_array_GC2X_R4(399, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(420).Item(3), 151)

            Parameter_array_GC2X_R4(400, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(421).Item(3) * Parameter_array_GC2X_R4(400, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R61
            Parameter_array_GC2X_R4(401, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(422).Item(3) * Parameter_array_GC2X_R4(401, 5)))

            Parameter_array_GC2X_R4(402, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(423).Item(3), 151)

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R62
            Parameter_array_GC2X_R4(403, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(424).Item(3) * Parameter_array_GC2X_R4(403, 5)))

            Parameter_array_GC2X_R4(404, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(425).Item(3) * Parameter_array_GC2X_R4(404, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R63
            Parameter_array_GC2X_R4(405, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(426).Item(3), 151)

            Parameter_array_GC2X_R4(406, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(427).Item(3) * Parameter_array_GC2X_R4(406, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R64
            Parameter_array_GC2X_R4(407, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(428).Item(3) * Parameter_array_GC2X_R4(407, 5)))

            ' Entry 408 is the only entry in the offset-21 run converted with CInt and no scale,
            ' so column 5 of entry 408 is never read. A cell of 2.5 gives 2, and 3.5 gives 4.
            Parameter_array_GC2X_R4(408, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(429).Item(3)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R65
            Parameter_array_GC2X_R4(409, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(430).Item(3), 151)

            Parameter_array_GC2X_R4(410, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(431).Item(3) * Parameter_array_GC2X_R4(410, 5)))

            Parameter_array_GC2X_R4(411, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(432).Item(3), 151)

            Parameter_array_GC2X_R4(412, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(433).Item(3), 151)


            Parameter_array_GC2X_R4(413, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(434).Item(3), 151)

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R66
            Parameter_array_GC2X_R4(414, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(435).Item(3) * Parameter_array_GC2X_R4(414, 5)))

            Parameter_array_GC2X_R4(415, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(436).Item(3) * Parameter_array_GC2X_R4(415, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R67
            Parameter_array_GC2X_R4(416, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(437).Item(3) * Parameter_array_GC2X_R4(416, 5)))

            Parameter_array_GC2X_R4(417, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(438).Item(3), 151)

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R68
            Parameter_array_GC2X_R4(418, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(439).Item(3) * Parameter_array_GC2X_R4(418, 5)))

            ' Argument 179 appears only on this entry. Every other entry in this stretch uses 151,
            ' 155, 157, 168, 171, 194 or 201.
            Parameter_array_GC2X_R4(419, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(440).Item(3), 179)

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R69
            Parameter_array_GC2X_R4(420, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(441).Item(3) * Parameter_array_GC2X_R4(420, 5)))

            Parameter_array_GC2X_R4(421, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(442).Item(3), 151)

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R70
            Parameter_array_GC2X_R4(422, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(443).Item(3) * Parameter_array_GC2X_R4(422, 5)))

            Parameter_array_GC2X_R4(423, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(444).Item(3) * Parameter_array_GC2X_R4(423, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R71
            Parameter_array_GC2X_R4(424, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(445).Item(3) * Parameter_array_GC2X_R4(424, 5)))

            Parameter_array_GC2X_R4(425, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(446).Item(3) * Parameter_array_GC2X_R4(425, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R72
            Parameter_array_GC2X_R4(426, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(447).Item(3) * Parameter_array_GC2X_R4(426, 5)))

            Parameter_array_GC2X_R4(427, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(448).Item(3), 157)
            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R73
            Parameter_array_GC2X_R4(428, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(449).Item(3) * Parameter_array_GC2X_R4(428, 5)))

            Parameter_array_GC2X_R4(429, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(450).Item(3) * Parameter_array_GC2X_R4(429, 5)))

            Parameter_array_GC2X_R4(430, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(451).Item(3), 157)
            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R74
            Parameter_array_GC2X_R4(431, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(452).Item(3) * Parameter_array_GC2X_R4(431, 5)))

            Parameter_array_GC2X_R4(432, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(453).Item(3) * Parameter_array_GC2X_R4(432, 5)))

            Parameter_array_GC2X_R4(433, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(454).Item(3), 157)
            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R75
            Parameter_array_GC2X_R4(434, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(455).Item(3) * Parameter_array_GC2X_R4(434, 5)))
            Parameter_array_GC2X_R4(435, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(456).Item(3) * Parameter_array_GC2X_R4(435, 5)))

            Parameter_array_GC2X_R4(436, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(457).Item(3) * Parameter_array_GC2X_R4(436, 5)))

            Parameter_array_GC2X_R4(437, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(458).Item(3), 151)

            Parameter_array_GC2X_R4(438, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(459).Item(3) * Parameter_array_GC2X_R4(438, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R80
            Parameter_array_GC2X_R4(439, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(460).Item(3), 155)

            Parameter_array_GC2X_R4(440, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(461).Item(3) * Parameter_array_GC2X_R4(440, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R81
            Parameter_array_GC2X_R4(441, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(462).Item(3) * Parameter_array_GC2X_R4(441, 5)))

            Parameter_array_GC2X_R4(442, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(463).Item(3) * Parameter_array_GC2X_R4(442, 5)))

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R81
            Parameter_array_GC2X_R4(443, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(464).Item(3) * Parameter_array_GC2X_R4(443, 5)))

            Parameter_array_GC2X_R4(444, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(465).Item(3), 201)

            '***    SYNCHRONIZE CONFIG PARAMETERS           - 3124_R84
            Parameter_array_GC2X_R4(445, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(466).Item(3) * Parameter_array_GC2X_R4(445, 5)))

            ' Entry 446 from row 467 closes the offset-21 run. The statements that follow go back
            ' to low row numbers.
            Parameter_array_GC2X_R4(446, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(467).Item(3), 171)


            '****************************************************************
            '***    LOGIC INPUT PROTECTION CHECK AND ALARMT PLACE   - 3132
            '***                    3132_R1  CIRCUIT BREAKER FEEDBACK
            Parameter_array_GC2X_R4(447, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(72).Item(3), 187)


            '***                    3131_R2  CIRCUIT BREAKER TRIP MODE
            Parameter_array_GC2X_R4(448, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80).Item(3) * Parameter_array_GC2X_R4(448, 5)))

            '***                    3131_R3  CIRCUIT BREAKER TRIP REACCHLOSE
            Parameter_array_GC2X_R4(449, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81).Item(3) * Parameter_array_GC2X_R4(449, 5)))

            '***                    3131_R4  CIRCUIT BREAKER TRIP DELAY TIME
            Parameter_array_GC2X_R4(450, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(82).Item(3) * Parameter_array_GC2X_R4(450, 5)))

            '***                    3131_R5 GENERATOR CONTACTOR FEEDBACK
            Parameter_array_GC2X_R4(451, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83).Item(3) * Parameter_array_GC2X_R4(451, 5)))

            '***                    3131_R7 GENERATOR CONTACTOR FEEDBACK TIME DELAY
            Parameter_array_GC2X_R4(452, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(85).Item(3) * Parameter_array_GC2X_R4(452, 5)))

            '***                    3130_R8 CHANNEL BUSBAR PROTECTION ECA ENABLE
            Parameter_array_GC2X_R4(453, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86).Item(3) * Parameter_array_GC2X_R4(453, 5)))

            '***                    3130_R8 CHANNEL BUSBAR PROTECTION TRIP MODE
            Parameter_array_GC2X_R4(454, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(77).Item(3) * Parameter_array_GC2X_R4(454, 5)))

            '***                    3130_R9 CHANNEL BUSBAR PROTECTION DELAY TIME
            Parameter_array_GC2X_R4(455, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(78).Item(3) * Parameter_array_GC2X_R4(455, 5)))

            ' Eleven pairs fill entries 456 to 477 from rows 87 to 108. Each value is scaled by
            ' its own column 5 and passed through Convert.ToUInt16, so a negative product throws.
            ' For i = 10, rows 107 and 108 feed entries 476 and 477. The same rows are also read
            ' elsewhere in this function, so one cell can feed two entries.
            For i = 0 To 10
                Parameter_array_GC2X_R4(456 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(456 + 2 * i, 5))

                ' The odd member uses its own column 5 as well, so the two halves of a pair can
                ' have different scales.
                Parameter_array_GC2X_R4(457 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88 + 2 * i).Item(3)) * Parameter_array_GC2X_R4(457 + 2 * i, 5))
            Next


            '***    LOGIC INPUT PROTECTION CHECK AND DEBOUNCE   - 3132
            '***                    3132_R1  CIRCUIT BREAKER FEEDBACK
            Parameter_array_GC2X_R4(446 + 32, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73).Item(3), 202)

            '***    LOGIC INPUT TIME DELAY               
            Parameter_array_GC2X_R4(447 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(75).Item(3) * Parameter_array_GC2X_R4(447 + 32, 5)))

            '***    LOGIC INPUT THRESHOLD               
            Parameter_array_GC2X_R4(448 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(79).Item(3) * Parameter_array_GC2X_R4(448 + 32, 5)))

            '***    IDMT GENERATOR UNDERVOLTAGE 1 ENABLE MODE               
            Parameter_array_GC2X_R4(449 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(109).Item(3) * Parameter_array_GC2X_R4(449 + 32, 5)))

            '***    IDMT GENERATOR UNDERVOLTAGE 1 TRIP MODE               
            Parameter_array_GC2X_R4(450 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(110).Item(3) * Parameter_array_GC2X_R4(450 + 32, 5)))

            '***    IDMT GENERATOR UNDERVOLTAGE 1 DROPOUT RATIO               
            Parameter_array_GC2X_R4(451 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(111).Item(3) * Parameter_array_GC2X_R4(451 + 32, 5)))

            '***    IDMT GENERATOR UNDERVOLTAGE 1 ALARM THRESHOLD               
            Parameter_array_GC2X_R4(452 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(112).Item(3) * Parameter_array_GC2X_R4(452 + 32, 5)))

            '***    IDMT GENERATOR UNDERVOLTAGE 2 ENABLE MODE               
            Parameter_array_GC2X_R4(453 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(113).Item(3) * Parameter_array_GC2X_R4(453 + 32, 5)))

            '***    IDMT GENERATOR UNDERVOLTAGE 2 ENABLE MODE               
            Parameter_array_GC2X_R4(454 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(114).Item(3) * Parameter_array_GC2X_R4(454 + 32, 5)))

            '***    IDMT GENERATOR UNDERVOLTAGE 2 DROPOUT RATIO               
            Parameter_array_GC2X_R4(455 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(115).Item(3) * Parameter_array_GC2X_R4(455 + 32, 5)))

            ' Indexes written as n + 32 carry on after entry 477: 446 + 32 is entry 478. These
            ' lines write entries 488 to 495 from rows 509 to 516, so here entry m comes from row
            ' m + 21.
            Parameter_array_GC2X_R4(456 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(509).Item(3) * Parameter_array_GC2X_R4(456 + 32, 5)))

            Parameter_array_GC2X_R4(457 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(510).Item(3) * Parameter_array_GC2X_R4(457 + 32, 5)))

            Parameter_array_GC2X_R4(458 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(511).Item(3) * Parameter_array_GC2X_R4(458 + 32, 5)))

            Parameter_array_GC2X_R4(459 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(512).Item(3) * Parameter_array_GC2X_R4(459 + 32, 5)))

            Parameter_array_GC2X_R4(460 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(513).Item(3) * Parameter_array_GC2X_R4(460 + 32, 5)))

            Parameter_array_GC2X_R4(461 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(514).Item(3) * Parameter_array_GC2X_R4(461 + 32, 5)))

            Parameter_array_GC2X_R4(462 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(515).Item(3) * Parameter_array_GC2X_R4(462 + 32, 5)))

            Parameter_array_GC2X_R4(463 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(516).Item(3) * Parameter_array_GC2X_R4(463 + 32, 5)))

            ' Entry 496 reads row 74, and entries 497 to 500 read rows 116 to 119. The row is
            ' fixed per statement, not derived from the entry number, so reordering these lines
            ' changes nothing, but editing the row numbers does.
            Parameter_array_GC2X_R4(464 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(74).Item(3) * Parameter_array_GC2X_R4(464 + 32, 5)))

            Parameter_array_GC2X_R4(465 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(116).Item(3) * Parameter_array_GC2X_R4(465 + 32, 5)))

            Parameter_array_GC2X_R4(466 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(117).Item(3) * Parameter_array_GC2X_R4(466 + 32, 5)))

            Parameter_array_GC2X_R4(467 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(118).Item(3) * Parameter_array_GC2X_R4(467 + 32, 5)))

            ' Entry 501 is skipped. The last numeric entry, 502, is read from row 523.
            Parameter_array_GC2X_R4(468 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(119).Item(3) * Parameter_array_GC2X_R4(468 + 32, 5)))

            '****  GEN POWER PROTECTION 1
            Parameter_array_GC2X_R4(470 + 32, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(523).Item(3) * Parameter_array_GC2X_R4(470 + 32, 5)))
            '*****INITIALIZE*********************************
            For i = 0 To 20
                ' All 21 slots are reset to the blank template before any label is placed, so a
                ' label is never laid over text from an earlier call. The centring below assumes
                ' the template's midpoint is column 16.
                Aux_Inputs_Strings32(i) = "                                "
            Next
            Dim labelText As String
            ' Because len is an Integer, the Double produced by the division below is rounded half
            ' to even when assigned.
            Dim len As Integer
            '***    HMI LABEL    - 1110~1130
            labelText = frmMain.DataSet_string.Tables(0).Rows(36).Item(3).ToString
            ' To centre a label, half its length is subtracted from column 16. A 5-character label
            ' gives 2.5, rounded to 2, so it starts at column 14 and fills columns 14 to 18. A
            ' 7-character label gives 3.5, rounded to 4, and starts at column 12. An empty label
            ' leaves the slot all spaces.
            len = labelText.Length / 2
            ' A label longer than 32 characters makes len negative or makes the removal run past
            ' the end; 34 characters, for example, gives len = -1. String.Remove then throws, and
            ' the whole function returns False after every numeric entry has already been written.
            len = 16 - len

            ' Removing exactly labelText.Length spaces and inserting the label at the same index
            ' keeps the slot at its original width. A 10-character label leaves 11 spaces on each
            ' side.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(len, labelText)

            ' The label rows are the ones the numeric reads skipped: 36 + 6j for the nine
            ' discrete-input blocks, then 91, 123, 159, 191, 229, 263 and 297, and finally 206,
            ' 240, 274, 308 and 0.
            labelText = frmMain.DataSet_string.Tables(0).Rows(42).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(len, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(48).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(len, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(54).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(len, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(len, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(66).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(len, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(72).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(len, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(78).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(len, labelText)

            ' Slot 8 takes row 84, the label row of the last looped block (j = 8). Slot 9 then
            ' jumps to row 91, the label row of the block that starts at row 89.
            labelText = frmMain.DataSet_string.Tables(0).Rows(84).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(len, labelText)


            labelText = frmMain.DataSet_string.Tables(0).Rows(91).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(len, labelText)

            ' Slot 10 uses row 123, the row skipped between entries 111 and 112.
            labelText = frmMain.DataSet_string.Tables(0).Rows(123).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Insert(len, labelText)


            ' Slot 11 uses row 159, the row skipped between entries 146 and 147.
            labelText = frmMain.DataSet_string.Tables(0).Rows(159).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Insert(len, labelText)

            ' Slot 12 uses row 191, skipped between entries 177 and 178.
            labelText = frmMain.DataSet_string.Tables(0).Rows(191).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Insert(len, labelText)

            ' Slot 13 uses row 229, skipped between entries 213 and 214.
            labelText = frmMain.DataSet_string.Tables(0).Rows(229).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Insert(len, labelText)

            ' Slot 14 uses row 263, skipped between entries 245 and 246.
            labelText = frmMain.DataSet_string.Tables(0).Rows(263).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Insert(len, labelText)

            ' Slot 15 uses row 297, skipped between entries 277 and 278.
            labelText = frmMain.DataSet_string.Tables(0).Rows(297).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Insert(len, labelText)


            ' Slots 16 to 19 take the rows directly before the four runs that have no label row of
            ' their own: 206 before rows 207–226, 240 before 241–260, 274 before 275–294 and 308
            ' before 309–328.
            labelText = frmMain.DataSet_string.Tables(0).Rows(206).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Insert(len, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(240).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Insert(len, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(274).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Insert(len, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(308).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Insert(len, labelText)

            ' Slot 20 comes from row 0, the only row before the first numeric row. Because it is
            ' placed last, it is set only if every earlier label fitted.
            labelText = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            len = labelText.Length / 2
            len = 16 - len
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Remove(len, labelText.Length)
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Insert(len, labelText)

        Catch
            ' The bare Catch drops the exception, so the caller learns only that some step failed,
            ' not which row or conversion. Exceptions thrown by GetIntegerFromString land here
            ' too.
            Return False
        End Try
        ' This is reached only when no statement in the Try threw. True does not mean every entry
        ' was written: entries skipped by the mode checks on 176, 244 and 276 may still hold
        ' values from before this call.
        Return True

    End Function

End Module
