' Copies a table of text settings into the shared parameter array and a set of display labels,
' turning each cell into an integer. Each value comes from column 3 of a row of the first table in
' frmMain.DataSet_string and is stored in column 0 of ParameterArray_GC2111_R2. Numeric cells are
' scaled by the factor already held in column 5 of the same parameter row. Text choices go through
' GetIntegerFromString with a fixed second argument. Once every cell has converted, column 0 is
' copied into column 1, and then the 18 entries of myDefinitions.Aux_Inputs_Strings are rebuilt as
' names centred in a blank field. The column-5 factors and the table rows must exist before the
' call, and a failure is reported only as a False result.
Partial Module M_GC2111__R2
    ''' <summary>
    ''' Returns True when every row converted and every label was built, and False as soon as any
    ''' step throws. Nothing is rolled back: column-0 entries written before the failing row keep
    ''' their new values. If the failure happens while labels are built, column 1 has already been
    ''' refreshed and some labels may be left blank. The table must reach row index 379, the highest
    ''' row read, or the row indexer throws and the result is False.
    ''' </summary>
    Function ReadFromFile_GC2111_R2() As Boolean

        Try
            ' Parameter 0 gets a constant 1 rather than a table value, and this method never reads
            ' row 0 of the table; row 1 is used only as the text of the last label.
            ParameterArray_GC2111_R2(0, 0) = 1
            ' Index 1 reads row 2, and this offset of one holds through index 16. For
            ' GetIntegerFromString rows the second argument is a fixed number chosen per parameter
            ' and passed as is. A cell holding DBNull makes CStr throw InvalidCastException, which
            ' ends the method with False.
            ParameterArray_GC2111_R2(1, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(2)(3)), 193)
            ParameterArray_GC2111_R2(2, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(3)(3)), 151)
            ParameterArray_GC2111_R2(3, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(4)(3)), 151)
            ' Numeric cells are parsed as Double with the current culture, multiplied by the
            ' factor stored in column 5 of the same parameter, and rounded by Convert.ToUInt16 to
            ' the nearest whole number, with ties going to the even neighbour. For example, 12.5
            ' with a factor of 10 gives 125, and 0.25 with a factor of 10 gives 2.5, which rounds
            ' to 2. A result below zero or above 65535 throws OverflowException. A zero factor
            ' stores 0 whatever the cell holds.
            ParameterArray_GC2111_R2(4, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(5)(3)) * ParameterArray_GC2111_R2(4, 5))
            ParameterArray_GC2111_R2(5, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(6)(3)), 151)
            ParameterArray_GC2111_R2(6, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(7)(3)), 182)
            ParameterArray_GC2111_R2(7, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(8)(3)) * ParameterArray_GC2111_R2(7, 5))
            ParameterArray_GC2111_R2(8, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(9)(3)), 184)
            ParameterArray_GC2111_R2(9, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(10)(3)), 198)
            ParameterArray_GC2111_R2(10, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(11)(3)), 151)
            ' Indices 11 to 13 are consecutive scaled parameters, but each one uses its own
            ' column-5 factor, so changing one factor affects only its own row.
            ParameterArray_GC2111_R2(11, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(12)(3)) * ParameterArray_GC2111_R2(11, 5))
            ParameterArray_GC2111_R2(12, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13)(3)) * ParameterArray_GC2111_R2(12, 5))
            ParameterArray_GC2111_R2(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14)(3)) * ParameterArray_GC2111_R2(13, 5))
            ParameterArray_GC2111_R2(14, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(15)(3)), 151)
            ParameterArray_GC2111_R2(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16)(3)) * ParameterArray_GC2111_R2(15, 5))
            ' Index 16 reads row 17 and closes the offset-of-one run; the block loop that follows
            ' takes over from index 17.
            ParameterArray_GC2111_R2(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17)(3)) * ParameterArray_GC2111_R2(16, 5))

            ' Aux_Name and Position are used only in the label section after the copy loop.
            Dim Aux_Name As String
            Dim Position As Integer
            Dim BlockNo_ As Integer
            ' Nine repeated blocks, each using five parameter indices (step 5) and six table rows
            ' (step 6). The sixth row of each block, 19 + 6 * BlockNo_, is not read here; it holds
            ' the name text used later for labels 0 to 8. The last block ends at index 61 and row
            ' 71, which is where the hand-written list below resumes.
            For BlockNo_ = 0 To 8
                ' NumberOfAuxiliaryStings is used here as a row base and on the next line as a
                ' parameter-index base, so its value shifts both where the block reads and where
                ' it writes. This first field is read from row NumberOfAuxiliaryStings + 6 *
                ' BlockNo_ and stored at index 17 + 5 * BlockNo_.
                ParameterArray_GC2111_R2(17 + 5 * BlockNo_, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings + 6 * BlockNo_)(3)), 26)
                ' For BlockNo_ = 2 this line reads row 32 and writes index NumberOfAuxiliaryStings
                ' + 10, and the next three lines read rows 33, 34 and 35 into indices 29, 30 and
                ' 31.
                ParameterArray_GC2111_R2(NumberOfAuxiliaryStings + 5 * BlockNo_, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(20 + 6 * BlockNo_)(3)), 166)
                ParameterArray_GC2111_R2(19 + 5 * BlockNo_, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(21 + 6 * BlockNo_)(3)), 159)
                ParameterArray_GC2111_R2(20 + 5 * BlockNo_, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(22 + 6 * BlockNo_)(3)), 55)
                ' Unlike the ToUInt16 lines above, CInt multiplies the raw cell object by the
                ' factor through late binding and rounds to the nearest Int32 with ties to even. A
                ' negative product is accepted here; only values beyond the Int32 range throw. A
                ' text cell that is not a number throws InvalidCastException.
                ParameterArray_GC2111_R2(21 + 5 * BlockNo_, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(23 + 6 * BlockNo_)(3) * ParameterArray_GC2111_R2(21 + 5 * BlockNo_, 5))
            Next

            ' From here the mapping is written out by hand. Index 62 reads row 72, an offset of
            ' ten. Row 74 is skipped because it holds label 9, so index 64 reads row 75, and the
            ' offset becomes eleven up to index 92.
            ParameterArray_GC2111_R2(62, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(72)(3)), 65)
            ParameterArray_GC2111_R2(63, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(73)(3)), 26)
            ParameterArray_GC2111_R2(64, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(75)(3)), 166)
            ParameterArray_GC2111_R2(65, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(76)(3)), 159)
            ParameterArray_GC2111_R2(66, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(77)(3)), 55)
            ParameterArray_GC2111_R2(67, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(78)(3) * ParameterArray_GC2111_R2(67, 5))
            ParameterArray_GC2111_R2(68, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(79)(3)), 151)
            ParameterArray_GC2111_R2(69, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(80)(3) * ParameterArray_GC2111_R2(69, 5))
            ParameterArray_GC2111_R2(70, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(81)(3)), 151)
            ParameterArray_GC2111_R2(71, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(82)(3) * ParameterArray_GC2111_R2(71, 5))
            ParameterArray_GC2111_R2(72, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(83)(3)), 151)
            ' Index 93 reads row 104, an offset of eleven. Row 106 holds label 10, so from index
            ' 95 the offset is twelve, and that offset continues through the loop entries up to
            ' index 127.
            ParameterArray_GC2111_R2(93, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(104)(3)), 67)
            ParameterArray_GC2111_R2(94, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(105)(3)), 26)
            ParameterArray_GC2111_R2(95, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(107)(3)), 166)
            ParameterArray_GC2111_R2(96, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(108)(3)), 159)
            ParameterArray_GC2111_R2(97, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(109)(3)), 55)
            ParameterArray_GC2111_R2(98, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(110)(3) * ParameterArray_GC2111_R2(98, 5))
            ParameterArray_GC2111_R2(99, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(111)(3)), 151)
            ParameterArray_GC2111_R2(100, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(112)(3) * ParameterArray_GC2111_R2(100, 5))
            ParameterArray_GC2111_R2(101, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(113)(3)), 151)
            ParameterArray_GC2111_R2(102, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(114)(3) * ParameterArray_GC2111_R2(102, 5))
            ParameterArray_GC2111_R2(103, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(115)(3) * ParameterArray_GC2111_R2(103, 5))
            ParameterArray_GC2111_R2(104, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(116)(3)), 151)
            ParameterArray_GC2111_R2(105, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(117)(3) * ParameterArray_GC2111_R2(105, 5))
            ParameterArray_GC2111_R2(106, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(118)(3) * ParameterArray_GC2111_R2(106, 5))
            ParameterArray_GC2111_R2(107, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(119)(3)), 151)
            ' Index 128 reads row 140, an offset of twelve. Row 142 holds label 11, so indices 130
            ' to 156 use an offset of thirteen.
            ParameterArray_GC2111_R2(128, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(140)(3)), 68)
            ParameterArray_GC2111_R2(129, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(141)(3)), 26)
            ParameterArray_GC2111_R2(130, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(143)(3)), 166)
            ParameterArray_GC2111_R2(131, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(144)(3)), 159)
            ParameterArray_GC2111_R2(132, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(145)(3)), 55)
            ParameterArray_GC2111_R2(133, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(146)(3) * ParameterArray_GC2111_R2(133, 5))
            ' Index 134 uses a different second argument from the matching position in the
            ' neighbouring groups, which use 151. The groups look alike but are not identical, so
            ' check each line when editing rather than assuming a pattern.
            ParameterArray_GC2111_R2(134, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(147)(3)), 153)
            ParameterArray_GC2111_R2(135, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(148)(3) * ParameterArray_GC2111_R2(135, 5))
            ParameterArray_GC2111_R2(136, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(149)(3)), 151)
            ' Index 157 reads row 170, an offset of thirteen. Row 172 holds label 12, so indices
            ' 159 to 187 use an offset of fourteen.
            ParameterArray_GC2111_R2(157, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(170)(3)), 75)
            ParameterArray_GC2111_R2(158, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(171)(3)), 26)
            ParameterArray_GC2111_R2(159, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(173)(3)), 166)
            ParameterArray_GC2111_R2(160, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(174)(3)), 159)
            ParameterArray_GC2111_R2(161, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(175)(3)), 55)
            ' In this group indices 162 to 166 are all scaled values, while the other groups mix
            ' scaled values with text choices at these positions.
            ParameterArray_GC2111_R2(162, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(176)(3) * ParameterArray_GC2111_R2(162, 5))
            ParameterArray_GC2111_R2(163, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(177)(3) * ParameterArray_GC2111_R2(163, 5))
            ParameterArray_GC2111_R2(164, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(178)(3) * ParameterArray_GC2111_R2(164, 5))
            ParameterArray_GC2111_R2(165, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(179)(3) * ParameterArray_GC2111_R2(165, 5))
            ParameterArray_GC2111_R2(166, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(180)(3) * ParameterArray_GC2111_R2(166, 5))
            ParameterArray_GC2111_R2(167, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(181)(3)), 151)
            ' Index 188 reads row 202, an offset of fourteen. Row 204 holds label 13, so indices
            ' 190 to 197 use an offset of fifteen. Row 213 holds label 16, which raises the offset
            ' to sixteen for the loop entries 198 to 217.
            ParameterArray_GC2111_R2(188, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(202)(3)), 63)
            ParameterArray_GC2111_R2(189, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(203)(3)), 26)
            ParameterArray_GC2111_R2(190, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(205)(3)), 166)
            ParameterArray_GC2111_R2(191, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(206)(3)), 159)
            ParameterArray_GC2111_R2(192, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(207)(3)), 55)
            ParameterArray_GC2111_R2(193, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(208)(3) * ParameterArray_GC2111_R2(193, 5))
            ParameterArray_GC2111_R2(194, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(209)(3)), 154)
            ParameterArray_GC2111_R2(195, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(210)(3) * ParameterArray_GC2111_R2(195, 5))
            ' Index 196 is an extra text choice that appears in this group and not in the others.
            ParameterArray_GC2111_R2(196, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(211)(3)), 203)
            ParameterArray_GC2111_R2(197, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(212)(3)), 151)
            ' Two more six-field groups follow. Index 218 reads row 234, an offset of sixteen. Row
            ' 236 holds label 14, so indices 220 to 225 use an offset of seventeen. Row 243 holds
            ' label 15, so from index 226 the offset is eighteen, and it stays eighteen up to
            ' index 361 and row 379.
            ParameterArray_GC2111_R2(218, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(234)(3)), 73)
            ParameterArray_GC2111_R2(219, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(235)(3)), 26)
            ParameterArray_GC2111_R2(220, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(237)(3)), 166)
            ParameterArray_GC2111_R2(221, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(238)(3)), 159)
            ParameterArray_GC2111_R2(222, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(239)(3)), 55)
            ParameterArray_GC2111_R2(223, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(240)(3) * ParameterArray_GC2111_R2(223, 5))
            ParameterArray_GC2111_R2(224, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(241)(3)), 74)
            ParameterArray_GC2111_R2(225, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(242)(3)), 26)
            ParameterArray_GC2111_R2(226, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(244)(3)), 166)
            ParameterArray_GC2111_R2(227, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(245)(3)), 159)
            ParameterArray_GC2111_R2(228, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(246)(3)), 55)
            ParameterArray_GC2111_R2(229, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(247)(3) * ParameterArray_GC2111_R2(229, 5))

            Dim pointIndex As Integer
            ' Five runs of twenty indices are filled in one loop: 73-92, 108-127, 137-156, 168-187
            ' and 198-217. Each iteration fills two consecutive indices per run from two
            ' consecutive rows; for pointIndex = 3, index 79 reads row 90 and index 80 reads row
            ' 91. The order of the statements inside the loop has no effect, because each one
            ' writes its own index from its own row.
            For pointIndex = 0 To 9
                ParameterArray_GC2111_R2(73 + 2 * pointIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(84 + 2 * pointIndex)(3)) * ParameterArray_GC2111_R2(73 + 2 * pointIndex, 5))
                ParameterArray_GC2111_R2(74 + 2 * pointIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(85 + 2 * pointIndex)(3)) * ParameterArray_GC2111_R2(74 + 2 * pointIndex, 5))
                ParameterArray_GC2111_R2(137 + 2 * pointIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(150 + 2 * pointIndex)(3)) * ParameterArray_GC2111_R2(137 + 2 * pointIndex, 5))
                ' The second value of each pair in the 137 run is not scaled by column 5. Instead
                ' a fixed 273 is added before rounding, so a cell of 25 is stored as 298 and a
                ' cell of -20 as 253. A cell below -273.5 gives a negative result, and ToUInt16
                ' throws OverflowException.
                ParameterArray_GC2111_R2(138 + 2 * pointIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(151 + 2 * pointIndex)(3)) + 273)
                ' The 108 run reads rows 120 to 139, following the offset of twelve that starts
                ' after label 10's row.
                ParameterArray_GC2111_R2(108 + 2 * pointIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(120 + 2 * pointIndex)(3)) * ParameterArray_GC2111_R2(108 + 2 * pointIndex, 5))
                ParameterArray_GC2111_R2(109 + 2 * pointIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(121 + 2 * pointIndex)(3)) * ParameterArray_GC2111_R2(109 + 2 * pointIndex, 5))
                ParameterArray_GC2111_R2(168 + 2 * pointIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182 + 2 * pointIndex)(3)) * ParameterArray_GC2111_R2(168 + 2 * pointIndex, 5))
                ' The second value of each pair in the 168 run gets the same fixed 273 offset
                ' instead of a column-5 factor, with the same lower limit on the cell.
                ParameterArray_GC2111_R2(169 + 2 * pointIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(183 + 2 * pointIndex)(3)) + 273)
                ' The 198 run reads rows 214 to 233, an offset of sixteen, because rows 204 and
                ' 213 both hold label text.
                ParameterArray_GC2111_R2(198 + 2 * pointIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214 + 2 * pointIndex)(3)) * ParameterArray_GC2111_R2(198 + 2 * pointIndex, 5))
                ParameterArray_GC2111_R2(199 + 2 * pointIndex, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215 + 2 * pointIndex)(3)) * ParameterArray_GC2111_R2(199 + 2 * pointIndex, 5))
            Next

            Dim outputIndex As Integer
            ' Nine pairs of text choices. Index 230 + 2 * outputIndex reads row 248 + 2 *
            ' outputIndex, and the odd index after it reads the next row, which covers indices 230
            ' to 247 and rows 248 to 265. Each of the two fields keeps the same second argument
            ' for all nine pairs.
            For outputIndex = 0 To 8
                ParameterArray_GC2111_R2(230 + 2 * outputIndex, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(248 + 2 * outputIndex)(3)), 122)
                ParameterArray_GC2111_R2(231 + 2 * outputIndex, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(249 + 2 * outputIndex)(3)), 167)
            Next

            ' From index 248 to 361, each parameter reads the row eighteen above its index, one
            ' line per parameter; for example, index 300 reads row 318. Scaled lines use the
            ' late-bound CInt form, so negative products are allowed here.
            ParameterArray_GC2111_R2(248, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(266)(3) * ParameterArray_GC2111_R2(248, 5))
            ParameterArray_GC2111_R2(249, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(267)(3) * ParameterArray_GC2111_R2(249, 5))
            ParameterArray_GC2111_R2(250, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(268)(3) * ParameterArray_GC2111_R2(250, 5))
            ParameterArray_GC2111_R2(251, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(269)(3) * ParameterArray_GC2111_R2(251, 5))
            ParameterArray_GC2111_R2(252, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(270)(3) * ParameterArray_GC2111_R2(252, 5))
            ParameterArray_GC2111_R2(253, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(271)(3) * ParameterArray_GC2111_R2(253, 5))
            ParameterArray_GC2111_R2(254, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(272)(3) * ParameterArray_GC2111_R2(254, 5))
            ParameterArray_GC2111_R2(255, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(273)(3) * ParameterArray_GC2111_R2(255, 5))
            ParameterArray_GC2111_R2(256, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(274)(3) * ParameterArray_GC2111_R2(256, 5))
            ParameterArray_GC2111_R2(257, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(275)(3) * ParameterArray_GC2111_R2(257, 5))
            ParameterArray_GC2111_R2(258, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(276)(3) * ParameterArray_GC2111_R2(258, 5))
            ParameterArray_GC2111_R2(259, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(277)(3) * ParameterArray_GC2111_R2(259, 5))
            ParameterArray_GC2111_R2(260, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(278)(3) * ParameterArray_GC2111_R2(260, 5))
            ParameterArray_GC2111_R2(261, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(279)(3) * ParameterArray_GC2111_R2(261, 5))
            ParameterArray_GC2111_R2(262, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(280)(3) * ParameterArray_GC2111_R2(262, 5))
            ParameterArray_GC2111_R2(263, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(281)(3) * ParameterArray_GC2111_R2(263, 5))
            ParameterArray_GC2111_R2(264, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(282)(3) * ParameterArray_GC2111_R2(264, 5))
            ParameterArray_GC2111_R2(265, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(283)(3) * ParameterArray_GC2111_R2(265, 5))
            ParameterArray_GC2111_R2(266, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(284)(3)), 168)
            ParameterArray_GC2111_R2(267, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(285)(3)), 172)
            ParameterArray_GC2111_R2(268, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(286)(3)), 194)
            ParameterArray_GC2111_R2(269, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(287)(3) * ParameterArray_GC2111_R2(269, 5))
            ParameterArray_GC2111_R2(270, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(288)(3) * ParameterArray_GC2111_R2(270, 5))
            ParameterArray_GC2111_R2(271, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(289)(3)), 151)
            ParameterArray_GC2111_R2(272, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(290)(3)), 154)
            ParameterArray_GC2111_R2(273, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(291)(3)), 151)
            ParameterArray_GC2111_R2(274, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(292)(3)), 151)
            ParameterArray_GC2111_R2(275, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(293)(3)), 168)
            ParameterArray_GC2111_R2(276, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(294)(3) * ParameterArray_GC2111_R2(276, 5))
            ParameterArray_GC2111_R2(277, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(295)(3)), 168)
            ParameterArray_GC2111_R2(278, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(296)(3) * ParameterArray_GC2111_R2(278, 5))
            ParameterArray_GC2111_R2(279, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(297)(3)), 168)
            ParameterArray_GC2111_R2(280, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(298)(3) * ParameterArray_GC2111_R2(280, 5))
            ParameterArray_GC2111_R2(281, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(299)(3)), 168)
            ParameterArray_GC2111_R2(282, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(300)(3) * ParameterArray_GC2111_R2(282, 5))
            ParameterArray_GC2111_R2(283, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(301)(3)), 168)
            ParameterArray_GC2111_R2(284, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(302)(3) * ParameterArray_GC2111_R2(284, 5))
            ParameterArray_GC2111_R2(285, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(303)(3)), 168)
            ParameterArray_GC2111_R2(286, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(304)(3) * ParameterArray_GC2111_R2(286, 5))
            ParameterArray_GC2111_R2(287, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(305)(3)), 168)
            ParameterArray_GC2111_R2(288, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(306)(3) * ParameterArray_GC2111_R2(288, 5))
            ParameterArray_GC2111_R2(289, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(307)(3)), 168)
            ParameterArray_GC2111_R2(290, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(308)(3) * ParameterArray_GC2111_R2(290, 5))
            ParameterArray_GC2111_R2(291, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(309)(3) * ParameterArray_GC2111_R2(291, 5))
            ParameterArray_GC2111_R2(292, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(310)(3)), 154)
            ParameterArray_GC2111_R2(293, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(311)(3) * ParameterArray_GC2111_R2(293, 5))
            ParameterArray_GC2111_R2(294, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(312)(3) * ParameterArray_GC2111_R2(294, 5))
            ParameterArray_GC2111_R2(295, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(313)(3)), 169)
            ParameterArray_GC2111_R2(296, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(314)(3)), 151)
            ParameterArray_GC2111_R2(297, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(315)(3) * ParameterArray_GC2111_R2(297, 5))
            ' Indices 298 to 301 are written out of order, 299 before 298 and 301 before 300. Each
            ' line reads its own row into its own index, so the order changes only which row's
            ' error is raised first.
            ParameterArray_GC2111_R2(299, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(317)(3)), 159)
            ParameterArray_GC2111_R2(298, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(316)(3) * ParameterArray_GC2111_R2(298, 5))
            ParameterArray_GC2111_R2(301, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(319)(3)), 159)
            ParameterArray_GC2111_R2(300, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(318)(3) * ParameterArray_GC2111_R2(300, 5))
            ParameterArray_GC2111_R2(302, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(320)(3) * ParameterArray_GC2111_R2(302, 5))
            ParameterArray_GC2111_R2(303, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(321)(3) * ParameterArray_GC2111_R2(303, 5))
            ParameterArray_GC2111_R2(304, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(322)(3)), 154)
            ParameterArray_GC2111_R2(305, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(323)(3) * ParameterArray_GC2111_R2(305, 5))
            ParameterArray_GC2111_R2(306, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(324)(3) * ParameterArray_GC2111_R2(306, 5))
            ParameterArray_GC2111_R2(307, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(325)(3)), 154)
            ParameterArray_GC2111_R2(308, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(326)(3) * ParameterArray_GC2111_R2(308, 5))
            ParameterArray_GC2111_R2(309, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(327)(3) * ParameterArray_GC2111_R2(309, 5))
            ParameterArray_GC2111_R2(310, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(328)(3)), 151)
            ParameterArray_GC2111_R2(311, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(329)(3)), 194)
            ParameterArray_GC2111_R2(312, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(330)(3)), 151)
            ParameterArray_GC2111_R2(313, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(331)(3)), 156)
            ParameterArray_GC2111_R2(314, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(332)(3)), 151)
            ParameterArray_GC2111_R2(315, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(333)(3) * ParameterArray_GC2111_R2(315, 5))
            ParameterArray_GC2111_R2(316, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(334)(3) * ParameterArray_GC2111_R2(316, 5))
            ParameterArray_GC2111_R2(317, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(335)(3)), 151)
            ParameterArray_GC2111_R2(318, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(336)(3) * ParameterArray_GC2111_R2(318, 5))
            ParameterArray_GC2111_R2(319, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(337)(3) * ParameterArray_GC2111_R2(319, 5))
            ParameterArray_GC2111_R2(320, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(338)(3)), 151)
            ParameterArray_GC2111_R2(321, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(339)(3) * ParameterArray_GC2111_R2(321, 5))
            ParameterArray_GC2111_R2(322, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(340)(3) * ParameterArray_GC2111_R2(322, 5))
            ParameterArray_GC2111_R2(323, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(341)(3)), 151)
            ParameterArray_GC2111_R2(324, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(342)(3) * ParameterArray_GC2111_R2(324, 5))
            ParameterArray_GC2111_R2(325, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(343)(3) * ParameterArray_GC2111_R2(325, 5))
            ' Index 326 has no column-5 factor. The cell is converted straight to Int32 by CInt,
            ' so 7.5 becomes 8 and 6.5 becomes 6, and non-numeric text throws.
            ParameterArray_GC2111_R2(326, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(344)(3))
            ParameterArray_GC2111_R2(327, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(345)(3)), 151)
            ParameterArray_GC2111_R2(328, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(346)(3) * ParameterArray_GC2111_R2(328, 5))
            ParameterArray_GC2111_R2(329, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(347)(3)), 151)
            ParameterArray_GC2111_R2(330, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(348)(3)), 151)
            ParameterArray_GC2111_R2(331, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(349)(3)), 151)
            ParameterArray_GC2111_R2(332, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(350)(3) * ParameterArray_GC2111_R2(332, 5))
            ParameterArray_GC2111_R2(333, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(351)(3) * ParameterArray_GC2111_R2(333, 5))
            ParameterArray_GC2111_R2(334, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(352)(3) * ParameterArray_GC2111_R2(334, 5))
            ParameterArray_GC2111_R2(335, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(353)(3)), 151)
            ParameterArray_GC2111_R2(336, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(354)(3) * ParameterArray_GC2111_R2(336, 5))
            ParameterArray_GC2111_R2(337, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(355)(3)), 175)
            ParameterArray_GC2111_R2(338, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(356)(3) * ParameterArray_GC2111_R2(338, 5))
            ParameterArray_GC2111_R2(339, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(357)(3)), 151)
            ParameterArray_GC2111_R2(340, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(358)(3) * ParameterArray_GC2111_R2(340, 5))
            ParameterArray_GC2111_R2(341, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(359)(3) * ParameterArray_GC2111_R2(341, 5))
            ParameterArray_GC2111_R2(342, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(360)(3) * ParameterArray_GC2111_R2(342, 5))
            ParameterArray_GC2111_R2(343, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(361)(3) * ParameterArray_GC2111_R2(343, 5))
            ParameterArray_GC2111_R2(344, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(362)(3) * ParameterArray_GC2111_R2(344, 5))
            ParameterArray_GC2111_R2(345, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(363)(3)), 159)
            ParameterArray_GC2111_R2(346, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(364)(3) * ParameterArray_GC2111_R2(346, 5))
            ParameterArray_GC2111_R2(347, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(365)(3) * ParameterArray_GC2111_R2(347, 5))
            ParameterArray_GC2111_R2(348, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(366)(3)), 159)
            ParameterArray_GC2111_R2(349, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(367)(3) * ParameterArray_GC2111_R2(349, 5))
            ParameterArray_GC2111_R2(350, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(368)(3) * ParameterArray_GC2111_R2(350, 5))
            ParameterArray_GC2111_R2(351, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(369)(3)), 159)
            ParameterArray_GC2111_R2(352, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(370)(3) * ParameterArray_GC2111_R2(352, 5))
            ParameterArray_GC2111_R2(353, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(371)(3) * ParameterArray_GC2111_R2(353, 5))
            ParameterArray_GC2111_R2(354, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(372)(3) * ParameterArray_GC2111_R2(354, 5))
            ParameterArray_GC2111_R2(355, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(373)(3)), 151)
            ParameterArray_GC2111_R2(356, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(374)(3) * ParameterArray_GC2111_R2(356, 5))
            ParameterArray_GC2111_R2(357, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(375)(3)), 155)
            ParameterArray_GC2111_R2(358, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(376)(3) * ParameterArray_GC2111_R2(358, 5))
            ParameterArray_GC2111_R2(359, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(377)(3) * ParameterArray_GC2111_R2(359, 5))
            ParameterArray_GC2111_R2(360, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(378)(3) * ParameterArray_GC2111_R2(360, 5))
            ' Index 361 from row 379 is the last table value read, so the table needs at least 380
            ' rows.
            ParameterArray_GC2111_R2(361, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(379)(3) * ParameterArray_GC2111_R2(361, 5))

            Dim Parameter As Integer
            ' The working copy in column 1 is refreshed only after every conversion above has
            ' succeeded. On failure, column 0 may already hold some new values while column 1
            ' keeps the previous ones. This loop copies indices 0 to 361.
            For Parameter = 0 To 361
                ParameterArray_GC2111_R2(Parameter, 1) = ParameterArray_GC2111_R2(Parameter, 0)
            Next

            Dim StringNo As Integer
            ' All 18 labels are reset to a 20-space blank before any name is placed. If one name
            ' fails, that label and every label built after it in code order remain blank, because
            ' the exception skips the remaining steps.
            For StringNo = 0 To 17
                myDefinitions.Aux_Inputs_Strings(StringNo) = "                    "
            Next

            ' Each name is centred in the 20-character blank. Half its length is rounded by CInt
            ' with ties to even and subtracted from 10. Then as many spaces as the name is long
            ' are removed at that position and the name is inserted there, which keeps the label
            ' at 20 characters.
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(19)(3).ToString()
            ' For a 4-character name, Position is 8 and the name fills positions 8 to 11. For a
            ' 7-character name, CInt(3.5) is 4, Position is 6, and the name fills 6 to 12. A
            ' DBNull cell gives an empty name, Position 10, and the label stays blank.
            Position = CInt(Aux_Name.Length / 2)
            ' Names of up to 20 characters fit. At 21 characters, CInt(10.5) is 10 and Position is
            ' 0, so Remove asks for 21 characters from a 20-character string. That throws
            ' ArgumentOutOfRangeException, and the method returns False after column 1 has already
            ' been refreshed.
            Position = 10 - Position
            ' Remove and Insert return new strings rather than changing the stored one, so each
            ' result is written back to the array before the next step.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString().Insert(Position, Aux_Name)
            ' Labels 0 to 8 take their names from the rows skipped by the block loop, six rows
            ' apart: 19, 25, 31 and so on up to 67.
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(25)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(31)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(37)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(43)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(49)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(55)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(61)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(67)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString().Insert(Position, Aux_Name)
            ' Label 9 comes from row 74, the row skipped between indices 63 and 64. Labels 10 to
            ' 13 likewise come from rows 106, 142, 172 and 204, each skipped in a hand-written
            ' group.
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(74)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(106)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(142)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(172)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(204)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).ToString().Insert(Position, Aux_Name)
            ' Labels 14 and 15 use rows 236 and 243, but label 16 goes back to row 213, so label
            ' numbers do not follow row order.
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(236)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(243)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).ToString().Insert(Position, Aux_Name)
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(213)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).ToString().Insert(Position, Aux_Name)
            ' The last label comes from row 1, the only row before row 2 that this method reads.
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(1)(3).ToString()
            Position = CInt(Aux_Name.Length / 2)
            Position = 10 - Position
            myDefinitions.Aux_Inputs_Strings(17) = myDefinitions.Aux_Inputs_Strings(17).ToString().Remove(Position, Aux_Name.Length)
            myDefinitions.Aux_Inputs_Strings(17) = myDefinitions.Aux_Inputs_Strings(17).ToString().Insert(Position, Aux_Name)

        Catch Problem As Exception

            ' Any exception ends the method here, whether from a conversion, a missing row or a
            ' name that does not fit. The caller learns only that the call failed. Values already
            ' written to column 0, column 1 and the labels stay as they were left.
            Return False

        End Try

        ' Reached only when every row converted and all 18 labels were built.
        Return True

    End Function

End Module
