' Loads the GC1031 R7 parameter set from frmMain.DataSet_string.Tables(0), taking one value per
' row from column 3. Numbers go into column 0 of Parameter_array_GC1031_R7 and ten text rows go
' into the Aux_Inputs_Strings32 slots. Most numeric cells go through one of two paths:
' GetIntegerFromString with a per-row number, or a Double multiplied by the multiplier already
' held in column 5 of the same parameter row. A few instead use a plain rounding, an added offset,
' a fixed factor or fixed values. Row 0 and rows 27, 33, 39, 45, 51, 58, 86, 122 and 154 hold
' text, so each numeric row index equals its parameter index plus the number of text rows at or
' before it. Parameters 14 and 143 are assigned before the branches that test them, and any
' exception ends the load with False.
Partial Module M_GC1031__R7

#Region "Read From File GC1031 R7"
    ''' <summary>
    ''' Returns True only after every assignment below has run, and False as soon as any row lookup,
    ''' conversion or string edit throws. The mapping from rows to parameters is fixed, so inserting
    ''' or moving a row in the source table shifts every later Rows(n) here.
    ''' </summary>
    Public Function ReadFromFile_GC1031_R7() As Boolean

        ' Everything sits in one Try, so a failure part-way keeps the entries already assigned
        ' with their new values and leaves the rest as they were before the call; a caller that
        ' gets False cannot assume the array or the text slots are unchanged.
        Try

            ' Parameters 0 to 24 come from rows 1 to 25, one row above the parameter index,
            ' because row 0 is text that is read last into Aux_Inputs_Strings32(9).
            ' GetIntegerFromString receives the raw cell and a number that changes from row to
            ' row, and the same number recurs on unrelated parameters.
            Parameter_array_GC1031_R7(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            Parameter_array_GC1031_R7(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            Parameter_array_GC1031_R7(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC1031_R7(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC1031_R7(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            Parameter_array_GC1031_R7(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 150)
            Parameter_array_GC1031_R7(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC1031_R7(6, 5))
            Parameter_array_GC1031_R7(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            Parameter_array_GC1031_R7(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            Parameter_array_GC1031_R7(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_GC1031_R7(9, 5))
            Parameter_array_GC1031_R7(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_GC1031_R7(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            Parameter_array_GC1031_R7(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 207)
            Parameter_array_GC1031_R7(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 208)
            Parameter_array_GC1031_R7(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 200)
            ' Parameter 14 must already be assigned here because it decides how row 16 is read.
            ' When it is 0, the cell goes through GetIntegerFromString. Otherwise the cell is
            ' parsed as a number and scaled by column 5, and non-numeric text there throws
            ' FormatException.
            If Parameter_array_GC1031_R7(14, 0) = 0 Then
                Parameter_array_GC1031_R7(15, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(16).Item(3), 199)
            Else
                ' CInt converts to Int32 with the same ties-to-even rounding, so unlike the
                ' ToUInt16 lines it keeps a negative product; -1.5 with a multiplier of 1 stores
                ' -2.
                Parameter_array_GC1031_R7(15, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC1031_R7(15, 5))
            End If
            Parameter_array_GC1031_R7(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC1031_R7(16, 5))
            Parameter_array_GC1031_R7(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            Parameter_array_GC1031_R7(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)
            Parameter_array_GC1031_R7(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 209)
            Parameter_array_GC1031_R7(20, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC1031_R7(20, 5))
            Parameter_array_GC1031_R7(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC1031_R7(21, 5))
            Parameter_array_GC1031_R7(22, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23).Item(3), 210)
            Parameter_array_GC1031_R7(23, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * Parameter_array_GC1031_R7(23, 5))
            Parameter_array_GC1031_R7(24, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(25).Item(3)) * Parameter_array_GC1031_R7(24, 5))
            ' Five passes of five parameters each, taken from five groups of six rows starting at
            ' row 26. The second row of each group (27, 33, 39, 45, 51) is text and is skipped
            ' here; it is centred into Aux_Inputs_Strings32 further down. For i = 2, parameters 35
            ' to 39 come from rows 38, 40, 41, 42 and 43, and row 39 is the skipped text.
            For i = 0 To 4
                Parameter_array_GC1031_R7(25 + i * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26 + i * 6).Item(3), 25)
                Parameter_array_GC1031_R7(26 + i * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + i * 6).Item(3), 166)
                Parameter_array_GC1031_R7(27 + i * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(29 + i * 6).Item(3), 157)
                Parameter_array_GC1031_R7(28 + i * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + i * 6).Item(3), 55)
                Parameter_array_GC1031_R7(29 + i * 5, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(31 + i * 6).Item(3) * Parameter_array_GC1031_R7(29 + i * 5, 5)))
            Next
            ' Parameters 112 to 117 come from rows 120 to 126: one leading field, then the same
            ' sequence of GetIntegerFromString numbers and scaled last field as a loop pass. Row
            ' 122 in the middle is the text later placed in Aux_Inputs_Strings32(5), so rows after
            ' it run nine ahead of their parameter.
            Parameter_array_GC1031_R7(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(120).Item(3), 56)
            Parameter_array_GC1031_R7(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 25)
            Parameter_array_GC1031_R7(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(123).Item(3), 166)
            Parameter_array_GC1031_R7(115, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124).Item(3), 157)
            Parameter_array_GC1031_R7(116, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 55)
            Parameter_array_GC1031_R7(117, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(126).Item(3) * Parameter_array_GC1031_R7(117, 5)))
            ' Same shape for parameters 50 to 55 from rows 56 to 62. Row 58 is skipped as the text
            ' for Aux_Inputs_Strings32(6), so the offset is 6 before that row and 7 after it.
            Parameter_array_GC1031_R7(50, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(56).Item(3), 57)
            Parameter_array_GC1031_R7(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57).Item(3), 25)
            Parameter_array_GC1031_R7(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 166)
            Parameter_array_GC1031_R7(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60).Item(3), 157)
            Parameter_array_GC1031_R7(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 55)
            Parameter_array_GC1031_R7(55, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(62).Item(3) * Parameter_array_GC1031_R7(55, 5)))
            ' Same shape for parameters 77 to 82 from rows 84 to 90, around text row 86 for
            ' Aux_Inputs_Strings32(7); rows after 86 run eight ahead of their parameter.
            Parameter_array_GC1031_R7(77, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84).Item(3), 58)
            Parameter_array_GC1031_R7(78, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85).Item(3), 25)
            Parameter_array_GC1031_R7(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87).Item(3), 166)
            Parameter_array_GC1031_R7(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(88).Item(3), 157)
            Parameter_array_GC1031_R7(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 55)
            Parameter_array_GC1031_R7(82, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(90).Item(3) * Parameter_array_GC1031_R7(82, 5)))
            ' Parameters 143 to 148 come from rows 152 to 158, around text row 154 for
            ' Aux_Inputs_Strings32(8). Parameter 143 has to be assigned here because the branch
            ' further down tests it to choose how parameters 154 to 173 are filled.
            Parameter_array_GC1031_R7(143, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(152).Item(3), 78)
            Parameter_array_GC1031_R7(144, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153).Item(3), 25)
            Parameter_array_GC1031_R7(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(155).Item(3), 166)
            Parameter_array_GC1031_R7(146, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(156).Item(3), 157)
            Parameter_array_GC1031_R7(147, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 55)
            Parameter_array_GC1031_R7(148, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158).Item(3) * Parameter_array_GC1031_R7(148, 5)))
            ' Parameter 56 sits between the 50 to 55 block and the first pair table filled by the
            ' later loop, and its row 63 keeps the offset of 7 that starts after text row 58.
            Parameter_array_GC1031_R7(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 157)
            ' Parameters 83 to 91 come from rows 91 to 99, eight rows ahead, and mix
            ' GetIntegerFromString fields with CInt values scaled by column 5.
            Parameter_array_GC1031_R7(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 151)
            Parameter_array_GC1031_R7(84, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(92).Item(3) * Parameter_array_GC1031_R7(84, 5)))
            Parameter_array_GC1031_R7(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 151)
            Parameter_array_GC1031_R7(86, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(94).Item(3) * Parameter_array_GC1031_R7(86, 5)))
            Parameter_array_GC1031_R7(87, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_GC1031_R7(87, 5)))
            Parameter_array_GC1031_R7(88, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96).Item(3), 151)
            Parameter_array_GC1031_R7(89, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(97).Item(3) * Parameter_array_GC1031_R7(89, 5)))
            Parameter_array_GC1031_R7(90, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(98).Item(3), 157)
            Parameter_array_GC1031_R7(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 204)
            ' Parameters 118 to 122 come from rows 127 to 131, nine ahead because text row 122 has
            ' been passed.
            Parameter_array_GC1031_R7(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 151)
            Parameter_array_GC1031_R7(119, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(128).Item(3) * Parameter_array_GC1031_R7(119, 5)))
            Parameter_array_GC1031_R7(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 151)
            Parameter_array_GC1031_R7(121, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(130).Item(3) * Parameter_array_GC1031_R7(121, 5)))
            Parameter_array_GC1031_R7(122, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 157)
            ' Parameters 149 to 153 come from rows 159 to 163. Every text row has now been passed,
            ' so from here down to parameter 313 the row is always the parameter index plus 10.
            Parameter_array_GC1031_R7(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 151)
            Parameter_array_GC1031_R7(150, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(160).Item(3) * Parameter_array_GC1031_R7(150, 5)))
            Parameter_array_GC1031_R7(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 151)
            Parameter_array_GC1031_R7(152, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162).Item(3) * Parameter_array_GC1031_R7(152, 5)))
            Parameter_array_GC1031_R7(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 157)

            ' Six pairs at a stride of two: for i = 5, parameters 184 and 185 come from rows 194
            ' and 195. The two members of each pair use different GetIntegerFromString numbers.
            For i = 0 To 5
                Parameter_array_GC1031_R7(174 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184 + 2 * i).Item(3), 109)
                Parameter_array_GC1031_R7(175 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185 + 2 * i).Item(3), 167)
            Next

            ' Each pass fills one pair in each of three tables of ten pairs. Parameters 123 to 142
            ' come from rows 132 to 151, 57 to 76 from rows 64 to 83, and 92 to 111 from rows 100
            ' to 119. For i = 3, that is parameters 129/130, 63/64 and 98/99 from rows 138/139,
            ' 70/71 and 106/107.
            For i = 0 To 9
                Parameter_array_GC1031_R7(123 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132 + 2 * i).Item(3)) * Parameter_array_GC1031_R7(123 + 2 * i, 5))
                Parameter_array_GC1031_R7(124 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(133 + 2 * i).Item(3)) * Parameter_array_GC1031_R7(124 + 2 * i, 5))

                Parameter_array_GC1031_R7(57 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64 + 2 * i).Item(3)) * Parameter_array_GC1031_R7(57 + 2 * i, 5))
                ' The second member of each pair in the 57 to 76 table does not use column 5; 273
                ' is added to the parsed value instead, so -40 stores 233 and 25 stores 298. A
                ' value such as -300 gives a negative sum, which Convert.ToUInt16 rejects with
                ' OverflowException, and the load returns False.
                Parameter_array_GC1031_R7(58 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65 + 2 * i).Item(3)) + 273)
                Parameter_array_GC1031_R7(92 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100 + 2 * i).Item(3)) * Parameter_array_GC1031_R7(92 + 2 * i, 5))
                Parameter_array_GC1031_R7(93 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + 2 * i).Item(3)) * Parameter_array_GC1031_R7(93 + 2 * i, 5))
            Next

            ' Parameter 143, read earlier from row 152, selects one of three fillings for the ten
            ' pairs 154 to 173, which come from rows 164 to 183. With 2 or 4, the first member of
            ' each pair is stored as read (rounded) and the second is scaled by column 5.
            If Parameter_array_GC1031_R7(143, 0) = 2 Or Parameter_array_GC1031_R7(143, 0) = 4 Then
                For i = 0 To 9
                    Parameter_array_GC1031_R7(154 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164 + 2 * i).Item(3)))
                    Parameter_array_GC1031_R7(155 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165 + 2 * i).Item(3)) * Parameter_array_GC1031_R7(155 + 2 * i, 5))
                Next
            ElseIf Parameter_array_GC1031_R7(143, 0) = 3 Then
                For i = 0 To 9
                    ' When parameter 143 is 3, the first member of each pair is multiplied by a
                    ' fixed 10 instead of column 5, so 1.5 stores 15 and 0.25 stores 2 after
                    ' ties-to-even rounding. The second member is scaled as in the other case.
                    Parameter_array_GC1031_R7(154 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164 + 2 * i).Item(3)) * 10)
                    Parameter_array_GC1031_R7(155 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165 + 2 * i).Item(3)) * Parameter_array_GC1031_R7(155 + 2 * i, 5))
                Next
            Else
                For i = 0 To 9
                    ' For any other value of parameter 143, rows 164 to 183 are not read at all.
                    ' All ten pairs get the fixed values 4 and 40, so bad text in those rows
                    ' cannot cause a failure in this case.
                    Parameter_array_GC1031_R7(154 + 2 * i, 0) = 4
                    Parameter_array_GC1031_R7(155 + 2 * i, 0) = 40
                Next
            End If

            ' Parameters 186 to 203 are scaled by column 5 from rows 196 to 213, keeping the
            ' offset of 10.
            Parameter_array_GC1031_R7(186, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_GC1031_R7(186, 5)))
            Parameter_array_GC1031_R7(187, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_GC1031_R7(187, 5)))
            Parameter_array_GC1031_R7(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_GC1031_R7(188, 5)))
            Parameter_array_GC1031_R7(189, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_GC1031_R7(189, 5)))
            Parameter_array_GC1031_R7(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_GC1031_R7(190, 5)))
            Parameter_array_GC1031_R7(191, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_GC1031_R7(191, 5)))
            Parameter_array_GC1031_R7(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC1031_R7(192, 5)))
            Parameter_array_GC1031_R7(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC1031_R7(193, 5)))
            Parameter_array_GC1031_R7(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC1031_R7(194, 5)))
            Parameter_array_GC1031_R7(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC1031_R7(195, 5)))
            Parameter_array_GC1031_R7(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC1031_R7(196, 5)))
            Parameter_array_GC1031_R7(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC1031_R7(197, 5)))
            Parameter_array_GC1031_R7(198, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC1031_R7(198, 5)))
            Parameter_array_GC1031_R7(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC1031_R7(199, 5)))
            Parameter_array_GC1031_R7(200, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC1031_R7(200, 5)))
            Parameter_array_GC1031_R7(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC1031_R7(201, 5)))
            Parameter_array_GC1031_R7(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC1031_R7(202, 5)))
            Parameter_array_GC1031_R7(203, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC1031_R7(203, 5)))
            ' Three GetIntegerFromString fields in a row, each with its own number. Scaled and
            ' GetIntegerFromString reads stay mixed from here on, and each still takes the row ten
            ' above its parameter index.
            Parameter_array_GC1031_R7(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214).Item(3), 168)
            Parameter_array_GC1031_R7(205, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 172)
            Parameter_array_GC1031_R7(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(216).Item(3), 195)
            Parameter_array_GC1031_R7(207, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC1031_R7(207, 5)))
            Parameter_array_GC1031_R7(208, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC1031_R7(208, 5)))
            Parameter_array_GC1031_R7(209, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219).Item(3), 151)
            Parameter_array_GC1031_R7(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 157)
            Parameter_array_GC1031_R7(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 151)
            Parameter_array_GC1031_R7(212, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222).Item(3) * Parameter_array_GC1031_R7(212, 5)))
            Parameter_array_GC1031_R7(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC1031_R7(213, 5)))
            ' Parameters 214 to 229 alternate strictly, giving eight pairs from rows 224 to 239.
            ' Even indices go through GetIntegerFromString with 168, and odd ones are scaled by
            ' column 5.
            Parameter_array_GC1031_R7(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 168)
            Parameter_array_GC1031_R7(215, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_GC1031_R7(215, 5)))
            Parameter_array_GC1031_R7(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 168)
            Parameter_array_GC1031_R7(217, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(227).Item(3) * Parameter_array_GC1031_R7(217, 5)))
            Parameter_array_GC1031_R7(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168)
            Parameter_array_GC1031_R7(219, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC1031_R7(219, 5)))
            Parameter_array_GC1031_R7(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_GC1031_R7(221, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC1031_R7(221, 5)))
            Parameter_array_GC1031_R7(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 168)
            Parameter_array_GC1031_R7(223, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC1031_R7(223, 5)))
            Parameter_array_GC1031_R7(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 168)
            Parameter_array_GC1031_R7(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC1031_R7(225, 5)))
            Parameter_array_GC1031_R7(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 168)
            Parameter_array_GC1031_R7(227, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC1031_R7(227, 5)))
            Parameter_array_GC1031_R7(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 168)
            Parameter_array_GC1031_R7(229, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC1031_R7(229, 5)))
            Parameter_array_GC1031_R7(230, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_GC1031_R7(230, 5)))
            Parameter_array_GC1031_R7(231, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(241).Item(3), 157)
            Parameter_array_GC1031_R7(232, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242).Item(3) * Parameter_array_GC1031_R7(232, 5)))
            Parameter_array_GC1031_R7(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC1031_R7(233, 5)))
            Parameter_array_GC1031_R7(234, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244).Item(3), 169)
            Parameter_array_GC1031_R7(235, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(245).Item(3) * Parameter_array_GC1031_R7(235, 5)))
            Parameter_array_GC1031_R7(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246).Item(3), 157)
            Parameter_array_GC1031_R7(237, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC1031_R7(237, 5)))
            Parameter_array_GC1031_R7(238, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC1031_R7(238, 5)))
            Parameter_array_GC1031_R7(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 157)
            Parameter_array_GC1031_R7(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC1031_R7(240, 5)))
            Parameter_array_GC1031_R7(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_GC1031_R7(241, 5)))
            Parameter_array_GC1031_R7(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252).Item(3), 151)
            Parameter_array_GC1031_R7(243, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC1031_R7(243, 5)))
            Parameter_array_GC1031_R7(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 151)
            Parameter_array_GC1031_R7(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255).Item(3), 195)
            Parameter_array_GC1031_R7(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(256).Item(3), 151)
            Parameter_array_GC1031_R7(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 156)
            Parameter_array_GC1031_R7(248, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258).Item(3), 151)
            Parameter_array_GC1031_R7(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_GC1031_R7(249, 5)))
            Parameter_array_GC1031_R7(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_GC1031_R7(250, 5)))
            Parameter_array_GC1031_R7(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 151)
            Parameter_array_GC1031_R7(252, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3) * Parameter_array_GC1031_R7(252, 5)))
            Parameter_array_GC1031_R7(253, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263).Item(3) * Parameter_array_GC1031_R7(253, 5)))
            Parameter_array_GC1031_R7(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 151)
            Parameter_array_GC1031_R7(255, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC1031_R7(255, 5)))
            Parameter_array_GC1031_R7(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC1031_R7(256, 5)))
            Parameter_array_GC1031_R7(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_GC1031_R7(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC1031_R7(258, 5)))
            Parameter_array_GC1031_R7(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC1031_R7(259, 5)))
            ' Parameter 260 is rounded to Int32 without the column 5 multiplier, so the value is
            ' stored as read; 12.5 stores 12.
            Parameter_array_GC1031_R7(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3)))
            Parameter_array_GC1031_R7(261, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 151)
            Parameter_array_GC1031_R7(262, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC1031_R7(262, 5)))
            Parameter_array_GC1031_R7(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 151)
            Parameter_array_GC1031_R7(264, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(274).Item(3), 151)
            Parameter_array_GC1031_R7(265, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(275).Item(3), 151)
            Parameter_array_GC1031_R7(266, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3) * Parameter_array_GC1031_R7(266, 5)))
            Parameter_array_GC1031_R7(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_GC1031_R7(267, 5)))
            Parameter_array_GC1031_R7(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC1031_R7(268, 5)))
            Parameter_array_GC1031_R7(269, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_GC1031_R7(269, 5)))
            Parameter_array_GC1031_R7(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 177)
            Parameter_array_GC1031_R7(271, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_GC1031_R7(271, 5)))
            Parameter_array_GC1031_R7(272, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(282).Item(3), 151)
            Parameter_array_GC1031_R7(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC1031_R7(273, 5)))
            Parameter_array_GC1031_R7(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC1031_R7(274, 5)))
            Parameter_array_GC1031_R7(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_GC1031_R7(275, 5)))
            Parameter_array_GC1031_R7(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC1031_R7(276, 5)))
            Parameter_array_GC1031_R7(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_GC1031_R7(277, 5)))
            Parameter_array_GC1031_R7(278, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(288).Item(3), 157)
            Parameter_array_GC1031_R7(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_GC1031_R7(279, 5)))
            Parameter_array_GC1031_R7(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_GC1031_R7(280, 5)))
            Parameter_array_GC1031_R7(281, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(291).Item(3), 157)
            Parameter_array_GC1031_R7(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC1031_R7(282, 5)))
            Parameter_array_GC1031_R7(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC1031_R7(283, 5)))
            Parameter_array_GC1031_R7(284, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(294).Item(3), 165)
            Parameter_array_GC1031_R7(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC1031_R7(285, 5)))
            Parameter_array_GC1031_R7(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_GC1031_R7(286, 5)))
            Parameter_array_GC1031_R7(287, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC1031_R7(287, 5)))
            Parameter_array_GC1031_R7(288, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC1031_R7(288, 5)))
            Parameter_array_GC1031_R7(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 201)
            Parameter_array_GC1031_R7(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC1031_R7(290, 5)))
            Parameter_array_GC1031_R7(291, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(301).Item(3), 171)
            ' Parameter 292 also skips the column 5 multiplier and is only rounded.
            Parameter_array_GC1031_R7(292, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302).Item(3)))
            Parameter_array_GC1031_R7(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC1031_R7(293, 5)))
            Parameter_array_GC1031_R7(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC1031_R7(294, 5)))
            Parameter_array_GC1031_R7(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC1031_R7(295, 5)))
            Parameter_array_GC1031_R7(296, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * Parameter_array_GC1031_R7(296, 5)))
            ' Parameter 303 is assigned ahead of 297 to 302. The order has no effect, because only
            ' the two branch tests read another parameter's column 0, and row 313 still follows
            ' the offset of 10.
            Parameter_array_GC1031_R7(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313).Item(3), 202)
            Parameter_array_GC1031_R7(297, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC1031_R7(297, 5)))
            Parameter_array_GC1031_R7(298, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308).Item(3) * Parameter_array_GC1031_R7(298, 5)))
            Parameter_array_GC1031_R7(299, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC1031_R7(299, 5)))
            Parameter_array_GC1031_R7(300, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC1031_R7(300, 5)))
            Parameter_array_GC1031_R7(301, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(311).Item(3), 151)
            Parameter_array_GC1031_R7(302, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(312).Item(3) * Parameter_array_GC1031_R7(302, 5)))
            ' Parameters 304 to 313 are all scaled from rows 314 to 323, the last numeric rows
            ' this load reads.
            Parameter_array_GC1031_R7(304, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC1031_R7(304, 5)))
            Parameter_array_GC1031_R7(305, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315).Item(3) * Parameter_array_GC1031_R7(305, 5)))
            Parameter_array_GC1031_R7(306, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * Parameter_array_GC1031_R7(306, 5)))
            Parameter_array_GC1031_R7(307, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC1031_R7(307, 5)))
            Parameter_array_GC1031_R7(308, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC1031_R7(308, 5)))
            Parameter_array_GC1031_R7(309, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC1031_R7(309, 5)))
            Parameter_array_GC1031_R7(310, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC1031_R7(310, 5)))
            Parameter_array_GC1031_R7(311, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_GC1031_R7(311, 5)))
            Parameter_array_GC1031_R7(312, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(322).Item(3) * Parameter_array_GC1031_R7(312, 5)))
            Parameter_array_GC1031_R7(313, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_GC1031_R7(313, 5)))

            For i = 0 To 9
                ' Each of the ten text slots is first reset to the same blank literal, so no slot
                ' keeps text from a previous load. The edits below rely on the blank being wide
                ' enough to hold the centred text.
                Aux_Inputs_Strings32(i) = "                                "
            Next
            Dim ch As String
            Dim index As Integer
            ' Row 27 is the text row skipped by the first loop pass. A DBNull cell turns into an
            ' empty string here, which leaves the slot blank because both the Remove and the
            ' Insert then have length 0.
            ch = frmMain.DataSet_string.Tables(0).Rows(27).Item(3).ToString
            ' The start index centres the text on position 16. CInt rounds half the length with
            ' ties to even, so 5 characters give CInt(2.5) = 2 and start at 14, covering 14 to 18.
            ' Seven characters give CInt(3.5) = 4 and start at 12.
            index = CInt(ch.Length / 2)
            index = 16 - index
            ' Removing and inserting the same number of characters at the same index keeps the
            ' slot's length unchanged, so the text overwrites spaces instead of pushing them to
            ' the right. If the text would reach past the end of the blank, Remove throws
            ' ArgumentOutOfRangeException and the Catch returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(index, ch.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(index, ch)

            ch = frmMain.DataSet_string.Tables(0).Rows(33).Item(3).ToString
            index = CInt(ch.Length / 2)
            index = 16 - index
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(index, ch.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(index, ch)

            ch = frmMain.DataSet_string.Tables(0).Rows(39).Item(3).ToString
            index = CInt(ch.Length / 2)
            index = 16 - index
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(index, ch.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(index, ch)

            ch = frmMain.DataSet_string.Tables(0).Rows(45).Item(3).ToString
            index = CInt(ch.Length / 2)
            index = 16 - index
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(index, ch.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(index, ch)

            ch = frmMain.DataSet_string.Tables(0).Rows(51).Item(3).ToString
            index = CInt(ch.Length / 2)
            index = 16 - index
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(index, ch.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(index, ch)

            ' Slot 5 takes row 122, while slots 6 and 7 take rows 58 and 86, so slot numbers
            ' follow the order of the parameter blocks above rather than row order.
            ch = frmMain.DataSet_string.Tables(0).Rows(122).Item(3).ToString
            index = CInt(ch.Length / 2)
            index = 16 - index
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(index, ch.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(index, ch)

            ch = frmMain.DataSet_string.Tables(0).Rows(58).Item(3).ToString
            index = CInt(ch.Length / 2)
            index = 16 - index
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(index, ch.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(index, ch)

            ch = frmMain.DataSet_string.Tables(0).Rows(86).Item(3).ToString
            index = CInt(ch.Length / 2)
            index = 16 - index
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(index, ch.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(index, ch)

            ' Slot 8 takes row 154, the text row inside the block that holds parameter 143.
            ch = frmMain.DataSet_string.Tables(0).Rows(154).Item(3).ToString
            index = CInt(ch.Length / 2)
            index = 16 - index
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(index, ch.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(index, ch)

            ' Row 0, the reason the first parameters start at row 1, fills the last slot.
            ch = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            index = CInt(ch.Length / 2)
            index = 16 - index
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(index, ch.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(index, ch)

        Catch ex As Exception
            Return False
        End Try
        ' Reached only when every statement in the Try has run, so every parameter assigned above
        ' and all ten text slots hold values from this load.
        Return True
    End Function
#End Region

End Module
