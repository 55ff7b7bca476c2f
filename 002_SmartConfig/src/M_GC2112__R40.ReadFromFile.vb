Option Strict Off
Option Explicit On
Partial Module M_GC2112__R40

    ''' <summary>
    ''' Copies the loaded file, held as text in column 3 of table 0 of frmMain.DataSet_string, into
    ''' column 0 of ParameterArray_GC2112_R40. It then mirrors the values into column 1 and builds
    ''' the centred label strings. Rows are addressed by fixed index, so the table must have this
    ''' exact layout with at least 407 rows. Returns True only when every step finishes.
    ''' </summary>
    Public Function ReadFromFile_GC2112_R40() As Boolean

        ' i is the counter for the column-copy loop and the blanking loop. Both loops finish
        ' before any label is centred, so reusing it is harmless.
        Dim i As Integer
        ' st holds one label at a time, taken from column 3 with ToString. A DBNull cell gives an
        ' empty string, and that field stays all spaces.
        Dim st As String
        ' StartPosition is the 0-based index inside a 20-character field where the current label
        ' begins. Each block recomputes it from st.Length.
        Dim StartPosition As Integer

        ' Any exception ends the method with False, and nothing already written is undone. A
        ' failure during the reads leaves column 0 partly overwritten while column 1 keeps its
        ' earlier values. A failure while centring labels comes after the column copy, so both
        ' columns are new but some Aux_Inputs_Strings entries may be left as blanks.
        Try

            ' Slot 0 is set to the constant 1 and is not taken from the file. No value is read
            ' from row 0 anywhere in this method.
            ParameterArray_GC2112_R40(0, 0) = 1

            ' Each slot n from 1 to 16 reads row n + 1.
            ParameterArray_GC2112_R40(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), &HC1)

            ' Two kinds of read alternate through the file. One passes the raw cell to
            ' GetIntegerFromString along with a constant that differs by slot. The other converts
            ' the cell to a number and multiplies it by column 5 of the same slot. In slots 1 to
            ' 16, slots 3, 6, 10, 11, 12, 14 and 15 use the second kind. When moving a line, keep
            ' its row, slot, constant or factor together.
            ParameterArray_GC2112_R40(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), &H97)

            ParameterArray_GC2112_R40(3, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(4).Item(3)) * ParameterArray_GC2112_R40(3, 5))

            ParameterArray_GC2112_R40(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), &H97)

            ParameterArray_GC2112_R40(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), &HB6)

            ParameterArray_GC2112_R40(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * ParameterArray_GC2112_R40(6, 5))

            ParameterArray_GC2112_R40(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), &HB8)

            ParameterArray_GC2112_R40(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), &HC6)

            ParameterArray_GC2112_R40(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10).Item(3), &H97)

            ' Slots 10, 11 and 12 are three scaled reads in a row, from rows 11, 12 and 13, each
            ' with its own column 5 factor.
            ParameterArray_GC2112_R40(10, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(11).Item(3)) * ParameterArray_GC2112_R40(10, 5))

            ParameterArray_GC2112_R40(11, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(12).Item(3)) * ParameterArray_GC2112_R40(11, 5))

            ParameterArray_GC2112_R40(12, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13).Item(3)) * ParameterArray_GC2112_R40(12, 5))

            ParameterArray_GC2112_R40(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), &H97)

            ParameterArray_GC2112_R40(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * ParameterArray_GC2112_R40(14, 5))

            ParameterArray_GC2112_R40(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * ParameterArray_GC2112_R40(15, 5))

            ' Slot 16 reading row 17 is the last read that follows the one-row offset. The two
            ' lines that follow break it.
            ParameterArray_GC2112_R40(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), &H97)

            ' The row here and the slot in the next line both come from NumberOfAuxiliaryStings,
            ' so changing that value moves both reads.
            ParameterArray_GC2112_R40(17, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)) * ParameterArray_GC2112_R40(17, 5))

            ' The slot is named by NumberOfAuxiliaryStings, so whatever slot that is gets
            ' overwritten here with row 19's value. This replaces anything an earlier line stored
            ' there, and the slot's own column 5 entry supplies the factor.
            ParameterArray_GC2112_R40(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * ParameterArray_GC2112_R40(NumberOfAuxiliaryStings, 5))


            ' The loop fills 9 blocks of 5 slots, 19 to 63, from 9 blocks of 6 rows, 20 to 73. Row
            ' 21 + 6 * alarmIndex is skipped here because it holds the label text centred into
            ' Aux_Inputs_Strings(alarmIndex) at the end.
            Dim alarmIndex As Integer = 0
            ' alarmIndex takes the values 0 to 8, giving nine passes. Each pass advances the slots
            ' by 5 and the rows by 6.
            While alarmIndex <= 8
                ' Worked pass with alarmIndex = 1: slots 24 to 28 read rows 26, 28, 29, 30 and 31,
                ' and row 27 is skipped. Row 27 is the one centred into Aux_Inputs_Strings(1)
                ' further down.
                ParameterArray_GC2112_R40(19 + 5 * alarmIndex, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20 + 6 * alarmIndex).Item(3), &H1F)
                ' Going from 20 + 6k to 22 + 6k is where the label row is stepped over. After
                ' that, the row stays two ahead of the slot's in-block offset for the rest of the
                ' pass.
                ParameterArray_GC2112_R40(20 + 5 * alarmIndex, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22 + 6 * alarmIndex).Item(3), &HA6)
                ParameterArray_GC2112_R40(21 + 5 * alarmIndex, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23 + 6 * alarmIndex).Item(3), &H9F)
                ' In every pass the first four slots use GetIntegerFromString, each slot position
                ' with its own fixed constant. Only the fifth slot is scaled.
                ParameterArray_GC2112_R40(22 + 5 * alarmIndex, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 6 * alarmIndex).Item(3), &H37)
                ' The cell and the factor are multiplied late-bound, with text converted to Double
                ' first. CInt then rounds half to even and, unlike Convert.ToUInt16, keeps
                ' negative results.
                ParameterArray_GC2112_R40(23 + 5 * alarmIndex, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(25 + 6 * alarmIndex).Item(3) * ParameterArray_GC2112_R40(23 + 5 * alarmIndex, 5))
                ' After the last pass (alarmIndex = 8), the highest slot written is 63 and the
                ' highest row read is 73. The straight-line reads start again at slot 64, row 74.
                alarmIndex += 1
            End While


            ' The later blocks follow the same pattern without a loop. In each, one row is left
            ' out as a value and read as a label further down: rows 76, 108, 144, 174, 206, 238
            ' and 270.
            ParameterArray_GC2112_R40(64, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74).Item(3), &H41)

            ' Slot 64 reads row 74, which puts the row 10 ahead of the slot. Row 76 is skipped
            ' next, so from slot 66 on the row is 11 ahead (slot 66 reads row 77).
            ParameterArray_GC2112_R40(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(75).Item(3), &H1F)

            ParameterArray_GC2112_R40(66, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(77).Item(3), &HA6)

            ParameterArray_GC2112_R40(67, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(78).Item(3), &H9F)

            ParameterArray_GC2112_R40(68, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(79).Item(3), &H37)

            ' The CInt reads multiply the raw cell Object by the factor through late binding and
            ' round half to even. For example, 0.25 with factor 10 gives 2.5, stored as 2. An
            ' empty cell cannot be turned into a Double, so the multiplication throws and the read
            ' returns False.
            ParameterArray_GC2112_R40(69, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(80).Item(3) * ParameterArray_GC2112_R40(69, 5))

            ParameterArray_GC2112_R40(70, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(81).Item(3), &H97)

            ParameterArray_GC2112_R40(71, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(82).Item(3) * ParameterArray_GC2112_R40(71, 5))

            ParameterArray_GC2112_R40(72, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(83).Item(3), &H97)

            ParameterArray_GC2112_R40(73, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(84).Item(3) * ParameterArray_GC2112_R40(73, 5))

            ' Slot 74 reading row 85 ends this block. Slots 75 to 94, rows 86 to 105, are filled
            ' later by the sensorIndex loop at the same 11-row offset.
            ParameterArray_GC2112_R40(74, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85).Item(3), &H99)

            ' Slot 95 reading row 106 carries on the 11-row offset left by the sensorIndex loop's
            ' first run.
            ParameterArray_GC2112_R40(95, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(106).Item(3), &H43)

            ParameterArray_GC2112_R40(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(107).Item(3), &H1F)

            ' Row 108 is stepped over here because it holds the label for Aux_Inputs_Strings(10).
            ' From slot 97 the row is 12 ahead.
            ParameterArray_GC2112_R40(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(109).Item(3), &HA6)

            ParameterArray_GC2112_R40(98, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(110).Item(3), &H9F)

            ParameterArray_GC2112_R40(99, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(111).Item(3), &H37)

            ParameterArray_GC2112_R40(100, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(112).Item(3) * ParameterArray_GC2112_R40(100, 5))

            ParameterArray_GC2112_R40(101, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(113).Item(3), &H97)

            ParameterArray_GC2112_R40(102, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(114).Item(3) * ParameterArray_GC2112_R40(102, 5))

            ParameterArray_GC2112_R40(103, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(115).Item(3), &H97)

            ParameterArray_GC2112_R40(104, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(116).Item(3) * ParameterArray_GC2112_R40(104, 5))

            ParameterArray_GC2112_R40(105, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(117).Item(3) * ParameterArray_GC2112_R40(105, 5))

            ParameterArray_GC2112_R40(106, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118).Item(3), &H97)

            ParameterArray_GC2112_R40(107, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(119).Item(3) * ParameterArray_GC2112_R40(107, 5))

            ParameterArray_GC2112_R40(108, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(120).Item(3) * ParameterArray_GC2112_R40(108, 5))

            ' Slot 109 reading row 121 closes this block. The sensorIndex loop then fills slots
            ' 110 to 129 from rows 122 to 141.
            ParameterArray_GC2112_R40(109, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), &H97)

            ' Slot 130 reading row 142 keeps the 12-row offset. The next skip, row 144, raises it
            ' to 13.
            ParameterArray_GC2112_R40(130, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(142).Item(3), &H44)

            ParameterArray_GC2112_R40(131, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(143).Item(3), &H1F)

            ' Slot 132 reads row 145 because row 144 holds the label for Aux_Inputs_Strings(11).
            ParameterArray_GC2112_R40(132, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(145).Item(3), &HA6)

            ParameterArray_GC2112_R40(133, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146).Item(3), &H9F)

            ParameterArray_GC2112_R40(134, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(147).Item(3), &H37)

            ParameterArray_GC2112_R40(135, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(148).Item(3) * ParameterArray_GC2112_R40(135, 5))

            ParameterArray_GC2112_R40(136, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(149).Item(3), &H99)

            ParameterArray_GC2112_R40(137, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(150).Item(3) * ParameterArray_GC2112_R40(137, 5))

            ' Slot 138 reading row 151 ends the block. Slots 139 to 158 come from rows 152 to 171
            ' inside the sensorIndex loop.
            ParameterArray_GC2112_R40(138, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(151).Item(3), &H97)

            ' Slot 159 reading row 172 keeps the 13-row offset until row 174 is stepped over.
            ParameterArray_GC2112_R40(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(172).Item(3), &H4B)

            ParameterArray_GC2112_R40(160, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(173).Item(3), &H1F)

            ' Row 174 is skipped for the Aux_Inputs_Strings(12) label, so slot 161 reads row 175
            ' and the offset becomes 14.
            ParameterArray_GC2112_R40(161, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(175).Item(3), &HA6)

            ParameterArray_GC2112_R40(162, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(176).Item(3), &H9F)

            ParameterArray_GC2112_R40(163, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(177).Item(3), &H37)

            ParameterArray_GC2112_R40(164, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(178).Item(3) * ParameterArray_GC2112_R40(164, 5))

            ParameterArray_GC2112_R40(165, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(179).Item(3) * ParameterArray_GC2112_R40(165, 5))

            ParameterArray_GC2112_R40(166, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(180).Item(3) * ParameterArray_GC2112_R40(166, 5))

            ParameterArray_GC2112_R40(167, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(181).Item(3) * ParameterArray_GC2112_R40(167, 5))

            ParameterArray_GC2112_R40(168, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(182).Item(3) * ParameterArray_GC2112_R40(168, 5))

            ' Slot 169 reading row 183 is the last fixed read before the loop's run of slots 170
            ' to 189 from rows 184 to 203.
            ParameterArray_GC2112_R40(169, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(183).Item(3), &H97)

            ' Slot 190 reading row 204 keeps the 14-row offset.
            ParameterArray_GC2112_R40(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(204).Item(3), &H3F)

            ParameterArray_GC2112_R40(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), &H1F)

            ' Row 206 holds the Aux_Inputs_Strings(13) label, so slot 192 reads row 207 and the
            ' offset becomes 15.
            ParameterArray_GC2112_R40(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207).Item(3), &HA6)

            ParameterArray_GC2112_R40(193, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208).Item(3), &H9F)

            ParameterArray_GC2112_R40(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209).Item(3), &H37)

            ParameterArray_GC2112_R40(195, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * ParameterArray_GC2112_R40(195, 5))

            ParameterArray_GC2112_R40(196, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211).Item(3), &H9A)

            ParameterArray_GC2112_R40(197, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * ParameterArray_GC2112_R40(197, 5))

            ParameterArray_GC2112_R40(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(213).Item(3), &HCB)

            ' Slot 199 reading row 214 ends this block. The next row, 215, is the
            ' Aux_Inputs_Strings(16) label and is not read as a value.
            ParameterArray_GC2112_R40(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214).Item(3), &H97)

            ' With row 215 passed over, slot 220 reads row 236 at an offset of 16. This matches
            ' the loop's run of slots 200 to 219 from rows 216 to 235.
            ParameterArray_GC2112_R40(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), &H40)

            ParameterArray_GC2112_R40(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), &H1F)

            ' Row 238 holds the Aux_Inputs_Strings(14) label, so slot 222 reads row 239 and the
            ' offset becomes 17.
            ParameterArray_GC2112_R40(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), &HA6)

            ParameterArray_GC2112_R40(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), &H9F)

            ParameterArray_GC2112_R40(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(241).Item(3), &H37)

            ' Slot 225 reading row 242 is the last read of this group. Slots 226 to 250 are not
            ' written anywhere in this method and rows 243 to 267 are not read, so those slots
            ' keep whatever column 0 held before. The copy loop then mirrors those values into
            ' column 1.
            ParameterArray_GC2112_R40(225, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(242).Item(3) * ParameterArray_GC2112_R40(225, 5))

            ' Slot 251 reading row 268 is again 17 rows ahead.
            ParameterArray_GC2112_R40(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(268).Item(3), &H4A)

            ParameterArray_GC2112_R40(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(269).Item(3), &H1F)

            ' Row 270 holds the Aux_Inputs_Strings(15) label, so slot 253 reads row 271. The
            ' offset of 18 set here holds through to slot 388.
            ParameterArray_GC2112_R40(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), &HA6)

            ParameterArray_GC2112_R40(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(272).Item(3), &H9F)

            ParameterArray_GC2112_R40(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), &H37)

            ' Slot 256 reading row 274 ends the last block with a label row. Every value row after
            ' this is the slot number plus 18.
            ParameterArray_GC2112_R40(256, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * ParameterArray_GC2112_R40(256, 5))

            ' Each pass fills five pairs of slots. Over ten passes that covers slots 75 to 94, 110
            ' to 129, 139 to 158, 170 to 189 and 200 to 219, the gaps left between the blocks read
            ' one by one.
            Dim sensorIndex As Integer = 0

            ' sensorIndex takes the values 0 to 9, giving ten passes. Each pass writes two
            ' adjacent slots in each of five separate runs, and the runs do not overlap, so the
            ' order of the lines inside the loop does not affect the result.
            While sensorIndex <= 9

                ' Every scaled slot in this loop goes through Convert.ToUInt16, so a negative
                ' product throws. For example, on the last pass (sensorIndex = 9) slots 93 and 94
                ' read rows 104 and 105, just before slot 95 reads row 106.
                ParameterArray_GC2112_R40(75 + 2 * sensorIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86 + 2 * sensorIndex).Item(3)) * ParameterArray_GC2112_R40(75 + 2 * sensorIndex, 5))

                ParameterArray_GC2112_R40(76 + 2 * sensorIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + 2 * sensorIndex).Item(3)) * ParameterArray_GC2112_R40(76 + 2 * sensorIndex, 5))

                ' This run is 13 rows ahead of its slots: slot 139 reads row 152, and slot 158
                ' reads row 171 on the last pass.
                ParameterArray_GC2112_R40(139 + 2 * sensorIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(152 + 2 * sensorIndex).Item(3)) * ParameterArray_GC2112_R40(139 + 2 * sensorIndex, 5))

                ' Unlike the other slots in this loop, this value is not scaled; 273 is added to
                ' turn Celsius into Kelvin, so 25 becomes 298. Convert.ToUInt16 rounds half to
                ' even, so 25.5 gives 298.5, stored as 298. It throws for anything below -273.5,
                ' which ends the read with False.
                ParameterArray_GC2112_R40(140 + 2 * sensorIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(153 + 2 * sensorIndex).Item(3)) + 273.0)

                ' This run is 12 rows ahead: slot 110 reads row 122 and slot 129 reads row 141. It
                ' fills the gap between slot 109 (row 121) and slot 130 (row 142).
                ParameterArray_GC2112_R40(110 + 2 * sensorIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(122 + 2 * sensorIndex).Item(3)) * ParameterArray_GC2112_R40(110 + 2 * sensorIndex, 5))

                ParameterArray_GC2112_R40(111 + 2 * sensorIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(123 + 2 * sensorIndex).Item(3)) * ParameterArray_GC2112_R40(111 + 2 * sensorIndex, 5))

                ' This run is 14 rows ahead: slot 170 reads row 184 and slot 189 reads row 203. It
                ' fills the gap between slots 169 and 190.
                ParameterArray_GC2112_R40(170 + 2 * sensorIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(184 + 2 * sensorIndex).Item(3)) * ParameterArray_GC2112_R40(170 + 2 * sensorIndex, 5))

                ' Same Celsius to Kelvin offset as the other temperature slot in this loop, with
                ' the same rounding and the same lower limit.
                ParameterArray_GC2112_R40(171 + 2 * sensorIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(185 + 2 * sensorIndex).Item(3)) + 273.0)

                ' Row 215 is skipped because it holds the label for Aux_Inputs_Strings(16). This
                ' run of rows therefore starts at 216 while its slots start at 200.
                ParameterArray_GC2112_R40(200 + 2 * sensorIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216 + 2 * sensorIndex).Item(3)) * ParameterArray_GC2112_R40(200 + 2 * sensorIndex, 5))

                ' On the last pass, slot 219 reads row 235. The next fixed read is slot 220 from
                ' row 236.
                ParameterArray_GC2112_R40(201 + 2 * sensorIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217 + 2 * sensorIndex).Item(3)) * ParameterArray_GC2112_R40(201 + 2 * sensorIndex, 5))

                ' The counter only ever rises by one, so the loop always makes exactly ten passes
                ' whatever the table holds. A short table ends it with an exception instead.
                sensorIndex += 1

            End While

            ' Fills slots 257 to 270 in pairs from rows 275 to 288.
            Dim inputIndex As Integer = 0

            ' inputIndex takes the values 0 to 6, giving seven passes over two slots each.
            While inputIndex <= 6

                ' Odd slots 257 to 269 all use one GetIntegerFromString constant, and even slots
                ' 258 to 270 all use the one on the next line. The row is 18 ahead of the slot
                ' throughout: slot 257 reads row 275.
                ParameterArray_GC2112_R40(257 + 2 * inputIndex, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(275 + 2 * inputIndex).Item(3), &H7F)
                ParameterArray_GC2112_R40(258 + 2 * inputIndex, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(276 + 2 * inputIndex).Item(3), &HA7)

                inputIndex += 1

            End While

            ' Slots 271 to 288 are straight scaled reads of rows 289 to 306, each through CInt
            ' with its own column 5 factor.
            ParameterArray_GC2112_R40(271, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * ParameterArray_GC2112_R40(271, 5))

            ParameterArray_GC2112_R40(272, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * ParameterArray_GC2112_R40(272, 5))

            ParameterArray_GC2112_R40(273, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * ParameterArray_GC2112_R40(273, 5))

            ParameterArray_GC2112_R40(274, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * ParameterArray_GC2112_R40(274, 5))

            ParameterArray_GC2112_R40(275, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * ParameterArray_GC2112_R40(275, 5))

            ParameterArray_GC2112_R40(276, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * ParameterArray_GC2112_R40(276, 5))

            ParameterArray_GC2112_R40(277, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * ParameterArray_GC2112_R40(277, 5))

            ParameterArray_GC2112_R40(278, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * ParameterArray_GC2112_R40(278, 5))

            ParameterArray_GC2112_R40(279, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * ParameterArray_GC2112_R40(279, 5))

            ParameterArray_GC2112_R40(280, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * ParameterArray_GC2112_R40(280, 5))

            ParameterArray_GC2112_R40(281, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(299).Item(3) * ParameterArray_GC2112_R40(281, 5))

            ParameterArray_GC2112_R40(282, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * ParameterArray_GC2112_R40(282, 5))

            ParameterArray_GC2112_R40(283, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * ParameterArray_GC2112_R40(283, 5))

            ParameterArray_GC2112_R40(284, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(302).Item(3) * ParameterArray_GC2112_R40(284, 5))

            ParameterArray_GC2112_R40(285, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * ParameterArray_GC2112_R40(285, 5))

            ParameterArray_GC2112_R40(286, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * ParameterArray_GC2112_R40(286, 5))

            ParameterArray_GC2112_R40(287, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * ParameterArray_GC2112_R40(287, 5))

            ParameterArray_GC2112_R40(288, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * ParameterArray_GC2112_R40(288, 5))

            ' From here to slot 388 the two kinds of read are mixed slot by slot. The row is still
            ' slot plus 18: slot 289 reads row 307.
            ParameterArray_GC2112_R40(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(307).Item(3), &HA8)

            ParameterArray_GC2112_R40(290, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), &HAC)

            ParameterArray_GC2112_R40(291, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(309).Item(3), &HC2)

            ParameterArray_GC2112_R40(292, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * ParameterArray_GC2112_R40(292, 5))

            ParameterArray_GC2112_R40(293, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * ParameterArray_GC2112_R40(293, 5))

            ParameterArray_GC2112_R40(294, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312).Item(3), &H97)

            ParameterArray_GC2112_R40(295, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313).Item(3), &H9A)

            ParameterArray_GC2112_R40(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(314).Item(3), &H97)

            ParameterArray_GC2112_R40(297, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315).Item(3), &H97)

            ParameterArray_GC2112_R40(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(316).Item(3), &HA8)

            ' Slots 298 to 313 alternate: each even slot uses GetIntegerFromString and each odd
            ' slot uses a scaled CInt, over rows 316 to 331.
            ParameterArray_GC2112_R40(299, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * ParameterArray_GC2112_R40(299, 5))

            ParameterArray_GC2112_R40(300, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(318).Item(3), &HA8)

            ParameterArray_GC2112_R40(301, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * ParameterArray_GC2112_R40(301, 5))

            ParameterArray_GC2112_R40(302, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(320).Item(3), &HA8)

            ParameterArray_GC2112_R40(303, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * ParameterArray_GC2112_R40(303, 5))

            ParameterArray_GC2112_R40(304, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322).Item(3), &HA8)

            ParameterArray_GC2112_R40(305, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * ParameterArray_GC2112_R40(305, 5))

            ParameterArray_GC2112_R40(306, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(324).Item(3), &HA8)

            ParameterArray_GC2112_R40(307, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * ParameterArray_GC2112_R40(307, 5))

            ParameterArray_GC2112_R40(308, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(326).Item(3), &HA8)

            ParameterArray_GC2112_R40(309, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(327).Item(3) * ParameterArray_GC2112_R40(309, 5))

            ParameterArray_GC2112_R40(310, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(328).Item(3), &HA8)

            ParameterArray_GC2112_R40(311, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * ParameterArray_GC2112_R40(311, 5))

            ParameterArray_GC2112_R40(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(330).Item(3), &HA8)

            ParameterArray_GC2112_R40(313, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * ParameterArray_GC2112_R40(313, 5))

            ParameterArray_GC2112_R40(314, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * ParameterArray_GC2112_R40(314, 5))

            ParameterArray_GC2112_R40(315, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(333).Item(3), &H9A)

            ParameterArray_GC2112_R40(316, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * ParameterArray_GC2112_R40(316, 5))

            ParameterArray_GC2112_R40(317, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * ParameterArray_GC2112_R40(317, 5))

            ' Slot 318 is not written anywhere in this method and row 336 is not read. Slot 319
            ' reading row 337 keeps the 18-row offset.
            ParameterArray_GC2112_R40(319, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(337).Item(3), &HA9)

            ParameterArray_GC2112_R40(320, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(338).Item(3), &H97)

            ParameterArray_GC2112_R40(321, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * ParameterArray_GC2112_R40(321, 5))

            ' Slot 323 is written before slot 322, and 325 before 324. Each line reads only its
            ' own row and its own column 5 entry, so this order makes no difference to the result.
            ParameterArray_GC2112_R40(323, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(341).Item(3), &H9F)

            ParameterArray_GC2112_R40(322, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * ParameterArray_GC2112_R40(322, 5))

            ParameterArray_GC2112_R40(325, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(343).Item(3), &H9F)

            ParameterArray_GC2112_R40(324, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(342).Item(3) * ParameterArray_GC2112_R40(324, 5))

            ParameterArray_GC2112_R40(326, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(344).Item(3) * ParameterArray_GC2112_R40(326, 5))

            ParameterArray_GC2112_R40(327, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(345).Item(3) * ParameterArray_GC2112_R40(327, 5))

            ParameterArray_GC2112_R40(328, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(346).Item(3), &H9A)

            ParameterArray_GC2112_R40(329, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * ParameterArray_GC2112_R40(329, 5))

            ParameterArray_GC2112_R40(330, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * ParameterArray_GC2112_R40(330, 5))

            ParameterArray_GC2112_R40(331, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(349).Item(3), &H9A)

            ParameterArray_GC2112_R40(332, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * ParameterArray_GC2112_R40(332, 5))

            ParameterArray_GC2112_R40(333, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * ParameterArray_GC2112_R40(333, 5))

            ParameterArray_GC2112_R40(334, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * ParameterArray_GC2112_R40(334, 5))

            ParameterArray_GC2112_R40(335, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(353).Item(3), &H97)

            ParameterArray_GC2112_R40(336, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(354).Item(3), &HC2)

            ParameterArray_GC2112_R40(337, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(355).Item(3), &H97)

            ParameterArray_GC2112_R40(338, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(356).Item(3), &H9C)

            ParameterArray_GC2112_R40(339, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(357).Item(3), &H97)

            ParameterArray_GC2112_R40(340, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(358).Item(3), &H97)

            ParameterArray_GC2112_R40(341, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(359).Item(3) * ParameterArray_GC2112_R40(341, 5))

            ParameterArray_GC2112_R40(342, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(360).Item(3) * ParameterArray_GC2112_R40(342, 5))

            ParameterArray_GC2112_R40(343, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(361).Item(3), &H97)

            ParameterArray_GC2112_R40(344, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(362).Item(3) * ParameterArray_GC2112_R40(344, 5))

            ParameterArray_GC2112_R40(345, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(363).Item(3) * ParameterArray_GC2112_R40(345, 5))

            ParameterArray_GC2112_R40(346, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(364).Item(3), &H97)

            ParameterArray_GC2112_R40(347, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(365).Item(3) * ParameterArray_GC2112_R40(347, 5))

            ParameterArray_GC2112_R40(348, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(366).Item(3) * ParameterArray_GC2112_R40(348, 5))

            ParameterArray_GC2112_R40(349, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(367).Item(3), &H97)

            ParameterArray_GC2112_R40(350, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(368).Item(3) * ParameterArray_GC2112_R40(350, 5))

            ParameterArray_GC2112_R40(351, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(369).Item(3) * ParameterArray_GC2112_R40(351, 5))

            ' Slot 352 takes the file value with no column 5 factor; CInt only rounds it half to
            ' even.
            ParameterArray_GC2112_R40(352, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(370).Item(3)))

            ' Slot 353 reading row 371 goes back to GetIntegerFromString after the unscaled read
            ' into slot 352.
            ParameterArray_GC2112_R40(353, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(371).Item(3), &H97)

            ParameterArray_GC2112_R40(354, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(372).Item(3) * ParameterArray_GC2112_R40(354, 5))

            ParameterArray_GC2112_R40(355, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(373).Item(3), &H97)

            ParameterArray_GC2112_R40(356, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(374).Item(3), &H97)

            ParameterArray_GC2112_R40(357, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(375).Item(3), &H97)

            ParameterArray_GC2112_R40(358, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(376).Item(3) * ParameterArray_GC2112_R40(358, 5))

            ParameterArray_GC2112_R40(359, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(377).Item(3) * ParameterArray_GC2112_R40(359, 5))

            ParameterArray_GC2112_R40(360, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(378).Item(3) * ParameterArray_GC2112_R40(360, 5))

            ParameterArray_GC2112_R40(361, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(379).Item(3), &H97)

            ParameterArray_GC2112_R40(362, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(380).Item(3) * ParameterArray_GC2112_R40(362, 5))

            ' Slot 363 uses a GetIntegerFromString constant that no other slot uses.
            ParameterArray_GC2112_R40(363, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(381).Item(3), &HAF)

            ParameterArray_GC2112_R40(364, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(382).Item(3) * ParameterArray_GC2112_R40(364, 5))

            ParameterArray_GC2112_R40(365, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(383).Item(3), &H97)

            ParameterArray_GC2112_R40(366, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(384).Item(3) * ParameterArray_GC2112_R40(366, 5))

            ParameterArray_GC2112_R40(367, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(385).Item(3) * ParameterArray_GC2112_R40(367, 5))

            ParameterArray_GC2112_R40(368, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(386).Item(3) * ParameterArray_GC2112_R40(368, 5))

            ParameterArray_GC2112_R40(369, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(387).Item(3) * ParameterArray_GC2112_R40(369, 5))

            ParameterArray_GC2112_R40(370, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(388).Item(3) * ParameterArray_GC2112_R40(370, 5))

            ParameterArray_GC2112_R40(371, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(389).Item(3), &H9F)

            ParameterArray_GC2112_R40(372, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(390).Item(3) * ParameterArray_GC2112_R40(372, 5))

            ParameterArray_GC2112_R40(373, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(391).Item(3) * ParameterArray_GC2112_R40(373, 5))

            ParameterArray_GC2112_R40(374, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(392).Item(3), &H9F)

            ParameterArray_GC2112_R40(375, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(393).Item(3) * ParameterArray_GC2112_R40(375, 5))

            ParameterArray_GC2112_R40(376, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(394).Item(3) * ParameterArray_GC2112_R40(376, 5))

            ParameterArray_GC2112_R40(377, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(395).Item(3), &H9F)

            ParameterArray_GC2112_R40(378, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(396).Item(3) * ParameterArray_GC2112_R40(378, 5))

            ParameterArray_GC2112_R40(379, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(397).Item(3) * ParameterArray_GC2112_R40(379, 5))

            ParameterArray_GC2112_R40(380, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(398).Item(3) * ParameterArray_GC2112_R40(380, 5))

            ParameterArray_GC2112_R40(381, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(399).Item(3), &H97)

            ParameterArray_GC2112_R40(382, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(400).Item(3) * ParameterArray_GC2112_R40(382, 5))

            ParameterArray_GC2112_R40(383, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(401).Item(3), &H97)

            ParameterArray_GC2112_R40(384, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(402).Item(3), &H9B)

            ParameterArray_GC2112_R40(385, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(403).Item(3) * ParameterArray_GC2112_R40(385, 5))

            ParameterArray_GC2112_R40(386, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(404).Item(3) * ParameterArray_GC2112_R40(386, 5))

            ParameterArray_GC2112_R40(387, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(405).Item(3) * ParameterArray_GC2112_R40(387, 5))

            ' Slot 388 reading row 406 is the highest row this method uses, so the table needs at
            ' least 407 rows. Anything shorter throws an index error, and the method returns
            ' False.
            ParameterArray_GC2112_R40(388, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(406).Item(3) * ParameterArray_GC2112_R40(388, 5))

            'copy of parameter values
            For i = 0 To 388
                ' This must come after every read, so that column 1 holds the same values as
                ' column 0 at the moment the file was loaded.
                ParameterArray_GC2112_R40(i, 1) = ParameterArray_GC2112_R40(i, 0)
            Next i

            'blank auxiliary input strings
            For i = 0 To 17
                ' Each field must be exactly 20 spaces before any label is centred, because the
                ' Remove below counts on that length, so this loop has to run first.
                Aux_Inputs_Strings(i) = "                    "
            Next i

            'Parameter Auxiliary1
            st = frmMain.DataSet_string.Tables(0).Rows(21).Item(3).ToString
            ' Under Option Strict Off the Double from Length / 2 is narrowed to Integer with
            ' round-half-to-even. Odd lengths therefore round to the even neighbour: length 7
            ' gives 3.5, rounded to 4, and length 5 gives 2.5, rounded to 2.
            StartPosition = st.Length / 2
            ' The start is chosen so the middle of the label sits near column 10 of the
            ' 20-character field. A 6-character label starts at 10 - 3 = 7 and fills columns 7 to
            ' 12; a 7-character label starts at 6 and fills 6 to 12.
            StartPosition = 10 - StartPosition
            ' Removing exactly st.Length spaces before the Insert keeps the field at 20
            ' characters. An empty label leaves the field blank. A label of 21 or more characters
            ' makes Remove run past the end of the 20 spaces, which throws and makes the whole
            ' read return False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, st.Length)
            ' The label goes back in at the same index that was cleared. For an 8-character label,
            ' 8 / 2 = 4 and the start is 6, so the field becomes 6 spaces, the label, then 6
            ' spaces, 20 characters in all.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary2
            st = frmMain.DataSet_string.Tables(0).Rows(27).Item(3).ToString
            ' Row 27 is the row the alarm loop skipped on its second pass (21 + 6 * 1).
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary3
            st = frmMain.DataSet_string.Tables(0).Rows(33).Item(3).ToString
            ' Row 33 is the row skipped on the third alarm pass (21 + 6 * 2).
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary4
            st = frmMain.DataSet_string.Tables(0).Rows(39).Item(3).ToString
            ' A 19-character label gives 9.5, which rounds to 10, so the start is 0. The label
            ' fills columns 0 to 18 and leaves one trailing space. A 20-character label also
            ' starts at 0 and fills the whole field.
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary5
            st = frmMain.DataSet_string.Tables(0).Rows(45).Item(3).ToString
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary6
            st = frmMain.DataSet_string.Tables(0).Rows(51).Item(3).ToString
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary7
            st = frmMain.DataSet_string.Tables(0).Rows(57).Item(3).ToString
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary8
            st = frmMain.DataSet_string.Tables(0).Rows(63).Item(3).ToString
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary9
            st = frmMain.DataSet_string.Tables(0).Rows(69).Item(3).ToString
            ' Row 69 is the row skipped on the last alarm pass (21 + 6 * 8).
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary10
            st = frmMain.DataSet_string.Tables(0).Rows(76).Item(3).ToString
            ' Row 76 is the row stepped over between the reads of slots 65 and 66.
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary11
            st = frmMain.DataSet_string.Tables(0).Rows(108).Item(3).ToString
            ' Row 108 is the row stepped over between the reads of slots 96 and 97.
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary12
            st = frmMain.DataSet_string.Tables(0).Rows(144).Item(3).ToString
            ' Row 144 is the row stepped over between the reads of slots 131 and 132.
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary13
            st = frmMain.DataSet_string.Tables(0).Rows(174).Item(3).ToString
            ' Row 174 is the row stepped over between the reads of slots 160 and 161.
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary14
            st = frmMain.DataSet_string.Tables(0).Rows(206).Item(3).ToString
            ' Row 206 is the row stepped over between the reads of slots 191 and 192.
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary15
            st = frmMain.DataSet_string.Tables(0).Rows(238).Item(3).ToString
            ' Row 238 is the row stepped over between the reads of slots 221 and 222.
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary16
            st = frmMain.DataSet_string.Tables(0).Rows(270).Item(3).ToString
            ' Row 270 is the row stepped over between the reads of slots 252 and 253.
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(StartPosition, st)

            'Parameter Auxiliary17
            st = frmMain.DataSet_string.Tables(0).Rows(215).Item(3).ToString
            ' Row 215 lies between the label rows of Auxiliary14 and Auxiliary15, not after
            ' Auxiliary16.
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            ' Entry 16 is still all spaces at this point, so Remove starts from the 20-space field
            ' that every other label also starts from.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(StartPosition, st)

            'Parameter Controller Name
            st = frmMain.DataSet_string.Tables(0).Rows(1).Item(3).ToString
            ' The controller name from row 1 is centred into the last entry by the same rule, with
            ' the same 20-character limit as the labels.
            StartPosition = st.Length / 2
            StartPosition = 10 - StartPosition
            ' This runs last, so a controller name longer than 20 characters fails only after
            ' entries 0 to 16 are centred. The method still returns False in that case.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(StartPosition, st.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(StartPosition, st)

        Catch
            ' Any exception type ends up here and no detail is kept, so the caller only learns
            ' that some step failed.
            Return False
        End Try

        ' This line is reached only when every read, the column copy and all eighteen label fields
        ' have finished without an exception.
        Return True

    End Function

End Module
