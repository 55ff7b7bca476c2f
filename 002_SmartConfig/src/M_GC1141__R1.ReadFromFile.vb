' Loads the values in column 3 of the first table of frmMain.DataSet_string into column 0 of
' Parameter_array_1_9. It then mirrors them into column 1 and builds nine centred 20-character
' labels in Aux_Inputs_Strings. Each array index maps to a fixed table row, and each value is
' converted in one of three ways: through MyFunctions.GetIntegerFromString with a per-field code,
' by multiplying by the factor already held in column 5 of the same array index, or by a plain
' rounded conversion. Column 5 must be filled before ReadFromFile_1_9 runs, and the table needs at
' least 296 rows because row 295 is the last one read. Any exception stops the whole read, shows
' one message and returns False.
Partial Module M_GC1141__R1
    ''' <summary>
    ''' Returns True only when every read, conversion and label step succeeds. On False, whatever
    ''' was written before the failing statement stays written; column 1 is refreshed only after all
    ''' of column 0 has been read, and the labels only after that.
    ''' </summary>
    Public Function ReadFromFile_1_9() As Boolean
        ' Aux_Name and Aux_pos are reused in turn for each of the nine labels built at the end.
        Dim Aux_Name As String
        Dim Aux_pos As Integer

        Try
            'File_INPUTS
            Parameter_array_1_9(0, 0) = 1
            ' From index 1 to 22 the table row is the array index plus one, e.g. index 7 reads row
            ' 8. The second argument of GetIntegerFromString is a per-field constant passed
            ' unchanged to that helper, and the same constant recurs for fields read the same way.
            Parameter_array_1_9(1, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 193)
            Parameter_array_1_9(2, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 151)
            Parameter_array_1_9(3, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4)(3), 151)
            Parameter_array_1_9(4, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5)(3), 151)
            ' For scaled fields the cell becomes a Double, parsed with the current culture if it
            ' is a string, and is multiplied by the factor in column 5 of the same index.
            ' Convert.ToUInt16 then rounds to the nearest integer with ties to even, so "1.5" with
            ' factor 10 gives 15. A negative product or one above 65535 throws OverflowException
            ' and the read ends with False.
            Parameter_array_1_9(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6)(3)) * Parameter_array_1_9(5, 5))
            Parameter_array_1_9(6, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7)(3), 151)
            Parameter_array_1_9(7, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8)(3), 182)
            Parameter_array_1_9(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(9)(3)) * Parameter_array_1_9(8, 5))
            Parameter_array_1_9(9, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10)(3), 184)
            Parameter_array_1_9(10, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11)(3), 198)
            Parameter_array_1_9(11, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12)(3), 151)
            Parameter_array_1_9(12, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13)(3), 200)

            ' Index 12 must be read before row 14 because its value decides how that cell is
            ' converted. When index 12 equals 1, index 13 goes through GetIntegerFromString with
            ' code 199; for any other value the same cell is treated as a number and scaled by
            ' column 5. Moving these lines above the read of index 12 would test a stale value.
            If Parameter_array_1_9(12, 0) = 1 Then
                Parameter_array_1_9(13, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14)(3), 199)
            Else
                Parameter_array_1_9(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14)(3)) * Parameter_array_1_9(13, 5))
            End If
            Parameter_array_1_9(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15)(3)) * Parameter_array_1_9(14, 5))
            Parameter_array_1_9(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16)(3)) * Parameter_array_1_9(15, 5))
            Parameter_array_1_9(16, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17)(3), 151)
            Parameter_array_1_9(17, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18)(3), 151)
            Parameter_array_1_9(18, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19)(3), 200)

            ' The same switch as for indices 12 and 13: index 18, read just above, decides whether
            ' row 20 fills index 19 through GetIntegerFromString or through scaling.
            If Parameter_array_1_9(18, 0) = 1 Then
                Parameter_array_1_9(19, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20)(3), 199)
            Else
                Parameter_array_1_9(19, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(20)(3)) * Parameter_array_1_9(19, 5))
            End If

            Parameter_array_1_9(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21)(3)) * Parameter_array_1_9(20, 5))
            Parameter_array_1_9(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22)(3)) * Parameter_array_1_9(21, 5))
            ' Index 22 closes the first block, which ends at row 23; the output groups below start
            ' at index 23 and row 24.
            Parameter_array_1_9(22, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23)(3), 151)


            'File_OUTPUTS
            Dim Line As Integer
            ' Five output groups of five indices each are laid out six rows apart in the table.
            ' For example, Line = 2 fills indices 33 to 37 from rows 36, 38, 39, 40 and 41. The
            ' row at offset 1 of each group (25, 31, 37, 43, 49) is skipped here because it holds
            ' the name later placed in Aux_Inputs_Strings(0) to (4). In total the loop fills
            ' indices 23 to 47 from rows 24 to 53.
            For Line = 0 To 4
                Parameter_array_1_9(23 + (5 * Line), 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + (6 * Line))(3), 7)
                Parameter_array_1_9(24 + (5 * Line), 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26 + (6 * Line))(3), 166)
                Parameter_array_1_9(25 + (5 * Line), 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + (6 * Line))(3), 157)
                Parameter_array_1_9(26 + (5 * Line), 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + (6 * Line))(3), 55)
                ' CInt on the product of the raw cell and column 5 relies on late binding, so a
                ' string cell is converted to a number for the multiplication. CInt rounds half to
                ' even and throws outside the Int32 range: "2.5" with factor 10 gives 25, and
                ' "0.25" with factor 10 gives 2.5, which rounds to 2.
                Parameter_array_1_9(27 + (5 * Line), 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(29 + (6 * Line))(3) * Parameter_array_1_9(27 + (5 * Line), 5))
            Next

            ' Three more output groups use the loop's five-field layout but begin with an extra
            ' field whose code differs per group (72, 70, 71), so they are written out by hand.
            ' Each again skips its name row (120, 56, 86), which later fills
            ' Aux_Inputs_Strings(5), (6) and (7). The array indices are not written in ascending
            ' order: 110 to 115 come before 48 to 53.
            Parameter_array_1_9(110, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118)(3), 72)
            Parameter_array_1_9(111, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119)(3), 7)
            Parameter_array_1_9(112, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121)(3), 166)
            Parameter_array_1_9(113, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122)(3), 157)
            Parameter_array_1_9(114, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(123)(3), 55)
            Parameter_array_1_9(115, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(124)(3) * Parameter_array_1_9(115, 5))

            ' Index 48 reads row 54, then indices 49 to 53 read rows 55 and 57 to 60, leaving row
            ' 56 for a label.
            Parameter_array_1_9(48, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(54)(3), 70)
            Parameter_array_1_9(49, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(55)(3), 7)
            Parameter_array_1_9(50, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57)(3), 166)
            Parameter_array_1_9(51, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58)(3), 157)
            Parameter_array_1_9(52, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59)(3), 55)
            Parameter_array_1_9(53, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(60)(3) * Parameter_array_1_9(53, 5))

            ' Index 77 reads row 84, then indices 78 to 82 read rows 85 and 87 to 90, leaving row
            ' 86 for a label.
            Parameter_array_1_9(77, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84)(3), 71)
            Parameter_array_1_9(78, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85)(3), 7)
            Parameter_array_1_9(79, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87)(3), 166)
            Parameter_array_1_9(80, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(88)(3), 157)
            Parameter_array_1_9(81, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89)(3), 55)
            Parameter_array_1_9(82, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(90)(3) * Parameter_array_1_9(82, 5))

            ' Indices 54 to 56 follow the group at 48 to 53 and read rows 61 to 63, so here the
            ' row is the index plus seven.
            Parameter_array_1_9(54, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61)(3), 157)
            Parameter_array_1_9(55, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(62)(3) * Parameter_array_1_9(55, 5))
            Parameter_array_1_9(56, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63)(3), 151)

            ' Indices 83 to 89 read rows 91 to 97, so the row is the index plus eight;
            ' GetIntegerFromString and scaled fields alternate.
            Parameter_array_1_9(83, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91)(3), 151)
            Parameter_array_1_9(84, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(92)(3) * Parameter_array_1_9(84, 5))
            Parameter_array_1_9(85, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93)(3), 151)

            Parameter_array_1_9(86, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(94)(3) * Parameter_array_1_9(86, 5))
            Parameter_array_1_9(87, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95)(3), 151)

            Parameter_array_1_9(88, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(96)(3) * Parameter_array_1_9(88, 5))
            Parameter_array_1_9(89, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97)(3), 151)

            ' Indices 116 to 120 read rows 125 to 129, so the row is the index plus nine.
            Parameter_array_1_9(116, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125)(3), 151)
            Parameter_array_1_9(117, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(126)(3) * Parameter_array_1_9(117, 5))
            Parameter_array_1_9(118, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127)(3), 151)
            Parameter_array_1_9(119, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(128)(3) * Parameter_array_1_9(119, 5))
            Parameter_array_1_9(120, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129)(3), 151)

            ' Six pairs of fields fill indices 141 to 152 from rows 150 to 161; for example, Pair
            ' = 5 fills index 151 from row 160 and index 152 from row 161. The first field of each
            ' pair uses code 93 and the second uses code 167.
            For Pair As Integer = 0 To 5
                Parameter_array_1_9(141 + (2 * Pair), 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(150 + (2 * Pair))(3), 93)
                Parameter_array_1_9(142 + (2 * Pair), 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(151 + (2 * Pair))(3), 167)
            Next

            ' Each pass fills two consecutive indices in three separate ranges, so ten passes
            ' cover 121 to 140 (rows 130 to 149), 57 to 76 (rows 64 to 83) and 90 to 109 (rows 98
            ' to 117). For Line_Fb = 9 these are indices 139 and 140, 75 and 76, and 108 and 109.
            ' These ranges fill the gaps left by the blocks above, which completes indices 0 to
            ' 286 before the copy loop.
            For Line_Fb As Integer = 0 To 9
                Parameter_array_1_9(121 + (2 * Line_Fb), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(130 + (2 * Line_Fb))(3)) * Parameter_array_1_9(121 + (2 * Line_Fb), 5))
                Parameter_array_1_9(122 + (2 * Line_Fb), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131 + (2 * Line_Fb))(3)) * Parameter_array_1_9(122 + (2 * Line_Fb), 5))
                ' All six fields in this loop use the UInt16 conversion, so each scaled value must
                ' land between 0 and 65535 or the whole read fails.
                Parameter_array_1_9(57 + (2 * Line_Fb), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64 + (2 * Line_Fb))(3)) * Parameter_array_1_9(57 + (2 * Line_Fb), 5))
                Parameter_array_1_9(58 + (2 * Line_Fb), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65 + (2 * Line_Fb))(3)) * Parameter_array_1_9(58 + (2 * Line_Fb), 5))
                Parameter_array_1_9(90 + (2 * Line_Fb), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + (2 * Line_Fb))(3)) * Parameter_array_1_9(90 + (2 * Line_Fb), 5))
                Parameter_array_1_9(91 + (2 * Line_Fb), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + (2 * Line_Fb))(3)) * Parameter_array_1_9(91 + (2 * Line_Fb), 5))
            Next

            'Delay_tempo
            Parameter_array_1_9(153, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(162)(3) * Parameter_array_1_9(153, 5))
            ' From index 153 to 286 the row is the index plus nine, e.g. index 154 reads row 163
            ' and index 286 reads row 295. Inserting a row in the table would therefore shift
            ' every field below it.
            Parameter_array_1_9(154, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(163)(3) * Parameter_array_1_9(154, 5))
            Parameter_array_1_9(155, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(164)(3) * Parameter_array_1_9(155, 5))
            Parameter_array_1_9(156, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(165)(3) * Parameter_array_1_9(156, 5))
            Parameter_array_1_9(157, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(166)(3) * Parameter_array_1_9(157, 5))
            Parameter_array_1_9(158, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(167)(3) * Parameter_array_1_9(158, 5))
            Parameter_array_1_9(159, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(168)(3) * Parameter_array_1_9(159, 5))
            Parameter_array_1_9(160, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(169)(3) * Parameter_array_1_9(160, 5))
            Parameter_array_1_9(161, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(170)(3) * Parameter_array_1_9(161, 5))
            Parameter_array_1_9(162, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(171)(3) * Parameter_array_1_9(162, 5))
            Parameter_array_1_9(163, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(172)(3) * Parameter_array_1_9(163, 5))
            Parameter_array_1_9(164, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(173)(3) * Parameter_array_1_9(164, 5))
            Parameter_array_1_9(165, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(174)(3) * Parameter_array_1_9(165, 5))
            Parameter_array_1_9(166, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(175)(3) * Parameter_array_1_9(166, 5))
            Parameter_array_1_9(167, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(176)(3) * Parameter_array_1_9(167, 5))
            Parameter_array_1_9(168, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(177)(3) * Parameter_array_1_9(168, 5))
            Parameter_array_1_9(169, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178)(3), 168)
            ' The cell itself is divided by 2 before 1 is subtracted, and column 5 is not used.
            ' Late binding turns a string cell into a Double, and CInt rounds half to even: "10"
            ' gives 4, while "5" gives 1.5, which rounds to 2.
            Parameter_array_1_9(170, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(179)(3) / 2 - 1))
            Parameter_array_1_9(171, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(180)(3), 194)
            Parameter_array_1_9(172, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(181)(3) * Parameter_array_1_9(172, 5))
            Parameter_array_1_9(173, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(182)(3) * Parameter_array_1_9(173, 5))
            Parameter_array_1_9(174, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(183)(3), 151)
            Parameter_array_1_9(175, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184)(3), 157)
            Parameter_array_1_9(176, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185)(3), 151)
            Parameter_array_1_9(177, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186)(3), 168)
            Parameter_array_1_9(178, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(187)(3) * Parameter_array_1_9(178, 5))
            Parameter_array_1_9(179, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188)(3), 168)
            Parameter_array_1_9(180, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(189)(3) * Parameter_array_1_9(180, 5))
            Parameter_array_1_9(181, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190)(3), 168)
            Parameter_array_1_9(182, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(191)(3) * Parameter_array_1_9(182, 5))
            Parameter_array_1_9(183, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192)(3), 168)
            Parameter_array_1_9(184, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(193)(3) * Parameter_array_1_9(184, 5))
            Parameter_array_1_9(185, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194)(3), 168)
            Parameter_array_1_9(186, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(195)(3) * Parameter_array_1_9(186, 5))
            Parameter_array_1_9(187, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196)(3), 168)
            Parameter_array_1_9(188, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(197)(3) * Parameter_array_1_9(188, 5))

            Parameter_array_1_9(189, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198)(3), 168)
            Parameter_array_1_9(190, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(199)(3) * Parameter_array_1_9(190, 5))
            Parameter_array_1_9(191, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200)(3), 168)
            Parameter_array_1_9(192, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(201)(3) * Parameter_array_1_9(192, 5))
            Parameter_array_1_9(193, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(202)(3) * Parameter_array_1_9(193, 5))
            ' Index 194 uses code 154 and index 200 uses the same code; code 168 recurs for the
            ' fields at 169 and at 177 to 191.
            Parameter_array_1_9(194, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203)(3), 154)
            Parameter_array_1_9(195, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(204)(3) * Parameter_array_1_9(195, 5))
            Parameter_array_1_9(196, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(205)(3) * Parameter_array_1_9(196, 5))
            Parameter_array_1_9(197, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(206)(3) * Parameter_array_1_9(197, 5))
            Parameter_array_1_9(198, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207)(3), 169)
            Parameter_array_1_9(199, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(208)(3) * Parameter_array_1_9(199, 5))
            Parameter_array_1_9(200, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209)(3), 154)
            Parameter_array_1_9(201, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(210)(3) * Parameter_array_1_9(201, 5))
            Parameter_array_1_9(202, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(211)(3) * Parameter_array_1_9(202, 5))
            Parameter_array_1_9(203, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(212)(3), 157)
            Parameter_array_1_9(204, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(213)(3) * Parameter_array_1_9(204, 5))
            Parameter_array_1_9(205, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(214)(3) * Parameter_array_1_9(205, 5))
            Parameter_array_1_9(206, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215)(3), 151)
            Parameter_array_1_9(207, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(216)(3) * Parameter_array_1_9(207, 5))
            Parameter_array_1_9(208, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217)(3), 151)
            Parameter_array_1_9(209, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218)(3), 194)
            Parameter_array_1_9(210, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219)(3), 151)
            Parameter_array_1_9(211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220)(3), 157)
            Parameter_array_1_9(212, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221)(3), 151)
            Parameter_array_1_9(213, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(222)(3) * Parameter_array_1_9(213, 5))
            Parameter_array_1_9(214, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(223)(3) * Parameter_array_1_9(214, 5))
            Parameter_array_1_9(215, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224)(3), 151)
            Parameter_array_1_9(216, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(225)(3) * Parameter_array_1_9(216, 5))
            Parameter_array_1_9(217, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(226)(3) * Parameter_array_1_9(217, 5))
            Parameter_array_1_9(218, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227)(3), 151)
            Parameter_array_1_9(219, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(228)(3) * Parameter_array_1_9(219, 5))
            Parameter_array_1_9(220, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(229)(3) * Parameter_array_1_9(220, 5))
            Parameter_array_1_9(221, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230)(3), 151)
            Parameter_array_1_9(222, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(231)(3) * Parameter_array_1_9(222, 5))
            Parameter_array_1_9(223, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(232)(3) * Parameter_array_1_9(223, 5))
            ' Index 224 takes the cell as a number without scaling by column 5, rounded half to
            ' even by CInt, so "3.5" gives 4 and "2.5" gives 2.
            Parameter_array_1_9(224, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233)(3)))
            Parameter_array_1_9(225, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234)(3), 151)
            Parameter_array_1_9(226, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(235)(3) * Parameter_array_1_9(226, 5))
            Parameter_array_1_9(227, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236)(3), 151)
            Parameter_array_1_9(228, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237)(3), 151)
            Parameter_array_1_9(229, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238)(3), 151)
            Parameter_array_1_9(230, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(239)(3) * Parameter_array_1_9(230, 5))
            Parameter_array_1_9(231, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(240)(3) * Parameter_array_1_9(231, 5))
            Parameter_array_1_9(232, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(241)(3) * Parameter_array_1_9(232, 5))
            Parameter_array_1_9(233, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242)(3), 151)
            Parameter_array_1_9(234, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(243)(3) * Parameter_array_1_9(234, 5))
            Parameter_array_1_9(235, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244)(3), 175)
            Parameter_array_1_9(236, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(245)(3) * Parameter_array_1_9(236, 5))
            Parameter_array_1_9(237, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246)(3), 151)
            Parameter_array_1_9(238, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(247)(3) * Parameter_array_1_9(238, 5))
            Parameter_array_1_9(239, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(248)(3) * Parameter_array_1_9(239, 5))
            Parameter_array_1_9(240, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(249)(3) * Parameter_array_1_9(240, 5))
            Parameter_array_1_9(241, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(250)(3) * Parameter_array_1_9(241, 5))
            Parameter_array_1_9(242, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(251)(3) * Parameter_array_1_9(242, 5))
            Parameter_array_1_9(243, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252)(3), 157)
            Parameter_array_1_9(244, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(253)(3) * Parameter_array_1_9(244, 5))
            Parameter_array_1_9(245, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(254)(3) * Parameter_array_1_9(245, 5))
            Parameter_array_1_9(246, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255)(3), 157)
            Parameter_array_1_9(247, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(256)(3) * Parameter_array_1_9(247, 5))
            Parameter_array_1_9(248, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(257)(3) * Parameter_array_1_9(248, 5))
            Parameter_array_1_9(249, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258)(3), 153)
            Parameter_array_1_9(250, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(259)(3) * Parameter_array_1_9(250, 5))
            Parameter_array_1_9(251, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(260)(3) * Parameter_array_1_9(251, 5))
            Parameter_array_1_9(252, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(261)(3) * Parameter_array_1_9(252, 5))
            Parameter_array_1_9(253, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262)(3), 151)
            Parameter_array_1_9(254, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(263)(3) * Parameter_array_1_9(254, 5))
            Parameter_array_1_9(255, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264)(3), 155)
            Parameter_array_1_9(256, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(265)(3) * Parameter_array_1_9(256, 5))
            Parameter_array_1_9(257, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(266)(3) * Parameter_array_1_9(257, 5))
            Parameter_array_1_9(258, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(267)(3) * Parameter_array_1_9(258, 5))
            Parameter_array_1_9(259, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(268)(3) * Parameter_array_1_9(259, 5))
            Parameter_array_1_9(260, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(269)(3), 201)
            Parameter_array_1_9(261, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(270)(3) * Parameter_array_1_9(261, 5))
            Parameter_array_1_9(262, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271)(3), 171)
            ' Like index 224, index 263 is read unscaled and rounded by CInt.
            Parameter_array_1_9(263, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272)(3)))
            Parameter_array_1_9(264, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(273)(3) * Parameter_array_1_9(264, 5))
            Parameter_array_1_9(265, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(274)(3) * Parameter_array_1_9(265, 5))
            Parameter_array_1_9(266, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(275)(3) * Parameter_array_1_9(266, 5))
            Parameter_array_1_9(267, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(276)(3) * Parameter_array_1_9(267, 5))
            Parameter_array_1_9(268, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277)(3), 202)
            Parameter_array_1_9(269, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(278)(3) * Parameter_array_1_9(269, 5))
            Parameter_array_1_9(270, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(279)(3) * Parameter_array_1_9(270, 5))
            Parameter_array_1_9(271, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(280)(3) * Parameter_array_1_9(271, 5))
            Parameter_array_1_9(272, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(281)(3) * Parameter_array_1_9(272, 5))
            Parameter_array_1_9(273, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(282)(3) * Parameter_array_1_9(273, 5))
            Parameter_array_1_9(274, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(283)(3) * Parameter_array_1_9(274, 5))
            Parameter_array_1_9(275, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(284)(3) * Parameter_array_1_9(275, 5))
            Parameter_array_1_9(276, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(285)(3) * Parameter_array_1_9(276, 5))
            Parameter_array_1_9(277, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(286)(3) * Parameter_array_1_9(277, 5))

            Parameter_array_1_9(278, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(287)(3) * Parameter_array_1_9(278, 5))
            Parameter_array_1_9(279, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(288)(3) * Parameter_array_1_9(279, 5))
            Parameter_array_1_9(280, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(289)(3) * Parameter_array_1_9(280, 5))
            Parameter_array_1_9(281, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(290)(3) * Parameter_array_1_9(281, 5))
            Parameter_array_1_9(282, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(291)(3) * Parameter_array_1_9(282, 5))
            Parameter_array_1_9(283, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(292)(3) * Parameter_array_1_9(283, 5))
            Parameter_array_1_9(284, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(293)(3) * Parameter_array_1_9(284, 5))
            Parameter_array_1_9(285, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(294)(3) * Parameter_array_1_9(285, 5))
            Parameter_array_1_9(286, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(295)(3) * Parameter_array_1_9(286, 5))

            ' Column 1 receives a copy of each freshly read column-0 value for indices 0 to 286,
            ' exactly the range filled above. Because the copy runs only after every read has
            ' succeeded, a read that throws leaves column 1 untouched.
            For i As Integer = 0 To 286
                Parameter_array_1_9(i, 1) = Parameter_array_1_9(i, 0)
            Next

            'VERIFY Strings
            For i As Integer = 0 To 8
                ' Each of the nine labels starts as 20 spaces so that a name can be centred by
                ' position inside a fixed width.
                Aux_Inputs_Strings(i) = "                    "
            Next

            ' The label rows are the name rows the output groups skipped (25, 31, 37, 43, 49, then
            ' 120, 56, 86), plus row 0 for the last label.
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(25)(3).ToString
            ' The "/" operator divides as floating point, and assigning the result to an Integer
            ' rounds half to even. Length 4 gives 2, so the name starts at 8; length 5 gives 2.5,
            ' which rounds to 2, so it also starts at 8; length 7 gives 3.5, which rounds to 4, so
            ' it starts at 6.
            Aux_pos = Aux_Name.Length / 2
            Aux_pos = 10 - Aux_pos
            ' Removing as many spaces as the name has characters and then inserting the name at
            ' the same position keeps the label at 20 characters; a 4-character name sits at
            ' positions 8 to 11 with 8 spaces on each side. A name of 21 or more characters gives
            ' a start of 0 or less and a removal past the end. That throws
            ' ArgumentOutOfRangeException and the method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Aux_pos, Aux_Name.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Aux_pos, Aux_Name)

            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(31)(3).ToString
            Aux_pos = Aux_Name.Length / 2
            Aux_pos = 10 - Aux_pos
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Aux_pos, Aux_Name.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Aux_pos, Aux_Name)

            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(37)(3).ToString
            Aux_pos = Aux_Name.Length / 2
            Aux_pos = 10 - Aux_pos
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Aux_pos, Aux_Name.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Aux_pos, Aux_Name)

            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(43)(3).ToString
            Aux_pos = Aux_Name.Length / 2
            Aux_pos = 10 - Aux_pos
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Aux_pos, Aux_Name.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Aux_pos, Aux_Name)

            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(49)(3).ToString
            Aux_pos = Aux_Name.Length / 2
            Aux_pos = 10 - Aux_pos
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Aux_pos, Aux_Name.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Aux_pos, Aux_Name)

            ' Label 5 comes from row 120, out of sequence with the rows 25 to 49 used for labels 0
            ' to 4.
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(120)(3).ToString
            Aux_pos = Aux_Name.Length / 2
            Aux_pos = 10 - Aux_pos
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Aux_pos, Aux_Name.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Aux_pos, Aux_Name)

            ' Labels 6 and 7 come from rows 56 and 86, the name rows of the groups at indices 48
            ' and 77.
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(56)(3).ToString
            Aux_pos = Aux_Name.Length / 2
            Aux_pos = 10 - Aux_pos
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Aux_pos, Aux_Name.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Aux_pos, Aux_Name)

            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(86)(3).ToString
            Aux_pos = Aux_Name.Length / 2
            Aux_pos = 10 - Aux_pos
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Aux_pos, Aux_Name.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Aux_pos, Aux_Name)

            ' Label 8 comes from row 0, which no numeric field reads.
            Aux_Name = frmMain.DataSet_string.Tables(0).Rows(0)(3).ToString
            Aux_pos = Aux_Name.Length / 2
            Aux_pos = 10 - Aux_pos
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Aux_pos, Aux_Name.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Aux_pos, Aux_Name)


        Catch ex As Exception
            ' Every failure ends here with the same message, so neither the user nor the caller
            ' learns the cause. Failures include a missing row, a cell that cannot be converted,
            ' an overflow in CInt or Convert.ToUInt16, or a name too long for its label.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            Return False
        End Try

        ' Reached only when the whole Try block has completed without an exception.
        Return True
    End Function
End Module
