Imports SmartConfig.myDefinitions

Partial Module M_GC1031__R5
    ''' <summary>
    ''' Converts the loaded parameter table into raw register values in column 0 of
    ''' Parameter_array_GC1031_R5, then rebuilds the ten auxiliary input labels. Each value comes
    ''' from column 3 of a table row. Scaled slots multiply it by the factor already held in column
    ''' 5 of the same slot, so column 5 must be filled before this runs. The first exception of any
    ''' kind returns False. Slots written before that point keep their new values and later slots
    ''' keep their old ones; nothing is rolled back.
    ''' </summary>
    Public Function ReadFromFile_GC1031_R5() As Boolean
        ' Every read below indexes the first table of frmMain.DataSet_string by a literal row
        ' number up to 324, so the table needs at least 325 rows. A missing table, a table with
        ' too few rows, or a row with fewer than four columns raises an exception at the first
        ' access past the end. The Catch turns that into False after all earlier slots have
        ' already been overwritten.
        Try
            ' Through slot 23, slot n is read from row n + 1. Row 0 is used only for the text of
            ' Aux_Inputs_Strings(9).
            Parameter_array_GC1031_R5(0, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(1).Item(3)), 193)
            ' Each line has its row and slot written as literals, and nothing checks what a row
            ' holds before its value is taken. If a row is inserted into or deleted from the
            ' source table, every later reading shifts by one slot without any error, as long as
            ' the shifted cells still convert.
            Parameter_array_GC1031_R5(1, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(2).Item(3)), 151)
            ' CStr throws InvalidCastException for a DBNull cell, so an empty database value in
            ' any text-converted row ends the read with False. The label section further down uses
            ' ToString instead and handles the same input differently.
            Parameter_array_GC1031_R5(2, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(3).Item(3)), 151)
            Parameter_array_GC1031_R5(3, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(4).Item(3)), 151)
            Parameter_array_GC1031_R5(4, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(5).Item(3)), 151)
            ' In this opening run, only this row passes 150 as the second argument. A new row made
            ' by copying a neighbouring line would carry 151 instead.
            Parameter_array_GC1031_R5(5, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)), 150)
            ' Scaled entries multiply the cell by the column 5 factor and round to the nearest
            ' whole number, with ties going to even. With factor 10, 1.75 gives 17.5 and is stored
            ' as 18, while 1.25 gives 12.5 and is stored as 12. Convert.ToUInt16 throws for a
            ' rounded result below 0 or above 65535, and the function then returns False.
            Parameter_array_GC1031_R5(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC1031_R5(6, 5))
            Parameter_array_GC1031_R5(7, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(8).Item(3)), 151)
            Parameter_array_GC1031_R5(8, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(9).Item(3)), 182)
            ' The same constant picks the row here, the slot on the next line and the centre of
            ' every label below. Changing its value moves all three together.
            Parameter_array_GC1031_R5(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)) * Parameter_array_GC1031_R5(9, 5))
            ' Reading row 11 into the slot named by the constant fits the pattern of slot n from
            ' row n + 1 only while the constant is 10. With any other value, this line writes a
            ' different slot and slot 10 keeps whatever it held. The row read on the line above
            ' also moves.
            Parameter_array_GC1031_R5(NumberOfAuxiliaryStings1X, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(11).Item(3)), 184)
            Parameter_array_GC1031_R5(11, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(12).Item(3)), 198)
            Parameter_array_GC1031_R5(12, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(13).Item(3)), 207)
            Parameter_array_GC1031_R5(13, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)), 208)
            Parameter_array_GC1031_R5(14, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)), 200)
            ' Slot 14 decides how row 16 is read, so the line above must stay before this test.
            ' When slot 14 is 0, row 16 goes through GetIntegerFromString. Any other value treats
            ' row 16 as a number scaled by the factor in slot (15, 5).
            If Parameter_array_GC1031_R5(14, 0) = 0 Then
                ' Only one branch runs, so slot 15 is written exactly once. The factor in (15, 5)
                ' is used only in the Else branch. Switching slot 14 between zero and non-zero
                ' changes both the conversion applied to row 16 and the input that conversion
                ' accepts.
                Parameter_array_GC1031_R5(15, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)), 199)
            Else
                ' This branch uses CInt rather than Convert.ToUInt16, so a negative scaled value
                ' is stored instead of failing the read.
                Parameter_array_GC1031_R5(15, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC1031_R5(15, 5))
            End If
            Parameter_array_GC1031_R5(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC1031_R5(16, 5))
            Parameter_array_GC1031_R5(17, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)), 151)
            Parameter_array_GC1031_R5(18, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)), 209)
            ' CInt rounds the same way, ties to even. Unlike Convert.ToUInt16 it accepts negative
            ' results and fails only outside the Int32 range.
            Parameter_array_GC1031_R5(19, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(20).Item(3)) * Parameter_array_GC1031_R5(19, 5))
            ' Slot 20 uses Convert.ToUInt16, while the scaled slots 19 and 22 next to it use CInt.
            ' A negative entry is accepted in those two rows but fails the whole read here, so
            ' keep each line's conversion when editing.
            Parameter_array_GC1031_R5(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC1031_R5(20, 5))
            Parameter_array_GC1031_R5(21, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)), 210)
            Parameter_array_GC1031_R5(22, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC1031_R5(22, 5))
            ' Slot 23 from row 24 is the last entry of the row n + 1 run. The first loop group
            ' below starts at slot 24 from row 25, so the offset is still 1 there. It grows only
            ' after the first skipped label row.
            Parameter_array_GC1031_R5(23, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * Parameter_array_GC1031_R5(23, 5))

            ' Five groups of six rows fill five slots each. Rows 25, 27, 28, 29 and 30 (plus 6 per
            ' group) fill slots 24 to 28 (plus 5 per group), so the loop covers slots 24 to 48.
            ' Row 26 + 6 * i is skipped on purpose: it holds the text read into
            ' Aux_Inputs_Strings(0) to (4) further down.
            For i As Integer = 0 To 4
                ' In group i, the first slot sits 1 + i rows below its row number and the other
                ' four sit 2 + i rows below. For i = 2, slot 34 comes from row 37 and slot 35 from
                ' row 39, with row 38 left for a label. By the last group the offset reaches 6,
                ' and slot 49 further down continues from row 55.
                Parameter_array_GC1031_R5(24 + 5 * i, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(25 + 6 * i).Item(3)), 23)
                Parameter_array_GC1031_R5(25 + 5 * i, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(27 + 6 * i).Item(3)), 166)
                Parameter_array_GC1031_R5(26 + 5 * i, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * i).Item(3)), 157)
                Parameter_array_GC1031_R5(27 + 5 * i, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * i).Item(3)), 55)
                Parameter_array_GC1031_R5(28 + 5 * i, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(30 + 6 * i).Item(3) * Parameter_array_GC1031_R5(28 + 5 * i, 5)))
            Next

            ' The next four groups repeat the loop's layout at fixed positions. In each group the
            ' row after the second one (121, 57, 85, 153) is skipped, because it is read as label
            ' text for Aux_Inputs_Strings(5) to (8).
            Parameter_array_GC1031_R5(111, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(119).Item(3)), 56)
            ' Each fixed group starts with one extra entry before the one passing 23, unlike a
            ' loop group. It therefore fills six slots from seven rows. Here slots 111 to 116 come
            ' from rows 119 to 125, with row 121 left for label text.
            Parameter_array_GC1031_R5(112, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(120).Item(3)), 23)
            Parameter_array_GC1031_R5(113, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(122).Item(3)), 166)
            Parameter_array_GC1031_R5(114, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(123).Item(3)), 157)
            Parameter_array_GC1031_R5(115, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(124).Item(3)), 55)
            ' Slot 116 is the last of this group's six slots. Slots 117 to 121 come from rows 126
            ' to 130 in the same stretch, but they are filled later in the section below. The rows
            ' from 119 to 130 are therefore read in two separate places.
            Parameter_array_GC1031_R5(116, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(125).Item(3) * Parameter_array_GC1031_R5(116, 5)))

            ' The four fixed groups are written in the order of their labels, 5 to 8, not in slot
            ' order. This group fills slots 49 to 54 from rows 55 to 61, skipping row 57. It
            ' follows directly after the last loop slot, 48 from row 54.
            Parameter_array_GC1031_R5(49, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(55).Item(3)), 57)
            Parameter_array_GC1031_R5(50, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(56).Item(3)), 23)
            Parameter_array_GC1031_R5(51, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(58).Item(3)), 166)
            Parameter_array_GC1031_R5(52, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(59).Item(3)), 157)
            Parameter_array_GC1031_R5(53, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(60).Item(3)), 55)
            Parameter_array_GC1031_R5(54, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(61).Item(3) * Parameter_array_GC1031_R5(54, 5)))

            ' Slots 76 to 81 come from rows 83 to 89, skipping row 85. Slot 82, from row 90,
            ' continues this stretch further down.
            Parameter_array_GC1031_R5(76, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(83).Item(3)), 58)
            Parameter_array_GC1031_R5(77, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(84).Item(3)), 23)
            Parameter_array_GC1031_R5(78, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(86).Item(3)), 166)
            Parameter_array_GC1031_R5(79, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(87).Item(3)), 157)
            Parameter_array_GC1031_R5(80, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(88).Item(3)), 55)
            Parameter_array_GC1031_R5(81, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(89).Item(3) * Parameter_array_GC1031_R5(81, 5)))

            ' Slot 142 must be filled here, before the mode test further down reads it.
            Parameter_array_GC1031_R5(142, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(151).Item(3)), 78)
            Parameter_array_GC1031_R5(143, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(152).Item(3)), 23)
            ' Slots 142 to 147 come from rows 151 to 157, with row 153 skipped before this slot.
            ' From slot 144 to the end of the function, every slot is read from the row ten above
            ' its own number.
            Parameter_array_GC1031_R5(144, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(154).Item(3)), 166)
            Parameter_array_GC1031_R5(145, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(155).Item(3)), 157)
            Parameter_array_GC1031_R5(146, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(156).Item(3)), 55)
            Parameter_array_GC1031_R5(147, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(157).Item(3) * Parameter_array_GC1031_R5(147, 5)))

            ' From this line down to slot 152, the gaps between slot and row differ block by
            ' block. Check each row against its slot before moving a line.
            Parameter_array_GC1031_R5(55, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(62).Item(3)), 157)
            ' Row minus slot always equals the number of text rows that come before that row: row
            ' 0 plus each label row. Here the offset is 7 for slot 55, 8 for slots 82 to 90, 9 for
            ' slots 117 to 121 and 10 for slots 148 to 152. Rows 57, 85, 121 and 153 each raise it
            ' by one.
            Parameter_array_GC1031_R5(82, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(90).Item(3)), 151)
            Parameter_array_GC1031_R5(83, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(91).Item(3) * Parameter_array_GC1031_R5(83, 5)))
            Parameter_array_GC1031_R5(84, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(92).Item(3)), 151)
            Parameter_array_GC1031_R5(85, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(93).Item(3) * Parameter_array_GC1031_R5(85, 5)))
            ' Slots 85 and 86 are the only two scaled reads next to each other in this section.
            ' Every other scaled slot here sits between text-converted ones.
            Parameter_array_GC1031_R5(86, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(94).Item(3) * Parameter_array_GC1031_R5(86, 5)))
            Parameter_array_GC1031_R5(87, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(95).Item(3)), 151)
            Parameter_array_GC1031_R5(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC1031_R5(88, 5)))
            Parameter_array_GC1031_R5(89, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(97).Item(3)), 157)
            Parameter_array_GC1031_R5(90, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(98).Item(3)), 204)
            ' Slots 117 to 121 finish the stretch that began at slot 111, reading rows 126 to 130
            ' with the offset of 9 set by row 121. The next slot, 122, is the first of the
            ' interleaved loop further down and is read from row 131.
            Parameter_array_GC1031_R5(117, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(126).Item(3)), 151)
            Parameter_array_GC1031_R5(118, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127).Item(3) * Parameter_array_GC1031_R5(118, 5)))
            Parameter_array_GC1031_R5(119, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(128).Item(3)), 151)
            Parameter_array_GC1031_R5(120, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(129).Item(3) * Parameter_array_GC1031_R5(120, 5)))
            Parameter_array_GC1031_R5(121, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(130).Item(3)), 157)
            ' Slots 148 to 152 finish the stretch that began at slot 142. Slots 153 to 172, the
            ' next numbers, are filled only by the mode switch further down, after slot 142 has
            ' been set.
            Parameter_array_GC1031_R5(148, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(158).Item(3)), 151)
            Parameter_array_GC1031_R5(149, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159).Item(3) * Parameter_array_GC1031_R5(149, 5)))
            Parameter_array_GC1031_R5(150, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(160).Item(3)), 151)
            Parameter_array_GC1031_R5(151, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(161).Item(3) * Parameter_array_GC1031_R5(151, 5)))
            Parameter_array_GC1031_R5(152, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(162).Item(3)), 157)

            ' Six pairs alternate between the two conversions: slots 173 to 184 from rows 183 to
            ' 194.
            For i As Integer = 0 To 5
                ' This loop runs before the loops that fill slots 122 to 172, and that order does
                ' not change any value. Inside this function, only slots 14 and 142 are read back
                ' from column 0. For i = 5, it writes slot 183 from row 193 and slot 184 from row
                ' 194.
                Parameter_array_GC1031_R5(173 + 2 * i, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(183 + 2 * i).Item(3)), 107)
                Parameter_array_GC1031_R5(174 + 2 * i, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(184 + 2 * i).Item(3)), 167)
            Next

            ' Three interleaved tables of ten pairs each. Slots 122 to 141 come from rows 131 to
            ' 150, slots 56 to 75 from rows 63 to 82, and slots 91 to 110 from rows 99 to 118.
            For i As Integer = 0 To 9
                ' All three tables advance together in one pass. If a conversion fails partway,
                ' earlier steps stay written in all three tables and later steps keep their old
                ' values. Every read here goes through Convert.ToUInt16, so a value that rounds
                ' below zero in any of these sixty rows fails the whole function.
                Parameter_array_GC1031_R5(122 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131 + 2 * i).Item(3)) * Parameter_array_GC1031_R5(122 + 2 * i, 5))
                Parameter_array_GC1031_R5(123 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132 + 2 * i).Item(3)) * Parameter_array_GC1031_R5(123 + 2 * i, 5))
                ' The row offset is 7 in this second table, 9 in the first table and 8 in the
                ' third. Each matches the offset of the fixed stretch next to that table.
                Parameter_array_GC1031_R5(56 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(63 + 2 * i).Item(3)) * Parameter_array_GC1031_R5(56 + 2 * i, 5))
                ' The odd slots of this table add a fixed offset of 273 instead of using a factor.
                ' 25 becomes 298 and -273 becomes 0. Anything below -273.5 rounds to a negative
                ' number and makes Convert.ToUInt16 throw.
                Parameter_array_GC1031_R5(57 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64 + 2 * i).Item(3)) + 273)
                ' The third table takes its factors from (91 + 2 * i, 5) and (92 + 2 * i, 5).
                ' Neither of its slots uses the fixed offset of the second table.
                Parameter_array_GC1031_R5(91 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + 2 * i).Item(3)) * Parameter_array_GC1031_R5(91 + 2 * i, 5))
                Parameter_array_GC1031_R5(92 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100 + 2 * i).Item(3)) * Parameter_array_GC1031_R5(92 + 2 * i, 5))
            Next

            ' Slot 142 selects how rows 163 to 182 are converted. Mode 2 or 4 stores the first
            ' value of each pair as it stands, only rounded. Mode 3 multiplies it by 10, so 2.5
            ' gives 25. Both modes scale the second value by its column 5 factor. Any other mode
            ' never reads rows 163 to 182 and writes 4 and 40 into all ten pairs, so bad text in
            ' those rows cannot fail the read in that case.
            If Parameter_array_GC1031_R5(142, 0) = 2 Or Parameter_array_GC1031_R5(142, 0) = 4 Then
                ' Or evaluates both comparisons, which makes no difference here because neither
                ' has a side effect. Mode values such as 0, 1 or 5 fall through to the Else
                ' branch, which fills the pairs without reading any row.
                For i As Integer = 0 To 9
                    ' Even without a factor, Convert.ToUInt16 still rejects values that round
                    ' below 0 or above 65535.
                    Parameter_array_GC1031_R5(153 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163 + 2 * i).Item(3)))
                    ' Modes 2, 3 and 4 scale and range-check the second value of each pair the
                    ' same way. The branches differ only in how they treat the first value.
                    Parameter_array_GC1031_R5(154 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164 + 2 * i).Item(3)) * Parameter_array_GC1031_R5(154 + 2 * i, 5))
                Next
            ElseIf Parameter_array_GC1031_R5(142, 0) = 3 Then
                For i As Integer = 0 To 9
                    ' Mode 3 multiplies by the literal 10, so it ignores the column 5 factors of
                    ' the odd slots 153 to 171. A cell of 7 is stored as 70. A cell whose tenfold
                    ' value rounds above 65535 makes the read fail.
                    Parameter_array_GC1031_R5(153 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163 + 2 * i).Item(3)) * 10)
                    Parameter_array_GC1031_R5(154 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164 + 2 * i).Item(3)) * Parameter_array_GC1031_R5(154 + 2 * i, 5))
                Next
            Else
                For i As Integer = 0 To 9
                    ' These literals are stored as they are, with no factor applied to the 40,
                    ' even though the reading branches scale the second value of each pair. They
                    ' overwrite whatever the pairs held, so any mode other than 2, 3 or 4 replaces
                    ' loaded values on every read.
                    Parameter_array_GC1031_R5(153 + 2 * i, 0) = 4
                    Parameter_array_GC1031_R5(154 + 2 * i, 0) = 40
                Next
            End If

            ' From here on, slot n is read from row n + 10, with no rows skipped.
            Parameter_array_GC1031_R5(185, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_GC1031_R5(185, 5)))
            ' CInt rounds each late-bound product here with ties to even. With factor 10, a cell
            ' of 0.25 gives 2.5 and is stored as 2. A factor of 0 stores 0 for any numeric cell,
            ' but a non-numeric cell still throws.
            Parameter_array_GC1031_R5(186, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_GC1031_R5(186, 5)))
            Parameter_array_GC1031_R5(187, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_GC1031_R5(187, 5)))
            Parameter_array_GC1031_R5(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_GC1031_R5(188, 5)))
            Parameter_array_GC1031_R5(189, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_GC1031_R5(189, 5)))
            Parameter_array_GC1031_R5(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_GC1031_R5(190, 5)))
            Parameter_array_GC1031_R5(191, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_GC1031_R5(191, 5)))
            Parameter_array_GC1031_R5(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC1031_R5(192, 5)))
            Parameter_array_GC1031_R5(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC1031_R5(193, 5)))
            Parameter_array_GC1031_R5(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC1031_R5(194, 5)))
            Parameter_array_GC1031_R5(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC1031_R5(195, 5)))
            Parameter_array_GC1031_R5(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC1031_R5(196, 5)))
            Parameter_array_GC1031_R5(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC1031_R5(197, 5)))
            Parameter_array_GC1031_R5(198, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC1031_R5(198, 5)))
            Parameter_array_GC1031_R5(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC1031_R5(199, 5)))
            Parameter_array_GC1031_R5(200, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC1031_R5(200, 5)))
            Parameter_array_GC1031_R5(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC1031_R5(201, 5)))
            Parameter_array_GC1031_R5(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC1031_R5(202, 5)))
            ' Text-converted slots in this section go through GetIntegerFromString with the second
            ' argument given on each line. Keep that argument paired with its row when moving
            ' lines.
            Parameter_array_GC1031_R5(203, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(213).Item(3)), 168)
            Parameter_array_GC1031_R5(204, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(214).Item(3)), 172)
            Parameter_array_GC1031_R5(205, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(215).Item(3)), 195)
            Parameter_array_GC1031_R5(206, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC1031_R5(206, 5)))
            Parameter_array_GC1031_R5(207, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC1031_R5(207, 5)))
            Parameter_array_GC1031_R5(208, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(218).Item(3)), 151)
            Parameter_array_GC1031_R5(209, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(219).Item(3)), 157)
            Parameter_array_GC1031_R5(210, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(220).Item(3)), 151)
            Parameter_array_GC1031_R5(211, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(221).Item(3) * Parameter_array_GC1031_R5(211, 5)))
            Parameter_array_GC1031_R5(212, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222).Item(3) * Parameter_array_GC1031_R5(212, 5)))
            ' From slot 213 to slot 228, odd slots are text-converted with 168 and even slots are
            ' scaled. The pattern breaks at slot 229, where a second scaled slot follows slot 228.
            ' Slot 230 then passes 157.
            Parameter_array_GC1031_R5(213, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(223).Item(3)), 168)
            Parameter_array_GC1031_R5(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC1031_R5(214, 5)))
            Parameter_array_GC1031_R5(215, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(225).Item(3)), 168)
            Parameter_array_GC1031_R5(216, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(226).Item(3) * Parameter_array_GC1031_R5(216, 5)))
            Parameter_array_GC1031_R5(217, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(227).Item(3)), 168)
            Parameter_array_GC1031_R5(218, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228).Item(3) * Parameter_array_GC1031_R5(218, 5)))
            Parameter_array_GC1031_R5(219, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(229).Item(3)), 168)
            Parameter_array_GC1031_R5(220, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230).Item(3) * Parameter_array_GC1031_R5(220, 5)))
            Parameter_array_GC1031_R5(221, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(231).Item(3)), 168)
            Parameter_array_GC1031_R5(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_GC1031_R5(222, 5)))
            Parameter_array_GC1031_R5(223, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(233).Item(3)), 168)
            Parameter_array_GC1031_R5(224, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_GC1031_R5(224, 5)))
            Parameter_array_GC1031_R5(225, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(235).Item(3)), 168)
            Parameter_array_GC1031_R5(226, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_GC1031_R5(226, 5)))
            Parameter_array_GC1031_R5(227, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(237).Item(3)), 168)
            Parameter_array_GC1031_R5(228, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_GC1031_R5(228, 5)))
            Parameter_array_GC1031_R5(229, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC1031_R5(229, 5)))
            Parameter_array_GC1031_R5(230, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(240).Item(3)), 157)
            Parameter_array_GC1031_R5(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC1031_R5(231, 5)))
            Parameter_array_GC1031_R5(232, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242).Item(3) * Parameter_array_GC1031_R5(232, 5)))
            Parameter_array_GC1031_R5(233, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(243).Item(3)), 169)
            Parameter_array_GC1031_R5(234, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC1031_R5(234, 5)))
            Parameter_array_GC1031_R5(235, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(245).Item(3)), 157)
            Parameter_array_GC1031_R5(236, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC1031_R5(236, 5)))
            Parameter_array_GC1031_R5(237, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC1031_R5(237, 5)))
            Parameter_array_GC1031_R5(238, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(248).Item(3)), 157)
            Parameter_array_GC1031_R5(239, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_GC1031_R5(239, 5)))
            Parameter_array_GC1031_R5(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC1031_R5(240, 5)))
            Parameter_array_GC1031_R5(241, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(251).Item(3)), 151)
            Parameter_array_GC1031_R5(242, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC1031_R5(242, 5)))
            Parameter_array_GC1031_R5(243, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(253).Item(3)), 151)
            Parameter_array_GC1031_R5(244, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(254).Item(3)), 195)
            Parameter_array_GC1031_R5(245, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(255).Item(3)), 151)
            Parameter_array_GC1031_R5(246, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(256).Item(3)), 156)
            Parameter_array_GC1031_R5(247, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(257).Item(3)), 151)
            Parameter_array_GC1031_R5(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_GC1031_R5(248, 5)))
            Parameter_array_GC1031_R5(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_GC1031_R5(249, 5)))
            Parameter_array_GC1031_R5(250, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(260).Item(3)), 151)
            Parameter_array_GC1031_R5(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_GC1031_R5(251, 5)))
            Parameter_array_GC1031_R5(252, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3) * Parameter_array_GC1031_R5(252, 5)))
            Parameter_array_GC1031_R5(253, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(263).Item(3)), 151)
            Parameter_array_GC1031_R5(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_GC1031_R5(254, 5)))
            Parameter_array_GC1031_R5(255, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC1031_R5(255, 5)))
            Parameter_array_GC1031_R5(256, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(266).Item(3)), 151)
            Parameter_array_GC1031_R5(257, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_GC1031_R5(257, 5)))
            Parameter_array_GC1031_R5(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC1031_R5(258, 5)))
            ' This slot has no factor, so the cell is only rounded to a whole number, ties to
            ' even.
            Parameter_array_GC1031_R5(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3)))
            ' Slots 259 and 290 are the only reads in this run that apply no factor. Their column
            ' 5 values are never used here, so a factor set for either one has no effect on this
            ' conversion.
            Parameter_array_GC1031_R5(260, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(270).Item(3)), 151)
            Parameter_array_GC1031_R5(261, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC1031_R5(261, 5)))
            Parameter_array_GC1031_R5(262, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(272).Item(3)), 151)
            Parameter_array_GC1031_R5(263, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(273).Item(3)), 151)
            Parameter_array_GC1031_R5(264, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(274).Item(3)), 151)
            Parameter_array_GC1031_R5(265, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC1031_R5(265, 5)))
            Parameter_array_GC1031_R5(266, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3) * Parameter_array_GC1031_R5(266, 5)))
            Parameter_array_GC1031_R5(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_GC1031_R5(267, 5)))
            Parameter_array_GC1031_R5(268, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(278).Item(3)), 177)
            Parameter_array_GC1031_R5(269, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_GC1031_R5(269, 5)))
            Parameter_array_GC1031_R5(270, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(280).Item(3)), 151)
            Parameter_array_GC1031_R5(271, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_GC1031_R5(271, 5)))
            Parameter_array_GC1031_R5(272, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC1031_R5(272, 5)))
            Parameter_array_GC1031_R5(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC1031_R5(273, 5)))
            Parameter_array_GC1031_R5(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC1031_R5(274, 5)))
            Parameter_array_GC1031_R5(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_GC1031_R5(275, 5)))
            Parameter_array_GC1031_R5(276, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(286).Item(3)), 157)
            Parameter_array_GC1031_R5(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_GC1031_R5(277, 5)))
            Parameter_array_GC1031_R5(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC1031_R5(278, 5)))
            Parameter_array_GC1031_R5(279, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(289).Item(3)), 157)
            Parameter_array_GC1031_R5(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_GC1031_R5(280, 5)))
            Parameter_array_GC1031_R5(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC1031_R5(281, 5)))
            Parameter_array_GC1031_R5(282, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(292).Item(3)), 165)
            Parameter_array_GC1031_R5(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC1031_R5(283, 5)))
            Parameter_array_GC1031_R5(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC1031_R5(284, 5)))
            Parameter_array_GC1031_R5(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC1031_R5(285, 5)))
            Parameter_array_GC1031_R5(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_GC1031_R5(286, 5)))
            Parameter_array_GC1031_R5(287, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(297).Item(3)), 201)
            Parameter_array_GC1031_R5(288, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC1031_R5(288, 5)))
            Parameter_array_GC1031_R5(289, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(299).Item(3)), 171)
            ' Unscaled like slot 259: 12.5 is stored as 12.
            Parameter_array_GC1031_R5(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3)))
            ' Slot 290 above goes through CInt alone, so like slot 259 it accepts negative
            ' entries. For example, -3.5 rounds to -4. It fails only outside the Int32 range.
            Parameter_array_GC1031_R5(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC1031_R5(291, 5)))
            Parameter_array_GC1031_R5(292, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302).Item(3) * Parameter_array_GC1031_R5(292, 5)))
            Parameter_array_GC1031_R5(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC1031_R5(293, 5)))
            Parameter_array_GC1031_R5(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC1031_R5(294, 5)))
            ' Slot 304 is filled ahead of slot 295. Each line here reads only its own row, so the
            ' order does not change the result.
            Parameter_array_GC1031_R5(304, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(314).Item(3)), 202)
            ' Slot 295 picks up the n + 10 order again after slot 304 was written out of turn.
            ' Slots 295 to 303 read rows 305 to 313.
            Parameter_array_GC1031_R5(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC1031_R5(295, 5)))
            Parameter_array_GC1031_R5(296, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(306).Item(3)), 151)
            Parameter_array_GC1031_R5(297, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC1031_R5(297, 5)))
            Parameter_array_GC1031_R5(298, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308).Item(3) * Parameter_array_GC1031_R5(298, 5)))
            Parameter_array_GC1031_R5(299, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC1031_R5(299, 5)))
            Parameter_array_GC1031_R5(300, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC1031_R5(300, 5)))
            Parameter_array_GC1031_R5(301, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC1031_R5(301, 5)))
            Parameter_array_GC1031_R5(302, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(312).Item(3)), 151)
            Parameter_array_GC1031_R5(303, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(313).Item(3) * Parameter_array_GC1031_R5(303, 5)))
            ' Slot 305, from row 315, comes straight after slot 303 because slot 304 and row 314
            ' were handled before slot 295.
            Parameter_array_GC1031_R5(305, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315).Item(3) * Parameter_array_GC1031_R5(305, 5)))
            Parameter_array_GC1031_R5(306, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * Parameter_array_GC1031_R5(306, 5)))
            Parameter_array_GC1031_R5(307, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC1031_R5(307, 5)))
            Parameter_array_GC1031_R5(308, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC1031_R5(308, 5)))
            Parameter_array_GC1031_R5(309, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC1031_R5(309, 5)))
            Parameter_array_GC1031_R5(310, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC1031_R5(310, 5)))
            Parameter_array_GC1031_R5(311, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_GC1031_R5(311, 5)))
            Parameter_array_GC1031_R5(312, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(322).Item(3) * Parameter_array_GC1031_R5(312, 5)))
            Parameter_array_GC1031_R5(313, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_GC1031_R5(313, 5)))
            ' Slot 314 from row 324 is the last numeric read and the highest row the function
            ' touches. Reaching the label section means every numeric slot above has been written
            ' in this call.
            Parameter_array_GC1031_R5(314, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_GC1031_R5(314, 5)))


            ' Labels are built only after every numeric read has succeeded. A failure above leaves
            ' the previous labels untouched.
            Dim str_name As String
            ' Both variables are reused for all ten labels. Each label's block sets them again
            ' before using them, so no value carries over from one label to the next.
            Dim str_temp As Integer

            ' Every label is reset to 20 spaces first, so no text survives from the previous load.
            ' The Remove and Insert below rely on this fixed width.
            For i As Integer = 0 To 9
                ' A wider literal would let longer names fit, but the centre would stay at the
                ' constant. Labels would then sit left of the middle of the wider field.
                Aux_Inputs_Strings(i) = "                    "
            Next

            ' Centring rule: the / operator gives a Double, which is narrowed to Integer with ties
            ' to even. The name then starts that many places before the centre. "OIL" has length
            ' 3, 3 / 2 = 1.5 rounds to 2, so it starts two places before the centre. "PUMP" also
            ' starts two places before it. Removing as many spaces as the name has characters,
            ' then inserting the name, keeps the label at exactly 20 characters.
            str_name = frmMain.DataSet_string.Tables(0).Rows(26).Item(3).ToString
            ' ToString turns a DBNull cell into an empty string instead of throwing, unlike CStr
            ' in the numeric reads. A length of 0 gives an offset of 0, so Remove and Insert
            ' change nothing and the label stays as 20 spaces.
            str_temp = (str_name.Length) / 2
            ' A name fits only if its start is at least 0 and start plus length is at most 20.
            ' With a centre of 10, a 20-character name starts at 0 and fits. A 21-character name
            ' halves to 10.5, which rounds to 10, so it also starts at 0 but ends at 21 and
            ' throws.
            str_temp = NumberOfAuxiliaryStings1X - str_temp
            ' Remove throws when the name runs past the 20th place or would start before the
            ' first. The function then returns False. Labels before this one are already rebuilt,
            ' and the rest stay blank.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(str_temp, str_name.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(str_temp, str_name)

            ' Rows 26, 32, 38, 44 and 50 are exactly the rows 26 + 6 * i that the first loop
            ' skips. Label k therefore sits beside loop group k for k from 0 to 4.
            str_name = frmMain.DataSet_string.Tables(0).Rows(32).Item(3).ToString
            str_temp = (str_name.Length) / 2
            str_temp = NumberOfAuxiliaryStings1X - str_temp
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(str_temp, str_name.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(str_temp, str_name)

            str_name = frmMain.DataSet_string.Tables(0).Rows(38).Item(3).ToString
            str_temp = (str_name.Length) / 2
            str_temp = NumberOfAuxiliaryStings1X - str_temp
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(str_temp, str_name.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(str_temp, str_name)

            str_name = frmMain.DataSet_string.Tables(0).Rows(44).Item(3).ToString
            str_temp = (str_name.Length) / 2
            str_temp = NumberOfAuxiliaryStings1X - str_temp
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(str_temp, str_name.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(str_temp, str_name)

            str_name = frmMain.DataSet_string.Tables(0).Rows(50).Item(3).ToString
            str_temp = (str_name.Length) / 2
            str_temp = NumberOfAuxiliaryStings1X - str_temp
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(str_temp, str_name.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(str_temp, str_name)

            ' Row 121 is the row skipped inside the fixed group that fills slots 111 to 116, so
            ' label 5 sits beside that group.
            str_name = frmMain.DataSet_string.Tables(0).Rows(121).Item(3).ToString
            str_temp = (str_name.Length) / 2
            str_temp = NumberOfAuxiliaryStings1X - str_temp
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(str_temp, str_name.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(str_temp, str_name)

            ' Label 6 uses row 57, which comes before row 121 in the table. The label order
            ' follows the order of the fixed groups in the code, not the row order.
            str_name = frmMain.DataSet_string.Tables(0).Rows(57).Item(3).ToString
            str_temp = (str_name.Length) / 2
            str_temp = NumberOfAuxiliaryStings1X - str_temp
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(str_temp, str_name.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(str_temp, str_name)

            str_name = frmMain.DataSet_string.Tables(0).Rows(85).Item(3).ToString
            str_temp = (str_name.Length) / 2
            str_temp = NumberOfAuxiliaryStings1X - str_temp
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(str_temp, str_name.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(str_temp, str_name)

            ' Row 153 is skipped inside the group that begins with slot 142, the mode selector.
            ' Label 8 therefore sits beside the slot that decides how rows 163 to 182 are read.
            str_name = frmMain.DataSet_string.Tables(0).Rows(153).Item(3).ToString
            str_temp = (str_name.Length) / 2
            str_temp = NumberOfAuxiliaryStings1X - str_temp
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(str_temp, str_name.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(str_temp, str_name)

            ' Row 0 is read only here; the numeric reads start at row 1.
            str_name = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            str_temp = (str_name.Length) / 2
            str_temp = NumberOfAuxiliaryStings1X - str_temp
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(str_temp, str_name.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(str_temp, str_name)


        Catch ex As Exception
            ' The exception object is never used. The caller learns only that the read stopped,
            ' not which row failed or why.
            Return False
        End Try
        ' This is reached only when every numeric row converted and all ten labels were rebuilt
        ' without an exception.
        Return True
    End Function

End Module
