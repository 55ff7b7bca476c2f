' Fills the group 2 parameter table from the string data set held by frmMain. Each value comes
' from column 3 of a fixed row of the first table and goes into column 0 of Parameter_array_2_1 at
' a fixed index, covering every index from 0 to 344. Choice fields pass through
' GetIntegerFromString with a second argument that varies by field. Numeric fields are multiplied
' by the factor in column 5 of the same parameter index, so column 5 must be filled before this
' runs. After all reads succeed, column 0 is copied into column 1 and 17 display labels are
' centred into myDefinitions.Aux_Inputs_Strings. Any exception stops the work part-way and is
' reported only as a False result.
Partial Module M_GC2111_31__R1

    ''' <summary>
    ''' Returns True only when every read, conversion and label placement finishes. The row numbers
    ''' below are fixed positions: the table must have at least 362 rows, since row 361 is read, and
    ''' inserting or removing a row in the source shifts every later mapping. The rows that the
    ''' parameter reads skip (1, 18, 24, ... 212) hold the label texts centred at the end.
    ''' </summary>
    Public Function ReadFromFile_2_1() As Boolean
        ' One Try covers the whole method. A failure among the parameter reads leaves column 0
        ' partly overwritten while column 1 and the labels keep their previous contents. A failure
        ' among the labels leaves some labels new and some old.
        Try

            '   Group 2

            Parameter_array_2_1(0, 0) = 1 'Plant
            ' Index 0 above is set to 1 without reading row 0. From index 1 to index 15 the table
            ' row is the index plus one, so row 2 feeds index 1 and row 16 feeds index 15.
            Parameter_array_2_1(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 193) 'DG remote access code
            ' Choice fields hand the raw cell object to GetIntegerFromString together with a
            ' per-field number; 151 recurs across many unrelated fields. The result goes into
            ' column 0, and column 5 plays no part in these reads.
            Parameter_array_2_1(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 151) 'short circuit
            Parameter_array_2_1(3, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(4)(3)) * Parameter_array_2_1(3, 5)) 'Nominal   current
            Parameter_array_2_1(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5)(3), 151) 'Current   transf   prim
            Parameter_array_2_1(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6)(3), 182) 'Voltage   transf   input
            Parameter_array_2_1(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7)(3)) * Parameter_array_2_1(6, 5)) 'Nominal voltage    L-L
            Parameter_array_2_1(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8)(3), 184) 'Transf. 'prim-sect' input
            Parameter_array_2_1(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9)(3), 198) 'Grid Option
            Parameter_array_2_1(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10)(3), 151) 'Current Direction
            ' A zero factor in column 5 turns any cell into 0 here. A large factor can push a
            ' modest cell past 65535, which throws and fails the read.
            Parameter_array_2_1(10, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(11)(3)) * Parameter_array_2_1(10, 5)) 'Power IMP
            Parameter_array_2_1(11, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(12)(3)) * Parameter_array_2_1(11, 5)) 'Reactive power
            Parameter_array_2_1(12, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13)(3)) * Parameter_array_2_1(12, 5)) 'Minimum reactive power
            Parameter_array_2_1(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14)(3), 151) 'Cumulative reactive power Activated
            Parameter_array_2_1(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15)(3)) * Parameter_array_2_1(14, 5)) 'Frequency 1
            Parameter_array_2_1(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16)(3)) * Parameter_array_2_1(15, 5)) 'Frequency 2

            ' temp and k are used only in the label placement after all parameter reads.
            Dim temp As String
            ' k is an Integer, so each Double produced by temp.Length / 2 is rounded to an integer
            ' on assignment.
            Dim k As Integer

            ' Nine blocks of five parameters take six rows each. The second row of every block
            ' (18, 24, ... 66) is skipped here because it holds a label centred later. For i = 2,
            ' indices 26 to 30 come from rows 29, 31, 32, 33 and 34.
            For i As Integer = 0 To 8
                Parameter_array_2_1(16 + (5 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17 + (6 * i))(3), 9) 'Act / Deact
                Parameter_array_2_1(17 + (5 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19 + (6 * i))(3), 166) 'Operating Mode
                Parameter_array_2_1(18 + (5 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20 + (6 * i))(3), 159) 'Condition
                Parameter_array_2_1(19 + (5 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21 + (6 * i))(3), 55) 'Feature
                ' There is no Convert call here. The cell object times the factor relies on
                ' late-bound conversion of the cell text to a number, so a non-numeric cell throws
                ' and ends the read. No UInt16 rounding or range check happens in this expression
                ' itself.
                Parameter_array_2_1(20 + (5 * i), 0) = frmMain.DataSet_string.Tables(0).Rows(22 + (6 * i))(3) * Parameter_array_2_1(20 + (5 * i), 5) '>Level / <Level
            Next

            ' Indices 61 to 71 read rows 71 to 82, with row 73 left for a label. Indices 61 and 62
            ' use row = index + 10, and from index 63 on, row = index + 11.
            Parameter_array_2_1(61, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71)(3), 65) 'Power Dynamic Response
            Parameter_array_2_1(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(72)(3), 9) 'Act / Deact
            Parameter_array_2_1(63, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74)(3), 166) 'Operating Mode
            Parameter_array_2_1(64, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(75)(3), 159) 'Condition
            Parameter_array_2_1(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(76)(3), 55) 'Feature
            ' Level and pickup values in these blocks use the same late-bound multiplication as in
            ' the loop above, not the Convert.ToUInt16 path used for indices 3 to 15.
            Parameter_array_2_1(66, 0) = frmMain.DataSet_string.Tables(0).Rows(77)(3) * Parameter_array_2_1(66, 5) '>Level / <Level
            Parameter_array_2_1(67, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(78)(3), 151) '>Trip
            Parameter_array_2_1(68, 0) = frmMain.DataSet_string.Tables(0).Rows(79)(3) * Parameter_array_2_1(68, 5) '>Pickup
            Parameter_array_2_1(69, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(80)(3), 151) '>Trip
            Parameter_array_2_1(70, 0) = frmMain.DataSet_string.Tables(0).Rows(81)(3) * Parameter_array_2_1(70, 5) '>Pickup
            Parameter_array_2_1(71, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82)(3), 151) '>Trip

            ' Indices 92 to 106 read rows 103 to 118, with row 105 left for a label. Indices 92
            ' and 93 use row = index + 11, then row = index + 12. The gap from index 72 to 91 is
            ' filled by the pair loop further down.
            Parameter_array_2_1(92, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(103)(3), 67) 'Voltage Dynamic Response
            Parameter_array_2_1(93, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104)(3), 9) 'Act / Deact
            Parameter_array_2_1(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(106)(3), 166) 'Operating Mode
            Parameter_array_2_1(95, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(107)(3), 159) 'Condition
            Parameter_array_2_1(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(108)(3), 55) 'Feature
            Parameter_array_2_1(97, 0) = frmMain.DataSet_string.Tables(0).Rows(109)(3) * Parameter_array_2_1(97, 5) '>Level / <Level
            Parameter_array_2_1(98, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(110)(3), 151) '>Trip
            Parameter_array_2_1(99, 0) = frmMain.DataSet_string.Tables(0).Rows(111)(3) * Parameter_array_2_1(99, 5) '>Pickup
            Parameter_array_2_1(100, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(112)(3), 151) '>Trip
            ' Indices 101, 102, 104 and 105 are scaled values placed between two trip choices,
            ' following the same multiply-by-column-5 rule.
            Parameter_array_2_1(101, 0) = frmMain.DataSet_string.Tables(0).Rows(113)(3) * Parameter_array_2_1(101, 5) '<Level / <Pickup
            Parameter_array_2_1(102, 0) = frmMain.DataSet_string.Tables(0).Rows(114)(3) * Parameter_array_2_1(102, 5) '<Level / <Pickup
            Parameter_array_2_1(103, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(115)(3), 151) '>Trip
            Parameter_array_2_1(104, 0) = frmMain.DataSet_string.Tables(0).Rows(116)(3) * Parameter_array_2_1(104, 5) '<Level / <Pickup
            Parameter_array_2_1(105, 0) = frmMain.DataSet_string.Tables(0).Rows(117)(3) * Parameter_array_2_1(105, 5) '<Level / <Pickup
            Parameter_array_2_1(106, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118)(3), 151) '>Trip

            ' Indices 127 to 135 read rows 139 to 148, skipping label row 141. The first two use
            ' row = index + 12, the rest row = index + 13.
            Parameter_array_2_1(127, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(139)(3), 68) 'Frequency Dynamic Response
            Parameter_array_2_1(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(140)(3), 9) 'Act / Deact
            Parameter_array_2_1(129, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(142)(3), 166) 'Operating Mode
            Parameter_array_2_1(130, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(143)(3), 159) 'Condition
            Parameter_array_2_1(131, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(144)(3), 55) 'Feature
            Parameter_array_2_1(132, 0) = frmMain.DataSet_string.Tables(0).Rows(145)(3) * Parameter_array_2_1(132, 5) '>Level / <Level
            Parameter_array_2_1(133, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146)(3), 153) '>Trip
            Parameter_array_2_1(134, 0) = frmMain.DataSet_string.Tables(0).Rows(147)(3) * Parameter_array_2_1(134, 5) '<Pickup
            Parameter_array_2_1(135, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(148)(3), 151) 'trip

            ' Indices 156 to 165 read rows 169 to 179, skipping label row 171. The first two use
            ' row = index + 13, the rest row = index + 14. Row 180, just after this block, feeds a
            ' label and no parameter.
            Parameter_array_2_1(156, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169)(3), 62) 'Power factor Dynamic Response
            Parameter_array_2_1(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(170)(3), 9) 'Act / Deact
            Parameter_array_2_1(158, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(172)(3), 166) 'Operating Mode
            Parameter_array_2_1(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(173)(3), 159) 'Condition
            Parameter_array_2_1(160, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(174)(3), 55) 'Feature
            Parameter_array_2_1(161, 0) = frmMain.DataSet_string.Tables(0).Rows(175)(3) * Parameter_array_2_1(161, 5) '>>Level / <<Level
            Parameter_array_2_1(162, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(176)(3), 154) 'Trip
            Parameter_array_2_1(163, 0) = frmMain.DataSet_string.Tables(0).Rows(177)(3) * Parameter_array_2_1(163, 5) '<<Pickup / >>Pickup
            Parameter_array_2_1(164, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178)(3), 203) 'Pick up delay type
            Parameter_array_2_1(165, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(179)(3), 151) 'Trip

            ' Indices 186 to 195 read rows 201 to 211, skipping label row 203. The first two use
            ' row = index + 15, the rest row = index + 16. Row 212 again feeds only a label.
            Parameter_array_2_1(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201)(3), 63) 'ROCOF Dynamic Response
            Parameter_array_2_1(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202)(3), 9) 'Act / Deact
            Parameter_array_2_1(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(204)(3), 166) 'Operating Mode
            Parameter_array_2_1(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205)(3), 159) 'Condition
            Parameter_array_2_1(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206)(3), 55) 'Feature
            Parameter_array_2_1(191, 0) = frmMain.DataSet_string.Tables(0).Rows(207)(3) * Parameter_array_2_1(191, 5) '>Level / <Level
            Parameter_array_2_1(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208)(3), 154) 'Trip
            Parameter_array_2_1(193, 0) = frmMain.DataSet_string.Tables(0).Rows(209)(3) * Parameter_array_2_1(193, 5) '<<Pickup / >>Pickup
            Parameter_array_2_1(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210)(3), 203) 'Pick up delay type
            Parameter_array_2_1(195, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211)(3), 151) 'Trip

            ' Ten iterations fill every index gap left between the blocks above: 72 to 91 from
            ' rows 83 to 102, 107 to 126 from rows 119 to 138, 136 to 155 from rows 149 to 168,
            ' 166 to 185 from rows 181 to 200, and 196 to 215 from rows 213 to 232. Each write is
            ' independent, so the order inside the loop does not matter.
            For i As Integer = 0 To 9
                Parameter_array_2_1(72 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83 + (2 * i))(3)) * Parameter_array_2_1(72 + (2 * i), 5)) 'Password
                Parameter_array_2_1(73 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(84 + (2 * i))(3)) * Parameter_array_2_1(73 + (2 * i), 5)) 'Timeout
                ' This even-index write scales as usual. The odd-index write that follows (indices
                ' 137 to 155) adds 273 to the parsed cell instead of multiplying by column 5, so
                ' its factor is ignored. A cell of 25 gives 298 and -40 gives 233. A cell below
                ' -273.5 overflows UInt16 and makes the read return False.
                Parameter_array_2_1(136 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(149 + (2 * i))(3)) * Parameter_array_2_1(136 + (2 * i), 5)) 'Password
                'if temp ( Toadd 273)
                Parameter_array_2_1(137 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(150 + (2 * i))(3)) + 273)   'Timeout
                ' These unlabelled pairs use the same parse, scale and UInt16 rounding as the
                ' indices 3 to 15, so each scaled result must fall within 0 to 65535.
                Parameter_array_2_1(107 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(119 + (2 * i))(3)) * Parameter_array_2_1(107 + (2 * i), 5))
                Parameter_array_2_1(108 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(120 + (2 * i))(3)) * Parameter_array_2_1(108 + (2 * i), 5))
                Parameter_array_2_1(166 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(181 + (2 * i))(3)) * Parameter_array_2_1(166 + (2 * i), 5))
                Parameter_array_2_1(167 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182 + (2 * i))(3)) * Parameter_array_2_1(167 + (2 * i), 5))
                Parameter_array_2_1(196 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213 + (2 * i))(3)) * Parameter_array_2_1(196 + (2 * i), 5))
                Parameter_array_2_1(197 + (2 * i), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214 + (2 * i))(3)) * Parameter_array_2_1(197 + (2 * i), 5))
            Next

            ' Nine pairs with row = index + 17 throughout. Even indices 216 to 232 come from rows
            ' 233, 235, ... 249 with argument 98. Odd indices 217 to 233 come from rows 234, 236,
            ' ... 250 with argument 167.
            For i As Integer = 0 To 8
                Parameter_array_2_1(216 + (2 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233 + (2 * i))(3), 98) 'Red LEDs n1
                Parameter_array_2_1(217 + (2 * i), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234 + (2 * i))(3), 167) 'Output n9
            Next

            ' From index 234 to index 344 the row is always index + 17, with no skipped rows: row
            ' 251 feeds index 234 and row 361 feeds index 344.
            Parameter_array_2_1(234, 0) = frmMain.DataSet_string.Tables(0).Rows(251)(3) * Parameter_array_2_1(234, 5)
            Parameter_array_2_1(235, 0) = frmMain.DataSet_string.Tables(0).Rows(252)(3) * Parameter_array_2_1(235, 5)
            Parameter_array_2_1(236, 0) = frmMain.DataSet_string.Tables(0).Rows(253)(3) * Parameter_array_2_1(236, 5)
            Parameter_array_2_1(237, 0) = frmMain.DataSet_string.Tables(0).Rows(254)(3) * Parameter_array_2_1(237, 5)
            Parameter_array_2_1(238, 0) = frmMain.DataSet_string.Tables(0).Rows(255)(3) * Parameter_array_2_1(238, 5)
            Parameter_array_2_1(239, 0) = frmMain.DataSet_string.Tables(0).Rows(256)(3) * Parameter_array_2_1(239, 5)
            Parameter_array_2_1(240, 0) = frmMain.DataSet_string.Tables(0).Rows(257)(3) * Parameter_array_2_1(240, 5)
            Parameter_array_2_1(241, 0) = frmMain.DataSet_string.Tables(0).Rows(258)(3) * Parameter_array_2_1(241, 5)
            Parameter_array_2_1(242, 0) = frmMain.DataSet_string.Tables(0).Rows(259)(3) * Parameter_array_2_1(242, 5)
            Parameter_array_2_1(243, 0) = frmMain.DataSet_string.Tables(0).Rows(260)(3) * Parameter_array_2_1(243, 5)
            Parameter_array_2_1(244, 0) = frmMain.DataSet_string.Tables(0).Rows(261)(3) * Parameter_array_2_1(244, 5)
            Parameter_array_2_1(245, 0) = frmMain.DataSet_string.Tables(0).Rows(262)(3) * Parameter_array_2_1(245, 5)
            Parameter_array_2_1(246, 0) = frmMain.DataSet_string.Tables(0).Rows(263)(3) * Parameter_array_2_1(246, 5)
            Parameter_array_2_1(247, 0) = frmMain.DataSet_string.Tables(0).Rows(264)(3) * Parameter_array_2_1(247, 5)
            Parameter_array_2_1(248, 0) = frmMain.DataSet_string.Tables(0).Rows(265)(3) * Parameter_array_2_1(248, 5)
            Parameter_array_2_1(249, 0) = frmMain.DataSet_string.Tables(0).Rows(266)(3) * Parameter_array_2_1(249, 5)
            Parameter_array_2_1(250, 0) = frmMain.DataSet_string.Tables(0).Rows(267)(3) * Parameter_array_2_1(250, 5)
            Parameter_array_2_1(251, 0) = frmMain.DataSet_string.Tables(0).Rows(268)(3) * Parameter_array_2_1(251, 5)

            Parameter_array_2_1(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(269)(3), 168)
            ' Index 253 halves the cell and subtracts 1 instead of using column 5. A cell of 8
            ' gives 3, and a cell of 2 gives 0.
            Parameter_array_2_1(253, 0) = frmMain.DataSet_string.Tables(0).Rows(270)(3) / 2 - 1
            Parameter_array_2_1(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271)(3), 194)
            Parameter_array_2_1(255, 0) = frmMain.DataSet_string.Tables(0).Rows(272)(3) * Parameter_array_2_1(255, 5)
            Parameter_array_2_1(256, 0) = frmMain.DataSet_string.Tables(0).Rows(273)(3) * Parameter_array_2_1(256, 5)
            Parameter_array_2_1(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(274)(3), 151)
            Parameter_array_2_1(258, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(275)(3), 154)
            Parameter_array_2_1(259, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(276)(3), 151)
            Parameter_array_2_1(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277)(3), 151)
            ' Indices 261 to 276 alternate a choice read with argument 168 and a scaled value,
            ' eight pairs in all, starting at index 261 and ending at index 276.
            Parameter_array_2_1(261, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(278)(3), 168)
            Parameter_array_2_1(262, 0) = frmMain.DataSet_string.Tables(0).Rows(279)(3) * Parameter_array_2_1(262, 5)
            Parameter_array_2_1(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280)(3), 168)
            Parameter_array_2_1(264, 0) = frmMain.DataSet_string.Tables(0).Rows(281)(3) * Parameter_array_2_1(264, 5)
            Parameter_array_2_1(265, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(282)(3), 168)
            Parameter_array_2_1(266, 0) = frmMain.DataSet_string.Tables(0).Rows(283)(3) * Parameter_array_2_1(266, 5)
            Parameter_array_2_1(267, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(284)(3), 168)
            Parameter_array_2_1(268, 0) = frmMain.DataSet_string.Tables(0).Rows(285)(3) * Parameter_array_2_1(268, 5)
            Parameter_array_2_1(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(286)(3), 168)
            Parameter_array_2_1(270, 0) = frmMain.DataSet_string.Tables(0).Rows(287)(3) * Parameter_array_2_1(270, 5)
            Parameter_array_2_1(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(288)(3), 168)
            Parameter_array_2_1(272, 0) = frmMain.DataSet_string.Tables(0).Rows(289)(3) * Parameter_array_2_1(272, 5)
            Parameter_array_2_1(273, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290)(3), 168)
            Parameter_array_2_1(274, 0) = frmMain.DataSet_string.Tables(0).Rows(291)(3) * Parameter_array_2_1(274, 5)
            Parameter_array_2_1(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292)(3), 168)
            Parameter_array_2_1(276, 0) = frmMain.DataSet_string.Tables(0).Rows(293)(3) * Parameter_array_2_1(276, 5)
            Parameter_array_2_1(277, 0) = frmMain.DataSet_string.Tables(0).Rows(294)(3) * Parameter_array_2_1(277, 5)
            Parameter_array_2_1(278, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295)(3), 154)
            Parameter_array_2_1(279, 0) = frmMain.DataSet_string.Tables(0).Rows(296)(3) * Parameter_array_2_1(279, 5)
            Parameter_array_2_1(280, 0) = frmMain.DataSet_string.Tables(0).Rows(297)(3) * Parameter_array_2_1(280, 5)
            Parameter_array_2_1(281, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(298)(3), 169)
            Parameter_array_2_1(282, 0) = frmMain.DataSet_string.Tables(0).Rows(299)(3) * Parameter_array_2_1(282, 5)
            Parameter_array_2_1(283, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(300)(3), 153)
            Parameter_array_2_1(284, 0) = frmMain.DataSet_string.Tables(0).Rows(301)(3) * Parameter_array_2_1(284, 5)
            Parameter_array_2_1(285, 0) = frmMain.DataSet_string.Tables(0).Rows(302)(3) * Parameter_array_2_1(285, 5)
            Parameter_array_2_1(286, 0) = frmMain.DataSet_string.Tables(0).Rows(303)(3) * Parameter_array_2_1(286, 5)
            Parameter_array_2_1(287, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(304)(3), 154)
            Parameter_array_2_1(288, 0) = frmMain.DataSet_string.Tables(0).Rows(305)(3) * Parameter_array_2_1(288, 5)
            Parameter_array_2_1(289, 0) = frmMain.DataSet_string.Tables(0).Rows(306)(3) * Parameter_array_2_1(289, 5)
            Parameter_array_2_1(290, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(307)(3), 154)
            Parameter_array_2_1(291, 0) = frmMain.DataSet_string.Tables(0).Rows(308)(3) * Parameter_array_2_1(291, 5)
            Parameter_array_2_1(292, 0) = frmMain.DataSet_string.Tables(0).Rows(309)(3) * Parameter_array_2_1(292, 5)
            ' The choices at indices 293 to 297 come in a row, and from index 298 a repeating
            ' pattern begins: two scaled values, then a trip choice with argument 151.
            Parameter_array_2_1(293, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(310)(3), 151)
            Parameter_array_2_1(294, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(311)(3), 194)
            Parameter_array_2_1(295, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312)(3), 151)
            Parameter_array_2_1(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313)(3), 156)
            Parameter_array_2_1(297, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(314)(3), 151)
            Parameter_array_2_1(298, 0) = frmMain.DataSet_string.Tables(0).Rows(315)(3) * Parameter_array_2_1(298, 5)
            Parameter_array_2_1(299, 0) = frmMain.DataSet_string.Tables(0).Rows(316)(3) * Parameter_array_2_1(299, 5)
            Parameter_array_2_1(300, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(317)(3), 151)
            Parameter_array_2_1(301, 0) = frmMain.DataSet_string.Tables(0).Rows(318)(3) * Parameter_array_2_1(301, 5)
            Parameter_array_2_1(302, 0) = frmMain.DataSet_string.Tables(0).Rows(319)(3) * Parameter_array_2_1(302, 5)
            Parameter_array_2_1(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(320)(3), 151)
            Parameter_array_2_1(304, 0) = frmMain.DataSet_string.Tables(0).Rows(321)(3) * Parameter_array_2_1(304, 5)
            Parameter_array_2_1(305, 0) = frmMain.DataSet_string.Tables(0).Rows(322)(3) * Parameter_array_2_1(305, 5)
            Parameter_array_2_1(306, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(323)(3), 151)
            Parameter_array_2_1(307, 0) = frmMain.DataSet_string.Tables(0).Rows(324)(3) * Parameter_array_2_1(307, 5)

            'Text Display -fixed
            Parameter_array_2_1(308, 0) = frmMain.DataSet_string.Tables(0).Rows(325)(3) * Parameter_array_2_1(308, 5)
            'text Display -Protection state
            Parameter_array_2_1(309, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326)(3))
            ' Indices 310 to 344 continue the row = index + 17 mapping after the two display
            ' entries.
            Parameter_array_2_1(310, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(327)(3), 151) '>Trip
            Parameter_array_2_1(311, 0) = frmMain.DataSet_string.Tables(0).Rows(328)(3) * Parameter_array_2_1(311, 5)  '>Pickup
            Parameter_array_2_1(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(329)(3), 151) '>Trip
            Parameter_array_2_1(313, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(330)(3), 151) '>Trip
            Parameter_array_2_1(314, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(331)(3), 151) '>Trip
            Parameter_array_2_1(315, 0) = frmMain.DataSet_string.Tables(0).Rows(332)(3) * Parameter_array_2_1(315, 5) '>Pickup
            Parameter_array_2_1(316, 0) = frmMain.DataSet_string.Tables(0).Rows(333)(3) * Parameter_array_2_1(316, 5)
            Parameter_array_2_1(317, 0) = frmMain.DataSet_string.Tables(0).Rows(334)(3) * Parameter_array_2_1(317, 5)
            Parameter_array_2_1(318, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(335)(3), 151)
            Parameter_array_2_1(319, 0) = frmMain.DataSet_string.Tables(0).Rows(336)(3) * Parameter_array_2_1(319, 5) '<Level / <Pickup
            Parameter_array_2_1(320, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(337)(3), 175) '>Trip
            Parameter_array_2_1(321, 0) = frmMain.DataSet_string.Tables(0).Rows(338)(3) * Parameter_array_2_1(321, 5) '<Level / <Pickup
            Parameter_array_2_1(322, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(339)(3), 151) '>Trip
            Parameter_array_2_1(323, 0) = frmMain.DataSet_string.Tables(0).Rows(340)(3) * Parameter_array_2_1(323, 5)
            Parameter_array_2_1(324, 0) = frmMain.DataSet_string.Tables(0).Rows(341)(3) * Parameter_array_2_1(324, 5)
            Parameter_array_2_1(325, 0) = frmMain.DataSet_string.Tables(0).Rows(342)(3) * Parameter_array_2_1(325, 5)
            Parameter_array_2_1(326, 0) = frmMain.DataSet_string.Tables(0).Rows(343)(3) * Parameter_array_2_1(326, 5)
            Parameter_array_2_1(327, 0) = frmMain.DataSet_string.Tables(0).Rows(344)(3) * Parameter_array_2_1(327, 5)
            ' Three Condition choices with argument 159 sit at indices 328, 331 and 334. Each is
            ' followed by scaled values: two after the first two, three after the last.
            Parameter_array_2_1(328, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(345)(3), 159) 'Condition
            Parameter_array_2_1(329, 0) = frmMain.DataSet_string.Tables(0).Rows(346)(3) * Parameter_array_2_1(329, 5) '<.Level / <Pickup
            Parameter_array_2_1(330, 0) = frmMain.DataSet_string.Tables(0).Rows(347)(3) * Parameter_array_2_1(330, 5) '<.Level / <Pickup
            Parameter_array_2_1(331, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(348)(3), 159) 'Condition
            Parameter_array_2_1(332, 0) = frmMain.DataSet_string.Tables(0).Rows(349)(3) * Parameter_array_2_1(332, 5) '<.Level / <Pickup
            Parameter_array_2_1(333, 0) = frmMain.DataSet_string.Tables(0).Rows(350)(3) * Parameter_array_2_1(333, 5) '<.Level / <Pickup
            Parameter_array_2_1(334, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(351)(3), 159) 'Condition
            Parameter_array_2_1(335, 0) = frmMain.DataSet_string.Tables(0).Rows(352)(3) * Parameter_array_2_1(335, 5)
            Parameter_array_2_1(336, 0) = frmMain.DataSet_string.Tables(0).Rows(353)(3) * Parameter_array_2_1(336, 5) '<.Level / <Pickup
            Parameter_array_2_1(337, 0) = frmMain.DataSet_string.Tables(0).Rows(354)(3) * Parameter_array_2_1(337, 5) '<.Level / <Pickup
            Parameter_array_2_1(338, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(355)(3), 151) '>Trip
            Parameter_array_2_1(339, 0) = frmMain.DataSet_string.Tables(0).Rows(356)(3) * Parameter_array_2_1(339, 5)  '<Level / <Pickup
            Parameter_array_2_1(340, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(357)(3), 155)
            Parameter_array_2_1(341, 0) = frmMain.DataSet_string.Tables(0).Rows(358)(3) * Parameter_array_2_1(341, 5)
            Parameter_array_2_1(342, 0) = frmMain.DataSet_string.Tables(0).Rows(359)(3) * Parameter_array_2_1(342, 5)
            Parameter_array_2_1(343, 0) = frmMain.DataSet_string.Tables(0).Rows(360)(3) * Parameter_array_2_1(343, 5)
            Parameter_array_2_1(344, 0) = frmMain.DataSet_string.Tables(0).Rows(361)(3) * Parameter_array_2_1(344, 5)

            ' Copies each column 0 value to column 1 for all 345 indices. This runs only after
            ' every read above has succeeded, so column 1 never receives a partly read set from
            ' this call.
            For j As Integer = 0 To 344
                Parameter_array_2_1(j, 1) = Parameter_array_2_1(j, 0)
            Next

            ' Resets all 17 labels to the same blank text before any placement. Remove and Insert
            ' below then always work on a fixed-width string, and a label whose cell is empty
            ' stays blank.
            For i As Integer = 0 To 16
                'Fixed Display
                myDefinitions.Aux_Inputs_Strings(i) = "                    "
            Next

            '(Display Text/Symbol - y1)
            temp = frmMain.DataSet_string.Tables(0).Rows(18)(3).ToString
            ' An empty cell, or a DBNull cell whose ToString is empty, gives length 0, so k ends
            ' at 10, Remove and Insert change nothing, and the label stays blank. Otherwise k
            ' starts as half the length, rounded half to even: length 5 gives 2 and length 7 gives
            ' 4.
            k = temp.Length / 2
            ' Subtracting from 10 places the text's midpoint near position 10 of the blank. For
            ' example, TRIP (length 4) gets k = 8 and covers positions 8 to 11.
            k = 10 - k
            ' Removing exactly temp.Length characters and then inserting temp keeps the label
            ' width unchanged. A text that runs past the end of the blank, or is long enough to
            ' make k negative, makes Remove throw and the method return False.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(k, temp)

            '(Display Text/Symbol - y2)
            temp = frmMain.DataSet_string.Tables(0).Rows(24)(3).ToString
            ' Labels 0 to 8 come from rows 18 to 66 in steps of 6, the rows skipped by the first
            ' block loop.
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(k, temp)

            '(Display Text/Symbol - y3)
            temp = frmMain.DataSet_string.Tables(0).Rows(30)(3).ToString
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(k, temp)

            '(Display Text/Symbol - y4)
            temp = frmMain.DataSet_string.Tables(0).Rows(36)(3).ToString
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(k, temp)

            '(Display Text/Symbol - y5)
            temp = frmMain.DataSet_string.Tables(0).Rows(42)(3).ToString
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(k, temp)

            '(Display Text/Symbol - y6)
            temp = frmMain.DataSet_string.Tables(0).Rows(48)(3).ToString
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(k, temp)

            '(Display Text/Symbol - y7)
            temp = frmMain.DataSet_string.Tables(0).Rows(54)(3).ToString
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(k, temp)

            '(Display Text/Symbol - y8)
            temp = frmMain.DataSet_string.Tables(0).Rows(60)(3).ToString
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(k, temp)

            '(Display Text/Symbol - y9)
            temp = frmMain.DataSet_string.Tables(0).Rows(66)(3).ToString
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(k, temp)

            '(Display Text/Symbol - y10)
            temp = frmMain.DataSet_string.Tables(0).Rows(73)(3).ToString
            ' Label 9 comes from row 73, the row skipped between indices 62 and 63.
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(k, temp)

            '(Display Text/Symbol - y11)
            temp = frmMain.DataSet_string.Tables(0).Rows(105)(3).ToString
            ' Label 10 comes from row 105, the row skipped between indices 93 and 94.
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).ToString.Insert(k, temp)

            '(Display Text/Symbol - y12)
            temp = frmMain.DataSet_string.Tables(0).Rows(141)(3).ToString
            ' Label 11 comes from row 141, the row skipped between indices 128 and 129.
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).ToString.Insert(k, temp)

            '(Display Text/Symbol - y13)
            temp = frmMain.DataSet_string.Tables(0).Rows(171)(3).ToString
            ' Label 12 comes from row 171, the row skipped between indices 157 and 158.
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).ToString.Insert(k, temp)

            '(Display Text/Symbol - y14)
            temp = frmMain.DataSet_string.Tables(0).Rows(203)(3).ToString
            ' Label 13 comes from row 203, the row skipped between indices 187 and 188. The label
            ' order therefore does not follow the row order: labels 14 and 15 use earlier rows.
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).ToString.Insert(k, temp)

            '(Display Text/Symbol - y15)
            temp = frmMain.DataSet_string.Tables(0).Rows(180)(3).ToString
            ' Row 180 sits between index 165 (row 179) and index 166 (row 181) and feeds no
            ' parameter.
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).ToString.Insert(k, temp)

            '(Display Text/Symbol - d1)
            temp = frmMain.DataSet_string.Tables(0).Rows(212)(3).ToString
            ' Row 212 sits between index 195 (row 211) and index 196 (row 213) and feeds no
            ' parameter.
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).ToString.Insert(k, temp)


            '(Operating Mode)
            temp = frmMain.DataSet_string.Tables(0).Rows(1)(3).ToString
            ' Label 16 comes from row 1, the only row read before the parameter rows. Row 0 is
            ' never read.
            k = temp.Length / 2
            k = 10 - k
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).ToString.Remove(k, temp.Length)
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).ToString.Insert(k, temp)

            ' Reached only after all 345 parameter entries, the column 1 copy and all 17 labels
            ' have been written.
            Return True

        Catch ex As Exception
            ' Every exception ends here: a parse or cast failure, a UInt16 overflow, a row index
            ' beyond the table, or a label too wide for the blank. The exception object is
            ' dropped, so callers learn only that the read failed, not which row caused it.
            Return False

        End Try
    End Function
End Module
