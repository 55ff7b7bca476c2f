' Copies configuration values from the rows of the first table in frmMain.DataSet_string into
' Parameter_array_0_5, and builds nine centred 20-character menu labels in Aux_Inputs_Strings.
' Each numeric value comes from column 3 of a fixed row. It is either passed with a numeric code
' to GetIntegerFromString or multiplied by the scale factor already held in column 5 of the same
' parameter, so column 5 must be filled before the call. Once every index from 0 to 209 has been
' written to column 0, that column is copied to column 1, and only then are the labels built. Any
' exception along the way ends the read with a message and a False result, so callers have to
' check the return value.
Partial Module M_GC500__R1

    ''' <summary>
    ''' Returns True only when every row read, conversion and label placement succeeds. On False,
    ''' what has changed depends on where it stopped. A failure among the numeric rows leaves column
    ''' 1 and the labels as they were, with column 0 partly overwritten. A failure in a label leaves
    ''' the numbers fully updated and the labels from that point on blank.
    ''' </summary>
    Public Function ReadFromFile_0_5() As Boolean
        'This function sets all the configuration parameters from the file read in the "DataSet_string"
        Try
            ' Parameter 0 is fixed at 1 and takes nothing from the file; row 0 of the table is
            ' never read by this function.
            Parameter_array_0_5(0, 0) = 1
            ' Each statement reads only column 5 of its own index and writes only column 0 of that
            ' index, so the statements below do not depend on each other. Their order, such as 145
            ' before 144 or 161 before 159, has no effect on the result. A missing row or column
            ' throws and ends the read through the Catch block.
            Parameter_array_0_5(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 193)
            Parameter_array_0_5(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_0_5(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_0_5(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            Parameter_array_0_5(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)) * Parameter_array_0_5(5, 5))
            Parameter_array_0_5(6, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 151)

            Dim i As Integer
            ' Five blocks of five parameters are taken from blocks of six rows. Block i fills
            ' parameters 7+5i to 11+5i from rows 8+6i and 10+6i to 13+6i, and leaves row 9+6i for
            ' a menu label read further down. For i = 2 that is parameters 17 to 21 from rows 20,
            ' 22, 23, 24 and 25, with row 21 kept as the label.
            For i = 0 To 4
                Parameter_array_0_5(7 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8 + 6 * i).Item(3), 49)
                Parameter_array_0_5(8 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10 + 6 * i).Item(3), 166)
                Parameter_array_0_5(9 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11 + 6 * i).Item(3), 157)
                Parameter_array_0_5(10 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12 + 6 * i).Item(3), 55)
                Parameter_array_0_5(11 + 5 * i, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13 + 6 * i).Item(3) * Parameter_array_0_5(11 + 5 * i, 5))
            Next
            ' Parameters 97 to 102 use the loop's six-row layout with one extra parameter in
            ' front. Row 105 feeds parameter 97 with code 72, and row 106 feeds 98 with code 49.
            ' Row 107 is held back for label 5. Rows 108 to 111 feed the remaining codes 166, 157
            ' and 55 and the scaled value, as in each loop block.
            Parameter_array_0_5(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 72)
            Parameter_array_0_5(98, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(106).Item(3), 49)
            Parameter_array_0_5(99, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(108).Item(3), 166)
            Parameter_array_0_5(100, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(109).Item(3), 157)
            Parameter_array_0_5(101, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(110).Item(3), 55)
            Parameter_array_0_5(102, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(111).Item(3) * Parameter_array_0_5(102, 5))

            ' Parameters 32 to 37 have the same shape as 97 to 102, with code 70 for the leading
            ' parameter and row 40 held back for label 6.
            Parameter_array_0_5(32, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(38).Item(3), 70)
            Parameter_array_0_5(33, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(39).Item(3), 49)
            Parameter_array_0_5(34, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(41).Item(3), 166)
            Parameter_array_0_5(35, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(42).Item(3), 157)
            Parameter_array_0_5(36, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(43).Item(3), 55)
            Parameter_array_0_5(37, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(44).Item(3) * Parameter_array_0_5(37, 5))

            ' Parameters 63 to 68 repeat that shape with code 71 for the leading parameter and row
            ' 72 held back for label 7.
            Parameter_array_0_5(63, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(70).Item(3), 71)
            Parameter_array_0_5(64, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71).Item(3), 49)
            Parameter_array_0_5(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73).Item(3), 166)
            Parameter_array_0_5(66, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74).Item(3), 157)
            Parameter_array_0_5(67, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(75).Item(3), 55)
            Parameter_array_0_5(68, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(76).Item(3) * Parameter_array_0_5(68, 5))

            ' Parameters 38 to 42 alternate between a code lookup and a scaled value on
            ' consecutive rows 45 to 49. A similar alternation follows at 69 to 76 and at 103 to
            ' 107.
            Parameter_array_0_5(38, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(45).Item(3), 151)
            Parameter_array_0_5(39, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(46).Item(3) * Parameter_array_0_5(39, 5))
            Parameter_array_0_5(40, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(47).Item(3), 151)
            Parameter_array_0_5(41, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(48).Item(3) * Parameter_array_0_5(41, 5))
            Parameter_array_0_5(42, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(49).Item(3), 151)

            Parameter_array_0_5(69, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(77).Item(3), 151)
            Parameter_array_0_5(70, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(78).Item(3) * Parameter_array_0_5(70, 5))
            Parameter_array_0_5(71, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(79).Item(3), 151)
            Parameter_array_0_5(72, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80).Item(3) * Parameter_array_0_5(72, 5))
            Parameter_array_0_5(73, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(81).Item(3), 151)
            Parameter_array_0_5(74, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(82).Item(3) * Parameter_array_0_5(74, 5))
            Parameter_array_0_5(75, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(83).Item(3), 151)
            Parameter_array_0_5(76, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84).Item(3), 204)

            ' From parameter 103 to the end, each parameter reads the row nine above its index.
            ' For example, 107 reads row 116, 128 reads row 137 and 209 reads row 218.
            Parameter_array_0_5(103, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(112).Item(3), 151)
            Parameter_array_0_5(104, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(113).Item(3) * Parameter_array_0_5(104, 5))
            Parameter_array_0_5(105, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(114).Item(3), 151)
            Parameter_array_0_5(106, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(115).Item(3) * Parameter_array_0_5(106, 5))
            Parameter_array_0_5(107, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(116).Item(3), 151)
            ' Six pairs alternate between codes 110 and 167. Pair i fills parameters 128+2i and
            ' 129+2i from rows 137+2i and 138+2i, so i = 5 ends at parameter 139 and row 148.
            For i = 0 To 5
                Parameter_array_0_5(128 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137 + 2 * i).Item(3), 110)
                Parameter_array_0_5(129 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(138 + 2 * i).Item(3), 167)
            Next

            ' Three interleaved runs of twenty values each go through Convert.ToUInt16, so every
            ' result must lie between 0 and 65535. They are parameters 108 to 127 from rows 117 to
            ' 136, 43 to 62 from rows 50 to 69, and 77 to 96 from rows 85 to 104. These runs fill
            ' the gaps left between the blocks above, so every index from 0 to 209 has been
            ' written before the copy below.
            For i = 0 To 9
                Parameter_array_0_5(108 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(117 + 2 * i).Item(3)) * Parameter_array_0_5(108 + 2 * i, 5))
                Parameter_array_0_5(109 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(118 + 2 * i).Item(3)) * Parameter_array_0_5(109 + 2 * i, 5))
                Parameter_array_0_5(43 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(50 + 2 * i).Item(3)) * Parameter_array_0_5(43 + 2 * i, 5))
                Parameter_array_0_5(44 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(51 + 2 * i).Item(3)) * Parameter_array_0_5(44 + 2 * i, 5))
                Parameter_array_0_5(77 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(85 + 2 * i).Item(3)) * Parameter_array_0_5(77 + 2 * i, 5))
                Parameter_array_0_5(78 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86 + 2 * i).Item(3)) * Parameter_array_0_5(78 + 2 * i, 5))
            Next

            ' Parameters 140 to 153 are scaled without rounding or a range check; for example,
            ' parameter 144 comes from row 153.
            Parameter_array_0_5(140, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(149).Item(3) * Parameter_array_0_5(140, 5))
            Parameter_array_0_5(141, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(150).Item(3) * Parameter_array_0_5(141, 5))
            Parameter_array_0_5(142, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(151).Item(3) * Parameter_array_0_5(142, 5))
            Parameter_array_0_5(143, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(152).Item(3) * Parameter_array_0_5(143, 5))

            Parameter_array_0_5(145, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(154).Item(3) * Parameter_array_0_5(145, 5))
            Parameter_array_0_5(144, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(153).Item(3) * Parameter_array_0_5(144, 5))
            Parameter_array_0_5(146, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(155).Item(3) * Parameter_array_0_5(146, 5))
            Parameter_array_0_5(147, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(156).Item(3) * Parameter_array_0_5(147, 5))

            Parameter_array_0_5(148, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(157).Item(3) * Parameter_array_0_5(148, 5))
            Parameter_array_0_5(149, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158).Item(3) * Parameter_array_0_5(149, 5))
            Parameter_array_0_5(150, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159).Item(3) * Parameter_array_0_5(150, 5))
            Parameter_array_0_5(151, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(160).Item(3) * Parameter_array_0_5(151, 5))
            Parameter_array_0_5(152, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(161).Item(3) * Parameter_array_0_5(152, 5))
            Parameter_array_0_5(153, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162).Item(3) * Parameter_array_0_5(153, 5))

            Parameter_array_0_5(154, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 168)
            ' Unlike its neighbours, this value uses no scale factor: the cell is halved and then
            ' reduced by one. A cell of 10 gives 4, a cell of 2 gives 0, and an odd cell such as 3
            ' gives 0.5.
            Parameter_array_0_5(155, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164).Item(3) / 2 - 1) 'Range for comparison between 0-10V
            Parameter_array_0_5(156, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 194)
            Parameter_array_0_5(157, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_0_5(157, 5))
            Parameter_array_0_5(158, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(167).Item(3) * Parameter_array_0_5(158, 5))

            Parameter_array_0_5(161, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(170).Item(3), 151)
            Parameter_array_0_5(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(168).Item(3), 151)
            Parameter_array_0_5(160, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 157)
            Parameter_array_0_5(162, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(171).Item(3), 168)
            Parameter_array_0_5(163, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(172).Item(3) * Parameter_array_0_5(163, 5))
            Parameter_array_0_5(164, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(173).Item(3), 168)
            Parameter_array_0_5(165, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(174).Item(3) * Parameter_array_0_5(165, 5))
            Parameter_array_0_5(166, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(175).Item(3), 168)
            Parameter_array_0_5(167, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(176).Item(3) * Parameter_array_0_5(167, 5))
            Parameter_array_0_5(168, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(177).Item(3), 168)
            Parameter_array_0_5(169, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(178).Item(3) * Parameter_array_0_5(169, 5))
            Parameter_array_0_5(170, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(179).Item(3), 168)
            Parameter_array_0_5(171, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(180).Item(3) * Parameter_array_0_5(171, 5))
            Parameter_array_0_5(172, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(181).Item(3), 168)
            Parameter_array_0_5(173, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182).Item(3) * Parameter_array_0_5(173, 5))
            Parameter_array_0_5(174, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(183).Item(3), 168)
            Parameter_array_0_5(175, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(184).Item(3) * Parameter_array_0_5(175, 5))
            Parameter_array_0_5(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185).Item(3), 168)
            Parameter_array_0_5(177, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(186).Item(3) * Parameter_array_0_5(177, 5))
            ' Parameter 178 is stored as the plain number in the cell, with no code and no scale
            ' factor.
            Parameter_array_0_5(178, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(187).Item(3))
            Parameter_array_0_5(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188).Item(3), 151)
            Parameter_array_0_5(180, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(189).Item(3) * Parameter_array_0_5(180, 5))
            Parameter_array_0_5(181, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190).Item(3), 151)
            Parameter_array_0_5(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191).Item(3), 151)
            Parameter_array_0_5(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192).Item(3), 151)
            Parameter_array_0_5(184, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(193).Item(3) * Parameter_array_0_5(184, 5))
            Parameter_array_0_5(185, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(194).Item(3) * Parameter_array_0_5(185, 5))
            Parameter_array_0_5(186, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_0_5(186, 5))

            Parameter_array_0_5(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 151)
            Parameter_array_0_5(188, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_0_5(188, 5))
            Parameter_array_0_5(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198).Item(3), 175)
            Parameter_array_0_5(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 151)
            Parameter_array_0_5(191, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_0_5(191, 5))
            Parameter_array_0_5(192, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_0_5(192, 5))
            Parameter_array_0_5(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_0_5(193, 5))
            Parameter_array_0_5(194, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_0_5(194, 5))
            Parameter_array_0_5(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_0_5(195, 5))
            Parameter_array_0_5(196, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 157)
            Parameter_array_0_5(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_0_5(197, 5))
            Parameter_array_0_5(198, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_0_5(198, 5))
            Parameter_array_0_5(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208).Item(3), 157)
            Parameter_array_0_5(200, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_0_5(200, 5))
            Parameter_array_0_5(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_0_5(201, 5))
            Parameter_array_0_5(202, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211).Item(3), 153)
            Parameter_array_0_5(203, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_0_5(203, 5))
            Parameter_array_0_5(204, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_0_5(204, 5))
            Parameter_array_0_5(205, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_0_5(205, 5))
            Parameter_array_0_5(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 151)
            Parameter_array_0_5(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_0_5(207, 5))

            ' Parameter 209 reads row 218, the highest row used here, so the table needs at least
            ' 219 rows for the read to succeed.
            Parameter_array_0_5(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217).Item(3), 155)
            Parameter_array_0_5(209, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_0_5(209, 5))

            ' Column 1 is filled only after every numeric read has succeeded, so this function
            ' never leaves it holding a mix of old and new values. After the loop, columns 0 and 1
            ' are equal for indices 0 to 209.
            For i = 0 To 209
                Parameter_array_0_5(i, 1) = Parameter_array_0_5(i, 0)
            Next

            ' Each of the nine labels restarts as 20 blanks, so no text from an earlier call stays
            ' around a shorter new label.
            For i = 0 To 8
                Aux_Inputs_Strings(i) = "                    " 'String of 20 characters
            Next

            '#######################
            'Set menu configuration
            '#######################
            Dim text_aux As String
            Dim StartPosition As Integer

            ' Row 9 is the row left out by the first loop block (i = 0).
            text_aux = frmMain.DataSet_string.Tables(0).Rows(9).Item(3).ToString
            ' The / operator gives a Double, and storing it in an Integer rounds halves to the
            ' even number. Length 5 gives 2.5, stored as 2, so the label starts at 8 with 8 spaces
            ' before it and 7 after. Length 7 gives 3.5, stored as 4, so it starts at 6 with 6
            ' spaces before and 7 after.
            StartPosition = text_aux.Length / 2
            StartPosition = 10 - StartPosition 'String (20 characters) - length (max 10 character) / 2
            ' Remove takes out as many spaces as the label has characters and Insert puts the
            ' label in their place, so the string stays 20 characters long. An empty label leaves
            ' the string blank. A label over 20 characters throws and makes the function return
            ' False. For example, length 21 gives a start of 0, and Remove(0, 21) runs past the
            ' end of a 20-character string.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, text_aux.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, text_aux)

            ' Labels 1 to 4 come from rows 15, 21, 27 and 33, the rows left out by the loop blocks
            ' for i = 1 to 4.
            text_aux = frmMain.DataSet_string.Tables(0).Rows(15).Item(3).ToString
            StartPosition = text_aux.Length / 2
            StartPosition = 10 - StartPosition 'String (20 characters) - length (max 10 character) / 2
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, text_aux.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, text_aux)

            text_aux = frmMain.DataSet_string.Tables(0).Rows(21).Item(3).ToString
            StartPosition = text_aux.Length / 2
            StartPosition = 10 - StartPosition 'String (20 characters) - length (max 10 character) / 2
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, text_aux.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, text_aux)

            text_aux = frmMain.DataSet_string.Tables(0).Rows(27).Item(3).ToString
            StartPosition = text_aux.Length / 2
            StartPosition = 10 - StartPosition 'String (20 characters) - length (max 10 character) / 2
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, text_aux.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, text_aux)

            text_aux = frmMain.DataSet_string.Tables(0).Rows(33).Item(3).ToString
            StartPosition = text_aux.Length / 2
            StartPosition = 10 - StartPosition 'String (20 characters) - length (max 10 character) / 2
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, text_aux.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, text_aux)

            ' Label 5 comes from row 107, the row held back inside the block for parameters 97 to
            ' 102, so label order does not follow row order.
            text_aux = frmMain.DataSet_string.Tables(0).Rows(107).Item(3).ToString
            StartPosition = text_aux.Length / 2
            StartPosition = 10 - StartPosition 'String (20 characters) - length (max 10 character) / 2
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, text_aux.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, text_aux)

            ' Label 6 comes from row 40, held back inside the block for parameters 32 to 37.
            text_aux = frmMain.DataSet_string.Tables(0).Rows(40).Item(3).ToString
            StartPosition = text_aux.Length / 2
            StartPosition = 10 - StartPosition 'String (20 characters) - length (max 10 character) / 2
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, text_aux.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, text_aux)

            ' Label 7 comes from row 72, held back inside the block for parameters 63 to 68.
            text_aux = frmMain.DataSet_string.Tables(0).Rows(72).Item(3).ToString
            StartPosition = text_aux.Length / 2
            StartPosition = 10 - StartPosition 'String (20 characters) - length (max 10 character) / 2
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, text_aux.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, text_aux)

            ' Label 8 reads row 1, which no numeric parameter uses.
            text_aux = frmMain.DataSet_string.Tables(0).Rows(1).Item(3).ToString
            StartPosition = text_aux.Length / 2
            StartPosition = 10 - StartPosition 'String (20 characters) - length (max 10 character) / 2
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, text_aux.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, text_aux)

        Catch ex As Exception
            ' Reached on any exception in the Try block, such as a missing row, text that cannot
            ' be read as a number, a UInt16 overflow or a label over 20 characters. All of them
            ' show the same message, and the exception detail is not shown.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            Return False
        End Try

        ' Reached only when every numeric read and all nine label placements have finished.
        Return True
    End Function

End Module
