' Fills Parameter_array_2_3 and Aux_Inputs_Strings from column 3 of the first table in
' frmMain.DataSet_string, mapping each table row to a fixed parameter slot by hard-coded row and
' slot numbers. A numeric cell is either passed to GetIntegerFromString with a per-field number,
' or parsed as a Double and multiplied by the factor already stored in column 5 of the same slot,
' so column 5 must be filled before this runs. The rows that the numeric pass skips are turned
' into 20-character centred labels. Column 0 receives the parsed values and column 1 gets a copy
' of them at the end. Any exception stops the read and returns False.
Option Explicit On
Imports System.Threading.Thread

Partial Module M_GC2112__R1

#Region "Read Data From File"
    ''' <summary>
    ''' Returns True only when every row converts and every label fits. On False, the column 0 slots
    ''' written before the failing row keep their new values, while column 1 and Aux_Inputs_Strings
    ''' are left as they were, because both are updated only after all numeric reads succeed.
    ''' </summary>
    Public Function ReadFromFile_2_3() As Boolean
        Try

            ' Slot 0 is not read from the table and is always set to 1. Table row 0 is never read
            ' by this method.
            Parameter_array_2_3(0, 0) = 1
            ' Slots 1 to 15 come from rows 2 to 16, so each slot is its row number minus one. Text
            ' cells go through GetIntegerFromString with the number shown, and several fields
            ' share the same number, such as 151.
            Parameter_array_2_3(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 193)
            Parameter_array_2_3(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 151)
            ' Scaled slots multiply the parsed cell by the factor in column 5 of the same slot.
            ' Convert.ToUInt16 rounds half to even and throws for negative results or results
            ' above 65535. For example, "12.25" with a factor of 10 gives 122.5, which is stored
            ' as 122.
            Parameter_array_2_3(3, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(4)(3)) * Parameter_array_2_3(3, 5))
            Parameter_array_2_3(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5)(3), 151)
            Parameter_array_2_3(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6)(3), 182)
            Parameter_array_2_3(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7)(3)) * Parameter_array_2_3(6, 5))
            Parameter_array_2_3(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8)(3), 184)
            Parameter_array_2_3(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9)(3), 198)
            Parameter_array_2_3(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10)(3), 151)
            Parameter_array_2_3(10, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(11)(3)) * Parameter_array_2_3(10, 5))
            Parameter_array_2_3(11, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(12)(3)) * Parameter_array_2_3(11, 5))
            Parameter_array_2_3(12, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13)(3)) * Parameter_array_2_3(12, 5))
            Parameter_array_2_3(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14)(3), 151)
            Parameter_array_2_3(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15)(3)) * Parameter_array_2_3(14, 5))
            Parameter_array_2_3(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16)(3)) * Parameter_array_2_3(15, 5))
            ' Nine groups of six table rows fill five slots each: rows 17 to 70 go to slots 16 to
            ' 60. In each group, the row at offset 18 + 6 * i is not read as a number.
            For i As Integer = 0 To 8
                ' The row offsets run 17, 19, 20, 21 and 22 within the group. For example, with i
                ' = 2, rows 29, 31, 32, 33 and 34 fill slots 26 to 30.
                Parameter_array_2_3(16 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17 + 6 * i)(3), 10)
                Parameter_array_2_3(17 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19 + 6 * i)(3), 166)
                ' This slot index is built from NumberOfAuxiliaryStings rather than a literal.
                ' Changing that value moves where this field lands in every group, and it also
                ' changes which row becomes the first label below.
                Parameter_array_2_3(NumberOfAuxiliaryStings + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20 + 6 * i)(3), 159)
                Parameter_array_2_3(19 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21 + 6 * i)(3), 55)
                Parameter_array_2_3(20 + 5 * i, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22 + 6 * i)(3) * Parameter_array_2_3(20 + 5 * i, 5)))
            Next

            ' Slot 61 comes from row 71, directly after the last loop group. Row 73 is then
            ' skipped, and it becomes label 9 instead.
            Parameter_array_2_3(61, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71)(3), 65)
            Parameter_array_2_3(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(72)(3), 10)
            ' From here, each slot is its row number minus 11. Slots 63 to 71 map to rows 74 to
            ' 82, and the paired loop further down continues this mapping at slot 72.
            Parameter_array_2_3(63, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74)(3), 166)
            Parameter_array_2_3(64, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(75)(3), 159)
            Parameter_array_2_3(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(76)(3), 55)
            Parameter_array_2_3(66, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(77)(3) * Parameter_array_2_3(66, 5)))
            Parameter_array_2_3(67, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(78)(3), 151)
            Parameter_array_2_3(68, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(79)(3) * Parameter_array_2_3(68, 5)))
            Parameter_array_2_3(69, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(80)(3), 151)
            Parameter_array_2_3(70, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81)(3) * Parameter_array_2_3(70, 5)))
            Parameter_array_2_3(71, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82)(3), 151)
            ' Slots 92 to 106 use an offset of 11 from the row. Row 105 is skipped here and
            ' becomes label 10.
            Parameter_array_2_3(92, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(103)(3), 67)
            Parameter_array_2_3(93, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104)(3), 10)
            Parameter_array_2_3(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(106)(3), 166)
            Parameter_array_2_3(95, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(107)(3), 159)
            Parameter_array_2_3(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(108)(3), 55)
            Parameter_array_2_3(97, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(109)(3) * Parameter_array_2_3(97, 5)))
            Parameter_array_2_3(98, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(110)(3), 151)
            Parameter_array_2_3(99, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(111)(3) * Parameter_array_2_3(99, 5)))
            Parameter_array_2_3(100, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(112)(3), 151)
            Parameter_array_2_3(101, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(113)(3) * Parameter_array_2_3(101, 5)))
            Parameter_array_2_3(102, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(114)(3) * Parameter_array_2_3(102, 5)))
            Parameter_array_2_3(103, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(115)(3), 151)
            Parameter_array_2_3(104, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(116)(3) * Parameter_array_2_3(104, 5)))
            Parameter_array_2_3(105, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(117)(3) * Parameter_array_2_3(105, 5)))
            Parameter_array_2_3(106, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118)(3), 151)
            ' Slots 127 to 135 map to rows 139 to 148, with row 141 left for label 11, so the
            ' offset here is 12 from slot 129 onward.
            Parameter_array_2_3(127, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(139)(3), 68)
            Parameter_array_2_3(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(140)(3), 10)
            Parameter_array_2_3(129, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(142)(3), 166)
            Parameter_array_2_3(130, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(143)(3), 159)
            Parameter_array_2_3(131, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(144)(3), 55)
            Parameter_array_2_3(132, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(145)(3) * Parameter_array_2_3(132, 5)))
            Parameter_array_2_3(133, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146)(3), 153)
            Parameter_array_2_3(134, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(147)(3) * Parameter_array_2_3(134, 5)))
            Parameter_array_2_3(135, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(148)(3), 151)
            ' Slots 156 to 166 map to rows 169 to 180, with row 171 left for label 12. From slot
            ' 161 to slot 165, five scaled values in a row use their own column 5 factors.
            Parameter_array_2_3(156, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169)(3), 75)
            Parameter_array_2_3(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(170)(3), 10)
            Parameter_array_2_3(158, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(172)(3), 166)
            Parameter_array_2_3(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(173)(3), 159)
            Parameter_array_2_3(160, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(174)(3), 55)
            Parameter_array_2_3(161, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(175)(3) * Parameter_array_2_3(161, 5)))
            Parameter_array_2_3(162, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(176)(3) * Parameter_array_2_3(162, 5)))
            Parameter_array_2_3(163, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(177)(3) * Parameter_array_2_3(163, 5)))
            Parameter_array_2_3(164, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(178)(3) * Parameter_array_2_3(164, 5)))
            Parameter_array_2_3(165, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(179)(3) * Parameter_array_2_3(165, 5)))
            Parameter_array_2_3(166, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(180)(3), 151)
            ' Slots 187 to 196 map to rows 201 to 211, with row 203 left for label 13. The next
            ' numeric row after 211 is 213, so row 212 is free for label 16.
            Parameter_array_2_3(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201)(3), 63)
            Parameter_array_2_3(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202)(3), 10)
            Parameter_array_2_3(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(204)(3), 166)
            Parameter_array_2_3(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205)(3), 159)
            Parameter_array_2_3(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206)(3), 55)
            Parameter_array_2_3(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207)(3) * Parameter_array_2_3(192, 5)))
            Parameter_array_2_3(193, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208)(3), 154)
            Parameter_array_2_3(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209)(3) * Parameter_array_2_3(194, 5)))
            Parameter_array_2_3(195, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210)(3), 203)
            Parameter_array_2_3(196, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211)(3), 151)
            ' Two blocks of six slots follow, 217 to 222 and 223 to 228, read from rows 233 to
            ' 246. Rows 235 and 242 are skipped for labels 14 and 15.
            Parameter_array_2_3(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233)(3), 73)
            Parameter_array_2_3(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234)(3), 10)
            Parameter_array_2_3(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236)(3), 166)
            Parameter_array_2_3(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237)(3), 159)
            Parameter_array_2_3(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238)(3), 55)
            Parameter_array_2_3(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239)(3) * Parameter_array_2_3(222, 5)))
            ' The second block repeats the first block's per-field numbers 10, 166, 159 and 55,
            ' shifted by seven rows.
            Parameter_array_2_3(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240)(3), 74)
            Parameter_array_2_3(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(241)(3), 10)
            Parameter_array_2_3(225, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(243)(3), 166)
            Parameter_array_2_3(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244)(3), 159)
            Parameter_array_2_3(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245)(3), 55)
            Parameter_array_2_3(228, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246)(3) * Parameter_array_2_3(228, 5)))

            ' Five paired ranges fill 20 slots each: 72–91 from rows 83–102, 107–126 from rows
            ' 119–138, 136–155 from rows 149–168, 167–186 from rows 181–200, and 197–216 from rows
            ' 213–232. Each statement writes its own slot, so the order of the statements inside
            ' the loop does not affect the result.
            For i As Integer = 0 To 9
                ' Within each pair, the first slot and usually the second are scaled by their
                ' column 5 factors and stored with Convert.ToUInt16, which fails the whole read on
                ' any negative result.
                Parameter_array_2_3(72 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83 + 2 * i)(3)) * Parameter_array_2_3(72 + 2 * i, 5))
                Parameter_array_2_3(73 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(84 + 2 * i)(3)) * Parameter_array_2_3(73 + 2 * i, 5))
                Parameter_array_2_3(136 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(149 + 2 * i)(3)) * Parameter_array_2_3(136 + 2 * i, 5))
                ' The second slot of the pairs starting at 136 is not scaled. Instead, 273 is
                ' added to the parsed value, so "25" is stored as 298. Any cell below -273 gives a
                ' negative number, and Convert.ToUInt16 throws.
                Parameter_array_2_3(137 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(150 + 2 * i)(3)) + 273)
                Parameter_array_2_3(107 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(119 + 2 * i)(3)) * Parameter_array_2_3(107 + 2 * i, 5))
                Parameter_array_2_3(108 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(120 + 2 * i)(3)) * Parameter_array_2_3(108 + 2 * i, 5))
                Parameter_array_2_3(167 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(181 + 2 * i)(3)) * Parameter_array_2_3(167 + 2 * i, 5))
                ' Like the pairs at 137, these slots add 273 instead of using the column 5 factor.
                Parameter_array_2_3(168 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182 + 2 * i)(3)) + 273)
                ' Slots 197 to 216 use an offset of 16 from rows 213 to 232, because rows 203 and
                ' 212 were set aside for labels.
                Parameter_array_2_3(197 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213 + 2 * i)(3)) * Parameter_array_2_3(197 + 2 * i, 5))
                Parameter_array_2_3(198 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214 + 2 * i)(3)) * Parameter_array_2_3(198 + 2 * i, 5))
            Next
            ' Nine pairs fill slots 229 to 246 from rows 247 to 264. The first slot of each pair
            ' uses 99 and the second uses 167.
            For i As Integer = 0 To 8
                Parameter_array_2_3(229 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(247 + 2 * i)(3), 99)
                Parameter_array_2_3(230 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(248 + 2 * i)(3), 167)
            Next
            ' From slot 247 to slot 357, each slot is its row number minus 18 with no gaps,
            ' running through rows 265 to 375.
            Parameter_array_2_3(247, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265)(3) * Parameter_array_2_3(247, 5)))
            Parameter_array_2_3(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266)(3) * Parameter_array_2_3(248, 5)))
            Parameter_array_2_3(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267)(3) * Parameter_array_2_3(249, 5)))
            Parameter_array_2_3(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268)(3) * Parameter_array_2_3(250, 5)))
            Parameter_array_2_3(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269)(3) * Parameter_array_2_3(251, 5)))
            Parameter_array_2_3(252, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270)(3) * Parameter_array_2_3(252, 5)))
            Parameter_array_2_3(253, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271)(3) * Parameter_array_2_3(253, 5)))
            Parameter_array_2_3(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272)(3) * Parameter_array_2_3(254, 5)))
            Parameter_array_2_3(255, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273)(3) * Parameter_array_2_3(255, 5)))
            Parameter_array_2_3(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274)(3) * Parameter_array_2_3(256, 5)))
            Parameter_array_2_3(257, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275)(3) * Parameter_array_2_3(257, 5)))
            Parameter_array_2_3(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276)(3) * Parameter_array_2_3(258, 5)))
            Parameter_array_2_3(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277)(3) * Parameter_array_2_3(259, 5)))
            Parameter_array_2_3(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278)(3) * Parameter_array_2_3(260, 5)))
            Parameter_array_2_3(261, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279)(3) * Parameter_array_2_3(261, 5)))
            Parameter_array_2_3(262, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(280)(3) * Parameter_array_2_3(262, 5)))
            Parameter_array_2_3(263, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281)(3) * Parameter_array_2_3(263, 5)))
            Parameter_array_2_3(264, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282)(3) * Parameter_array_2_3(264, 5)))
            ' Mixed runs follow, where text fields using GetIntegerFromString are placed between
            ' scaled fields.
            Parameter_array_2_3(265, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(283)(3), 168)
            Parameter_array_2_3(266, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(284)(3), 172)
            Parameter_array_2_3(267, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285)(3), 194)
            Parameter_array_2_3(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286)(3) * Parameter_array_2_3(268, 5)))
            Parameter_array_2_3(269, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287)(3) * Parameter_array_2_3(269, 5)))
            Parameter_array_2_3(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(288)(3), 151)
            Parameter_array_2_3(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(289)(3), 154)
            Parameter_array_2_3(272, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290)(3), 151)
            Parameter_array_2_3(273, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(291)(3), 151)
            Parameter_array_2_3(274, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292)(3), 168)
            Parameter_array_2_3(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293)(3) * Parameter_array_2_3(275, 5)))
            ' Slots 274 to 289 alternate: a field using 168, then a scaled field.
            Parameter_array_2_3(276, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(294)(3), 168)
            Parameter_array_2_3(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295)(3) * Parameter_array_2_3(277, 5)))
            Parameter_array_2_3(278, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296)(3), 168)
            Parameter_array_2_3(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297)(3) * Parameter_array_2_3(279, 5)))
            Parameter_array_2_3(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(298)(3), 168)
            Parameter_array_2_3(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(299)(3) * Parameter_array_2_3(281, 5)))
            Parameter_array_2_3(282, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(300)(3), 168)
            Parameter_array_2_3(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301)(3) * Parameter_array_2_3(283, 5)))
            Parameter_array_2_3(284, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302)(3), 168)
            Parameter_array_2_3(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303)(3) * Parameter_array_2_3(285, 5)))
            Parameter_array_2_3(286, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(304)(3), 168)
            Parameter_array_2_3(287, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305)(3) * Parameter_array_2_3(287, 5)))
            Parameter_array_2_3(288, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306)(3), 168)
            Parameter_array_2_3(289, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307)(3) * Parameter_array_2_3(289, 5)))
            Parameter_array_2_3(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308)(3) * Parameter_array_2_3(290, 5)))
            Parameter_array_2_3(291, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(309)(3), 154)
            Parameter_array_2_3(292, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310)(3) * Parameter_array_2_3(292, 5)))
            Parameter_array_2_3(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311)(3) * Parameter_array_2_3(293, 5)))
            Parameter_array_2_3(294, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312)(3), 169)
            Parameter_array_2_3(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(313)(3) * Parameter_array_2_3(295, 5)))
            Parameter_array_2_3(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(314)(3), 153)
            Parameter_array_2_3(297, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315)(3) * Parameter_array_2_3(297, 5)))
            Parameter_array_2_3(298, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316)(3) * Parameter_array_2_3(298, 5)))
            Parameter_array_2_3(299, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317)(3) * Parameter_array_2_3(299, 5)))
            Parameter_array_2_3(300, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(318)(3), 154)
            Parameter_array_2_3(301, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319)(3) * Parameter_array_2_3(301, 5)))
            Parameter_array_2_3(302, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320)(3) * Parameter_array_2_3(302, 5)))
            Parameter_array_2_3(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(321)(3), 154)
            Parameter_array_2_3(304, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(322)(3) * Parameter_array_2_3(304, 5)))
            Parameter_array_2_3(305, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323)(3) * Parameter_array_2_3(305, 5)))
            Parameter_array_2_3(306, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(324)(3), 151)
            Parameter_array_2_3(307, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(325)(3), 194)
            Parameter_array_2_3(308, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(326)(3), 151)
            Parameter_array_2_3(309, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(327)(3), 156)
            Parameter_array_2_3(310, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(328)(3), 151)
            Parameter_array_2_3(311, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329)(3) * Parameter_array_2_3(311, 5)))
            Parameter_array_2_3(312, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330)(3) * Parameter_array_2_3(312, 5)))
            Parameter_array_2_3(313, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(331)(3), 151)
            Parameter_array_2_3(314, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332)(3) * Parameter_array_2_3(314, 5)))
            Parameter_array_2_3(315, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333)(3) * Parameter_array_2_3(315, 5)))
            Parameter_array_2_3(316, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(334)(3), 151)
            Parameter_array_2_3(317, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335)(3) * Parameter_array_2_3(317, 5)))
            Parameter_array_2_3(318, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336)(3) * Parameter_array_2_3(318, 5)))
            Parameter_array_2_3(319, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(337)(3), 151)
            Parameter_array_2_3(320, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338)(3) * Parameter_array_2_3(320, 5)))
            Parameter_array_2_3(321, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339)(3) * Parameter_array_2_3(321, 5)))
            ' Slot 322 is the only slot in this range converted without its column 5 factor. The
            ' parsed value is rounded and stored as it is.
            Parameter_array_2_3(322, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340)(3)))
            Parameter_array_2_3(323, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(341)(3), 151)
            Parameter_array_2_3(324, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(342)(3) * Parameter_array_2_3(324, 5)))
            Parameter_array_2_3(325, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(343)(3), 151)
            Parameter_array_2_3(326, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(344)(3), 151)
            Parameter_array_2_3(327, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(345)(3), 151)
            Parameter_array_2_3(328, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(346)(3) * Parameter_array_2_3(328, 5)))
            Parameter_array_2_3(329, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347)(3) * Parameter_array_2_3(329, 5)))
            Parameter_array_2_3(330, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348)(3) * Parameter_array_2_3(330, 5)))
            Parameter_array_2_3(331, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(349)(3), 151)
            Parameter_array_2_3(332, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350)(3) * Parameter_array_2_3(332, 5)))
            Parameter_array_2_3(333, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(351)(3), 175)
            Parameter_array_2_3(334, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352)(3) * Parameter_array_2_3(334, 5)))
            Parameter_array_2_3(335, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(353)(3), 151)
            Parameter_array_2_3(336, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(354)(3) * Parameter_array_2_3(336, 5)))
            Parameter_array_2_3(337, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(355)(3) * Parameter_array_2_3(337, 5)))
            Parameter_array_2_3(338, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(356)(3) * Parameter_array_2_3(338, 5)))
            Parameter_array_2_3(339, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(357)(3) * Parameter_array_2_3(339, 5)))
            Parameter_array_2_3(340, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(358)(3) * Parameter_array_2_3(340, 5)))
            Parameter_array_2_3(341, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(359)(3), 159)
            Parameter_array_2_3(342, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(360)(3) * Parameter_array_2_3(342, 5)))
            Parameter_array_2_3(343, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(361)(3) * Parameter_array_2_3(343, 5)))
            Parameter_array_2_3(344, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(362)(3), 159)
            Parameter_array_2_3(345, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(363)(3) * Parameter_array_2_3(345, 5)))
            Parameter_array_2_3(346, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(364)(3) * Parameter_array_2_3(346, 5)))
            Parameter_array_2_3(347, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(365)(3), 159)
            Parameter_array_2_3(348, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(366)(3) * Parameter_array_2_3(348, 5)))
            Parameter_array_2_3(349, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(367)(3) * Parameter_array_2_3(349, 5)))
            Parameter_array_2_3(350, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(368)(3) * Parameter_array_2_3(350, 5)))
            Parameter_array_2_3(351, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(369)(3), 151)
            Parameter_array_2_3(352, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(370)(3) * Parameter_array_2_3(352, 5)))
            Parameter_array_2_3(353, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(371)(3), 155)
            Parameter_array_2_3(354, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(372)(3) * Parameter_array_2_3(354, 5)))
            Parameter_array_2_3(355, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(373)(3) * Parameter_array_2_3(355, 5)))
            Parameter_array_2_3(356, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(374)(3) * Parameter_array_2_3(356, 5)))
            ' Slot 357 is the last slot written, and it matches the upper bound of the copy loop
            ' that follows.
            Parameter_array_2_3(357, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(375)(3) * Parameter_array_2_3(357, 5)))

            ' Column 1 receives a copy of column 0 only after every conversion has succeeded, so a
            ' failed read leaves column 1 holding the previous values.
            For i As Integer = 0 To 357
                Parameter_array_2_3(i, 1) = Parameter_array_2_3(i, 0)
            Next
            ' Each of the 18 labels is reset to 20 spaces. The centring below depends on that
            ' fixed width of 20.
            For i As Integer = 0 To 17
                Aux_Inputs_Strings(i) = "                    "
            Next

            ' Label 0 comes from the row numbered NumberOfAuxiliaryStings, and ToString turns a
            ' DBNull cell into text rather than throwing.
            Dim tempstr As String = frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings)(3).ToString
            ' Dividing with / gives a Double, and assigning it to an Integer rounds half to even.
            ' A 5-character text gives 2.5, which becomes 2, and 10 - 2 = 8. A 7-character text
            ' gives 3.5, which becomes 4, and 10 - 4 = 6.
            Dim tempint As Integer = tempstr.Length / 2
            tempint = 10 - tempint
            ' Remove deletes as many spaces as the text is long, and Insert puts the text back at
            ' the same point, so the label stays 20 characters wide. A 5-character text fills
            ' positions 8 to 12. A text of 21 or more characters makes Remove throw, and the
            ' method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(tempint, tempstr)
            ' Labels 1 to 8 come from rows 24 to 66 in steps of six, which are the rows the first
            ' numeric loop skips.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(24)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(tempint, tempstr)

            ' The same centring is used for row 30, the row skipped in the third group of the
            ' first loop.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(30)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(tempint, tempstr)

            tempstr = frmMain.DataSet_string.Tables(0).Rows(36)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(tempint, tempstr)

            tempstr = frmMain.DataSet_string.Tables(0).Rows(42)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(tempint, tempstr)

            ' Row 48 is the row skipped in the sixth group.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(48)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(tempint, tempstr)

            tempstr = frmMain.DataSet_string.Tables(0).Rows(54)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(tempint, tempstr)

            tempstr = frmMain.DataSet_string.Tables(0).Rows(60)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(tempint, tempstr)

            ' Row 66 is the row skipped in the ninth and last group of the first loop.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(66)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(tempint, tempstr)

            ' Label 9 comes from row 73, the row skipped between slots 62 and 63.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(73)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(tempint, tempstr)

            ' Label 10 comes from row 105, the row skipped between slots 93 and 94.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(105)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(tempint, tempstr)

            ' Label 11 comes from row 141, the row skipped between slots 128 and 129.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(141)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(tempint, tempstr)

            ' Label 12 comes from row 171, the row skipped between slots 157 and 158.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(171)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(tempint, tempstr)

            ' Label 13 comes from row 203, the row skipped between slots 188 and 189.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(203)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(tempint, tempstr)

            ' Label 14 comes from row 235, the row skipped between slots 218 and 219.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(235)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(tempint, tempstr)

            ' Label 15 comes from row 242, the row skipped between slots 224 and 225.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(242)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(tempint, tempstr)

            ' Label 16 is out of row order and comes from row 212. That row falls between slot 196
            ' (row 211) and the paired range that starts at row 213.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(212)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(tempint, tempstr)

            ' Label 17 comes from row 1, which is above all the numeric rows.
            tempstr = frmMain.DataSet_string.Tables(0).Rows(1)(3).ToString
            tempint = tempstr.Length / 2
            tempint = 10 - tempint
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(tempint, tempstr.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(tempint, tempstr)

            ' True is returned only after all numeric slots, the column 1 copy and all 18 labels
            ' have been written.
            Return True

        Catch ex As Exception
            ' The exception is discarded, so the caller learns only that the read failed, not
            ' which row caused it.
            Return False
        End Try
    End Function
#End Region

End Module
