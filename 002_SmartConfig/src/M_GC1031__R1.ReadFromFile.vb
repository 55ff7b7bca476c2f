Imports System.Management
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Module M_GC1031__R1


#Region "Read from File1"
    ''' <summary>
    ''' Loads parameters 0 to 329 of Parameter_array_GC1031_R1 from column 3 of rows 0 to 339 of the
    ''' first table in frmMain.DataSet_string. It then builds the ten auxiliary input labels. Each
    ''' result goes into column 0. Column 5 must already hold each parameter's scale factor before
    ''' this runs, and column 1 receives a copy at the end. Returns True only when every step
    ''' completes.
    ''' </summary>
    Public Function ReadFromFile_GC1031_R1() As Boolean

        ' Any exception ends the load with False. This covers a table with fewer than 340 rows, an
        ' empty or non-numeric cell, a conversion that overflows, or a label too long to fit.
        ' Values written before the failure stay in column 0 and nothing is rolled back.
        Try
            '******************************************************************************************************************
            '                                            **** IO CONFIGURATION PARAMETERS ****
            '******************************************************************************************************************
            'Auxiliary Relay M1-M8

            Parameter_array_GC1031_R1(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)

            'Function and Type of Auxiliary Input 1 to 8 M1-M8
            Parameter_array_GC1031_R1(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            ' Parameters 2 to 26 keep the offset of the first rows, each coming from the row one
            ' above its index: parameter 2 reads row 3 and parameter 26 reads row 27. The
            ' GetIntegerFromString lines store its result for the raw cell and the given second
            ' number with no column 5 factor. The Convert.ToUInt16 lines instead parse the cell,
            ' multiply it by the factor and round to a whole number.
            Parameter_array_GC1031_R1(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC1031_R1(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC1031_R1(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            Parameter_array_GC1031_R1(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)
            Parameter_array_GC1031_R1(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC1031_R1(6, 5))
            Parameter_array_GC1031_R1(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            Parameter_array_GC1031_R1(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            ' This is the same parse, scale and round as for parameter 6, with factor (9,5).
            ' Convert.ToUInt16 rejects any product that rounds outside 0 to 65535. A cell of 700
            ' with a factor of 100 gives 70000, which raises OverflowException and ends the whole
            ' load with False.
            Parameter_array_GC1031_R1(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_GC1031_R1(9, 5))


            ' Parameters 10 to 13 are stored unscaled from rows 11 to 14, and the result for
            ' parameter 13 is what the test below reads.
            Parameter_array_GC1031_R1(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_GC1031_R1(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            Parameter_array_GC1031_R1(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            ' The result GetIntegerFromString returns for row 14 is compared with exactly 1. Any
            ' other result, 0 included, sends row 15 down the scaled branch.
            Parameter_array_GC1031_R1(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200)
            ' The value just read into (13,0) decides how row 15 is parsed. A value of 1 passes it
            ' to GetIntegerFromString; anything else treats it as a number scaled by (14,5). The
            ' read of (13,0) must stay above this test.
            If Parameter_array_GC1031_R1(13, 0) = 1 Then
                Parameter_array_GC1031_R1(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199)
            Else
                ' Here the cell must parse as a number. With (14,5) at 100, a cell of 1.5 is
                ' stored as 150, while a text cell raises FormatException and the load returns
                ' False.
                Parameter_array_GC1031_R1(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC1031_R1(14, 5))
            End If
            ' Parameters 15 and 16 are always scaled, whatever (13,0) held. Only parameter 14
            ' switches form.
            Parameter_array_GC1031_R1(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC1031_R1(15, 5))
            Parameter_array_GC1031_R1(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC1031_R1(16, 5))

            ' Parameters 17 and 18 pass 151. Like parameter 13, parameter 19 is then read with 200
            ' and tested as a mode for the parameter after it.
            Parameter_array_GC1031_R1(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            Parameter_array_GC1031_R1(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)
            Parameter_array_GC1031_R1(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200)
            ' Same rule as for (13,0): (19,0) must be loaded first, because it selects whether row
            ' 21 goes to GetIntegerFromString or is treated as a number scaled by (20,5).
            If Parameter_array_GC1031_R1(19, 0) = 1 Then
                ' This is mode 1 for parameter 20. The factor (20,5) is unused, and the cell goes
                ' to GetIntegerFromString with 199, the same number the mode 1 branch for
                ' parameter 14 passes.
                Parameter_array_GC1031_R1(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199)
            Else
                ' Any result other than 1 for (19,0) lands here. The UInt16 range limit applies,
                ' so a scaled value above 65535 fails the load.
                Parameter_array_GC1031_R1(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC1031_R1(20, 5))
            End If
            ' Parameters 21 and 22 mirror 15 and 16: they are scaled unconditionally and read from
            ' the row one above their index.
            Parameter_array_GC1031_R1(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC1031_R1(21, 5))
            Parameter_array_GC1031_R1(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC1031_R1(22, 5))

            ' Parameters 23 to 26 finish the run in which the row is the index plus one. Row 28
            ' belongs to the loop below, which breaks that pattern.
            Parameter_array_GC1031_R1(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151)
            Parameter_array_GC1031_R1(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            Parameter_array_GC1031_R1(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_GC1031_R1(25, 5))
            Parameter_array_GC1031_R1(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_GC1031_R1(26, 5))


            ' Five passes, each reading six rows into five parameters. Pass i uses rows 28+6i and
            ' 30+6i to 33+6i and skips row 29+6i, which holds the label text read further down.
            ' For i = 2 this fills parameters 37 to 41 from rows 40, 42, 43, 44 and 45.
            For i = 0 To 4

                ' A step of 5 on the index and 6 on the row keeps the passes apart. Pass 0 writes
                ' parameters 27 to 31 and pass 4 writes 47 to 51, so no pass overwrites another.
                ' The first read of each pass comes from the row just before that pass's label
                ' row.
                Parameter_array_GC1031_R1(27 + 0 + (5 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 0 + (i * 6)).Item(3), 19)

                ' The row offset jumps from 28 to 30 here, past the label row. For i = 0 parameter
                ' 28 reads row 30, and for i = 4 parameter 48 reads row 54.
                Parameter_array_GC1031_R1(28 + 0 + (5 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + 0 + (i * 6)).Item(3), 166)
                Parameter_array_GC1031_R1(29 + 0 + (5 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 0 + (i * 6)).Item(3), 157)
                Parameter_array_GC1031_R1(30 + 0 + (5 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 0 + (i * 6)).Item(3), 55)

                Parameter_array_GC1031_R1(31 + 0 + (5 * i), 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + 0 + (i * 6)).Item(3) * Parameter_array_GC1031_R1(31 + 0 + (5 * i), 5))

            Next
            '***********************
            Parameter_array_GC1031_R1(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 56)
            ' This block and those for parameters 52, 83 and 149 each read six parameters from
            ' seven rows. Each skips its third row (128, 60, 92 and 160 in turn), because that row
            ' holds the text for labels 5 to 8. Their order here does not matter, since none of
            ' them reads another's result.
            Parameter_array_GC1031_R1(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 19)
            ' Rows 129 to 131 pass 166, 157 and 55, the same numbers as the second to fourth reads
            ' of each loop pass. Each six-parameter block is laid out like one loop pass with an
            ' extra leading read: 56 here, then 57, 58 and 78 in the later blocks.
            Parameter_array_GC1031_R1(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 166)
            Parameter_array_GC1031_R1(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)
            Parameter_array_GC1031_R1(122, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 55)
            ' Parameter 123 is scaled through the cell object, as in the loop's fifth read.
            ' Reading row 132 ends this block, and row 133 is picked up further down for parameter
            ' 124.
            Parameter_array_GC1031_R1(123, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC1031_R1(123, 5))

            ' Each skipped label row (29, 35, 41, 47, 53, 60, 92, 128, 160) widens the gap between
            ' row number and parameter index by one. Up to row 27 the gap is 1; here it is 6, so
            ' parameter 52 comes from row 58, and parameter 54 comes from row 61 after row 60 is
            ' skipped.
            Parameter_array_GC1031_R1(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 57)
            ' Parameter 53 reads row 59 with 19, the same number as the first read of each loop
            ' pass.
            Parameter_array_GC1031_R1(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 19)
            Parameter_array_GC1031_R1(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)
            Parameter_array_GC1031_R1(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            Parameter_array_GC1031_R1(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)
            ' Parameter 57, from row 64, closes this block. Row 65 begins the five reads for
            ' parameters 58 to 62 further down.
            Parameter_array_GC1031_R1(57, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_GC1031_R1(57, 5))

            ' The gap between row and index is now 7: parameter 83 reads row 90, and after row 92
            ' is skipped, parameter 85 reads row 93.
            Parameter_array_GC1031_R1(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 58)
            Parameter_array_GC1031_R1(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 19)
            Parameter_array_GC1031_R1(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)
            Parameter_array_GC1031_R1(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)
            Parameter_array_GC1031_R1(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)
            ' Parameter 88, from row 96, closes this block. Row 97 starts the nine reads for
            ' parameters 89 to 97.
            Parameter_array_GC1031_R1(88, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC1031_R1(88, 5))

            ' (149,0) is read here and later selects how parameters 160 to 179 are filled, so this
            ' read must stay ahead of that test.
            Parameter_array_GC1031_R1(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 78)
            ' Parameter 150 reads row 159, at a gap of 9. After row 160 is skipped, parameter 151
            ' reads row 161, and from here on every parameter up to 329 sits 10 rows below its row
            ' number.
            Parameter_array_GC1031_R1(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 19)
            Parameter_array_GC1031_R1(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 166)
            Parameter_array_GC1031_R1(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 157)
            Parameter_array_GC1031_R1(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 55)
            ' Parameter 154, from row 164, ends this block. Parameters 155 to 159 continue at row
            ' 165.
            Parameter_array_GC1031_R1(154, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164).Item(3) * Parameter_array_GC1031_R1(154, 5))
            '***********************

            Parameter_array_GC1031_R1(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)
            ' Parameters 58 to 62 come from rows 65 to 69, at a gap of 7. The groups for 124 to
            ' 128 and for 155 to 159 repeat the same shape: 151, scaled, 151, scaled, then 157.
            Parameter_array_GC1031_R1(59, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_GC1031_R1(59, 5))
            Parameter_array_GC1031_R1(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)
            Parameter_array_GC1031_R1(61, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_GC1031_R1(61, 5))
            Parameter_array_GC1031_R1(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 157)

            ' Parameters 89 to 97 come from rows 97 to 105, at a gap of 8. This group starts like
            ' the five-read groups at 58, 124 and 155 but runs to nine reads, ending with 157 at
            ' parameter 96 and 204 at parameter 97.
            Parameter_array_GC1031_R1(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            Parameter_array_GC1031_R1(90, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_GC1031_R1(90, 5))
            Parameter_array_GC1031_R1(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)
            Parameter_array_GC1031_R1(92, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_GC1031_R1(92, 5))
            Parameter_array_GC1031_R1(93, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101).Item(3) * Parameter_array_GC1031_R1(93, 5))
            Parameter_array_GC1031_R1(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102).Item(3), 151)
            Parameter_array_GC1031_R1(95, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(103).Item(3) * Parameter_array_GC1031_R1(95, 5))
            Parameter_array_GC1031_R1(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 157)
            Parameter_array_GC1031_R1(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 204)

            ' Parameters 124 to 128 come from rows 133 to 137, at a gap of 9, carrying on from the
            ' block that ended at row 132.
            Parameter_array_GC1031_R1(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            Parameter_array_GC1031_R1(125, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC1031_R1(125, 5))
            Parameter_array_GC1031_R1(126, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135).Item(3), 151)
            Parameter_array_GC1031_R1(127, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(136).Item(3) * Parameter_array_GC1031_R1(127, 5))
            ' Row 137 is the last of this group. Row 138 begins the first table of the ten-pair
            ' loop below, for parameter 129.
            Parameter_array_GC1031_R1(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137).Item(3), 157)

            ' Parameters 155 to 159 read rows 165 to 169. The rows after them, 170 to 189, feed
            ' parameters 160 to 179 only when the mode test further down picks a branch that reads
            ' them.
            Parameter_array_GC1031_R1(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 151)
            Parameter_array_GC1031_R1(156, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_GC1031_R1(156, 5))
            Parameter_array_GC1031_R1(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)
            Parameter_array_GC1031_R1(158, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168).Item(3) * Parameter_array_GC1031_R1(158, 5))
            Parameter_array_GC1031_R1(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 157)

            ' Six pairs: parameters 180 to 191 come from rows 190 to 201, with the row always 10
            ' above the parameter index.
            For i = 0 To 5

                ' Both members of each pair are stored unscaled, with 103 for the even index and
                ' 167 for the odd one. For i = 5 this writes parameters 190 and 191 from rows 200
                ' and 201, leaving row 202 for parameter 192.
                Parameter_array_GC1031_R1(180 + 0 + (2 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190 + 0 + (i * 2)).Item(3), 103)
                Parameter_array_GC1031_R1(181 + 0 + (2 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191 + 0 + (i * 2)).Item(3), 167)

            Next

            ' Ten pairs per pass are filled in three separate tables. Parameters 129 to 148 come
            ' from rows 138 to 157, 63 to 82 from rows 70 to 89, and 98 to 117 from rows 106 to
            ' 125. Each value uses its own column 5 factor and must fit the UInt16 range after
            ' scaling.
            For i = 0 To 9

                ' The three tables share one loop counter but touch separate parameters and rows,
                ' so the order of the six statements in a pass has no effect. For i = 9 this table
                ' writes parameters 147 and 148 from rows 156 and 157.
                Parameter_array_GC1031_R1(129 + 0 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + 0 + (i * 2)).Item(3)) * Parameter_array_GC1031_R1(129 + 0 + (2 * i), 5))
                Parameter_array_GC1031_R1(130 + 0 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + 0 + (i * 2)).Item(3)) * Parameter_array_GC1031_R1(130 + 0 + (2 * i), 5))

                ' At a gap of 7, the last pass writes parameters 81 and 82 from rows 88 and 89. It
                ' stops just before row 90, where the block for parameter 83 starts.
                Parameter_array_GC1031_R1(63 + 0 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + 0 + (i * 2)).Item(3)) * Parameter_array_GC1031_R1(63 + 0 + (2 * i), 5))
                Parameter_array_GC1031_R1(64 + 0 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + 0 + (i * 2)).Item(3)) * Parameter_array_GC1031_R1(64 + 0 + (2 * i), 5))

                ' At a gap of 8, the last pass writes parameters 116 and 117 from rows 124 and
                ' 125, just before row 126, where the block for parameter 118 starts. For example,
                ' a cell of 3.2 with a factor of 10 stores 32.
                Parameter_array_GC1031_R1(98 + 0 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + 0 + (i * 2)).Item(3)) * Parameter_array_GC1031_R1(98 + 0 + (2 * i), 5))
                Parameter_array_GC1031_R1(99 + 0 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + 0 + (i * 2)).Item(3)) * Parameter_array_GC1031_R1(99 + 0 + (2 * i), 5))

            Next

            ' The mode tested here is (149,0), which the block for parameters 149 to 154 has
            ' already loaded, so this test must stay after that read. Modes 2 and 4 store the
            ' first value of each pair unscaled. Mode 3 multiplies it by a fixed 10. Any other
            ' mode ignores rows 170 to 189 and writes the fixed pair 4 and 40 into all ten slots.
            If Parameter_array_GC1031_R1(149, 0) = 2 Or Parameter_array_GC1031_R1(149, 0) = 4 Then

                ' Rows 170 to 189 are read only in this branch and in the mode 3 branch. In the
                ' fallback branch, a blank or non-numeric cell there cannot fail the load.
                For i = 0 To 9

                    ' In this mode the first value of each pair is stored without a factor, so
                    ' column 5 of parameters 160, 162 and so on is not used. Values still round
                    ' and must lie within 0 to 65535.
                    Parameter_array_GC1031_R1(160 + 0 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 0 + (i * 2)).Item(3)))
                    ' The second value of each pair is scaled by its own factor in every mode that
                    ' reads these rows. Only the first value changes form between modes 2 or 4 and
                    ' mode 3.
                    Parameter_array_GC1031_R1(161 + 0 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + 0 + (i * 2)).Item(3)) * Parameter_array_GC1031_R1(161 + 0 + (2 * i), 5))

                Next
            ElseIf Parameter_array_GC1031_R1(149, 0) = 3 Then
                ' This branch uses the same rows, the same pairing and the same second value as
                ' the branch above. Only the first value of each pair differs.
                For i = 0 To 9

                    'CUSTOM
                    Parameter_array_GC1031_R1(160 + 0 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 0 + (i * 2)).Item(3)) * 10)
                    ' For a cell of 12.5 this stores 125, while the mode 2 or 4 branch would store
                    ' 12, because Convert.ToUInt16 rounds halves to the nearest even number.
                    Parameter_array_GC1031_R1(161 + 0 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + 0 + (i * 2)).Item(3)) * Parameter_array_GC1031_R1(161 + 0 + (2 * i), 5))

                Next
            Else

                ' This branch reads no cells at all. Any value of (149,0) other than 2, 3 or 4,
                ' including 0 or 1, gives the same twenty entries no matter what the table holds.
                For i = 0 To 9
                    ' These fixed values replace anything held in column 0 for parameters 160 to
                    ' 179 whenever the mode is not 2, 3 or 4.
                    Parameter_array_GC1031_R1(160 + (2 * i), 0) = 4
                    ' The fixed pair is written on every pass, so each even slot from 160 to 178
                    ' receives 4 and each odd slot from 161 to 179 receives 40.
                    Parameter_array_GC1031_R1(161 + (2 * i), 0) = 40
                Next
            End If


            ' From here to the end of the parameter reads, the row is always the parameter index
            ' plus 10, so parameter 329 comes from row 339.
            Parameter_array_GC1031_R1(192, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC1031_R1(192, 5))
            Parameter_array_GC1031_R1(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC1031_R1(193, 5))
            Parameter_array_GC1031_R1(194, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC1031_R1(194, 5))
            Parameter_array_GC1031_R1(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC1031_R1(195, 5))
            Parameter_array_GC1031_R1(196, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC1031_R1(196, 5))
            Parameter_array_GC1031_R1(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC1031_R1(197, 5))
            Parameter_array_GC1031_R1(198, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC1031_R1(198, 5))
            Parameter_array_GC1031_R1(199, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC1031_R1(199, 5))
            Parameter_array_GC1031_R1(200, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC1031_R1(200, 5))
            Parameter_array_GC1031_R1(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC1031_R1(201, 5))
            Parameter_array_GC1031_R1(202, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC1031_R1(202, 5))
            Parameter_array_GC1031_R1(203, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC1031_R1(203, 5))
            Parameter_array_GC1031_R1(204, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC1031_R1(204, 5))
            Parameter_array_GC1031_R1(205, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_GC1031_R1(205, 5))
            Parameter_array_GC1031_R1(206, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC1031_R1(206, 5))
            Parameter_array_GC1031_R1(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC1031_R1(207, 5))
            Parameter_array_GC1031_R1(208, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC1031_R1(208, 5))
            Parameter_array_GC1031_R1(209, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC1031_R1(209, 5))

            ' Parameters 210 to 212 are stored unscaled, read with 168, 172 and 195. The number
            ' 168 recurs as the first member of each of the eight pairs from 220 to 235.
            Parameter_array_GC1031_R1(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168)
            Parameter_array_GC1031_R1(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 172)
            Parameter_array_GC1031_R1(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 195)
            Parameter_array_GC1031_R1(213, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC1031_R1(213, 5))
            Parameter_array_GC1031_R1(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC1031_R1(214, 5))

            ' Parameters 215 and 216 read rows 225 and 226 unscaled.
            Parameter_array_GC1031_R1(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 151)
            Parameter_array_GC1031_R1(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 157)

            ' Parameter 217 is unscaled, while 218 and 219 are scaled. The gap of 10 still holds,
            ' so parameter 219 reads row 229.
            Parameter_array_GC1031_R1(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)
            Parameter_array_GC1031_R1(218, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228).Item(3) * Parameter_array_GC1031_R1(218, 5))
            Parameter_array_GC1031_R1(219, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC1031_R1(219, 5))

            ' Eight pairs follow, from 220 with 221 through 234 with 235. Each is an unscaled read
            ' with 168 followed by a scaled read, and together they use rows 230 to 245 in order.
            Parameter_array_GC1031_R1(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_GC1031_R1(221, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC1031_R1(221, 5))

            Parameter_array_GC1031_R1(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 168)
            Parameter_array_GC1031_R1(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC1031_R1(223, 5))

            Parameter_array_GC1031_R1(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 168)
            Parameter_array_GC1031_R1(225, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC1031_R1(225, 5))

            Parameter_array_GC1031_R1(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 168)
            Parameter_array_GC1031_R1(227, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC1031_R1(227, 5))

            Parameter_array_GC1031_R1(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 168)
            Parameter_array_GC1031_R1(229, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC1031_R1(229, 5))

            Parameter_array_GC1031_R1(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 168)
            Parameter_array_GC1031_R1(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC1031_R1(231, 5))

            Parameter_array_GC1031_R1(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 168)
            Parameter_array_GC1031_R1(233, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC1031_R1(233, 5))

            Parameter_array_GC1031_R1(234, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244).Item(3), 168)
            ' Parameter 235, from row 245, closes the eighth pair.
            Parameter_array_GC1031_R1(235, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(245).Item(3) * Parameter_array_GC1031_R1(235, 5))

            ' Parameter 236 stands alone as a scaled read of row 246.
            Parameter_array_GC1031_R1(236, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC1031_R1(236, 5))

            ' Parameters 237 to 239 form a triplet: one unscaled read with 157, then two scaled
            ' reads. The groups 242 to 244, 245 to 247, 285 to 287, 288 to 290 and 291 to 293
            ' repeat that shape.
            Parameter_array_GC1031_R1(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(247).Item(3), 157)
            Parameter_array_GC1031_R1(238, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC1031_R1(238, 5))
            Parameter_array_GC1031_R1(239, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_GC1031_R1(239, 5))

            ' Parameter 240 is the only read with 169. Parameter 241 is scaled from row 251.
            Parameter_array_GC1031_R1(240, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250).Item(3), 169)
            Parameter_array_GC1031_R1(241, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_GC1031_R1(241, 5))

            Parameter_array_GC1031_R1(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252).Item(3), 157)
            Parameter_array_GC1031_R1(243, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC1031_R1(243, 5))
            Parameter_array_GC1031_R1(244, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_GC1031_R1(244, 5))

            Parameter_array_GC1031_R1(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255).Item(3), 157)
            Parameter_array_GC1031_R1(246, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_GC1031_R1(246, 5))
            Parameter_array_GC1031_R1(247, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257).Item(3) * Parameter_array_GC1031_R1(247, 5))

            ' Parameters 248 to 252 are unscaled reads with 151 and 195, with one scaled value
            ' among them: parameter 249, from row 259.
            Parameter_array_GC1031_R1(248, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258).Item(3), 151)
            Parameter_array_GC1031_R1(249, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_GC1031_R1(249, 5))
            Parameter_array_GC1031_R1(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 151)
            Parameter_array_GC1031_R1(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 195)
            Parameter_array_GC1031_R1(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 151)

            ' Parameter 253 is the only read with 156. Parameters 254 to 256 then follow as one
            ' unscaled read and two scaled reads.
            Parameter_array_GC1031_R1(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 156)
            Parameter_array_GC1031_R1(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 151)
            Parameter_array_GC1031_R1(255, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC1031_R1(255, 5))
            Parameter_array_GC1031_R1(256, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC1031_R1(256, 5))

            ' Parameters 257 to 265 are three triplets, each one unscaled read with 151 and two
            ' scaled reads, taken from rows 267 to 275.
            Parameter_array_GC1031_R1(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_GC1031_R1(258, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC1031_R1(258, 5))
            Parameter_array_GC1031_R1(259, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC1031_R1(259, 5))

            Parameter_array_GC1031_R1(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 151)
            Parameter_array_GC1031_R1(261, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC1031_R1(261, 5))
            Parameter_array_GC1031_R1(262, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC1031_R1(262, 5))

            Parameter_array_GC1031_R1(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 151)
            Parameter_array_GC1031_R1(264, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_GC1031_R1(264, 5))
            Parameter_array_GC1031_R1(265, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC1031_R1(265, 5))

            ' Read without a scale factor, unlike its neighbours, so the cell value is stored as
            ' it stands.
            Parameter_array_GC1031_R1(266, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3))
            ' Parameter 267 is unscaled and 268 is scaled, finishing the group that began with the
            ' unscaled read of 266.
            Parameter_array_GC1031_R1(267, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277).Item(3), 151)
            Parameter_array_GC1031_R1(268, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC1031_R1(268, 5))

            ' Parameters 269 to 271 are three unscaled reads with 151, followed by two scaled
            ' reads from rows 282 and 283.
            Parameter_array_GC1031_R1(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279).Item(3), 151)
            Parameter_array_GC1031_R1(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 151)
            Parameter_array_GC1031_R1(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(281).Item(3), 151)
            Parameter_array_GC1031_R1(272, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC1031_R1(272, 5))
            Parameter_array_GC1031_R1(273, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC1031_R1(273, 5))

            ' In this group the scaled read comes first. Parameter 277, from row 287, is the only
            ' read with 177.
            Parameter_array_GC1031_R1(274, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC1031_R1(274, 5))
            Parameter_array_GC1031_R1(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 151)
            Parameter_array_GC1031_R1(276, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC1031_R1(276, 5))
            Parameter_array_GC1031_R1(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287).Item(3), 177)

            ' Parameters 278 to 280 come from rows 288 to 290 in the order scaled, unscaled with
            ' 151, scaled.
            Parameter_array_GC1031_R1(278, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC1031_R1(278, 5))
            Parameter_array_GC1031_R1(279, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(289).Item(3), 151)
            Parameter_array_GC1031_R1(280, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_GC1031_R1(280, 5))

            ' Parameters 281 to 284 are four scaled reads in a row, from rows 291 to 294.
            Parameter_array_GC1031_R1(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC1031_R1(281, 5))
            Parameter_array_GC1031_R1(282, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC1031_R1(282, 5))
            Parameter_array_GC1031_R1(283, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC1031_R1(283, 5))
            Parameter_array_GC1031_R1(284, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC1031_R1(284, 5))

            Parameter_array_GC1031_R1(285, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 157)
            Parameter_array_GC1031_R1(286, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_GC1031_R1(286, 5))
            Parameter_array_GC1031_R1(287, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC1031_R1(287, 5))

            Parameter_array_GC1031_R1(288, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(298).Item(3), 157)
            Parameter_array_GC1031_R1(289, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(299).Item(3) * Parameter_array_GC1031_R1(289, 5))
            Parameter_array_GC1031_R1(290, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC1031_R1(290, 5))

            Parameter_array_GC1031_R1(291, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(301).Item(3), 157)
            Parameter_array_GC1031_R1(292, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302).Item(3) * Parameter_array_GC1031_R1(292, 5))
            Parameter_array_GC1031_R1(293, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC1031_R1(293, 5))

            ' Parameters 294 to 296 use the order scaled, unscaled, scaled, as parameters 278 to
            ' 280 do.
            Parameter_array_GC1031_R1(294, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC1031_R1(294, 5))
            Parameter_array_GC1031_R1(295, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(305).Item(3), 151)
            Parameter_array_GC1031_R1(296, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * Parameter_array_GC1031_R1(296, 5))

            ' Parameter 297 is the only read with 165 and parameter 302 the only one with 201. The
            ' five scaled reads around them each use their own factor.
            Parameter_array_GC1031_R1(297, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(307).Item(3), 165)
            Parameter_array_GC1031_R1(298, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308).Item(3) * Parameter_array_GC1031_R1(298, 5))
            Parameter_array_GC1031_R1(299, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC1031_R1(299, 5))
            Parameter_array_GC1031_R1(300, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC1031_R1(300, 5))
            Parameter_array_GC1031_R1(301, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC1031_R1(301, 5))
            Parameter_array_GC1031_R1(302, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312).Item(3), 201)
            Parameter_array_GC1031_R1(303, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(313).Item(3) * Parameter_array_GC1031_R1(303, 5))

            ' Parameter 304 is the only read with 171.
            Parameter_array_GC1031_R1(304, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(314).Item(3), 171)
            ' Also read without a scale factor.
            Parameter_array_GC1031_R1(305, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315).Item(3))
            ' Parameters 306 to 309 are scaled reads from rows 316 to 319. Parameter 310 is filled
            ' after 311, below.
            Parameter_array_GC1031_R1(306, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * Parameter_array_GC1031_R1(306, 5))
            Parameter_array_GC1031_R1(307, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC1031_R1(307, 5))
            Parameter_array_GC1031_R1(308, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC1031_R1(308, 5))
            Parameter_array_GC1031_R1(309, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC1031_R1(309, 5))

            ' Parameter 311 is the only read with 202. Its row is still the index plus 10, row
            ' 321.
            Parameter_array_GC1031_R1(311, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(321).Item(3), 202)
            ' Parameters 311 and 310 are read in reverse order. Neither depends on the other, so
            ' the order has no effect.
            Parameter_array_GC1031_R1(310, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC1031_R1(310, 5))

            ' Parameters 312 to 329 are eighteen scaled reads from rows 322 to 339. Row 339 is the
            ' highest row the function reads, so the table needs at least 340 rows, and any later
            ' row is ignored.
            Parameter_array_GC1031_R1(312, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(322).Item(3) * Parameter_array_GC1031_R1(312, 5))
            Parameter_array_GC1031_R1(313, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_GC1031_R1(313, 5))
            Parameter_array_GC1031_R1(314, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_GC1031_R1(314, 5))
            Parameter_array_GC1031_R1(315, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_GC1031_R1(315, 5))

            Parameter_array_GC1031_R1(316, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_GC1031_R1(316, 5))
            Parameter_array_GC1031_R1(317, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(327).Item(3) * Parameter_array_GC1031_R1(317, 5))
            Parameter_array_GC1031_R1(318, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(328).Item(3) * Parameter_array_GC1031_R1(318, 5))
            Parameter_array_GC1031_R1(319, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_GC1031_R1(319, 5))
            Parameter_array_GC1031_R1(320, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_GC1031_R1(320, 5))
            Parameter_array_GC1031_R1(321, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_GC1031_R1(321, 5))
            Parameter_array_GC1031_R1(322, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_GC1031_R1(322, 5))
            Parameter_array_GC1031_R1(323, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_GC1031_R1(323, 5))
            Parameter_array_GC1031_R1(324, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_GC1031_R1(324, 5))
            Parameter_array_GC1031_R1(325, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_GC1031_R1(325, 5))
            Parameter_array_GC1031_R1(326, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336).Item(3) * Parameter_array_GC1031_R1(326, 5))
            Parameter_array_GC1031_R1(327, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_GC1031_R1(327, 5))
            Parameter_array_GC1031_R1(328, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_GC1031_R1(328, 5))
            Parameter_array_GC1031_R1(329, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_GC1031_R1(329, 5))

            ' Column 1 receives a copy of all 330 values only after every read above has
            ' succeeded. A failed load leaves column 1 with whatever it held before, while column
            ' 0 may already be partly overwritten.
            For i = 0 To 329

                ' In the fallback mode, the fixed 4 and 40 written to parameters 160 to 179 are
                ' copied too. This copy runs before the labels are built, so if a label later
                ' fails, column 1 still holds the new values even though the function returns
                ' False.
                Parameter_array_GC1031_R1(i, 1) = Parameter_array_GC1031_R1(i, 0)

            Next

            '**************************************************************************************************
            for i=0 to 9
            ' Every label starts as 20 spaces. Each Remove and Insert pair below swaps out exactly
            ' as many spaces as the label has characters, so the length stays 20.
            myDefinitions.Aux_Inputs_Strings(i)="                    "
            next

            ' strings Auxiliary Input1 to 10 M1-M10
            Dim lnind  As String
            ' indstr is an Integer, so the Double result of Length / 2 is rounded when assigned
            ' rather than truncated. Where each label is placed depends on that rounding.
            Dim indstr As Integer

            ' Row 29 is the row the first pass of the parameter loop skips. Labels 1 to 4 use rows
            ' 35, 41, 47 and 53, the rows skipped by the later passes.
            lnind = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString
            ' Length / 2 is a Double, and storing it in an Integer rounds halves to even: a
            ' 5-character label gives 2, a 7-character label gives 4. Subtracting that from
            ' NumberOfAuxiliaryStings1X gives the start that centres the label.
            indstr = (lnind.Length / 2)
            ' For a label of length L, the start, NumberOfAuxiliaryStings1X minus round(L/2), must
            ' be at least 0, and the start plus L must be at most 20. For L = 6 the start is the
            ' constant minus 3, so the constant must lie between 3 and 17 for the label to fit.
            indstr = NumberOfAuxiliaryStings1X - indstr

            ' Remove throws if indstr is negative or if indstr plus the label length passes 20. A
            ' label that is too long therefore makes the whole function return False, even though
            ' all parameters have already been written. An empty label removes and inserts
            ' nothing, leaving the 20 spaces.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(indstr, lnind.Length)
            ' Remove has shortened the string to 20 - L characters, and Insert at the same index
            ' puts the label back, restoring a length of 20. Taking 10 as an example constant with
            ' a 6-character label gives a start of 7: spaces at 0 to 6, the label at 7 to 12, and
            ' spaces at 13 to 19.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(indstr, lnind)

            '**
            lnind = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString
            ' Label 2 uses row 35, the row skipped by the second pass of the parameter loop.
            indstr = (lnind.Length / 2)
            indstr = NumberOfAuxiliaryStings1X - indstr

            ' If this Remove throws, label 2 and every later label keep the 20 spaces set above,
            ' while label 1 already holds its text. Because all ten are reset first, no label
            ' keeps text from an earlier load.
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(indstr, lnind.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(indstr, lnind)

            '**
            lnind = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString
            ' Label 3 uses row 41, the row skipped by the third pass.
            indstr = (lnind.Length / 2)
            indstr = NumberOfAuxiliaryStings1X - indstr

            ' Each label works on its own array slot, so a long label here does not shift the
            ' others. It only stops the labels after it from being set.
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(indstr, lnind.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(indstr, lnind)

            '**
            lnind = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString
            ' Label 4 uses row 47, the row skipped by the fourth pass.
            indstr = (lnind.Length / 2)
            indstr = NumberOfAuxiliaryStings1X - indstr

            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(indstr, lnind.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(indstr, lnind)

            '**
            lnind = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString
            ' Label 5 uses row 53, the row skipped by the last pass of the loop.
            indstr = (lnind.Length / 2)
            indstr = NumberOfAuxiliaryStings1X - indstr

            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(indstr, lnind.Length)
            ' A 1-character label gives 0.5, which rounds to 0, so it is placed exactly at index
            ' NumberOfAuxiliaryStings1X.
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(indstr, lnind)

            '**
            lnind = frmMain.DataSet_string.Tables(0).Rows(128).Item(3).ToString
            ' The row just read, 128, is the one skipped by the block for parameters 118 to 123.
            ' Labels 6 to 8 likewise use rows 60, 92 and 160.
            indstr = (lnind.Length / 2)
            ' A 3-character label gives 1.5, which rounds to 2, and a 5-character label gives 2.5,
            ' which also rounds to 2. Both therefore start two places left of the constant.
            indstr = NumberOfAuxiliaryStings1X - indstr

            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(indstr, lnind.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(indstr, lnind)

            '**
            lnind = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            indstr = (lnind.Length / 2)
            indstr = NumberOfAuxiliaryStings1X - indstr

            ' Labels are filled in index order, but their rows jump from 128 back to 60 and 92 and
            ' then on to 160. They follow the order of the parameter blocks, not the row order.
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(indstr, lnind.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(indstr, lnind)

            '**
            lnind = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString
            indstr = (lnind.Length / 2)
            indstr = NumberOfAuxiliaryStings1X - indstr

            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(indstr, lnind.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(indstr, lnind)

            '**
            lnind = frmMain.DataSet_string.Tables(0).Rows(160).Item(3).ToString
            indstr = (lnind.Length / 2)
            indstr = NumberOfAuxiliaryStings1X - indstr

            ' Label 9 comes from row 160, which lies between the rows for parameters 150 and 151.
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(indstr, lnind.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(indstr, lnind)

            '**
            lnind = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            ' The tenth label comes from row 0, the first row of the table, rather than from a row
            ' beside its parameters.
            indstr = (lnind.Length / 2)
            ' No other read in this function touches row 0, since the parameter reads begin at row
            ' 1.
            indstr = NumberOfAuxiliaryStings1X - indstr

            ' This is the last statement that can throw. If it succeeds, control leaves the Try
            ' block and reaches Return True.
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(indstr, lnind.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(indstr, lnind)

        Catch ex As Exception
            ' The exception itself is dropped. The caller only sees False, and cannot tell which
            ' row or label failed.
            Return False
        End Try
        ' This line is reached only when every read, the copy to column 1 and all ten labels have
        ' completed without an exception.
        Return True
    End Function
#End Region


End Module
