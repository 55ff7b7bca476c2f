Partial Module M_GC2111__R4


    '******************************************************************************************************************************************************
    '******************************************************************************************************************************************************
    '******************************************************************************************************************************************************
    'GC2111 from text file!
    '******************************************************************************************************************************************************
    '******************************************************************************************************************************************************
    '******************************************************************************************************************************************************

    Function ReadFromFile_GC2111_R4() As Boolean

        ' Fills column 0 of ParameterArray_GC2111_R4 from column 3 of the first table in
        ' frmMain.DataSet_string. It then copies column 0 into column 1 and builds the 18
        ' auxiliary labels. It returns False on the first exception of any kind, and True only
        ' when every row converts.
        Try
            'ParameterArray_GC2111_R4[ParamNo][0] = Param_value
            ParameterArray_GC2111_R4(0, 0) = &H1%
            ' In this block slot n comes from row n + 1. The second argument of
            ' GetIntegerFromString differs per slot and must stay paired with its slot.
            ParameterArray_GC2111_R4(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 193)
            ParameterArray_GC2111_R4(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 151)
            ' Rows(i)(3) picks the row and then the column by position, so a table with fewer than
            ' four columns throws IndexOutOfRangeException on the first read and the load returns
            ' False.
            ParameterArray_GC2111_R4(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4)(3), 151)
            ' Scaled slots multiply the parsed number by the factor already held in column 5 of
            ' the same slot, so column 5 must be filled before this runs. Convert.ToUInt16 rounds
            ' half to even and throws on a result below 0 or above 65535, which ends the load with
            ' False. Example: "12.34" with factor 10 gives 123.4, stored as 123.
            ParameterArray_GC2111_R4(4, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(5)(3)) * ParameterArray_GC2111_R4(4, 5))
            ParameterArray_GC2111_R4(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6)(3), 151)
            ' The second arguments 182, 184 and 198, at slots 6, 8 and 9, are used nowhere else in
            ' this function.
            ParameterArray_GC2111_R4(6, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7)(3), 182)
            ParameterArray_GC2111_R4(7, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(8)(3)) * ParameterArray_GC2111_R4(7, 5))
            ParameterArray_GC2111_R4(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9)(3), 184)
            ParameterArray_GC2111_R4(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10)(3), 198)
            ParameterArray_GC2111_R4(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11)(3), 151)
            ParameterArray_GC2111_R4(11, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(12)(3)) * ParameterArray_GC2111_R4(11, 5))
            ParameterArray_GC2111_R4(12, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13)(3)) * ParameterArray_GC2111_R4(12, 5))
            ParameterArray_GC2111_R4(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14)(3)) * ParameterArray_GC2111_R4(13, 5))
            ParameterArray_GC2111_R4(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15)(3), 151)
            ParameterArray_GC2111_R4(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16)(3)) * ParameterArray_GC2111_R4(15, 5))
            ' ToUInt16 checks the range before rounding. Any product from -0.5 up to just under
            ' 65535.5 is stored, so -0.4 becomes 0 and 65535.4 becomes 65535, while 65535.5
            ' throws.
            ParameterArray_GC2111_R4(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17)(3)) * ParameterArray_GC2111_R4(16, 5))
            ' Row and slot here come from NumberOfAuxiliaryStings instead of a literal. The row =
            ' slot + 1 pattern of this block holds for them only while that value is 18.
            ParameterArray_GC2111_R4(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings)(3), 151)
            ' The factor is also taken from column 5 of slot NumberOfAuxiliaryStings. Slot index
            ' and factor move together while the row stays fixed at 19.
            ParameterArray_GC2111_R4(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19)(3)) * ParameterArray_GC2111_R4(NumberOfAuxiliaryStings, 5))
            ' Slot 19 from row 20 closes the block. The loop below starts with slot 20 from row
            ' 21, so the gap between row and slot is still 1 there.
            ParameterArray_GC2111_R4(19, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(20)(3)) * ParameterArray_GC2111_R4(19, 5))

            ' j drives only the paired-range loop further down. k is reused by four separate
            ' loops: both k loops, the column copy and the label reset. Each For restarts it, so
            ' no value carries from one to the next.
            Dim j, k As Integer

            ' Nine groups of five slots, 20 to 64, each read from a six-row block starting at row
            ' 21 + 6k. The second row of each block (22 + 6k) is skipped here because it holds
            ' auxiliary name k, read into Aux_Inputs_Strings further down. Example: k = 2 fills
            ' slots 30 to 34 from rows 33, 35, 36, 37 and 38.
            For k = 0 To 8

                ' The first slot of each block reads row slot + 1 + k and the other four read row
                ' slot + 2 + k, because the name row in between adds one. At k = 8, slot 64 reads
                ' row 74, a gap of 10, which is why slot 65 below reads row 75.
                ParameterArray_GC2111_R4(20 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21 + 6 * k)(3), 27)
                ' The positions after the name row use a fixed sequence: 166, 159, 55, then a
                ' scaled value. The opening position uses 27. This same shape recurs in all
                ' sixteen groups, the nine of this loop and the seven single groups below.
                ParameterArray_GC2111_R4(21 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23 + 6 * k)(3), 166)
                ParameterArray_GC2111_R4(22 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 6 * k)(3), 159)
                ParameterArray_GC2111_R4(23 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25 + 6 * k)(3), 55)
                ParameterArray_GC2111_R4(24 + 5 * k, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26 + 6 * k)(3) * ParameterArray_GC2111_R4(24 + 5 * k, 5)))

            Next

            ' The next seven groups open with the same five-slot shape as the k loop, one per
            ' remaining auxiliary input. Each skips the row that carries its name: 77, 109, 145,
            ' 175, 207, 239 and 271.
            ParameterArray_GC2111_R4(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(75)(3), 65)
            ' Slot 66 reads row 76, just before this group's name row 77. From slot 67 on, the gap
            ' rises from 10 to 11.
            ParameterArray_GC2111_R4(66, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(76)(3), 27)
            ParameterArray_GC2111_R4(67, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(78)(3), 166)
            ParameterArray_GC2111_R4(68, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(79)(3), 159)
            ParameterArray_GC2111_R4(69, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(80)(3), 55)
            ' Slot 70 ends the shared pattern. Slots 71 to 75 that follow alternate a 151 read
            ' with a scaled value and end on a 151 read at row 86. Row 87 is the first row of the
            ' j loop's 76 range.
            ParameterArray_GC2111_R4(70, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81)(3) * ParameterArray_GC2111_R4(70, 5)))
            ParameterArray_GC2111_R4(71, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82)(3), 151)
            ParameterArray_GC2111_R4(72, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83)(3) * ParameterArray_GC2111_R4(72, 5)))
            ParameterArray_GC2111_R4(73, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84)(3), 151)
            ParameterArray_GC2111_R4(74, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(85)(3) * ParameterArray_GC2111_R4(74, 5)))
            ParameterArray_GC2111_R4(75, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(86)(3), 151)

            ' Slots 76 to 95, between this group and the previous one, are filled by the j loop
            ' further down.
            ParameterArray_GC2111_R4(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(107)(3), 67)
            ' Slot 97 reads row 108 and the name row 109 is skipped, so the gap goes from 11 to 12
            ' for slots 98 to 110.
            ParameterArray_GC2111_R4(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(108)(3), 27)
            ParameterArray_GC2111_R4(98, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(110)(3), 166)
            ParameterArray_GC2111_R4(99, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(111)(3), 159)
            ParameterArray_GC2111_R4(100, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(112)(3), 55)
            ParameterArray_GC2111_R4(101, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(113)(3) * ParameterArray_GC2111_R4(101, 5)))
            ParameterArray_GC2111_R4(102, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(114)(3), 151)
            ParameterArray_GC2111_R4(103, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(115)(3) * ParameterArray_GC2111_R4(103, 5)))
            ParameterArray_GC2111_R4(104, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(116)(3), 151)
            ParameterArray_GC2111_R4(105, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(117)(3) * ParameterArray_GC2111_R4(105, 5)))
            ' The slots after each single group's shared pattern differ in length and in their mix
            ' of forms. There are none at 221 and 252, three from 137 and nine here from 102 to
            ' 110.
            ParameterArray_GC2111_R4(106, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(118)(3) * ParameterArray_GC2111_R4(106, 5)))
            ParameterArray_GC2111_R4(107, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119)(3), 151)
            ParameterArray_GC2111_R4(108, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(120)(3) * ParameterArray_GC2111_R4(108, 5)))
            ParameterArray_GC2111_R4(109, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(121)(3) * ParameterArray_GC2111_R4(109, 5)))
            ' Slot 110 from row 122 ends this group. Rows 123 to 142 feed the j loop's 111 range
            ' at the same gap of 12.
            ParameterArray_GC2111_R4(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122)(3), 151)

            ' Slots 111 to 130, between this group and the previous one, are filled by the j loop
            ' further down.
            ParameterArray_GC2111_R4(131, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(143)(3), 68)
            ' Row 145, between slot 132 and slot 133, is this group's name row. It raises the gap
            ' from 12 to 13.
            ParameterArray_GC2111_R4(132, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(144)(3), 27)
            ParameterArray_GC2111_R4(133, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146)(3), 166)
            ParameterArray_GC2111_R4(134, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(147)(3), 159)
            ParameterArray_GC2111_R4(135, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(148)(3), 55)
            ParameterArray_GC2111_R4(136, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(149)(3) * ParameterArray_GC2111_R4(136, 5)))
            ' Slot 137 takes the argument 153, which is used nowhere else in this function.
            ParameterArray_GC2111_R4(137, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(150)(3), 153)
            ParameterArray_GC2111_R4(138, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(151)(3) * ParameterArray_GC2111_R4(138, 5)))
            ' Rows 153 to 172, after this slot's row 152, feed the j loop's 140 range.
            ParameterArray_GC2111_R4(139, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(152)(3), 151)

            ' Slots 140 to 159, between this group and the previous one, are filled by the j loop
            ' further down.
            ParameterArray_GC2111_R4(160, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(173)(3), 75)
            ' Name row 175 falls after slot 161 and takes the gap from 13 to 14.
            ParameterArray_GC2111_R4(161, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(174)(3), 27)
            ParameterArray_GC2111_R4(162, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(176)(3), 166)
            ParameterArray_GC2111_R4(163, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(177)(3), 159)
            ParameterArray_GC2111_R4(164, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178)(3), 55)
            ParameterArray_GC2111_R4(165, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(179)(3) * ParameterArray_GC2111_R4(165, 5)))
            ' Slots 165 to 169 are five scaled values in a row, each multiplied by its own column
            ' 5 factor.
            ParameterArray_GC2111_R4(166, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(180)(3) * ParameterArray_GC2111_R4(166, 5)))
            ParameterArray_GC2111_R4(167, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(181)(3) * ParameterArray_GC2111_R4(167, 5)))
            ParameterArray_GC2111_R4(168, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182)(3) * ParameterArray_GC2111_R4(168, 5)))
            ParameterArray_GC2111_R4(169, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(183)(3) * ParameterArray_GC2111_R4(169, 5)))
            ' Slot 170 from row 184 ends the group. The j loop's 171 range starts at row 185.
            ParameterArray_GC2111_R4(170, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184)(3), 151)

            ' Slots 171 to 190, between this group and the previous one, are filled by the j loop
            ' further down.
            ParameterArray_GC2111_R4(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205)(3), 63)
            ' Name row 207 follows slot 192, so from slot 193 on the gap is 15.
            ParameterArray_GC2111_R4(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206)(3), 27)
            ParameterArray_GC2111_R4(193, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208)(3), 166)
            ParameterArray_GC2111_R4(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209)(3), 159)
            ParameterArray_GC2111_R4(195, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210)(3), 55)
            ParameterArray_GC2111_R4(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211)(3) * ParameterArray_GC2111_R4(196, 5)))
            ParameterArray_GC2111_R4(197, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(212)(3), 154)
            ParameterArray_GC2111_R4(198, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213)(3) * ParameterArray_GC2111_R4(198, 5)))
            ' Slot 199 uses the argument 203, which appears only here. Slot 197 before it uses
            ' 154.
            ParameterArray_GC2111_R4(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214)(3), 203)
            ' Slot 200 reads row 215. Row 216 is label 16, so the 201 range starts at row 217 with
            ' a gap of 16.
            ParameterArray_GC2111_R4(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215)(3), 151)

            ' Slots 201 to 220, between this group and the previous one, are filled by the j loop
            ' further down.
            ParameterArray_GC2111_R4(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237)(3), 64)
            ' Name row 239 lies between slots 222 and 223 and raises the gap to 17.
            ParameterArray_GC2111_R4(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238)(3), 27)
            ParameterArray_GC2111_R4(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240)(3), 166)
            ParameterArray_GC2111_R4(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(241)(3), 159)
            ParameterArray_GC2111_R4(225, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242)(3), 55)
            ' After slot 226 nothing is written up to slot 251, and rows 244 to 268 are not read.
            ' Those slots keep whatever column 0 held before the call, and the copy loop then
            ' repeats that value into column 1.
            ParameterArray_GC2111_R4(226, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243)(3) * ParameterArray_GC2111_R4(226, 5)))

            ' Slot 252 reads row 269 at the same gap of 17. The 25 unread rows therefore line up
            ' one to one with the 25 unwritten slots.
            ParameterArray_GC2111_R4(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(269)(3), 74)
            ParameterArray_GC2111_R4(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270)(3), 27)
            ' Name row 271, between slots 253 and 254, is the last name row passed. The gap of 18
            ' reached here holds for every read to the end.
            ParameterArray_GC2111_R4(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(272)(3), 166)
            ParameterArray_GC2111_R4(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273)(3), 159)
            ParameterArray_GC2111_R4(256, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(274)(3), 55)
            ' Slot 257 from row 275 ends the last group. The k loop below starts at slot 258 and
            ' row 276.
            ParameterArray_GC2111_R4(257, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275)(3) * ParameterArray_GC2111_R4(257, 5)))

            ' Ten pairs in each of five ranges: 76–95 from rows 87–106, 111–130 from rows 123–142,
            ' 140–159 from rows 153–172, 171–190 from rows 185–204, and 201–220 from rows 217–236.
            ' Row 216, just before the last range, is label 16 and is not read here.
            For j = 0 To 9

                ' Within one pass the statements run in the order 76, 77, 140, 141, 111, 112, 171,
                ' 172, 201, 202, not by slot number. A bad cell in the 140 range therefore stops
                ' the load before the 111 range of the same j is read.
                ParameterArray_GC2111_R4(76 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + 2 * j)(3)) * ParameterArray_GC2111_R4(76 + 2 * j, 5))
                ParameterArray_GC2111_R4(77 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88 + 2 * j)(3)) * ParameterArray_GC2111_R4(77 + 2 * j, 5))
                ' Example: j = 9 writes slot 158 from row 171 and slot 159 from row 172. Those are
                ' the last rows before the single group that starts at row 173.
                ParameterArray_GC2111_R4(140 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(153 + 2 * j)(3)) * ParameterArray_GC2111_R4(140 + 2 * j, 5))
                ' Odd slots of the 140 and 171 ranges store the value plus a fixed 273 instead of
                ' using a scale factor. For example, -40 becomes 233 and 25 becomes 298. A value
                ' below -273, or one that lands above 65535 after the offset, makes ToUInt16
                ' throw.
                ParameterArray_GC2111_R4(141 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(154 + 2 * j)(3)) + 273)
                ' For j = 0 this reads rows 123 and 124 into slots 111 and 112. Both slots of this
                ' range are scaled by column 5 and neither gets the +273 offset.
                ParameterArray_GC2111_R4(111 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(123 + 2 * j)(3)) * ParameterArray_GC2111_R4(111 + 2 * j, 5))
                ParameterArray_GC2111_R4(112 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(124 + 2 * j)(3)) * ParameterArray_GC2111_R4(112 + 2 * j, 5))
                ' Example: j = 4 writes slot 179 from row 193 with its column 5 factor, and slot
                ' 180 from row 194 with the +273 offset.
                ParameterArray_GC2111_R4(171 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(185 + 2 * j)(3)) * ParameterArray_GC2111_R4(171 + 2 * j, 5))
                ' Same +273 offset as the odd slots of the 140 range above.
                ParameterArray_GC2111_R4(172 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(186 + 2 * j)(3)) + 273)
                ' This range is offset by 16 rather than 14 because rows 205 to 215 belong to the
                ' single group at slot 191, and row 216 is label 16. For j = 9 it reads rows 235
                ' and 236 into slots 219 and 220.
                ParameterArray_GC2111_R4(201 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217 + 2 * j)(3)) * ParameterArray_GC2111_R4(201 + 2 * j, 5))
                ParameterArray_GC2111_R4(202 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218 + 2 * j)(3)) * ParameterArray_GC2111_R4(202 + 2 * j, 5))

            Next

            ' The first k loop left k at 9. This For resets it to 0, so that value plays no part.
            For k = 0 To 8

                ' Slots 258 to 275 alternate two kinds, each read from row slot + 18. For example,
                ' k = 3 reads rows 282 and 283 into slots 264 and 265.
                ParameterArray_GC2111_R4(258 + 2 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(276 + 2 * k)(3), 123)
                ' The second arguments alternate with slot parity. Even slots 258 to 274 all use
                ' 123 and odd slots 259 to 275 all use 167.
                ParameterArray_GC2111_R4(259 + 2 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277 + 2 * k)(3), 167)

            Next

            ' From here to slot 391, each slot n is read from row n + 18, so slot 391 comes from
            ' row 409.
            ParameterArray_GC2111_R4(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294)(3) * ParameterArray_GC2111_R4(276, 5)))
            ' Together with slot 276 above, slots 276 to 293 are eighteen scaled values in a row,
            ' read from rows 294 to 311.
            ParameterArray_GC2111_R4(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295)(3) * ParameterArray_GC2111_R4(277, 5)))
            ParameterArray_GC2111_R4(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296)(3) * ParameterArray_GC2111_R4(278, 5)))
            ParameterArray_GC2111_R4(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297)(3) * ParameterArray_GC2111_R4(279, 5)))
            ParameterArray_GC2111_R4(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298)(3) * ParameterArray_GC2111_R4(280, 5)))
            ParameterArray_GC2111_R4(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(299)(3) * ParameterArray_GC2111_R4(281, 5)))
            ParameterArray_GC2111_R4(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300)(3) * ParameterArray_GC2111_R4(282, 5)))
            ParameterArray_GC2111_R4(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301)(3) * ParameterArray_GC2111_R4(283, 5)))
            ParameterArray_GC2111_R4(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302)(3) * ParameterArray_GC2111_R4(284, 5)))
            ParameterArray_GC2111_R4(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303)(3) * ParameterArray_GC2111_R4(285, 5)))
            ParameterArray_GC2111_R4(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304)(3) * ParameterArray_GC2111_R4(286, 5)))
            ParameterArray_GC2111_R4(287, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305)(3) * ParameterArray_GC2111_R4(287, 5)))
            ParameterArray_GC2111_R4(288, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306)(3) * ParameterArray_GC2111_R4(288, 5)))
            ParameterArray_GC2111_R4(289, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307)(3) * ParameterArray_GC2111_R4(289, 5)))
            ParameterArray_GC2111_R4(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308)(3) * ParameterArray_GC2111_R4(290, 5)))
            ParameterArray_GC2111_R4(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309)(3) * ParameterArray_GC2111_R4(291, 5)))
            ParameterArray_GC2111_R4(292, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310)(3) * ParameterArray_GC2111_R4(292, 5)))
            ParameterArray_GC2111_R4(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311)(3) * ParameterArray_GC2111_R4(293, 5)))
            ' Slots 294 to 296 switch to GetIntegerFromString with the arguments 168, 172 and 194.
            ' The argument 194 returns at slot 340.
            ParameterArray_GC2111_R4(294, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312)(3), 168)
            ParameterArray_GC2111_R4(295, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313)(3), 172)
            ParameterArray_GC2111_R4(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(314)(3), 194)
            ParameterArray_GC2111_R4(297, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315)(3) * ParameterArray_GC2111_R4(297, 5)))
            ParameterArray_GC2111_R4(298, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316)(3) * ParameterArray_GC2111_R4(298, 5)))
            ParameterArray_GC2111_R4(299, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(317)(3), 151)
            ParameterArray_GC2111_R4(300, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(318)(3), 154)
            ParameterArray_GC2111_R4(301, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(319)(3), 151)
            ParameterArray_GC2111_R4(302, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(320)(3), 151)
            ' Slots 303 to 318 alternate strictly in eight pairs from rows 321 to 336. Odd slots
            ' are read with the argument 168 and even slots are scaled.
            ParameterArray_GC2111_R4(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(321)(3), 168)
            ParameterArray_GC2111_R4(304, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(322)(3) * ParameterArray_GC2111_R4(304, 5)))
            ParameterArray_GC2111_R4(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(323)(3), 168)
            ParameterArray_GC2111_R4(306, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324)(3) * ParameterArray_GC2111_R4(306, 5)))
            ParameterArray_GC2111_R4(307, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(325)(3), 168)
            ParameterArray_GC2111_R4(308, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326)(3) * ParameterArray_GC2111_R4(308, 5)))
            ParameterArray_GC2111_R4(309, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(327)(3), 168)
            ParameterArray_GC2111_R4(310, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(328)(3) * ParameterArray_GC2111_R4(310, 5)))
            ParameterArray_GC2111_R4(311, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(329)(3), 168)
            ParameterArray_GC2111_R4(312, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330)(3) * ParameterArray_GC2111_R4(312, 5)))
            ParameterArray_GC2111_R4(313, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(331)(3), 168)
            ParameterArray_GC2111_R4(314, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332)(3) * ParameterArray_GC2111_R4(314, 5)))
            ParameterArray_GC2111_R4(315, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(333)(3), 168)
            ParameterArray_GC2111_R4(316, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334)(3) * ParameterArray_GC2111_R4(316, 5)))
            ParameterArray_GC2111_R4(317, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(335)(3), 168)
            ParameterArray_GC2111_R4(318, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336)(3) * ParameterArray_GC2111_R4(318, 5)))
            ' Slot 319 breaks that alternation with a second scaled value straight after slot 318.
            ParameterArray_GC2111_R4(319, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337)(3) * ParameterArray_GC2111_R4(319, 5)))
            ParameterArray_GC2111_R4(320, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(338)(3), 154)
            ParameterArray_GC2111_R4(321, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339)(3) * ParameterArray_GC2111_R4(321, 5)))
            ParameterArray_GC2111_R4(322, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340)(3) * ParameterArray_GC2111_R4(322, 5)))
            ' Slot 323 is not assigned and row 341 is not read. Slot 324 comes from row 342 at the
            ' same gap of 18, so the unwritten slot lines up with the unread row.
            ParameterArray_GC2111_R4(324, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(342)(3), 169)
            ParameterArray_GC2111_R4(325, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(343)(3), 151)
            ParameterArray_GC2111_R4(326, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(344)(3) * ParameterArray_GC2111_R4(326, 5)))
            ' Swapping the order with the next line changes nothing, because each line writes only
            ' its own slot. Order matters only in that a throw stops at the first bad row.
            ParameterArray_GC2111_R4(328, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(346)(3), 159)
            ParameterArray_GC2111_R4(327, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(345)(3) * ParameterArray_GC2111_R4(327, 5)))
            ' As in the pair just above, slot 330 from row 348 is read before slot 329 from row
            ' 347.
            ParameterArray_GC2111_R4(330, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(348)(3), 159)
            ParameterArray_GC2111_R4(329, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347)(3) * ParameterArray_GC2111_R4(329, 5)))
            ParameterArray_GC2111_R4(331, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(349)(3) * ParameterArray_GC2111_R4(331, 5)))
            ParameterArray_GC2111_R4(332, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350)(3) * ParameterArray_GC2111_R4(332, 5)))
            ' Slots 333 and 336 use the argument 154, and each is followed by two scaled slots.
            ' That shape repeats over slots 333 to 338.
            ParameterArray_GC2111_R4(333, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(351)(3), 154)
            ParameterArray_GC2111_R4(334, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352)(3) * ParameterArray_GC2111_R4(334, 5)))
            ParameterArray_GC2111_R4(335, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(353)(3) * ParameterArray_GC2111_R4(335, 5)))
            ParameterArray_GC2111_R4(336, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(354)(3), 154)
            ParameterArray_GC2111_R4(337, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(355)(3) * ParameterArray_GC2111_R4(337, 5)))
            ParameterArray_GC2111_R4(338, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(356)(3) * ParameterArray_GC2111_R4(338, 5)))
            ParameterArray_GC2111_R4(339, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(357)(3), 151)
            ' Slots 339 to 343 are five GetIntegerFromString reads in a row, with the arguments
            ' 151, 194, 151, 156 and 151.
            ParameterArray_GC2111_R4(340, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(358)(3), 194)
            ParameterArray_GC2111_R4(341, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(359)(3), 151)
            ParameterArray_GC2111_R4(342, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(360)(3), 156)
            ParameterArray_GC2111_R4(343, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(361)(3), 151)
            ' Slots 344 to 354 repeat a shape of two scaled slots and then one 151 read. They end
            ' with the two scaled slots 353 and 354, just before the unscaled slot 355.
            ParameterArray_GC2111_R4(344, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(362)(3) * ParameterArray_GC2111_R4(344, 5)))
            ParameterArray_GC2111_R4(345, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(363)(3) * ParameterArray_GC2111_R4(345, 5)))
            ParameterArray_GC2111_R4(346, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(364)(3), 151)
            ParameterArray_GC2111_R4(347, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(365)(3) * ParameterArray_GC2111_R4(347, 5)))
            ParameterArray_GC2111_R4(348, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(366)(3) * ParameterArray_GC2111_R4(348, 5)))
            ParameterArray_GC2111_R4(349, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(367)(3), 151)
            ParameterArray_GC2111_R4(350, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(368)(3) * ParameterArray_GC2111_R4(350, 5)))
            ParameterArray_GC2111_R4(351, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(369)(3) * ParameterArray_GC2111_R4(351, 5)))
            ParameterArray_GC2111_R4(352, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(370)(3), 151)
            ParameterArray_GC2111_R4(353, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(371)(3) * ParameterArray_GC2111_R4(353, 5)))
            ParameterArray_GC2111_R4(354, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(372)(3) * ParameterArray_GC2111_R4(354, 5)))
            ' Slot 355 has no scale factor; the parsed number is only rounded half to even.
            ParameterArray_GC2111_R4(355, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(373)(3)))
            ParameterArray_GC2111_R4(356, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(374)(3), 151)
            ParameterArray_GC2111_R4(357, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(375)(3) * ParameterArray_GC2111_R4(357, 5)))
            ParameterArray_GC2111_R4(358, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(376)(3), 151)
            ' Slots 358 to 360 are three 151 reads in a row, from rows 376 to 378.
            ParameterArray_GC2111_R4(359, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(377)(3), 151)
            ParameterArray_GC2111_R4(360, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(378)(3), 151)
            ParameterArray_GC2111_R4(361, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(379)(3) * ParameterArray_GC2111_R4(361, 5)))
            ParameterArray_GC2111_R4(362, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(380)(3) * ParameterArray_GC2111_R4(362, 5)))
            ParameterArray_GC2111_R4(363, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(381)(3) * ParameterArray_GC2111_R4(363, 5)))
            ParameterArray_GC2111_R4(364, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(382)(3), 151)
            ParameterArray_GC2111_R4(365, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(383)(3) * ParameterArray_GC2111_R4(365, 5)))
            ' Slot 366 is the only slot read with the argument 175.
            ParameterArray_GC2111_R4(366, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(384)(3), 175)
            ParameterArray_GC2111_R4(367, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(385)(3) * ParameterArray_GC2111_R4(367, 5)))
            ParameterArray_GC2111_R4(368, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(386)(3), 151)
            ParameterArray_GC2111_R4(369, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(387)(3) * ParameterArray_GC2111_R4(369, 5)))
            ParameterArray_GC2111_R4(370, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(388)(3) * ParameterArray_GC2111_R4(370, 5)))
            ParameterArray_GC2111_R4(371, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(389)(3) * ParameterArray_GC2111_R4(371, 5)))
            ParameterArray_GC2111_R4(372, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(390)(3) * ParameterArray_GC2111_R4(372, 5)))
            ParameterArray_GC2111_R4(373, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(391)(3) * ParameterArray_GC2111_R4(373, 5)))
            ' Slots 374, 377 and 380 use the argument 159, and each is followed by two scaled
            ' slots.
            ParameterArray_GC2111_R4(374, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(392)(3), 159)
            ParameterArray_GC2111_R4(375, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(393)(3) * ParameterArray_GC2111_R4(375, 5)))
            ParameterArray_GC2111_R4(376, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(394)(3) * ParameterArray_GC2111_R4(376, 5)))
            ParameterArray_GC2111_R4(377, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(395)(3), 159)
            ParameterArray_GC2111_R4(378, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(396)(3) * ParameterArray_GC2111_R4(378, 5)))
            ParameterArray_GC2111_R4(379, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(397)(3) * ParameterArray_GC2111_R4(379, 5)))
            ParameterArray_GC2111_R4(380, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(398)(3), 159)
            ParameterArray_GC2111_R4(381, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(399)(3) * ParameterArray_GC2111_R4(381, 5)))
            ParameterArray_GC2111_R4(382, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(400)(3) * ParameterArray_GC2111_R4(382, 5)))
            ParameterArray_GC2111_R4(383, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(401)(3) * ParameterArray_GC2111_R4(383, 5)))
            ParameterArray_GC2111_R4(384, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(402)(3), 151)
            ParameterArray_GC2111_R4(385, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(403)(3) * ParameterArray_GC2111_R4(385, 5)))
            ParameterArray_GC2111_R4(386, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(404)(3), 151)
            ' Slot 387 uses the argument 155. It sits between the 151 read at slot 386 and the
            ' four closing scaled slots 388 to 391.
            ParameterArray_GC2111_R4(387, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(405)(3), 155)
            ParameterArray_GC2111_R4(388, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(406)(3) * ParameterArray_GC2111_R4(388, 5)))
            ParameterArray_GC2111_R4(389, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(407)(3) * ParameterArray_GC2111_R4(389, 5)))
            ParameterArray_GC2111_R4(390, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(408)(3) * ParameterArray_GC2111_R4(390, 5)))
            ' Slot 391 from row 409 is the last parameter read, so the table needs at least 410
            ' rows. 391 is also the upper bound of the copy loop below.
            ParameterArray_GC2111_R4(391, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(409)(3) * ParameterArray_GC2111_R4(391, 5)))


            'wrong par checking loop
            For k = 0 To 391
                ' Column 1 becomes a copy of column 0 for slots 0 through 391. It is taken only
                ' after every read above succeeded, since any exception skips it. The copy also
                ' covers slots this function does not write.
                ParameterArray_GC2111_R4(k, 1) = ParameterArray_GC2111_R4(k, 0)
            Next

            'AUX string definition
            For k = 0 To 17
                ' Each label is reset to 20 spaces first because the Remove and Insert below
                ' assume a blank 20-character string. Without the reset, characters of an earlier,
                ' longer name would survive around a shorter new one.
                Aux_Inputs_Strings(k) = "                    "
            Next

            ' Leading is reused by all 18 label blocks. Each block recomputes it from the current
            ' Aux_String before the Remove and Insert that depend on it.
            Dim Leading As Integer
            ' Aux_String holds one cell's text at a time and each block overwrites it. The text is
            ' used as is, without trimming, so leading or trailing spaces in a cell count toward
            ' the 20-character limit.
            Dim Aux_String As String


            ' Label 0 comes from row 22, the row the first k loop skips. Length / 2 is a Double
            ' that VB rounds half to even when it is assigned to an Integer, and the name starts
            ' at 10 minus that. Example: 5 characters gives 2.5 → 2, start 8, so 8 spaces before
            ' and 7 after. 7 characters gives 3.5 → 4, start 6, so 6 before and 7 after.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(22)(3).ToString
            ' Assigning the Double from Length / 2 directly to an Integer relies on Option Strict
            ' being off. The late-bound multiplications on cell objects above rely on the same
            ' setting.
            Leading = Aux_String.Length / 2
            ' Example: a 20-character name gives 10 and a start of 0, so it fills the label
            ' exactly. A 1-character name gives 0.5 → 0 and a start of 10, leaving 10 spaces
            ' before it and 9 after.
            Leading = 10 - Leading
            ' Removing exactly as many spaces as are inserted keeps every label at 20 characters.
            ' A name longer than 20 makes Remove throw: 21 characters gives a start of 0 and tries
            ' to remove 21 from 20, and 22 gives a start of -1. Either way the whole load returns
            ' False. An empty or DBNull cell gives "" and leaves the label all spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Leading, Aux_String.Length)
            ' Inserting at the same start that Remove used puts the name where the spaces were
            ' taken out. Example: "ABCD" gives a start of 8, so the label becomes 8 spaces, ABCD,
            ' then 8 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Leading, Aux_String)

            ' Labels 1 to 8 follow the same rule, using the rows the k loop skips: 28, 34 and so
            ' on up to 70, that is row 22 + 6k.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(28)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            ' Suppose this label or any later one throws. The labels already built keep their new
            ' text, the later ones stay as 20 spaces from the reset, and columns 0 and 1 are
            ' already fully updated, yet the function still returns False.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Leading, Aux_String)

            Aux_String = frmMain.DataSet_string.Tables(0).Rows(34)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Leading, Aux_String)

            ' Row 40 is 22 + 6 × 3, the name row skipped for k = 3. It lies between slot 35 at row
            ' 39 and slot 36 at row 41.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(40)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Leading, Aux_String)

            Aux_String = frmMain.DataSet_string.Tables(0).Rows(46)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Leading, Aux_String)

            ' Row 52 is the name row for k = 5. It lies between slot 45 at row 51 and slot 46 at
            ' row 53.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(52)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Leading, Aux_String)

            Aux_String = frmMain.DataSet_string.Tables(0).Rows(58)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Leading, Aux_String)

            Aux_String = frmMain.DataSet_string.Tables(0).Rows(64)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Leading, Aux_String)

            ' Row 70 is the last name row of the loop, for k = 8. It lies between slot 60 at row
            ' 69 and slot 61 at row 71.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(70)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Leading, Aux_String)

            ' Labels 9 to 15 come from the name rows skipped in the single groups: 77, 109, 145,
            ' 175, 207, 239 and 271.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(77)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Leading, Aux_String)

            ' Row 109 lies between slot 97 at row 108 and slot 98 at row 110.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(109)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(Leading, Aux_String)

            ' Row 145 lies between slot 132 at row 144 and slot 133 at row 146.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(145)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(Leading, Aux_String)

            ' Row 175 lies between slot 161 at row 174 and slot 162 at row 176.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(175)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(Leading, Aux_String)

            ' Row 207 lies between slot 192 at row 206 and slot 193 at row 208.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(207)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(Leading, Aux_String)

            ' Row 239 lies between slot 222 at row 238 and slot 223 at row 240.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(239)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(Leading, Aux_String)

            ' Row 271 lies between slot 253 at row 270 and slot 254 at row 272. It is the last
            ' name row before the gap settles at 18.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(271)(3).ToString
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(Leading, Aux_String)

            ' Label 16 comes from row 216, which no parameter read uses.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(216)(3).ToString
            ' Row 216 lies between slot 200 at row 215 and slot 201 at row 217. It is the one
            ' label row that separates a single group from a j range instead of lying inside a
            ' group.
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(Leading, Aux_String.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(Leading, Aux_String)

            ' Label 17 comes from row 1, which is not read as a parameter either.
            Aux_String = frmMain.DataSet_string.Tables(0).Rows(1)(3).ToString
            ' Row 1 comes before slot 1's row 2, which accounts for the gap of 1 the first block
            ' starts with. Row 0 is read neither as a parameter nor as a label.
            Leading = Aux_String.Length / 2
            Leading = 10 - Leading
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(Leading, Aux_String.Length)
            ' This is the last step that can throw. Once it completes, control leaves the Try and
            ' the function returns True.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(Leading, Aux_String)

        Catch ex As Exception
            ' Every failure ends here, including a missing row, a non-numeric cell, an overflow or
            ' a label longer than 20 characters. The exception itself is discarded.
            Return False
        End Try

        ' Reached only when every assignment and every label completed without an exception.
        Return True

    End Function

End Module
