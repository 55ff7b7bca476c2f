' Loads one configuration record from the first table of frmMain.DataSet_string into the module's
' ParameterArray_GC2111_R3 and Aux_Inputs_Strings. Each row's fourth column, Item(3), becomes an
' integer in one of three ways: through GetIntegerFromString with a per-field number, by
' multiplying by a per-index scale held in column 5 of the same array and then converting, or by
' adding a fixed offset. Row numbers and array indices do not advance together, because text rows
' sit among the numeric rows. The numeric pass skips those text rows, and a later step centres
' them into 20-character labels. Column 0 is copied into column 1 before the labels are built, and
' any exception makes the function return False with every value already written left in place.
Partial Module M_GC2111__R3
    ''' <summary>
    ''' Returns True only when every read, the copy into column 1 and every label build finish
    ''' without an exception. The code relies on several conditions being met beforehand. The table
    ''' must have at least 409 rows, because row 408 is the highest one read. Column 5 must hold the
    ''' scales for each scaled index. Aux_Inputs_Strings needs at least 18 entries, and
    ''' NumberOfAuxiliaryStings must already be set, because both the blanking loop and one numeric
    ''' row depend on it.
    ''' </summary>
    Public Function ReadFromFile_GC2111_R3() As Boolean
        Try

            ' Index 0 is never read from the table and is always set to 1. Row 0 is not read
            ' anywhere, and row 1 is used only for label 17 near the end.
            ParameterArray_GC2111_R3(0, 0) = 1 'Booster N
            ' The cell object goes to GetIntegerFromString together with a per-field number, which
            ' differs from line to line (193, 151, 182 and so on). What that number selects is
            ' decided inside GetIntegerFromString, not here. Any exception it throws ends the
            ' whole call with False.
            ParameterArray_GC2111_R3(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 193) 'ISolar
            ParameterArray_GC2111_R3(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151) 'AC Converter
            ParameterArray_GC2111_R3(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151) 'Power Delivered
            ' Scaled fields multiply the cell by the scale stored in column 5 of the same index,
            ' so that column must be filled before this runs. Convert.ToUInt16 rounds to the
            ' nearest integer, with midpoints going to even. It throws OverflowException outside 0
            ' to 65535. For example, a cell of 12.3 with a scale of 10 gives 123, while a cell of
            ' -5 throws and the function returns False.
            ParameterArray_GC2111_R3(4, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(5).Item(3)) * ParameterArray_GC2111_R3(4, 5)) 'Maximum Current at the grid
            ParameterArray_GC2111_R3(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 151) 'Action
            ParameterArray_GC2111_R3(6, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 182) 'Grid Connection Mode
            ParameterArray_GC2111_R3(7, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(8).Item(3)) * ParameterArray_GC2111_R3(7, 5)) 'Reactive Power Supplied
            ParameterArray_GC2111_R3(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 184) 'PFI Reference
            ParameterArray_GC2111_R3(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10).Item(3), 198) 'Reference
            ParameterArray_GC2111_R3(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 151) 'Reactive Power Regulation
            ParameterArray_GC2111_R3(11, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(12).Item(3)) * ParameterArray_GC2111_R3(11, 5)) 'Desired current
            ParameterArray_GC2111_R3(12, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(13).Item(3)) * ParameterArray_GC2111_R3(12, 5)) 'Current Limit
            ParameterArray_GC2111_R3(13, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * ParameterArray_GC2111_R3(13, 5)) 'DC Voltage Threshold
            ParameterArray_GC2111_R3(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 151) 'Dynamic Current Support
            ParameterArray_GC2111_R3(15, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * ParameterArray_GC2111_R3(15, 5)) 'Offset
            ParameterArray_GC2111_R3(16, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * ParameterArray_GC2111_R3(16, 5)) 'Gain
            ' Its neighbours follow row = index + 1: row 17 goes to index 16 and row 19 goes to
            ' index 18. This line instead takes its row number from NumberOfAuxiliaryStings, so
            ' the value of that variable decides which row lands in index 17.
            ParameterArray_GC2111_R3(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 151) 'Active Power Supporrt
            ParameterArray_GC2111_R3(18, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * ParameterArray_GC2111_R3(18, 5)) 'Desired DC Bus
            ParameterArray_GC2111_R3(19, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(20).Item(3)) * ParameterArray_GC2111_R3(19, 5)) 'Upper DC Voltage Threshold

            ' Nine groups of five indices are filled from nine groups of six rows. Group i covers
            ' indices 20+5i to 24+5i and rows 21+6i to 26+6i, but row 22+6i is skipped because it
            ' holds the text for label i. For example, i=2 fills indices 30 to 34 from rows 33,
            ' 35, 36, 37 and 38, and row 34 is left for Aux_Inputs_Strings(2). The loop as a whole
            ' covers indices 20 to 64 and rows 21 to 74.
            For i = 0 To 8
                ParameterArray_GC2111_R3(20 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21 + 6 * i).Item(3), 26) 'P(f) i=0
                ParameterArray_GC2111_R3(21 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23 + 6 * i).Item(3), 166) 'Gradient i=0
                ParameterArray_GC2111_R3(22 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 6 * i).Item(3), 159) 'Gradient-1 i=0
                ParameterArray_GC2111_R3(23 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25 + 6 * i).Item(3), 55) 'Solar Strings i=0
                ' Math.Round with no mode argument rounds midpoints to even. With a scale of 1,
                ' for example, 2.5 becomes 2 and 3.5 becomes 4. Unlike the Convert.ToUInt16 lines,
                ' no UInt16 range check happens here. The product is worked out late-bound from
                ' the cell object and the scale.
                ParameterArray_GC2111_R3(24 + 5 * i, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(26 + 6 * i).Item(3) * ParameterArray_GC2111_R3(24 + 5 * i, 5)) 'Minimum Frequency i=0
            Next i

            ' Indices 65 to 75 come from rows 75 to 86. Row 77 is skipped because it becomes label
            ' 9, so index 65 pairs with row 75 and index 67 onward pairs with row index + 11.
            ParameterArray_GC2111_R3(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(75).Item(3), 65)
            ParameterArray_GC2111_R3(66, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(76).Item(3), 26)
            ParameterArray_GC2111_R3(67, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(78).Item(3), 166)
            ParameterArray_GC2111_R3(68, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(79).Item(3), 159)
            ParameterArray_GC2111_R3(69, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(80).Item(3), 55)
            ParameterArray_GC2111_R3(70, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(81).Item(3) * ParameterArray_GC2111_R3(70, 5))
            ParameterArray_GC2111_R3(71, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82).Item(3), 151)
            ParameterArray_GC2111_R3(72, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(83).Item(3) * ParameterArray_GC2111_R3(72, 5))
            ParameterArray_GC2111_R3(73, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84).Item(3), 151)
            ParameterArray_GC2111_R3(74, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(85).Item(3) * ParameterArray_GC2111_R3(74, 5))
            ParameterArray_GC2111_R3(75, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(86).Item(3), 151)


            ' Indices 96 to 110 come from rows 107 to 122, skipping row 109, which becomes label
            ' 10. Indices 76 to 95 lie between this block and the one above them, and they are
            ' filled later by the loop that runs i from 0 to 9.
            ParameterArray_GC2111_R3(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(107).Item(3), 67) 'P(f) i=1
            ParameterArray_GC2111_R3(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(108).Item(3), 26) 'Gradient1 i=1
            ParameterArray_GC2111_R3(98, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(110).Item(3), 166) 'Gradient-1 i=1
            ParameterArray_GC2111_R3(99, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(111).Item(3), 159) 'Solar Strings i=1
            ParameterArray_GC2111_R3(100, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(112).Item(3), 55) 'Parametrizable Point i=1
            ParameterArray_GC2111_R3(101, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(113).Item(3) * ParameterArray_GC2111_R3(101, 5)) 'Limit of the Gradient i=1
            ParameterArray_GC2111_R3(102, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(114).Item(3), 151) 'Parametrizable Point = -2 i=1
            ParameterArray_GC2111_R3(103, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(115).Item(3) * ParameterArray_GC2111_R3(103, 5)) 'Limit of the Gradient = -2 i=1
            ParameterArray_GC2111_R3(104, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(116).Item(3), 151) 'Parametrizable Point = -1 i=1
            ParameterArray_GC2111_R3(105, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(117).Item(3) * ParameterArray_GC2111_R3(105, 5)) 'Limit of the Gradient = -1 i=1
            ParameterArray_GC2111_R3(106, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(118).Item(3) * ParameterArray_GC2111_R3(106, 5)) 'Limit of the Gradient=1 i=1
            ParameterArray_GC2111_R3(107, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119).Item(3), 151) 'Parametrizable Point= 1 i=1
            ParameterArray_GC2111_R3(108, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(120).Item(3) * ParameterArray_GC2111_R3(108, 5)) 'Limit of the Gradient = 1 i=1
            ParameterArray_GC2111_R3(109, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(121).Item(3) * ParameterArray_GC2111_R3(109, 5)) 'Limit of the Gradient = 2 i=1
            ParameterArray_GC2111_R3(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 151) 'Minimum Frequency i=1


            ' Indices 131 to 139 come from rows 143 to 152, skipping row 145, which becomes label
            ' 11. Indices 111 to 130 before this block and 140 to 159 after it are filled by the
            ' later loop.
            ParameterArray_GC2111_R3(131, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(143).Item(3), 68) 'P(f) i=2
            ParameterArray_GC2111_R3(132, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(144).Item(3), 26) 'Gradient1 i=2
            ParameterArray_GC2111_R3(133, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146).Item(3), 166) 'Gradient-1 i=2
            ParameterArray_GC2111_R3(134, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(147).Item(3), 159) 'Solar Strings i=2
            ParameterArray_GC2111_R3(135, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(148).Item(3), 55) 'Parametrizable Point i=2
            ParameterArray_GC2111_R3(136, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(149).Item(3) * ParameterArray_GC2111_R3(136, 5)) 'Limit of the Gradient i=2

            ParameterArray_GC2111_R3(137, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(150).Item(3), 153) 'Parametrizable Point = -1 i=2
            ParameterArray_GC2111_R3(138, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(151).Item(3) * ParameterArray_GC2111_R3(138, 5)) 'Limit of the Gradient = -1 i=2

            ParameterArray_GC2111_R3(139, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(152).Item(3), 151) 'Minimum Frequency i=2


            ' Indices 160 to 170 come from rows 173 to 184, skipping row 175, which becomes label
            ' 12. The run from index 171 to 190 is filled by the later loop.
            ParameterArray_GC2111_R3(160, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(173).Item(3), 75) 'P(f) i=3
            ParameterArray_GC2111_R3(161, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(174).Item(3), 26) 'Gradient1 i=3
            ParameterArray_GC2111_R3(162, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(176).Item(3), 166) 'Gradient-1 i=3
            ParameterArray_GC2111_R3(163, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(177).Item(3), 159) 'Solar Strings i=3
            ParameterArray_GC2111_R3(164, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178).Item(3), 55) 'Parametrizable Point i=3
            ParameterArray_GC2111_R3(165, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(179).Item(3) * ParameterArray_GC2111_R3(165, 5)) 'Limit of the Gradient i=3
            ParameterArray_GC2111_R3(166, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(180).Item(3) * ParameterArray_GC2111_R3(166, 5)) 'Limit of the Gradient = -2 i=2
            ParameterArray_GC2111_R3(167, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(181).Item(3) * ParameterArray_GC2111_R3(167, 5)) 'Limit of the Gradient = -1 i=2
            ParameterArray_GC2111_R3(168, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(182).Item(3) * ParameterArray_GC2111_R3(168, 5)) 'Limit of the Gradient=1 i=2
            ParameterArray_GC2111_R3(169, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(183).Item(3) * ParameterArray_GC2111_R3(169, 5)) 'Limit of the Gradient = 1 i=2
            ParameterArray_GC2111_R3(170, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184).Item(3), 151) 'Minimum Frequency i=3


            ' Indices 191 to 200 come from rows 205 to 215, skipping row 207, which becomes label
            ' 13. Row 216, just after this block, is read as label 16. Rows 217 onward feed the
            ' loop run that starts at index 201.
            ParameterArray_GC2111_R3(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 63) 'P(f) i=4
            ParameterArray_GC2111_R3(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206).Item(3), 26) 'Gradient1 i=4
            ParameterArray_GC2111_R3(193, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208).Item(3), 166) 'Gradient-1 i=4
            ParameterArray_GC2111_R3(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209).Item(3), 159) 'Solar Strings i=4
            ParameterArray_GC2111_R3(195, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210).Item(3), 55) 'Parametrizable Point i=4
            ParameterArray_GC2111_R3(196, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * ParameterArray_GC2111_R3(196, 5)) 'Limit of the Gradient i=4
            ParameterArray_GC2111_R3(197, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(212).Item(3), 154) 'Parametrizable Point = -2 i=2
            ParameterArray_GC2111_R3(198, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * ParameterArray_GC2111_R3(198, 5)) 'Limit of the Gradient = -2 i=2
            ParameterArray_GC2111_R3(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214).Item(3), 203) 'Parametrizable Point = -1 i=2
            ParameterArray_GC2111_R3(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 151) 'Minimum Frequency i=3


            ' Indices 221 to 226 come from rows 237 to 243, skipping row 239, which becomes label
            ' 14. This function never assigns indices 227 to 251 and never reads rows 244 to 268.
            ' Those indices keep whatever column 0 already held, and that value is still copied
            ' into column 1.
            ParameterArray_GC2111_R3(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 64) 'P(f) i=5
            ParameterArray_GC2111_R3(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 26) 'Gradient1 i=5
            ParameterArray_GC2111_R3(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 166) 'Gradient-1 i=5
            ParameterArray_GC2111_R3(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(241).Item(3), 159) 'Solar Strings i=5
            ParameterArray_GC2111_R3(225, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 55) 'Parametrizable Point i=5
            ParameterArray_GC2111_R3(226, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * ParameterArray_GC2111_R3(226, 5)) 'Limit of the Gradient i=5

            ' Indices 252 to 257 come from rows 269 to 275, skipping row 271, which becomes label
            ' 15. Index 257 is the last value in the row-skipping pattern, and the P(U) loop below
            ' continues from index 258.
            ParameterArray_GC2111_R3(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(269).Item(3), 74) 'P(f) i=5
            ParameterArray_GC2111_R3(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 26) 'Gradient1 i=5
            ParameterArray_GC2111_R3(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(272).Item(3), 166) 'Gradient-1 i=5
            ParameterArray_GC2111_R3(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 159) 'Solar Strings i=5
            ParameterArray_GC2111_R3(256, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(274).Item(3), 55) 'Parametrizable Point i=5
            ParameterArray_GC2111_R3(257, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * ParameterArray_GC2111_R3(257, 5)) 'Limit of the Gradient i=5

            ' Each pass fills one adjacent pair of indices in five separate runs of twenty: 76 to
            ' 95 from rows 87 to 106, 111 to 130 from rows 123 to 142, 140 to 159 from rows 153 to
            ' 172, 171 to 190 from rows 185 to 204, and 201 to 220 from rows 217 to 236. For
            ' example, i=3 writes indices 82 and 83 from rows 93 and 94, and indices 146 and 147
            ' from rows 159 and 160. Because the runs never overlap, the order of the statements
            ' inside the loop does not matter.
            For i = 0 To 9
                ParameterArray_GC2111_R3(76 + 2 * i, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(87 + 2 * i).Item(3)) * ParameterArray_GC2111_R3(76 + 2 * i, 5)) 'Parametrizable Point 0 i=0
                ParameterArray_GC2111_R3(77 + 2 * i, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(88 + 2 * i).Item(3)) * ParameterArray_GC2111_R3(77 + 2 * i, 5)) 'Ramp i=0
                ParameterArray_GC2111_R3(140 + 2 * i, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(153 + 2 * i).Item(3)) * ParameterArray_GC2111_R3(140 + 2 * i, 5)) 'Parametrizable Point 0 i=2
                ' In this run and the one starting at 172, the second index of each pair adds
                ' 273.0 to the cell instead of multiplying by column 5, so column 5 is ignored for
                ' those indices. For example, a cell of 25 gives 298. A cell below -273.5 produces
                ' a negative sum, which makes Convert.ToUInt16 throw and the function return
                ' False.
                ParameterArray_GC2111_R3(141 + 2 * i, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(154 + 2 * i).Item(3)) + 273.0) 'Ramp i=2
                ParameterArray_GC2111_R3(111 + 2 * i, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(123 + 2 * i).Item(3)) * ParameterArray_GC2111_R3(111 + 2 * i, 5)) 'Parametrizable Point 0 i=1
                ParameterArray_GC2111_R3(112 + 2 * i, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(124 + 2 * i).Item(3)) * ParameterArray_GC2111_R3(112 + 2 * i, 5)) 'Ramp i=1
                ParameterArray_GC2111_R3(171 + 2 * i, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(185 + 2 * i).Item(3)) * ParameterArray_GC2111_R3(171 + 2 * i, 5)) 'Parametrizable Point 0 i=3
                ParameterArray_GC2111_R3(172 + 2 * i, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(186 + 2 * i).Item(3)) + 273.0) 'Ramp i=3
                ParameterArray_GC2111_R3(201 + 2 * i, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(217 + 2 * i).Item(3)) * ParameterArray_GC2111_R3(201 + 2 * i, 5)) 'Parametrizable Point 0 i=4
                ParameterArray_GC2111_R3(202 + 2 * i, 0) = Convert.ToUInt16((frmMain.DataSet_string.Tables(0).Rows(218 + 2 * i).Item(3)) * ParameterArray_GC2111_R3(202 + 2 * i, 5)) 'Ramp i=4
            Next i

            'HEADER II CURVES P(U) 
            For i = 0 To 8
                ' Nine pairs cover indices 258 to 275 from rows 276 to 293. Even indices are read
                ' with one GetIntegerFromString number and odd indices with another. From here to
                ' the end of the numeric pass, row = index + 18 holds. For example, i=4 writes
                ' index 266 from row 284 and index 267 from row 285.
                ParameterArray_GC2111_R3(258 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(276 + 2 * i).Item(3), 122)
                ParameterArray_GC2111_R3(259 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277 + 2 * i).Item(3), 167)
            Next i
            ' Indices 276 to 293 are each rounded from the scaled cell of row index + 18, for
            ' example index 280 from row 298. Each of these indices must have its own scale set in
            ' column 5.
            ParameterArray_GC2111_R3(276, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * ParameterArray_GC2111_R3(276, 5))
            ParameterArray_GC2111_R3(277, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * ParameterArray_GC2111_R3(277, 5))
            ParameterArray_GC2111_R3(278, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * ParameterArray_GC2111_R3(278, 5))
            ParameterArray_GC2111_R3(279, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * ParameterArray_GC2111_R3(279, 5))
            ParameterArray_GC2111_R3(280, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * ParameterArray_GC2111_R3(280, 5))
            ParameterArray_GC2111_R3(281, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(299).Item(3) * ParameterArray_GC2111_R3(281, 5))
            ParameterArray_GC2111_R3(282, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * ParameterArray_GC2111_R3(282, 5))
            ParameterArray_GC2111_R3(283, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * ParameterArray_GC2111_R3(283, 5))
            ParameterArray_GC2111_R3(284, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(302).Item(3) * ParameterArray_GC2111_R3(284, 5))
            ParameterArray_GC2111_R3(285, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * ParameterArray_GC2111_R3(285, 5))
            ParameterArray_GC2111_R3(286, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * ParameterArray_GC2111_R3(286, 5))
            ParameterArray_GC2111_R3(287, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * ParameterArray_GC2111_R3(287, 5))
            ParameterArray_GC2111_R3(288, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * ParameterArray_GC2111_R3(288, 5))
            ParameterArray_GC2111_R3(289, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * ParameterArray_GC2111_R3(289, 5))
            ParameterArray_GC2111_R3(290, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(308).Item(3) * ParameterArray_GC2111_R3(290, 5))
            ParameterArray_GC2111_R3(291, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * ParameterArray_GC2111_R3(291, 5))
            ParameterArray_GC2111_R3(292, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * ParameterArray_GC2111_R3(292, 5))
            ParameterArray_GC2111_R3(293, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * ParameterArray_GC2111_R3(293, 5))
            ' Only three consecutive indices, 294 to 296, use three different GetIntegerFromString
            ' numbers. Everything else in this stretch uses either 151 or 168.
            ParameterArray_GC2111_R3(294, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312).Item(3), 168)
            ParameterArray_GC2111_R3(295, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313).Item(3), 172)
            ParameterArray_GC2111_R3(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(314).Item(3), 194)
            ParameterArray_GC2111_R3(297, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(315).Item(3) * ParameterArray_GC2111_R3(297, 5))
            ParameterArray_GC2111_R3(298, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * ParameterArray_GC2111_R3(298, 5))
            ParameterArray_GC2111_R3(299, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(317).Item(3), 151)
            ParameterArray_GC2111_R3(300, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(318).Item(3), 154)
            ParameterArray_GC2111_R3(301, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(319).Item(3), 151)
            ParameterArray_GC2111_R3(302, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(320).Item(3), 151)
            ParameterArray_GC2111_R3(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(321).Item(3), 168)

            ' Indices 304 to 317 alternate between a scaled value and a GetIntegerFromString call
            ' with 168, forming seven pairs. For example, index 306 is rounded from row 324 and
            ' index 307 is read from row 325.
            ParameterArray_GC2111_R3(304, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(322).Item(3) * ParameterArray_GC2111_R3(304, 5))
            ParameterArray_GC2111_R3(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(323).Item(3), 168)
            ParameterArray_GC2111_R3(306, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * ParameterArray_GC2111_R3(306, 5))
            ParameterArray_GC2111_R3(307, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(325).Item(3), 168)
            ParameterArray_GC2111_R3(308, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * ParameterArray_GC2111_R3(308, 5))
            ParameterArray_GC2111_R3(309, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(327).Item(3), 168)
            ParameterArray_GC2111_R3(310, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(328).Item(3) * ParameterArray_GC2111_R3(310, 5))
            ParameterArray_GC2111_R3(311, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(329).Item(3), 168)
            ParameterArray_GC2111_R3(312, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * ParameterArray_GC2111_R3(312, 5))
            ParameterArray_GC2111_R3(313, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(331).Item(3), 168)
            ParameterArray_GC2111_R3(314, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * ParameterArray_GC2111_R3(314, 5))
            ParameterArray_GC2111_R3(315, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(333).Item(3), 168)
            ParameterArray_GC2111_R3(316, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * ParameterArray_GC2111_R3(316, 5))
            ParameterArray_GC2111_R3(317, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(335).Item(3), 168)
            ParameterArray_GC2111_R3(318, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(336).Item(3) * ParameterArray_GC2111_R3(318, 5))
            ParameterArray_GC2111_R3(319, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * ParameterArray_GC2111_R3(319, 5))
            ' This single 154 lookup at index 320 sits between scaled values. Indices 319, 321 and
            ' 322 all use their own scale from column 5.
            ParameterArray_GC2111_R3(320, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(338).Item(3), 154)
            ParameterArray_GC2111_R3(321, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * ParameterArray_GC2111_R3(321, 5))
            ParameterArray_GC2111_R3(322, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * ParameterArray_GC2111_R3(322, 5))

            'HEADER II CURVES P(cosfi)
            ParameterArray_GC2111_R3(324, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(342).Item(3), 169)
            ' Index 323 is never assigned and row 341 is never read. Index 324, just above,
            ' already comes from row 342, so the offset of 18 carries through to the end.
            ParameterArray_GC2111_R3(325, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(343).Item(3), 151)
            ParameterArray_GC2111_R3(326, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(344).Item(3) * ParameterArray_GC2111_R3(326, 5))
            ' The statements run in the order 328 then 327, and 330 then 329. Each one still pairs
            ' index n with row n + 18, and none of them reads another value from column 0, so the
            ' order makes no difference to the result.
            ParameterArray_GC2111_R3(328, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(346).Item(3), 159)
            ParameterArray_GC2111_R3(327, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(345).Item(3) * ParameterArray_GC2111_R3(327, 5))
            ParameterArray_GC2111_R3(330, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(348).Item(3), 159)
            ParameterArray_GC2111_R3(329, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * ParameterArray_GC2111_R3(329, 5))
            ParameterArray_GC2111_R3(331, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * ParameterArray_GC2111_R3(331, 5))
            ParameterArray_GC2111_R3(332, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * ParameterArray_GC2111_R3(332, 5))
            ParameterArray_GC2111_R3(333, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(351).Item(3), 154)
            ParameterArray_GC2111_R3(334, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * ParameterArray_GC2111_R3(334, 5))
            ParameterArray_GC2111_R3(335, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(353).Item(3) * ParameterArray_GC2111_R3(335, 5))
            ParameterArray_GC2111_R3(336, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(354).Item(3), 154)
            ParameterArray_GC2111_R3(337, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(355).Item(3) * ParameterArray_GC2111_R3(337, 5))
            ParameterArray_GC2111_R3(338, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(356).Item(3) * ParameterArray_GC2111_R3(338, 5))
            ParameterArray_GC2111_R3(339, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(357).Item(3), 151)
            ParameterArray_GC2111_R3(340, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(358).Item(3), 194)
            ParameterArray_GC2111_R3(341, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(359).Item(3), 151)
            ParameterArray_GC2111_R3(342, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(360).Item(3), 156)
            ParameterArray_GC2111_R3(343, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(361).Item(3), 151)
            ParameterArray_GC2111_R3(344, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(362).Item(3) * ParameterArray_GC2111_R3(344, 5))
            ParameterArray_GC2111_R3(345, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(363).Item(3) * ParameterArray_GC2111_R3(345, 5))
            ParameterArray_GC2111_R3(346, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(364).Item(3), 151)
            ParameterArray_GC2111_R3(347, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(365).Item(3) * ParameterArray_GC2111_R3(347, 5))
            ParameterArray_GC2111_R3(348, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(366).Item(3) * ParameterArray_GC2111_R3(348, 5))
            ParameterArray_GC2111_R3(349, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(367).Item(3), 151)
            ParameterArray_GC2111_R3(350, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(368).Item(3) * ParameterArray_GC2111_R3(350, 5))
            ParameterArray_GC2111_R3(351, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(369).Item(3) * ParameterArray_GC2111_R3(351, 5))
            ParameterArray_GC2111_R3(352, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(370).Item(3), 151)
            ParameterArray_GC2111_R3(353, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(371).Item(3) * ParameterArray_GC2111_R3(353, 5))
            ParameterArray_GC2111_R3(354, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(372).Item(3) * ParameterArray_GC2111_R3(354, 5))
            ' Index 355 is rounded straight from the cell without multiplying by column 5. A cell
            ' of 7.5 gives 8, and a cell of 6.5 gives 6.
            ParameterArray_GC2111_R3(355, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(373).Item(3))
            ParameterArray_GC2111_R3(356, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(374).Item(3), 151)
            ParameterArray_GC2111_R3(357, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(375).Item(3) * ParameterArray_GC2111_R3(357, 5))
            ParameterArray_GC2111_R3(358, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(376).Item(3), 151)
            ParameterArray_GC2111_R3(359, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(377).Item(3), 151)
            ParameterArray_GC2111_R3(360, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(378).Item(3), 151)
            ParameterArray_GC2111_R3(361, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(379).Item(3) * ParameterArray_GC2111_R3(361, 5))
            ParameterArray_GC2111_R3(362, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(380).Item(3) * ParameterArray_GC2111_R3(362, 5))
            ParameterArray_GC2111_R3(363, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(381).Item(3) * ParameterArray_GC2111_R3(363, 5))
            ParameterArray_GC2111_R3(364, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(382).Item(3), 151)
            ParameterArray_GC2111_R3(365, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(383).Item(3) * ParameterArray_GC2111_R3(365, 5))
            ' The number 175 is used only here, at index 366. The scaled values on either side of
            ' it still follow row = index + 18.
            ParameterArray_GC2111_R3(366, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(384).Item(3), 175)
            ParameterArray_GC2111_R3(367, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(385).Item(3) * ParameterArray_GC2111_R3(367, 5))
            ParameterArray_GC2111_R3(368, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(386).Item(3), 151)
            ParameterArray_GC2111_R3(369, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(387).Item(3) * ParameterArray_GC2111_R3(369, 5))
            ParameterArray_GC2111_R3(370, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(388).Item(3) * ParameterArray_GC2111_R3(370, 5))
            ParameterArray_GC2111_R3(371, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(389).Item(3) * ParameterArray_GC2111_R3(371, 5))
            ParameterArray_GC2111_R3(372, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(390).Item(3) * ParameterArray_GC2111_R3(372, 5))
            ParameterArray_GC2111_R3(373, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(391).Item(3) * ParameterArray_GC2111_R3(373, 5))
            ParameterArray_GC2111_R3(374, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(392).Item(3), 159)
            ParameterArray_GC2111_R3(375, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(393).Item(3) * ParameterArray_GC2111_R3(375, 5))
            ParameterArray_GC2111_R3(376, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(394).Item(3) * ParameterArray_GC2111_R3(376, 5))
            ParameterArray_GC2111_R3(377, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(395).Item(3), 159)
            ParameterArray_GC2111_R3(378, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(396).Item(3) * ParameterArray_GC2111_R3(378, 5))
            ParameterArray_GC2111_R3(379, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(397).Item(3) * ParameterArray_GC2111_R3(379, 5))
            ParameterArray_GC2111_R3(380, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(398).Item(3), 159)
            ParameterArray_GC2111_R3(381, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(399).Item(3) * ParameterArray_GC2111_R3(381, 5))
            ParameterArray_GC2111_R3(382, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(400).Item(3) * ParameterArray_GC2111_R3(382, 5))
            ParameterArray_GC2111_R3(383, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(401).Item(3) * ParameterArray_GC2111_R3(383, 5))
            ParameterArray_GC2111_R3(384, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(402).Item(3), 151)
            ParameterArray_GC2111_R3(385, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(403).Item(3) * ParameterArray_GC2111_R3(385, 5))
            ParameterArray_GC2111_R3(386, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(404).Item(3), 155)
            ParameterArray_GC2111_R3(387, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(405).Item(3) * ParameterArray_GC2111_R3(387, 5))
            ' Row 408 is the highest row read anywhere. A table with fewer rows makes the Rows
            ' indexer throw at the first missing row, and the function returns False with the
            ' earlier indices already overwritten.
            ParameterArray_GC2111_R3(388, 0) = Math.Round((frmMain.DataSet_string.Tables(0).Rows(406).Item(3)) * ParameterArray_GC2111_R3(388, 5))

            ParameterArray_GC2111_R3(389, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(407).Item(3) * ParameterArray_GC2111_R3(389, 5))
            ParameterArray_GC2111_R3(390, 0) = Math.Round(frmMain.DataSet_string.Tables(0).Rows(408).Item(3) * ParameterArray_GC2111_R3(390, 5))


            ' Column 1 becomes the reference copy of indices 0 to 390. It is taken only after
            ' every read above succeeded, so a failed read leaves the previous reference
            ' untouched.
            For j = 0 To 390
                ' The copy covers every index from 0 to 390. That includes index 0, which is
                ' always 1, and the unassigned indices 227 to 251 and 323. Columns 0 and 5 are
                ' left unchanged, and indices above 390 are not copied.
                ParameterArray_GC2111_R3(j, 1) = ParameterArray_GC2111_R3(j, 0) 'A copy of the parameters before opening the configurator initially
            Next

            ' The centering below relies on each label starting as exactly 20 spaces. Only the
            ' first NumberOfAuxiliaryStings entries are reset here, while entries 0 to 17 are all
            ' rebuilt below. Any entry at or beyond that count therefore starts from whatever it
            ' already held.
            For n = 0 To NumberOfAuxiliaryStings - 1
                Aux_Inputs_Strings(n) = "                    "
            Next

            Dim StringToConvert As String
            Dim Space As Integer

            ' Row 22 is the text row that the first loop skipped for i=0.
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(22).Item(3).ToString
            ' The / operator divides as a floating-point number. Storing the result in an Integer
            ' rounds midpoints to even, so a length of 5 gives 2 and a length of 7 gives 4.
            Space = StringToConvert.Length / 2
            ' This gives the start column that centres the text in 20 characters. A length of 5
            ' gives 10 - 2 = 8.
            Space = 10 - Space
            ' Removing exactly as many spaces as the text is long keeps the final length at 20.
            ' With a length of 5, removing 5 spaces from position 8 leaves 15 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Space, StringToConvert.Length)
            ' Inserting at Space finishes the label. A length of 5 ends up as 8 spaces, the text,
            ' then 7 spaces. An empty cell leaves 20 spaces, and a length of 20 fills the label
            ' completely. A length over 20 makes Space negative or pushes Remove past the end, for
            ' example length 21 gives 0 and Remove(0, 21). Either case throws
            ' ArgumentOutOfRangeException, and the function returns False after column 1 has
            ' already been copied.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Space, StringToConvert)

            ' Labels 1 to 8 come from rows 28, 34, 40, 46, 52, 58, 64 and 70, which are row 22 +
            ' 6n. These match the text rows skipped by the first loop.
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(28).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Space, StringToConvert)

            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(34).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Space, StringToConvert)

            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(40).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Space, StringToConvert)

            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(46).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Space, StringToConvert)


            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(52).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Space, StringToConvert)


            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(58).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Space, StringToConvert)


            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(64).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Space, StringToConvert)

            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(70).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Space, StringToConvert)

            ' Row 77 is the row skipped between index 66 (row 76) and index 67 (row 78).
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(77).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Space, StringToConvert)

            ' Row 109 is the row skipped between index 97 (row 108) and index 98 (row 110).
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(109).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(Space, StringToConvert)

            ' Row 145 is the row skipped between index 132 (row 144) and index 133 (row 146).
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(145).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(Space, StringToConvert)


            ' Row 175 is the row skipped between index 161 (row 174) and index 162 (row 176).
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(175).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(Space, StringToConvert)

            ' Row 207 is the row skipped between index 192 (row 206) and index 193 (row 208).
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(207).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(Space, StringToConvert)

            ' Row 239 is the row skipped between index 222 (row 238) and index 223 (row 240).
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(239).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(Space, StringToConvert)

            ' Row 271 is the row skipped between index 253 (row 270) and index 254 (row 272).
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(271).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(Space, StringToConvert)

            ' Row 216 comes right after index 200 (row 215) and before the loop run that starts at
            ' row 217. It is not in the same order as labels 14 and 15, which come from later
            ' rows.
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(216).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(Space, StringToConvert)


            ' Row 1 is the only row before row 2, where the numeric reads begin. It is read only
            ' here.
            StringToConvert = frmMain.DataSet_string.Tables(0).Rows(1).Item(3).ToString
            Space = StringToConvert.Length / 2
            Space = 10 - Space
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(Space, StringToConvert.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(Space, StringToConvert)

        Catch ex As Exception
            ' Every exception, whether from a missing row, a failed conversion, an overflow or a
            ' bad string position, becomes a plain False. The exception itself is dropped, and any
            ' values already assigned are not undone.
            Return False
        End Try

        ' This is reached only when all 18 labels have been built.
        Return True

    End Function
End Module
