Imports SmartConfig.clsMEDAC_COLLECTION_1
Imports SmartConfig.clsMEDAC_COLLECTION_2
Imports SmartConfig.clsMEDAC_COLLECTION_EXT_ANALOGUE_120express
Partial Module M_GC700__R1
    ''' <summary>
    ''' Fills column 0 of Parameter_array_GC700_R1 from column 3 of the first table in
    ''' frmMain.DataSet_string, one cell per parameter. It then copies column 0 into column 1 and
    ''' builds ten centred labels in Aux_Inputs_Strings. Option fields go through
    ''' GetIntegerFromString, each with its own second argument. Numeric fields are multiplied by
    ''' the scale held in column 5 of the same index. Column 5 must be set before the call, because
    ''' this function only reads it. The table needs at least 341 rows and four columns, or the
    ''' first missing cell ends the load.
    ''' </summary>
    Public Function ReadFromFile_GC700_R1() As Boolean
        ' Any exception ends the load with False: a missing row, an unparseable number, a value
        ' out of range, or a label that does not fit. Values are written in place, so a failure
        ' part-way leaves column 0 with the values written before the failing step.
        Try
            ' The row is always the index plus one plus the number of label rows that lie before
            ' it. Nine label rows fall inside the parameter range, so indices 0 to 26 come from
            ' row index + 1, and from index 160 on the row is index + 10. Row 0 is not a
            ' parameter; it is read only as the last auxiliary label.
            Parameter_array_GC700_R1(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            ' Indices 1 to 4 follow the first-stretch rule, row = index + 1, because the first
            ' label row, 29, lies further down. Index 4 therefore reads row 5.
            Parameter_array_GC700_R1(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            Parameter_array_GC700_R1(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC700_R1(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC700_R1(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            ' Index 5 passes 149 where its neighbours pass 151. The second argument is set field
            ' by field, so a line copied to add a field needs its argument checked as well as its
            ' row and index.
            Parameter_array_GC700_R1(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)
            ' A scaled field reads the cell as a Double, multiplies it by this index's column 5
            ' scale and rounds with Convert.ToUInt16, which rounds halves to even. With a scale of
            ' 10, "0.25" gives 2.5 and stores 2, while "0.75" gives 7.5 and stores 8. A product
            ' that rounds below 0 or above 65535 throws OverflowException. The text is parsed with
            ' the current culture's decimal separator. A scale of 0 stores 0 for any cell that
            ' parses.
            Parameter_array_GC700_R1(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC700_R1(6, 5))
            Parameter_array_GC700_R1(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            Parameter_array_GC700_R1(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            ' Index 9 uses the same scaled read, so an empty or non-numeric cell here fails the
            ' whole load rather than falling back to a default.
            Parameter_array_GC700_R1(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_GC700_R1(9, 5))
            Parameter_array_GC700_R1(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_GC700_R1(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            Parameter_array_GC700_R1(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            ' The value stored here is compared with 1 just below. Whatever GetIntegerFromString
            ' returns for this cell under argument 200 therefore decides whether row 15 must hold
            ' option text or a number.
            Parameter_array_GC700_R1(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200)
            ' Row 15 holds either an option or a number, decided by the code just read into index
            ' 13. Code 1 means option text; anything else means a scaled number. Index 13 must
            ' therefore be read before index 14.
            If Parameter_array_GC700_R1(13, 0) = 1 Then
                ' In the option branch the cell at row 15 is not scaled, and index 14's column 5
                ' value is not consulted at all.
                Parameter_array_GC700_R1(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199)
            Else
                ' In the numeric branch the same cell must parse as a number. Option text in row
                ' 15 throws here and ends the load, so the file's index 13 and row 15 have to
                ' agree.
                Parameter_array_GC700_R1(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC700_R1(14, 5))
            End If
            ' Indices 15 and 16 are always numeric, whatever code index 13 holds, and each uses
            ' its own column 5 scale.
            Parameter_array_GC700_R1(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC700_R1(15, 5))
            Parameter_array_GC700_R1(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC700_R1(16, 5))
            Parameter_array_GC700_R1(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            Parameter_array_GC700_R1(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)
            ' Index 19 plays the role that index 13 played for the first pair: its stored value
            ' gates how row 21 is read.
            Parameter_array_GC700_R1(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200)
            ' The second pair follows the same rule: the code in index 19 decides how row 21 is
            ' read into index 20.
            If Parameter_array_GC700_R1(19, 0) = 1 Then
                ' Option read for index 20. It runs only when index 19 equals 1, and it uses
                ' argument 199, the same as index 14.
                Parameter_array_GC700_R1(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199)
            Else
                ' Numeric read for index 20, taken when index 19 holds anything other than 1,
                ' including 0.
                Parameter_array_GC700_R1(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC700_R1(20, 5))
            End If
            ' Indices 21 and 22 mirror indices 15 and 16 for the second pair: they are always
            ' numeric and come from rows 22 and 23.
            Parameter_array_GC700_R1(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC700_R1(21, 5))
            Parameter_array_GC700_R1(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC700_R1(22, 5))
            Parameter_array_GC700_R1(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151)
            Parameter_array_GC700_R1(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            ' Index 25 reads row 26 and index 26 reads row 27. Index 26 is the last parameter of
            ' the first stretch, and the next row, 28, starts the auxiliary blocks.
            Parameter_array_GC700_R1(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_GC700_R1(25, 5))
            Parameter_array_GC700_R1(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_GC700_R1(26, 5))

            ' These are five auxiliary input blocks of six rows each, written to five consecutive
            ' parameters. For IntI = 2 the rows are 40 and 42 to 45, and the parameters are 37 to
            ' 41. The second row of each block (29, 35, 41, 47, 53) is skipped here because it
            ' holds the block's label, which is centred into Aux_Inputs_Strings further down.
            For IntI As Integer = 0 To 4
                ' The row step is 6 but the index step is 5, because each block spends one row on
                ' its label. For IntI = 0 this line reads row 28 into index 27. For IntI = 4 it
                ' reads row 52 into index 47, and that block ends at row 57, index 51.
                Parameter_array_GC700_R1(27 + 5 * IntI, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * IntI).Item(3), 33)
                Parameter_array_GC700_R1(28 + 5 * IntI, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + 6 * IntI).Item(3), 166)
                Parameter_array_GC700_R1(29 + 5 * IntI, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 6 * IntI).Item(3), 157)
                Parameter_array_GC700_R1(30 + 5 * IntI, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * IntI).Item(3), 55)
                Parameter_array_GC700_R1(31 + 5 * IntI, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + 6 * IntI).Item(3) * Parameter_array_GC700_R1(31 + 5 * IntI, 5)))
            Next

            ' Four more auxiliary blocks use seven rows each: an extra leading option field, then
            ' the same five fields as the loop, with the label on the third row. That label row is
            ' 128 here, then 60, 92 and 160 below. The blocks are not read in index order; this
            ' only matters for index 149, which must be set before the curve choice.
            Parameter_array_GC700_R1(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 56)
            ' This block jumps from row 127 to row 129 while the index only steps from 119 to 120,
            ' because the label row sits between the two.
            Parameter_array_GC700_R1(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 33)
            Parameter_array_GC700_R1(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 166)
            Parameter_array_GC700_R1(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)
            Parameter_array_GC700_R1(122, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 55)
            ' Last field of the block at rows 126 to 132. It is scaled with CInt, like the
            ' matching field of the loop blocks.
            Parameter_array_GC700_R1(123, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC700_R1(123, 5)))
            ' Second seven-row block: rows 58 and 59, then rows 61 to 64, go into indices 52 to
            ' 57. Five labels lie before row 58, so by the row rule index 52 reads row 52 + 1 + 5
            ' = 58.
            Parameter_array_GC700_R1(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 57)
            Parameter_array_GC700_R1(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 33)
            Parameter_array_GC700_R1(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)
            Parameter_array_GC700_R1(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            Parameter_array_GC700_R1(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)
            Parameter_array_GC700_R1(57, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_GC700_R1(57, 5)))
            ' Third block: rows 90 and 91, then rows 93 to 96, go into indices 83 to 88. Six
            ' labels (29, 35, 41, 47, 53 and 60) lie before row 90, so the row is 83 + 1 + 6 = 90.
            Parameter_array_GC700_R1(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 58)
            Parameter_array_GC700_R1(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 33)
            Parameter_array_GC700_R1(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)
            Parameter_array_GC700_R1(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)
            Parameter_array_GC700_R1(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)
            Parameter_array_GC700_R1(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC700_R1(88, 5)))
            ' The first field of this block, index 149, also decides how the curve points at 160
            ' to 179 are filled. It must stay above that choice.
            Parameter_array_GC700_R1(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 78)
            ' Rows 159 and 161 to 164 complete this block into indices 150 to 154. Eight labels
            ' lie before row 158, so index 149 reads row 149 + 1 + 8 = 158.
            Parameter_array_GC700_R1(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 33)
            Parameter_array_GC700_R1(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 166)
            Parameter_array_GC700_R1(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 157)
            Parameter_array_GC700_R1(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 55)
            Parameter_array_GC700_R1(154, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164).Item(3) * Parameter_array_GC700_R1(154, 5)))
            ' Indices 58 to 62 follow the block at indices 52 to 57. Label row 60 now counts as
            ' well, so index 58 reads row 58 + 1 + 6 = 65.
            Parameter_array_GC700_R1(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)
            ' Index 59 is a CInt scaled read, so a negative entry here is not rejected the way the
            ' ToUInt16 reads reject one.
            Parameter_array_GC700_R1(59, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_GC700_R1(59, 5)))
            Parameter_array_GC700_R1(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)
            Parameter_array_GC700_R1(61, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_GC700_R1(61, 5)))
            Parameter_array_GC700_R1(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 157)
            ' Indices 89 to 97 come right after the block at indices 83 to 88. With label 92
            ' counted, seven labels come first, and index 89 reads row 89 + 1 + 7 = 97.
            Parameter_array_GC700_R1(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            Parameter_array_GC700_R1(90, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_GC700_R1(90, 5)))
            Parameter_array_GC700_R1(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)
            Parameter_array_GC700_R1(92, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_GC700_R1(92, 5)))
            ' Indices 92 and 93 are two scaled fields in a row, and each still uses its own column
            ' 5 entry.
            Parameter_array_GC700_R1(93, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101).Item(3) * Parameter_array_GC700_R1(93, 5)))
            Parameter_array_GC700_R1(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102).Item(3), 151)
            Parameter_array_GC700_R1(95, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(103).Item(3) * Parameter_array_GC700_R1(95, 5)))
            Parameter_array_GC700_R1(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 157)
            ' Index 97 is the last single field before the table that fills indices 98 to 117 from
            ' rows 106 to 125.
            Parameter_array_GC700_R1(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 204)
            ' Indices 124 to 128 follow the block at indices 118 to 123. Label row 128 now lies
            ' behind them, so index 124 reads row 124 + 1 + 8 = 133.
            Parameter_array_GC700_R1(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            Parameter_array_GC700_R1(125, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC700_R1(125, 5)))
            Parameter_array_GC700_R1(126, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135).Item(3), 151)
            Parameter_array_GC700_R1(127, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(136).Item(3) * Parameter_array_GC700_R1(127, 5)))
            Parameter_array_GC700_R1(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137).Item(3), 157)
            ' Indices 155 to 159 follow the block at indices 149 to 154 and label row 160. From
            ' here to the end of the table, the row is always the index plus 10.
            Parameter_array_GC700_R1(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 151)
            Parameter_array_GC700_R1(156, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_GC700_R1(156, 5)))
            Parameter_array_GC700_R1(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)
            Parameter_array_GC700_R1(158, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168).Item(3) * Parameter_array_GC700_R1(158, 5)))
            ' Index 159, from row 169, is the last field before the curve points at indices 160 to
            ' 179, which take rows 170 to 189.
            Parameter_array_GC700_R1(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 157)


            ' Six pairs of option fields go to indices 180 to 191 from rows 190 to 201. Even
            ' indices use 113 and odd indices use 167.
            For IntI As Integer = 0 To 5
                ' For IntI = 5 the two lines read rows 200 and 201 into indices 190 and 191,
                ' keeping row = index + 10.
                Parameter_array_GC700_R1(180 + IntI * 2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190 + (2 * (IntI))).Item(3), 113)
                ' The odd partner of each pair is always read from the row right after its even
                ' partner.
                Parameter_array_GC700_R1(181 + IntI * 2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191 + (2 * (IntI))).Item(3), 167)

            Next

            ' Three tables of ten pairs are read side by side. Indices 129 to 148 come from rows
            ' 138 to 157, 63 to 82 from rows 70 to 89, and 98 to 117 from rows 106 to 125. Every
            ' value uses the column 5 scale of its own index, so the two values of a pair can be
            ' scaled differently. For IntI = 3 the first line writes 135 and 136 from rows 144 and
            ' 145.
            For IntI As Integer = 0 To 9
                ' These reads use Convert.ToUInt16. Each table value must therefore round to
                ' between 0 and 65535 after scaling, and a negative entry with a positive scale
                ' ends the load.
                Parameter_array_GC700_R1(129 + 2 * IntI, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + (2 * (IntI))).Item(3)) * Parameter_array_GC700_R1(129 + 2 * (IntI), 5))
                Parameter_array_GC700_R1(130 + 2 * IntI, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + (2 * (IntI))).Item(3)) * Parameter_array_GC700_R1(130 + 2 * (IntI), 5))
                ' The pair table at indices 63 to 82 sits between label row 60 and the block that
                ' starts at row 90, with row = index + 7 throughout. Index 63 reads row 70, and
                ' index 82 reads row 89.
                Parameter_array_GC700_R1(63 + 2 * IntI, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + (2 * (IntI))).Item(3)) * Parameter_array_GC700_R1(63 + 2 * (IntI), 5))
                Parameter_array_GC700_R1(64 + 2 * IntI, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + (2 * (IntI))).Item(3)) * Parameter_array_GC700_R1(64 + 2 * (IntI), 5))
                ' The table at indices 98 to 117 keeps row = index + 8. It ends at row 125, just
                ' before the block at row 126.
                Parameter_array_GC700_R1(98 + 2 * IntI, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + (2 * (IntI))).Item(3)) * Parameter_array_GC700_R1(98 + 2 * (IntI), 5))
                Parameter_array_GC700_R1(99 + 2 * IntI, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + (2 * (IntI))).Item(3)) * Parameter_array_GC700_R1(99 + 2 * (IntI), 5))
            Next


            ' How the ten curve points at 160 to 179 (rows 170 to 189) are read depends on the
            ' code at index 149. Codes 2 and 4 take the first value of each pair unscaled, only
            ' rounded, and scale the second. Code 3 multiplies the first value by a fixed 10
            ' instead of a column 5 scale, so "4.5" stores 45.
            If Parameter_array_GC700_R1(149, 0) = 2 Or Parameter_array_GC700_R1(149, 0) = 4 Then
                ' Codes 2 and 4 share this branch through Or. VB's Or evaluates both comparisons,
                ' which does no harm here because each one only reads the array.
                For IntI As Integer = 0 To 9
                    ' Without a scale, Convert.ToUInt16 still rounds halves to even, so "12.5"
                    ' stores 12 and "13.5" stores 14. Any value that rounds outside 0 to 65535
                    ' throws.
                    Parameter_array_GC700_R1(160 + 2 * IntI, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + (2 * (IntI))).Item(3)))
                    ' The second value of each point is scaled by its own column 5 entry, in every
                    ' branch that reads the file.
                    Parameter_array_GC700_R1(161 + 2 * (IntI), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + (2 * (IntI))).Item(3)) * Parameter_array_GC700_R1(161 + 2 * (IntI), 5))
                Next
            ElseIf (Parameter_array_GC700_R1(149, 0) = 3) Then
                For IntI As Integer = 0 To 9
                    ' The fixed factor of 10 narrows the range. 6553.5 becomes 65535 and still
                    ' fits, while 6553.6 becomes 65536 and throws OverflowException.
                    Parameter_array_GC700_R1(160 + 2 * IntI, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + (2 * (IntI))).Item(3)) * 10)
                    ' Same scaled read of the second value as in the branch for codes 2 and 4.
                    Parameter_array_GC700_R1(161 + 2 * (IntI), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + (2 * (IntI))).Item(3)) * Parameter_array_GC700_R1(161 + 2 * (IntI), 5))
                Next


            Else
                ' Any other code at index 149 ignores rows 170 to 189 entirely and sets all ten
                ' points to 40 and 100, so no file value reaches this curve.
                For IntI As Integer = 0 To 9

                    ' These constants replace whatever an earlier load left in column 0. Rows 170
                    ' to 189 are never read in this branch, so text there that would not parse
                    ' cannot fail the load.
                    Parameter_array_GC700_R1(160 + 2 * IntI, 0) = 40
                    ' Each odd index of the curve is set to 100 here, whatever its column 5 scale
                    ' holds.
                    Parameter_array_GC700_R1(161 + 2 * (IntI), 0) = 100

                Next

            End If

            ' From index 192 to index 209, every field is a CInt scaled read with row = index +
            ' 10. For index 192 that is row 202.
            Parameter_array_GC700_R1(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC700_R1(192, 5)))
            Parameter_array_GC700_R1(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC700_R1(193, 5)))
            Parameter_array_GC700_R1(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC700_R1(194, 5)))
            Parameter_array_GC700_R1(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC700_R1(195, 5)))
            Parameter_array_GC700_R1(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC700_R1(196, 5)))
            ' Index 197 reads row 207. Adding 10 finds the cell for any index from 155 on.
            Parameter_array_GC700_R1(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC700_R1(197, 5)))
            Parameter_array_GC700_R1(198, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC700_R1(198, 5)))
            Parameter_array_GC700_R1(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC700_R1(199, 5)))
            Parameter_array_GC700_R1(200, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC700_R1(200, 5)))
            Parameter_array_GC700_R1(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC700_R1(201, 5)))
            Parameter_array_GC700_R1(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC700_R1(202, 5)))
            Parameter_array_GC700_R1(203, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC700_R1(203, 5)))
            Parameter_array_GC700_R1(204, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC700_R1(204, 5)))
            Parameter_array_GC700_R1(205, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_GC700_R1(205, 5)))
            Parameter_array_GC700_R1(206, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC700_R1(206, 5)))
            Parameter_array_GC700_R1(207, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC700_R1(207, 5)))
            Parameter_array_GC700_R1(208, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC700_R1(208, 5)))

            ' Index 209, from row 219, closes the run of scaled reads, and option reads resume at
            ' index 210.
            Parameter_array_GC700_R1(209, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC700_R1(209, 5)))
            ' Indices 210 to 212 are option fields, each passing its own second argument to
            ' GetIntegerFromString.
            Parameter_array_GC700_R1(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168)
            Parameter_array_GC700_R1(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 172)
            Parameter_array_GC700_R1(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 194)
            Parameter_array_GC700_R1(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC700_R1(213, 5)))
            Parameter_array_GC700_R1(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC700_R1(214, 5)))
            Parameter_array_GC700_R1(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 151)
            Parameter_array_GC700_R1(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 157)
            Parameter_array_GC700_R1(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)
            ' From index 218 to index 233 the fields alternate. Each even index is an option read
            ' with argument 168, and the odd index after it is a scaled read, eight pairs in all.
            Parameter_array_GC700_R1(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168)
            Parameter_array_GC700_R1(219, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC700_R1(219, 5)))
            Parameter_array_GC700_R1(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_GC700_R1(221, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC700_R1(221, 5)))
            Parameter_array_GC700_R1(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 168)
            Parameter_array_GC700_R1(223, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC700_R1(223, 5)))
            Parameter_array_GC700_R1(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 168)
            Parameter_array_GC700_R1(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC700_R1(225, 5)))
            Parameter_array_GC700_R1(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 168)
            Parameter_array_GC700_R1(227, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC700_R1(227, 5)))
            Parameter_array_GC700_R1(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 168)
            Parameter_array_GC700_R1(229, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC700_R1(229, 5)))
            Parameter_array_GC700_R1(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 168)
            Parameter_array_GC700_R1(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC700_R1(231, 5)))
            Parameter_array_GC700_R1(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 168)
            Parameter_array_GC700_R1(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC700_R1(233, 5)))
            ' Index 234 breaks the alternation. Indices 234 and 236 to 238 are scaled reads, with
            ' option reads at 235 and 239.
            Parameter_array_GC700_R1(234, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC700_R1(234, 5)))
            Parameter_array_GC700_R1(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 157)
            Parameter_array_GC700_R1(236, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC700_R1(236, 5)))
            Parameter_array_GC700_R1(237, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC700_R1(237, 5)))
            Parameter_array_GC700_R1(238, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC700_R1(238, 5)))
            Parameter_array_GC700_R1(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 169)
            Parameter_array_GC700_R1(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC700_R1(240, 5)))
            Parameter_array_GC700_R1(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 157)
            Parameter_array_GC700_R1(242, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC700_R1(242, 5)))
            Parameter_array_GC700_R1(243, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC700_R1(243, 5)))
            Parameter_array_GC700_R1(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 157)
            Parameter_array_GC700_R1(245, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_GC700_R1(245, 5)))
            Parameter_array_GC700_R1(246, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_GC700_R1(246, 5)))
            Parameter_array_GC700_R1(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 151)
            Parameter_array_GC700_R1(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_GC700_R1(248, 5)))
            Parameter_array_GC700_R1(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            ' Index 250 uses argument 194, the same as index 212.
            Parameter_array_GC700_R1(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 194)

            Parameter_array_GC700_R1(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 151)
            Parameter_array_GC700_R1(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 156)
            Parameter_array_GC700_R1(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_GC700_R1(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 151)

            ' Indices 255 to 265 mix scaled reads with option reads at 257, 260 and 263. Each of
            ' those option fields is followed by two scaled fields.
            Parameter_array_GC700_R1(255, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC700_R1(255, 5)))
            Parameter_array_GC700_R1(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC700_R1(256, 5)))
            Parameter_array_GC700_R1(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_GC700_R1(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC700_R1(258, 5)))
            Parameter_array_GC700_R1(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC700_R1(259, 5)))
            Parameter_array_GC700_R1(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 151)
            Parameter_array_GC700_R1(261, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC700_R1(261, 5)))
            Parameter_array_GC700_R1(262, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC700_R1(262, 5)))
            Parameter_array_GC700_R1(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 151)
            Parameter_array_GC700_R1(264, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_GC700_R1(264, 5)))
            Parameter_array_GC700_R1(265, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC700_R1(265, 5)))
            ' This value and index 306 are stored without a column 5 scale, only rounded.
            Parameter_array_GC700_R1(266, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3)))


            ' Index 267 reads row 277, since the row = index + 10 rule holds for every field after
            ' the curve points.
            Parameter_array_GC700_R1(267, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277).Item(3), 151)
            Parameter_array_GC700_R1(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC700_R1(268, 5)))
            Parameter_array_GC700_R1(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279).Item(3), 151)
            Parameter_array_GC700_R1(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 151)

            Parameter_array_GC700_R1(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(281).Item(3), 151)
            Parameter_array_GC700_R1(272, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC700_R1(272, 5)))
            Parameter_array_GC700_R1(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC700_R1(273, 5)))
            Parameter_array_GC700_R1(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC700_R1(274, 5)))
            Parameter_array_GC700_R1(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 151)
            Parameter_array_GC700_R1(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC700_R1(276, 5)))
            Parameter_array_GC700_R1(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287).Item(3), 175)
            Parameter_array_GC700_R1(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC700_R1(278, 5)))
            Parameter_array_GC700_R1(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_GC700_R1(279, 5)))
            Parameter_array_GC700_R1(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290).Item(3), 151)
            Parameter_array_GC700_R1(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC700_R1(281, 5)))
            Parameter_array_GC700_R1(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC700_R1(282, 5)))
            Parameter_array_GC700_R1(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC700_R1(283, 5)))
            Parameter_array_GC700_R1(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC700_R1(284, 5)))
            Parameter_array_GC700_R1(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC700_R1(285, 5)))
            Parameter_array_GC700_R1(286, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 157)
            Parameter_array_GC700_R1(287, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC700_R1(287, 5)))
            Parameter_array_GC700_R1(288, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC700_R1(288, 5)))
            Parameter_array_GC700_R1(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)
            Parameter_array_GC700_R1(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC700_R1(290, 5)))
            Parameter_array_GC700_R1(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC700_R1(291, 5)))
            Parameter_array_GC700_R1(292, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 157)
            Parameter_array_GC700_R1(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC700_R1(293, 5)))
            Parameter_array_GC700_R1(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC700_R1(294, 5)))
            Parameter_array_GC700_R1(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC700_R1(295, 5)))
            Parameter_array_GC700_R1(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 151)
            Parameter_array_GC700_R1(297, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC700_R1(297, 5)))
            Parameter_array_GC700_R1(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), 165)
            Parameter_array_GC700_R1(299, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC700_R1(299, 5)))
            Parameter_array_GC700_R1(300, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC700_R1(300, 5)))
            Parameter_array_GC700_R1(301, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC700_R1(301, 5)))
            Parameter_array_GC700_R1(302, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(312).Item(3) * Parameter_array_GC700_R1(302, 5)))
            Parameter_array_GC700_R1(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313).Item(3), 201)
            Parameter_array_GC700_R1(304, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC700_R1(304, 5)))
            Parameter_array_GC700_R1(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315).Item(3), 171)
            ' CInt rounds this unscaled value to the nearest integer, halves to even, so "7.5"
            ' stores 8 and "6.5" stores 6. A value outside the Int32 range throws.
            Parameter_array_GC700_R1(306, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3)))
            Parameter_array_GC700_R1(307, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC700_R1(307, 5)))
            Parameter_array_GC700_R1(308, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC700_R1(308, 5)))
            Parameter_array_GC700_R1(309, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC700_R1(309, 5)))
            Parameter_array_GC700_R1(310, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC700_R1(310, 5)))

            ' Index 312 is read before 311; neither depends on the other, so swapping them has no
            ' effect.
            Parameter_array_GC700_R1(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322).Item(3), 202)
            Parameter_array_GC700_R1(311, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_GC700_R1(311, 5)))

            Parameter_array_GC700_R1(313, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_GC700_R1(313, 5)))
            Parameter_array_GC700_R1(314, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_GC700_R1(314, 5)))
            Parameter_array_GC700_R1(315, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_GC700_R1(315, 5)))
            Parameter_array_GC700_R1(316, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_GC700_R1(316, 5)))
            Parameter_array_GC700_R1(317, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(327).Item(3) * Parameter_array_GC700_R1(317, 5)))
            Parameter_array_GC700_R1(318, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(328).Item(3) * Parameter_array_GC700_R1(318, 5)))
            Parameter_array_GC700_R1(319, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_GC700_R1(319, 5)))

            Parameter_array_GC700_R1(320, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_GC700_R1(320, 5)))
            Parameter_array_GC700_R1(321, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_GC700_R1(321, 5)))
            Parameter_array_GC700_R1(322, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_GC700_R1(322, 5)))
            Parameter_array_GC700_R1(323, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_GC700_R1(323, 5)))
            Parameter_array_GC700_R1(324, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_GC700_R1(324, 5)))
            Parameter_array_GC700_R1(325, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_GC700_R1(325, 5)))
            Parameter_array_GC700_R1(326, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336).Item(3) * Parameter_array_GC700_R1(326, 5)))
            Parameter_array_GC700_R1(327, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_GC700_R1(327, 5)))
            Parameter_array_GC700_R1(328, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_GC700_R1(328, 5)))
            Parameter_array_GC700_R1(329, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_GC700_R1(329, 5)))
            ' Row 340 is the last row read. A table with exactly 340 rows fails here, after every
            ' earlier index in column 0 has already been overwritten.
            Parameter_array_GC700_R1(330, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_GC700_R1(330, 5)))

            ' Every index from 0 to 330 has been written above, so column 1 receives a full copy
            ' of this load. This copy runs only if every read succeeded; a failure above leaves
            ' column 1 as it was.
            For IntI As Integer = 0 To 330
                ' After this loop both columns agree for indices 0 to 330. The other columns,
                ' including the column 5 scales, are left untouched.
                Parameter_array_GC700_R1(IntI, 1) = Parameter_array_GC700_R1(IntI, 0)
            Next IntI

            '---------------------------------------------------------------------------------------------------

            For IntI As Integer = 0 To 9
                ' Each label line starts as 20 spaces, so no label from an earlier load can
                ' remain, and every line keeps exactly 20 characters once a label overwrites part
                ' of it.
                Aux_Inputs_Strings(IntI) = "                    "
            Next IntI

            ' Labels come from the rows skipped by the parameter reads: 29, 35, 41, 47 and 53 for
            ' the loop blocks, then 128, 60, 92 and 160, and finally row 0. The slot order does
            ' not follow the row order.
            Dim str320 As String
            ' str320 and Str320 below are the same variable, because VB names are not
            ' case-sensitive. Position320 ends up holding the column where the label starts.
            Dim Position320 As Integer
            ' ToString turns a DBNull cell into an empty string. That leaves the line as spaces
            ' rather than failing, as long as the centre position lies within the line.
            str320 = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString
            ' Length / 2 is a Double, and assigning it to an Integer rounds halves to even. A
            ' 7-character label gives 3.5, stored as 4; a 5-character label gives 2.5, stored as
            ' 2. Odd-length labels can therefore sit a character off centre.
            Position320 = Str320.Length / 2
            ' The label starts half its length before NumberOfAuxiliaryStings1X.
            Position320 = NumberOfAuxiliaryStings1X - Position320

            ' Remove followed by Insert of the same length swaps the label in for spaces without
            ' changing the line length. The label must fit: a start below 0, or a label running
            ' past the 20th character, throws ArgumentOutOfRangeException. The load then returns
            ' False even though columns 0 and 1 already hold the new parameters.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Position320, Str320.Length)
            ' Insert puts the label exactly where Remove took out the same number of spaces, so
            ' the line is back to 20 characters. For a 6-character label the start is the centre
            ' minus 3, and the label fills the centre minus 3 through the centre plus 2.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Position320, Str320)

            ' Slot 1 takes row 35, the label of the loop block for IntI = 1, whose fields are
            ' indices 32 to 36.
            str320 = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString
            ' Each slot recomputes Position320 from its own label's length, so nothing carries
            ' over from the slot before.
            Position320 = Str320.Length / 2
            ' With a 12-character label the start is the centre minus 6, which must not fall below
            ' 0.
            Position320 = NumberOfAuxiliaryStings1X - Position320

            ' Every slot starts from its own 20-space line, so the slots never interfere. A label
            ' that does not fit stops the load before any later slot is filled, and those later
            ' slots stay as spaces.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Position320, Str320.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Position320, Str320)

            ' Slot 2 takes row 41, the label of the loop block for IntI = 2.
            str320 = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString
            Position320 = Str320.Length / 2
            Position320 = NumberOfAuxiliaryStings1X - Position320

            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Position320, Str320.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Position320, Str320)

            ' Slot 3 takes row 47, the label of the block at indices 42 to 46.
            str320 = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString
            Position320 = Str320.Length / 2
            Position320 = NumberOfAuxiliaryStings1X - Position320

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Position320, Str320.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Position320, Str320)

            ' Slot 4 takes row 53, the label of the last loop block, at indices 47 to 51.
            str320 = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString
            Position320 = Str320.Length / 2
            Position320 = NumberOfAuxiliaryStings1X - Position320

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Position320, Str320.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Position320, Str320)

            ' Slot 5 takes row 128, the label of the block at indices 118 to 123, even though that
            ' block's rows come after those of slots 6 and 7.
            str320 = frmMain.DataSet_string.Tables(0).Rows(128).Item(3).ToString
            Position320 = Str320.Length / 2
            Position320 = NumberOfAuxiliaryStings1X - Position320

            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Position320, Str320.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Position320, Str320)

            ' Slot 6 takes row 60, the label of the block at indices 52 to 57.
            str320 = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            Position320 = Str320.Length / 2
            Position320 = NumberOfAuxiliaryStings1X - Position320

            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Position320, Str320.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Position320, Str320)

            ' Slot 7 takes row 92, the label of the block at indices 83 to 88.
            str320 = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString
            Position320 = Str320.Length / 2
            Position320 = NumberOfAuxiliaryStings1X - Position320

            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Position320, Str320.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Position320, Str320)

            ' Slot 8 takes row 160, the label of the block whose first field, index 149, chose how
            ' the curve points were read.
            str320 = frmMain.DataSet_string.Tables(0).Rows(160).Item(3).ToString
            Position320 = Str320.Length / 2
            Position320 = NumberOfAuxiliaryStings1X - Position320

            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Position320, Str320.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Position320, Str320)

            ' Slot 9 takes row 0, the one row not read into any parameter.
            str320 = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            ' Row 0 is read only as text and is never parsed as a number, so any text passes as
            ' long as it fits in the line.
            Position320 = Str320.Length / 2
            Position320 = NumberOfAuxiliaryStings1X - Position320

            ' Slot 9 is the last step that can throw. Once it completes, the Try block ends and
            ' the function reaches Return True.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Position320, Str320.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Position320, Str320)


        Catch ex As Exception
            ' The exception is discarded, so callers see only False and cannot tell which row or
            ' step failed.
            Return False
        End Try
        ' True is returned only when all parameters and all ten labels were processed without an
        ' exception.
        Return True
    End Function

End Module
