' Loads one settings set from the first table of frmMain.DataSet_string into the shared
' Parameter_array_1_24 and builds nine centred label strings in Aux_Inputs_Strings. Every value is
' read from column 3 of a table row. Parameter n lands in Parameter_array_1_24(n, 0), either
' through GetIntegerFromString or by multiplying the cell's number by the factor already held in
' Parameter_array_1_24(n, 5), so column 5 must be filled before this runs. The 296 parameters take
' rows 1 to 304 in a fixed order that skips rows 29, 35, 41, 47, 53, 60, 92 and 128 as well as row
' 0, and those nine rows supply the label texts instead. Once every parameter has been read,
' column 0 is copied into column 1, and only then are the labels built.
Partial Module M_1200_R4

    ''' <summary>
    ''' Returns True only when the last of the nine labels has been built, and False as soon as any
    ''' step throws.
    ''' </summary>
    Public Function ReadFromFile_1_24() As Boolean
        ' The single Try covers the parameter reads, the backup copy and the label building alike.
        ' A failure in any of them yields the same False, with no sign of which step failed or
        ' why.
        Try

            '##### GENERATOR
            Parameter_array_1_24(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            ' In this first stretch parameter n is read from row n + 1, because row 0 is kept for
            ' the ninth label; for example, parameter 7 comes from row 8. The gap between
            ' parameter and row grows further down as more label rows are stepped over.
            Parameter_array_1_24(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            Parameter_array_1_24(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_1_24(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_1_24(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            Parameter_array_1_24(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)
            ' Scaled entries multiply the cell's number by the per-parameter factor stored in
            ' column 5, so a cell of 2.5 with a factor of 10 gives 25. Convert.ToUInt16 rounds
            ' halves to the even neighbour, so 24.5 becomes 24. It throws OverflowException for a
            ' result that rounds below 0 or above 65535, which ends the whole load through the
            ' Catch.
            Parameter_array_1_24(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_1_24(6, 5))
            Parameter_array_1_24(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)


            Parameter_array_1_24(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            Parameter_array_1_24(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_1_24(9, 5))
            Parameter_array_1_24(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_1_24(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            Parameter_array_1_24(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            ' Parameter 13 has to be read before parameter 14, because its value decides how row
            ' 15 is converted in the next step.
            Parameter_array_1_24(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200)
            ' A value of 1 sends row 15 through GetIntegerFromString with 199. Any other value
            ' treats the same row as a number and scales it by the column-5 factor of parameter
            ' 14.
            If Parameter_array_1_24(13, 0) = 1 Then
                Parameter_array_1_24(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199)
            Else
                Parameter_array_1_24(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_1_24(14, 5))
            End If
            ' Parameters 15 and 16 are always scaled, whichever branch ran above.
            Parameter_array_1_24(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_1_24(15, 5))
            Parameter_array_1_24(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_1_24(16, 5))
            Parameter_array_1_24(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            Parameter_array_1_24(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)
            ' Parameter 19 plays the same role for parameter 20 (row 21) as parameter 13 does for
            ' parameter 14, and must likewise be read first.
            Parameter_array_1_24(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200)
            If Parameter_array_1_24(19, 0) = 1 Then
                Parameter_array_1_24(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199)
            Else
                Parameter_array_1_24(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_1_24(20, 5))
            End If
            Parameter_array_1_24(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_1_24(21, 5))
            Parameter_array_1_24(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_1_24(22, 5))

            ' Parameters 23 to 26 close the run that maps parameter n to row n + 1; parameter 26
            ' reads row 27.
            Parameter_array_1_24(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151)
            Parameter_array_1_24(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            Parameter_array_1_24(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_1_24(25, 5))
            Parameter_array_1_24(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_1_24(26, 5))

            '#####  INDICATION . M0 , M1 , M2 , M3 , M4 
            Dim j As Integer
            ' Each pass fills five consecutive parameters from a block of six rows, so pass j
            ' covers parameters 27 + 5j to 31 + 5j. For j = 4 that is parameters 47 to 51, from
            ' rows 52 and 54 to 57. Together the five passes fill parameters 27 to 51.
            For j = 0 To 4
                ' Row 29 + 6j is not read as a parameter. Rows 29, 35, 41, 47 and 53 hold the
                ' texts later centred into Aux_Inputs_Strings(0) to (4), and reading one of them
                ' here would shift every later parameter by one row.
                Parameter_array_1_24(27 + (5 * j), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + (6 * j)).Item(3), 3)
                Parameter_array_1_24(28 + (5 * j), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + (6 * j)).Item(3), 166)
                Parameter_array_1_24(29 + (5 * j), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + (6 * j)).Item(3), 157)
                Parameter_array_1_24(30 + (5 * j), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + (6 * j)).Item(3), 55)
                ' Here the raw cell is multiplied by the column-5 factor before conversion,
                ' through late binding on the Object cell. CInt then rounds halves to even and
                ' throws OverflowException only for a result outside the Int32 range.
                Parameter_array_1_24(31 + (5 * j), 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + (6 * j)).Item(3) * Parameter_array_1_24(31 + (5 * j), 5)))
            Next

            ' HOURS 
            Parameter_array_1_24(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 56)
            ' Parameters 118 to 123 start with an entry read with 56 and then follow the loop's
            ' pattern (3, 166, 157, 55, then a scaled value), reading rows 126, 127 and 129 to
            ' 132. Row 128 is left for the label in Aux_Inputs_Strings(5).
            Parameter_array_1_24(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 3)
            Parameter_array_1_24(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 166)
            Parameter_array_1_24(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)
            Parameter_array_1_24(122, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 55)
            Parameter_array_1_24(123, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_1_24(123, 5)))

            ' H.1
            Parameter_array_1_24(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 57)
            ' H.1 uses the same six-entry layout for parameters 52 to 57, reading rows 58, 59 and
            ' 61 to 64. Row 60 is left for the label in Aux_Inputs_Strings(6).
            Parameter_array_1_24(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 3)
            Parameter_array_1_24(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)
            Parameter_array_1_24(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            Parameter_array_1_24(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)
            Parameter_array_1_24(57, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_1_24(57, 5)))


            ' H.2 
            Parameter_array_1_24(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 58)
            ' H.2 repeats the layout for parameters 83 to 88, reading rows 90, 91 and 93 to 96.
            ' Row 92 is kept for the label in Aux_Inputs_Strings(7).
            Parameter_array_1_24(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 3)
            Parameter_array_1_24(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)
            Parameter_array_1_24(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)
            Parameter_array_1_24(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)
            Parameter_array_1_24(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_1_24(88, 5)))

            ' Parameters 58 to 62 sit seven rows further on than their index, so parameter 58
            ' reads row 65. The seven-row gap comes from label rows 0, 29, 35, 41, 47, 53 and 60,
            ' which all lie before them.
            Parameter_array_1_24(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)
            Parameter_array_1_24(59, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_1_24(59, 5)))
            Parameter_array_1_24(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)
            Parameter_array_1_24(61, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_1_24(61, 5)))
            Parameter_array_1_24(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 157)

            ' After H.2 the gap is eight rows, because label row 92 now lies before as well.
            ' Parameter 89 reads row 97, through to parameter 97 from row 105.
            Parameter_array_1_24(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            Parameter_array_1_24(90, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_1_24(90, 5)))
            Parameter_array_1_24(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)
            Parameter_array_1_24(92, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_1_24(92, 5)))
            Parameter_array_1_24(93, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101).Item(3) * Parameter_array_1_24(93, 5)))
            Parameter_array_1_24(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102).Item(3), 151)
            Parameter_array_1_24(95, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(103).Item(3) * Parameter_array_1_24(95, 5)))
            Parameter_array_1_24(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 157)
            Parameter_array_1_24(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 204)

            ' From here on the gap is nine rows, since all nine label rows are behind. Parameter
            ' 124 reads row 133, and the same n + 9 rule holds for every parameter up to the last
            ' one, 295 from row 304.
            Parameter_array_1_24(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            Parameter_array_1_24(125, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_1_24(125, 5)))
            Parameter_array_1_24(126, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135).Item(3), 151)
            Parameter_array_1_24(127, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(136).Item(3) * Parameter_array_1_24(127, 5)))
            Parameter_array_1_24(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137).Item(3), 157)

            Dim k As Integer
            ' Six pairs fill parameters 149 to 160 from rows 158 to 169, the first of each pair
            ' read with 94 and the second with 167. For k = 5 that is parameters 159 and 160, from
            ' rows 168 and 169.
            For k = 0 To 5
                Parameter_array_1_24(149 + (2 * k), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158 + (2 * k)).Item(3), 94)
                Parameter_array_1_24(150 + (2 * k), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159 + (2 * k)).Item(3), 167)
            Next
            Dim i As Integer
            ' Each pass fills one pair in each of three separate ranges: parameters 129 to 148
            ' (rows 138 to 157), 63 to 82 (rows 70 to 89) and 98 to 117 (rows 106 to 125). For i =
            ' 9 the pairs are 147/148, 81/82 and 116/117. These ranges fill the gaps between the
            ' blocks read above. Since none of these entries depends on another, reading them here
            ' rather than in row order gives the same result.
            For i = 0 To 9
                ' All sixty entries of this loop use the Convert.ToUInt16 form, so each scaled
                ' result must round into 0 to 65535.
                Parameter_array_1_24(129 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + (2 * i)).Item(3)) * Parameter_array_1_24(129 + (2 * i), 5))
                Parameter_array_1_24(130 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + (2 * i)).Item(3)) * Parameter_array_1_24(130 + (2 * i), 5))
                Parameter_array_1_24(63 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + (2 * i)).Item(3)) * Parameter_array_1_24(63 + (2 * i), 5))
                Parameter_array_1_24(64 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + (2 * i)).Item(3)) * Parameter_array_1_24(64 + (2 * i), 5))
                Parameter_array_1_24(98 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + (2 * i)).Item(3)) * Parameter_array_1_24(98 + (2 * i), 5))
                Parameter_array_1_24(99 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + (2 * i)).Item(3)) * Parameter_array_1_24(99 + (2 * i), 5))
            Next
            ' Parameters 161 to 177 are plain scaled values read from rows 170 to 186.
            Parameter_array_1_24(161, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170).Item(3) * Parameter_array_1_24(161, 5)))
            Parameter_array_1_24(162, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171).Item(3) * Parameter_array_1_24(162, 5)))
            Parameter_array_1_24(163, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(172).Item(3) * Parameter_array_1_24(163, 5)))
            Parameter_array_1_24(164, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(173).Item(3) * Parameter_array_1_24(164, 5)))
            Parameter_array_1_24(165, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(174).Item(3) * Parameter_array_1_24(165, 5)))
            Parameter_array_1_24(166, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(175).Item(3) * Parameter_array_1_24(166, 5)))
            Parameter_array_1_24(167, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(176).Item(3) * Parameter_array_1_24(167, 5)))
            Parameter_array_1_24(168, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(177).Item(3) * Parameter_array_1_24(168, 5)))
            Parameter_array_1_24(169, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(178).Item(3) * Parameter_array_1_24(169, 5)))
            Parameter_array_1_24(170, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(179).Item(3) * Parameter_array_1_24(170, 5)))
            Parameter_array_1_24(171, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(180).Item(3) * Parameter_array_1_24(171, 5)))
            Parameter_array_1_24(172, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(181).Item(3) * Parameter_array_1_24(172, 5)))
            Parameter_array_1_24(173, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182).Item(3) * Parameter_array_1_24(173, 5)))
            Parameter_array_1_24(174, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(183).Item(3) * Parameter_array_1_24(174, 5)))
            Parameter_array_1_24(175, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(184).Item(3) * Parameter_array_1_24(175, 5)))
            Parameter_array_1_24(176, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(185).Item(3) * Parameter_array_1_24(176, 5)))
            Parameter_array_1_24(177, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(186).Item(3) * Parameter_array_1_24(177, 5)))

            ' DUAL/SINGLE
            Parameter_array_1_24(178, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(187).Item(3), 168)
            Parameter_array_1_24(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188).Item(3), 172)
            Parameter_array_1_24(180, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 194)
            Parameter_array_1_24(181, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_1_24(181, 5)))
            Parameter_array_1_24(182, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(191).Item(3) * Parameter_array_1_24(182, 5)))

            ' Parameters 183 to 243 mix GetIntegerFromString entries with scaled ones in a fixed
            ' sequence, and each still follows row = parameter + 9. Inserting or removing a row in
            ' the table therefore means renumbering every later read.
            Parameter_array_1_24(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192).Item(3), 151)
            Parameter_array_1_24(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 157)
            Parameter_array_1_24(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194).Item(3), 151)
            Parameter_array_1_24(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(195).Item(3), 168)
            Parameter_array_1_24(187, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_1_24(187, 5)))
            Parameter_array_1_24(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 168)
            Parameter_array_1_24(189, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_1_24(189, 5)))
            Parameter_array_1_24(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 168)
            Parameter_array_1_24(191, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_1_24(191, 5)))
            Parameter_array_1_24(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201).Item(3), 168)
            Parameter_array_1_24(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_1_24(193, 5)))
            Parameter_array_1_24(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203).Item(3), 168)
            Parameter_array_1_24(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_1_24(195, 5)))
            Parameter_array_1_24(196, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 168)
            Parameter_array_1_24(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_1_24(197, 5)))
            Parameter_array_1_24(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207).Item(3), 168)
            Parameter_array_1_24(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_1_24(199, 5)))
            Parameter_array_1_24(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209).Item(3), 168)
            Parameter_array_1_24(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_1_24(201, 5)))
            Parameter_array_1_24(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_1_24(202, 5)))
            Parameter_array_1_24(203, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(212).Item(3), 157)
            Parameter_array_1_24(204, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_1_24(204, 5)))
            Parameter_array_1_24(205, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_1_24(205, 5)))
            Parameter_array_1_24(206, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_1_24(206, 5)))
            Parameter_array_1_24(207, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(216).Item(3), 169)
            Parameter_array_1_24(208, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_1_24(208, 5)))
            Parameter_array_1_24(209, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218).Item(3), 157)
            Parameter_array_1_24(210, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_1_24(210, 5)))
            Parameter_array_1_24(211, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(220).Item(3) * Parameter_array_1_24(211, 5)))
            Parameter_array_1_24(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 157)
            Parameter_array_1_24(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222).Item(3) * Parameter_array_1_24(213, 5)))
            Parameter_array_1_24(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_1_24(214, 5)))
            Parameter_array_1_24(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 151)
            Parameter_array_1_24(216, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_1_24(216, 5)))
            Parameter_array_1_24(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 151)
            Parameter_array_1_24(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 194)
            Parameter_array_1_24(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 151)
            Parameter_array_1_24(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 156)
            Parameter_array_1_24(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 151)
            Parameter_array_1_24(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_1_24(222, 5)))
            Parameter_array_1_24(223, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_1_24(223, 5)))
            Parameter_array_1_24(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 151)
            Parameter_array_1_24(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_1_24(225, 5)))
            Parameter_array_1_24(226, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_1_24(226, 5)))
            Parameter_array_1_24(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 151)
            Parameter_array_1_24(228, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_1_24(228, 5)))
            Parameter_array_1_24(229, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_1_24(229, 5)))
            Parameter_array_1_24(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 151)
            Parameter_array_1_24(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_1_24(231, 5)))
            Parameter_array_1_24(232, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_1_24(232, 5)))
            ' Parameter 233 is converted from the cell's number without the column-5 factor, so
            ' its table value is stored as given, only rounded by CInt.
            Parameter_array_1_24(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242).Item(3)))
            Parameter_array_1_24(234, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(243).Item(3), 151)
            Parameter_array_1_24(235, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_1_24(235, 5)))
            Parameter_array_1_24(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 151)
            Parameter_array_1_24(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246).Item(3), 151)
            Parameter_array_1_24(238, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(247).Item(3), 151)
            Parameter_array_1_24(239, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_1_24(239, 5)))
            Parameter_array_1_24(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_1_24(240, 5)))
            Parameter_array_1_24(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_1_24(241, 5)))
            Parameter_array_1_24(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 151)
            Parameter_array_1_24(243, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_1_24(243, 5)))

            ' Parameters 244 to 254 continue the same mixed sequence from rows 253 to 263.
            Parameter_array_1_24(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253).Item(3), 175)
            Parameter_array_1_24(245, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_1_24(245, 5)))
            Parameter_array_1_24(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255).Item(3), 151)
            Parameter_array_1_24(247, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_1_24(247, 5)))
            Parameter_array_1_24(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257).Item(3) * Parameter_array_1_24(248, 5)))
            Parameter_array_1_24(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_1_24(249, 5)))
            Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_1_24(249, 5))
            Parameter_array_1_24(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_1_24(250, 5)))
            Parameter_array_1_24(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_1_24(251, 5)))
            Parameter_array_1_24(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 157)
            Parameter_array_1_24(253, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3) * Parameter_array_1_24(253, 5)))
            Parameter_array_1_24(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263).Item(3) * Parameter_array_1_24(254, 5)))

            ' Parameters 255 to 261 form two short groups, each led by an entry read with 157 and
            ' followed by scaled values.
            Parameter_array_1_24(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 157)
            Parameter_array_1_24(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_1_24(256, 5)))
            Parameter_array_1_24(257, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_1_24(257, 5)))

            Parameter_array_1_24(258, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 157)
            Parameter_array_1_24(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_1_24(259, 5)))
            Parameter_array_1_24(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_1_24(260, 5)))
            Parameter_array_1_24(261, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_1_24(261, 5)))

            Parameter_array_1_24(262, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 151)
            Parameter_array_1_24(263, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_1_24(263, 5)))
            Parameter_array_1_24(264, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 155)
            Parameter_array_1_24(265, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_1_24(265, 5)))
            Parameter_array_1_24(266, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_1_24(266, 5)))
            Parameter_array_1_24(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3) * Parameter_array_1_24(267, 5)))
            Parameter_array_1_24(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_1_24(268, 5)))
            Parameter_array_1_24(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(278).Item(3), 201)
            Parameter_array_1_24(270, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_1_24(270, 5)))
            Parameter_array_1_24(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 171)
            ' Like parameter 233, parameter 272 skips the column-5 factor and keeps the cell's
            ' number rounded by CInt.
            Parameter_array_1_24(272, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3)))
            Parameter_array_1_24(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_1_24(273, 5)))
            Parameter_array_1_24(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_1_24(274, 5)))
            Parameter_array_1_24(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_1_24(275, 5)))
            Parameter_array_1_24(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_1_24(276, 5)))
            ' Parameter 277, read with 202, is followed by eighteen scaled values: parameters 278
            ' to 295 from rows 287 to 304.
            Parameter_array_1_24(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(286).Item(3), 202)
            Parameter_array_1_24(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_1_24(278, 5)))
            Parameter_array_1_24(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_1_24(279, 5)))
            Parameter_array_1_24(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_1_24(280, 5)))
            Parameter_array_1_24(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_1_24(281, 5)))
            Parameter_array_1_24(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_1_24(282, 5)))
            Parameter_array_1_24(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_1_24(283, 5)))
            Parameter_array_1_24(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_1_24(284, 5)))
            Parameter_array_1_24(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_1_24(285, 5)))
            Parameter_array_1_24(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_1_24(286, 5)))
            Parameter_array_1_24(287, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_1_24(287, 5)))
            Parameter_array_1_24(288, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_1_24(288, 5)))
            Parameter_array_1_24(289, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_1_24(289, 5)))
            Parameter_array_1_24(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(299).Item(3) * Parameter_array_1_24(290, 5)))
            Parameter_array_1_24(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_1_24(291, 5)))
            Parameter_array_1_24(292, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_1_24(292, 5)))
            Parameter_array_1_24(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302).Item(3) * Parameter_array_1_24(293, 5)))
            Parameter_array_1_24(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_1_24(294, 5)))
            ' Parameter 295 from row 304 is the last read, so the table needs at least 305 rows. A
            ' shorter table throws at the first missing row, and the load returns False.
            Parameter_array_1_24(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_1_24(295, 5)))

            ''''''''''''''''''''''''BACK UP
            Dim A As Integer
            ' This function writes column 1 only here, after all 296 reads have succeeded, so the
            ' copy it makes always comes from a single complete load.
            For A = 0 To 295 : Parameter_array_1_24(A, 1) = Parameter_array_1_24(A, 0) : Next
            Dim smlen, auxinp As Integer
            Dim labelText As String
            ' Complete de Aux Inputs names 
            For auxinp = 0 To 8 : Aux_Inputs_Strings(auxinp) = "                    " : Next
            ' Each of the nine labels is centred in a 20-character blank field. The buffer is
            ' reset, as many spaces as the label has characters are removed at the start offset,
            ' and the label is inserted there, so the field keeps its width of 20.
            labelText = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString
            ' The / operator yields a Double, which is rounded to even when stored in the Integer
            ' smlen. A 5-character label gives 2.5, then 2, and a start of 8 (8 spaces, the label,
            ' 7 spaces). A 7-character label gives 3.5, then 4, and a start of 6. An empty label
            ' gives a start of 10 and leaves the field blank.
            smlen = labelText.Length / 2 : smlen = 10 - smlen
            ' Remove needs smlen plus the label length to stay within the 20 characters. Labels of
            ' up to 20 characters fit; a 19-character one gives 9.5, rounded to 10, a start of 0
            ' and one trailing space. A 21-character label gives a start of 0 and a count of 21,
            ' which throws ArgumentOutOfRangeException, so the function returns False after the
            ' parameters and their backup are already stored.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(smlen, labelText.Length)
            ' Insert puts the label in at the same start, bringing the field back to the width
            ' that Remove shortened.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(smlen, labelText)

            ' Rows 35, 41, 47 and 53 hold the labels for passes 1 to 4 of the indication loop,
            ' each placed in the matching slot 1 to 4.
            labelText = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString
            smlen = labelText.Length / 2 : smlen = 10 - smlen
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(smlen, labelText.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(smlen, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString
            smlen = labelText.Length / 2 : smlen = 10 - smlen
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(smlen, labelText.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(smlen, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString
            smlen = labelText.Length / 2 : smlen = 10 - smlen
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(smlen, labelText.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(smlen, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString
            smlen = labelText.Length / 2 : smlen = 10 - smlen
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(smlen, labelText.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(smlen, labelText)

            ' Slot 5 takes row 128, the row skipped inside the hours block.
            labelText = frmMain.DataSet_string.Tables(0).Rows(128).Item(3).ToString
            smlen = labelText.Length / 2 : smlen = 10 - smlen
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(smlen, labelText.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(smlen, labelText)

            ' Slot 6 takes row 60, the row skipped in H.1.
            labelText = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            smlen = labelText.Length / 2 : smlen = 10 - smlen
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(smlen, labelText.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(smlen, labelText)

            ' Slot 7 takes row 92, the row skipped in H.2.
            labelText = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString
            smlen = labelText.Length / 2 : smlen = 10 - smlen
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(smlen, labelText.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(smlen, labelText)

            ' Slot 8 takes row 0, the row before the first parameter.
            labelText = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            smlen = labelText.Length / 2 : smlen = 10 - smlen
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(smlen, labelText.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(smlen, labelText)

        Catch ex As Exception

            ' Values already written are not undone. Column 0 can be part new and part old, while
            ' column 1 and the labels change only if the failure came after the backup copy.
            Return False

        End Try

        Return True

    End Function

End Module
