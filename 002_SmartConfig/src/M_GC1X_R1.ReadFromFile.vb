' Converts text settings from column 3 of the first table of frmMain.DataSet_string into
' Parameter_array_GC1X_R1 and builds centred description strings in Aux_Inputs_Strings. Each table
' row feeds column 0 of one array row, either through MyFunctions.GetIntegerFromString or by
' parsing a number and multiplying it by the factor already held in column 5 of that array row, so
' column 5 must be loaded before this runs. A few entries decide how later rows are read, so they
' must be assigned ahead of those rows. Column 0 is then copied to column 1, the texts are placed,
' and any exception yields False.
Imports System.IO.File
Imports System.Text
Partial Module M_GC1X_R1

    ''' <summary>
    ''' Returns True only when every read, conversion and string placement completes, and False as
    ''' soon as any of them throws. The table must have at least 340 rows, since the highest row
    ''' read is 339. The array must accept first indices up to 329 and second indices up to 5,
    ''' because the scaled entries read their factor from column 5.
    ''' </summary>
    Public Function ReadFromFile_GC1X_R1() As Boolean

        ' A single Try covers every read, so one bad cell anywhere stops all later reads. Values
        ' assigned before the failing statement stay in column 0. If the failure comes before the
        ' copy loop, column 1 and the description strings keep whatever they held before the call.
        Try


            '********************** Comissioning tab **************************
            Parameter_array_GC1X_R1(0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            ' In this first section the table row is always the array index plus one, because row
            ' 0 holds a description text that is only read at the end, into Aux_Inputs_Strings(9).
            ' The second argument to GetIntegerFromString differs from entry to entry and is
            ' passed through as written; its effect is decided inside MyFunctions.
            Parameter_array_GC1X_R1(1, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            Parameter_array_GC1X_R1(2, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC1X_R1(3, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC1X_R1(4, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            Parameter_array_GC1X_R1(5, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)
            ' This is the scaled form. The cell text is parsed as a Double using the current
            ' culture's separators and multiplied by the factor in column 5 of the same array row.
            ' Convert.ToUInt16 then rounds to the nearest integer, with ties going to the even
            ' value. Text 12.5 with a factor of 10 gives 125, while 12.25 with 10 gives 122.5,
            ' which becomes 122. A product that rounds outside 0 to 65535 throws OverflowException
            ' and ends the read with False.
            Parameter_array_GC1X_R1(6, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC1X_R1(6, 5))
            Parameter_array_GC1X_R1(7, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            Parameter_array_GC1X_R1(8, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            ' Both the row read here and the index written on the next statement come from
            ' NumberOfAuxiliaryStings1X rather than a literal. The surrounding entries follow the
            ' index-plus-one pattern, which would give row 10 and index 10 at these spots.
            ' Changing that count therefore moves these two reads as well as the
            ' description-string handling at the end.
            Parameter_array_GC1X_R1(9, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)) * Parameter_array_GC1X_R1(9, 5))

            Parameter_array_GC1X_R1(NumberOfAuxiliaryStings1X, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_GC1X_R1(11, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            Parameter_array_GC1X_R1(12, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            Parameter_array_GC1X_R1(13, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200)

            ' Index 13 is assigned on the line above and tested here. When it equals 1, row 15 is
            ' read through GetIntegerFromString. For any other value the same row is parsed as a
            ' number and scaled by column 5. The meaning of index 14 therefore depends on index
            ' 13, and moving this test above that assignment would test the value left from an
            ' earlier call.
            If Parameter_array_GC1X_R1(13, 0) = 1 Then

                ' This branch runs when index 13 equals 1: row 15 goes through
                ' GetIntegerFromString with its own second argument.
                Parameter_array_GC1X_R1(14, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199)

            Else

                ' This branch runs for every other index 13 value: row 15 is parsed and scaled by
                ' column 5 of array row 14. The same cell text can therefore store a different
                ' number depending on index 13.
                Parameter_array_GC1X_R1(14, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC1X_R1(14, 5))

            End If

            ' Indices 15 and 16 always take the scaled path from rows 16 and 17, whatever the
            ' switch above decided.
            Parameter_array_GC1X_R1(15, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC1X_R1(15, 5))
            Parameter_array_GC1X_R1(16, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC1X_R1(16, 5))

            Parameter_array_GC1X_R1(17, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            Parameter_array_GC1X_R1(18, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)
            Parameter_array_GC1X_R1(19, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200)

            ' This is the same switch as for indices 13 and 14. Index 19, read from row 20,
            ' chooses whether row 21 fills index 20 through GetIntegerFromString or through the
            ' scaled numeric path.
            If Parameter_array_GC1X_R1(19, 0) = 1 Then

                Parameter_array_GC1X_R1(20, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199)

            Else

                Parameter_array_GC1X_R1(20, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC1X_R1(20, 5))

            End If


            Parameter_array_GC1X_R1(21, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC1X_R1(21, 5))
            Parameter_array_GC1X_R1(22, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC1X_R1(22, 5))
            Parameter_array_GC1X_R1(23, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151)
            Parameter_array_GC1X_R1(24, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            Parameter_array_GC1X_R1(25, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_GC1X_R1(25, 5))
            Parameter_array_GC1X_R1(26, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_GC1X_R1(26, 5))




            Dim Index As Integer
            ' The loop reads five identical groups, each spanning six table rows and five array
            ' indices. For pass i the array indices are 27+5i to 31+5i, and the rows are 28+6i and
            ' 30+6i to 33+6i. Row 29+6i is skipped because it holds a description text that is
            ' placed into Aux_Inputs_Strings(i) at the end. For i = 2 the loop fills indices 37 to
            ' 41 from rows 40, 42, 43, 44 and 45, and row 41 becomes Aux_Inputs_Strings(2).
            For Index = 0 To 4 Step 1

                ' Row 28+6i feeds the first entry of the group. Rows step by 6 while indices step
                ' by 5, which leaves exactly one row per pass for the description.
                Parameter_array_GC1X_R1(27 + 5 * Index, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * Index).Item(3), 14)
                Parameter_array_GC1X_R1(28 + 5 * Index, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + 6 * Index).Item(3), 166)
                Parameter_array_GC1X_R1(29 + 5 * Index, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 6 * Index).Item(3), 157)
                Parameter_array_GC1X_R1(30 + 5 * Index, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * Index).Item(3), 55)
                Parameter_array_GC1X_R1(31 + 5 * Index, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + 6 * Index).Item(3) * Parameter_array_GC1X_R1(31 + 5 * Index, 5))

            Next Index


            ' Four more groups follow the shape of the loop, but each starts with an extra entry
            ' and sits at its own place in the array. Indices 118 to 123 take rows 126, 127 and
            ' 129 to 132. Row 128 is skipped because it is the description text for
            ' Aux_Inputs_Strings(5). The blocks starting at indices 52, 83 and 149 repeat this
            ' pattern with description rows 60, 92 and 160, feeding Aux_Inputs_Strings(6), (7) and
            ' (8) in that order.
            Parameter_array_GC1X_R1(118, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 56)
            Parameter_array_GC1X_R1(119, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 14)
            Parameter_array_GC1X_R1(120, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 166)
            Parameter_array_GC1X_R1(121, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)
            Parameter_array_GC1X_R1(122, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 55)
            Parameter_array_GC1X_R1(123, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC1X_R1(123, 5))

            ' Indices 52 to 57 come from rows 58, 59 and 61 to 64; row 60 is this group's
            ' description.
            Parameter_array_GC1X_R1(52, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 57)
            Parameter_array_GC1X_R1(53, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 14)
            Parameter_array_GC1X_R1(54, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)
            Parameter_array_GC1X_R1(55, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            Parameter_array_GC1X_R1(56, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)
            Parameter_array_GC1X_R1(57, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_GC1X_R1(57, 5))

            ' Indices 83 to 88 come from rows 90, 91 and 93 to 96; row 92 is this group's
            ' description.
            Parameter_array_GC1X_R1(83, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 58)
            Parameter_array_GC1X_R1(84, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 14)
            Parameter_array_GC1X_R1(85, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)
            Parameter_array_GC1X_R1(86, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)
            Parameter_array_GC1X_R1(87, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)
            Parameter_array_GC1X_R1(88, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC1X_R1(88, 5))

            ' Index 149 is read here and later decides how the ten pairs at indices 160 to 179 are
            ' filled, so this statement must stay ahead of that branch. Rows 158, 159 and 161 to
            ' 164 feed indices 149 to 154, and row 160 is left for Aux_Inputs_Strings(8).
            Parameter_array_GC1X_R1(149, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 78)
            Parameter_array_GC1X_R1(150, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 14)
            Parameter_array_GC1X_R1(151, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 166)
            Parameter_array_GC1X_R1(152, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 157)
            Parameter_array_GC1X_R1(153, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 55)
            Parameter_array_GC1X_R1(154, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164).Item(3) * Parameter_array_GC1X_R1(154, 5))

            ' From here on, each index reads the row at the index plus an offset. The offset
            ' equals the number of description rows that come before that row. It is 7 for indices
            ' 58 to 84, covering description rows 0, 29, 35, 41, 47, 53 and 60. It becomes 8 from
            ' index 85, 9 from index 120 and 10 from index 151. For example, index 58 reads row 65
            ' and index 155 reads row 165.
            Parameter_array_GC1X_R1(58, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)
            Parameter_array_GC1X_R1(59, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_GC1X_R1(59, 5))
            Parameter_array_GC1X_R1(60, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)
            Parameter_array_GC1X_R1(61, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_GC1X_R1(61, 5))
            Parameter_array_GC1X_R1(62, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 157)

            ' Indices 89 to 97 read rows 97 to 105 with an offset of 8, mixing
            ' GetIntegerFromString entries with the late-bound scaled form.
            Parameter_array_GC1X_R1(89, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            Parameter_array_GC1X_R1(90, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_GC1X_R1(90, 5))
            Parameter_array_GC1X_R1(91, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)
            Parameter_array_GC1X_R1(92, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_GC1X_R1(92, 5))

            Parameter_array_GC1X_R1(93, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101).Item(3) * Parameter_array_GC1X_R1(93, 5))
            Parameter_array_GC1X_R1(94, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102).Item(3), 151)

            Parameter_array_GC1X_R1(95, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(103).Item(3) * Parameter_array_GC1X_R1(95, 5))
            Parameter_array_GC1X_R1(96, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 157)
            Parameter_array_GC1X_R1(97, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 204)

            ' Indices 124 to 128 read rows 133 to 137 with an offset of 9.
            Parameter_array_GC1X_R1(124, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            Parameter_array_GC1X_R1(125, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC1X_R1(125, 5))
            Parameter_array_GC1X_R1(126, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135).Item(3), 151)
            Parameter_array_GC1X_R1(127, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(136).Item(3) * Parameter_array_GC1X_R1(127, 5))

            Parameter_array_GC1X_R1(128, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137).Item(3), 157)

            ' Indices 155 to 159 read rows 165 to 169. The offset stays at 10 for every remaining
            ' index up to 329.
            Parameter_array_GC1X_R1(155, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 151)
            Parameter_array_GC1X_R1(156, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_GC1X_R1(156, 5))
            Parameter_array_GC1X_R1(157, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)
            Parameter_array_GC1X_R1(158, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168).Item(3) * Parameter_array_GC1X_R1(158, 5))
            Parameter_array_GC1X_R1(159, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 157)

            '********************** END Comissioning tab **********************

            '********************** Regulators tab ****************************
            Dim IndexRegulateGC1X As Integer
            ' Six passes fill the twelve indices 180 to 191 from rows 190 to 201 in pairs. Each
            ' pair uses two different GetIntegerFromString arguments. Pass 5 fills indices 190 and
            ' 191 from rows 200 and 201.
            For IndexRegulateGC1X = 0 To 5 Step 1

                ' Row 190+2m goes to index 180+2m, keeping the offset of 10.
                Parameter_array_GC1X_R1(180 + 2 * IndexRegulateGC1X, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190 + 2 * IndexRegulateGC1X).Item(3), 101)
                Parameter_array_GC1X_R1(181 + 2 * IndexRegulateGC1X, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191 + 2 * IndexRegulateGC1X).Item(3), 167)

            Next IndexRegulateGC1X

            Dim IndexRegulate2GC1X As Integer
            ' Ten passes fill three separate ranges at once, each as pairs scaled by column 5
            ' through ToUInt16. Indices 129 to 148 come from rows 138 to 157, indices 63 to 82
            ' from rows 70 to 89, and indices 98 to 117 from rows 106 to 125. Pass j writes
            ' positions 2j and 2j+1 of each range, so pass 4 fills indices 137 and 138, 71 and 72,
            ' and 106 and 107 from rows 146, 147, 78, 79, 114 and 115.
            For IndexRegulate2GC1X = 0 To 9 Step 1

                ' Pass 0 reads rows 138 and 139 into indices 129 and 130. Each value is scaled by
                ' the column 5 entry of its own array row, not by its neighbour's.
                Parameter_array_GC1X_R1(129 + 2 * IndexRegulate2GC1X, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + 2 * IndexRegulate2GC1X).Item(3)) * Parameter_array_GC1X_R1(129 + 2 * IndexRegulate2GC1X, 5))
                Parameter_array_GC1X_R1(130 + 2 * IndexRegulate2GC1X, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + 2 * IndexRegulate2GC1X).Item(3)) * Parameter_array_GC1X_R1(130 + 2 * IndexRegulate2GC1X, 5))

                ' This is the same pairing for the range starting at index 63, where the row
                ' offset is 7.
                Parameter_array_GC1X_R1(63 + 2 * IndexRegulate2GC1X, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + 2 * IndexRegulate2GC1X).Item(3)) * Parameter_array_GC1X_R1(63 + 2 * IndexRegulate2GC1X, 5))
                Parameter_array_GC1X_R1(64 + 2 * IndexRegulate2GC1X, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + 2 * IndexRegulate2GC1X).Item(3)) * Parameter_array_GC1X_R1(64 + 2 * IndexRegulate2GC1X, 5))

                ' This is the same pairing for the range starting at index 98, where the row
                ' offset is 8.
                Parameter_array_GC1X_R1(98 + 2 * IndexRegulate2GC1X, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + 2 * IndexRegulate2GC1X).Item(3)) * Parameter_array_GC1X_R1(98 + 2 * IndexRegulate2GC1X, 5))
                Parameter_array_GC1X_R1(99 + 2 * IndexRegulate2GC1X, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + 2 * IndexRegulate2GC1X).Item(3)) * Parameter_array_GC1X_R1(99 + 2 * IndexRegulate2GC1X, 5))

            Next IndexRegulate2GC1X



            ' The value read into index 149 chooses one of three ways to fill indices 160 to 179
            ' from rows 170 to 189: 2 or 4, exactly 3, or anything else. Both tests use the column
            ' 0 value assigned earlier in this same call.
            If (Parameter_array_GC1X_R1(149, 0) = 2) Or (Parameter_array_GC1X_R1(149, 0) = 4) Then
                Dim Index_power As Integer
                For Index_power = 0 To 9 Step 1

                    ' For 2 or 4, the first entry of each pair is the parsed number rounded to
                    ' UInt16 with no factor applied. The second entry is scaled by its column 5
                    ' factor as elsewhere.
                    Parameter_array_GC1X_R1(160 + 2 * Index_power, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 2 * Index_power).Item(3)))
                    ' In both the 2/4 branch and the 3 branch, the second entry of each pair keeps
                    ' the column 5 factor.
                    Parameter_array_GC1X_R1(161 + 2 * Index_power, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + 2 * Index_power).Item(3)) * Parameter_array_GC1X_R1(161 + 2 * Index_power, 5))

                Next Index_power
            ElseIf (Parameter_array_GC1X_R1(149, 0) = 3) Then
                Dim Index_power2 As Integer
                For Index_power2 = 0 To 9 Step 1

                    ' For 3, the first entry of each pair is multiplied by a fixed 10 instead of a
                    ' column 5 factor. Text 4.5 in row 176 becomes 45 at index 166, and products
                    ' that round above 65535 throw.
                    Parameter_array_GC1X_R1(160 + 2 * Index_power2, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 2 * Index_power2).Item(3)) * 10)
                    Parameter_array_GC1X_R1(161 + 2 * Index_power2, 0) = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + 2 * Index_power2).Item(3)) * Parameter_array_GC1X_R1(161 + 2 * Index_power2, 5))

                Next Index_power2

            Else
                ' Any other value in index 149 ignores rows 170 to 189 entirely. The fixed pair 40
                ' and 100 is written into all ten pairs, so those rows cannot cause a failure in
                ' this branch.
                Dim Index_power3 As Integer
                For Index_power3 = 0 To 9 Step 1

                    Parameter_array_GC1X_R1(160 + 2 * Index_power3, 0) = 40
                    ' This value is written unconditionally, so column 5 of these rows plays no
                    ' part in this branch.
                    Parameter_array_GC1X_R1(161 + 2 * Index_power3, 0) = 100

                Next Index_power3
            End If
            '********************** END Regulators tab ************************

            '********************** Protections tab ***************************

            Parameter_array_GC1X_R1(192, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC1X_R1(192, 5))
            ' Every Protections entry reads the row at its index plus 10, from index 192 at row
            ' 202 to index 329 at row 339. The entries mix GetIntegerFromString with the
            ' late-bound scaled form.
            Parameter_array_GC1X_R1(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC1X_R1(193, 5))
            Parameter_array_GC1X_R1(194, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC1X_R1(194, 5))
            Parameter_array_GC1X_R1(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC1X_R1(195, 5))
            Parameter_array_GC1X_R1(196, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC1X_R1(196, 5))
            Parameter_array_GC1X_R1(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC1X_R1(197, 5))
            Parameter_array_GC1X_R1(198, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC1X_R1(198, 5))
            Parameter_array_GC1X_R1(199, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC1X_R1(199, 5))
            Parameter_array_GC1X_R1(200, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC1X_R1(200, 5))
            Parameter_array_GC1X_R1(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC1X_R1(201, 5))
            Parameter_array_GC1X_R1(202, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC1X_R1(202, 5))
            Parameter_array_GC1X_R1(203, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC1X_R1(203, 5))
            Parameter_array_GC1X_R1(204, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC1X_R1(204, 5))
            Parameter_array_GC1X_R1(205, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_GC1X_R1(205, 5))
            Parameter_array_GC1X_R1(206, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC1X_R1(206, 5))
            Parameter_array_GC1X_R1(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC1X_R1(207, 5))
            Parameter_array_GC1X_R1(208, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC1X_R1(208, 5))
            Parameter_array_GC1X_R1(209, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC1X_R1(209, 5))
            ' Entries in this run use several different second arguments. When moving an entry,
            ' keep its argument with it, because the argument belongs to that entry, not to its
            ' position.
            Parameter_array_GC1X_R1(210, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168)
            Parameter_array_GC1X_R1(211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 172)
            Parameter_array_GC1X_R1(212, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 194)
            Parameter_array_GC1X_R1(213, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC1X_R1(213, 5))
            Parameter_array_GC1X_R1(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC1X_R1(214, 5))
            Parameter_array_GC1X_R1(215, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 151)
            Parameter_array_GC1X_R1(216, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 157)
            Parameter_array_GC1X_R1(217, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)
            Parameter_array_GC1X_R1(218, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168)
            Parameter_array_GC1X_R1(219, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC1X_R1(219, 5))
            Parameter_array_GC1X_R1(220, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_GC1X_R1(221, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC1X_R1(221, 5))
            Parameter_array_GC1X_R1(222, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 168)
            Parameter_array_GC1X_R1(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC1X_R1(223, 5))
            Parameter_array_GC1X_R1(224, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 168)
            Parameter_array_GC1X_R1(225, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC1X_R1(225, 5))
            Parameter_array_GC1X_R1(226, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 168)
            Parameter_array_GC1X_R1(227, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC1X_R1(227, 5))
            Parameter_array_GC1X_R1(228, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 168)
            Parameter_array_GC1X_R1(229, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC1X_R1(229, 5))
            Parameter_array_GC1X_R1(230, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 168)
            Parameter_array_GC1X_R1(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC1X_R1(231, 5))
            Parameter_array_GC1X_R1(232, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 168)
            Parameter_array_GC1X_R1(233, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC1X_R1(233, 5))
            Parameter_array_GC1X_R1(234, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC1X_R1(234, 5))
            Parameter_array_GC1X_R1(235, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 157)
            Parameter_array_GC1X_R1(236, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC1X_R1(236, 5))
            Parameter_array_GC1X_R1(237, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC1X_R1(237, 5))
            Parameter_array_GC1X_R1(238, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC1X_R1(238, 5))
            Parameter_array_GC1X_R1(239, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 169)


            Parameter_array_GC1X_R1(240, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC1X_R1(240, 5))
            Parameter_array_GC1X_R1(241, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 157)
            Parameter_array_GC1X_R1(242, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC1X_R1(242, 5))
            Parameter_array_GC1X_R1(243, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC1X_R1(243, 5))
            Parameter_array_GC1X_R1(244, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 157)
            Parameter_array_GC1X_R1(245, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_GC1X_R1(245, 5))
            Parameter_array_GC1X_R1(246, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_GC1X_R1(246, 5))
            Parameter_array_GC1X_R1(247, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 151)
            Parameter_array_GC1X_R1(248, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_GC1X_R1(248, 5))
            Parameter_array_GC1X_R1(249, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            Parameter_array_GC1X_R1(250, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 194)
            Parameter_array_GC1X_R1(251, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 151)
            Parameter_array_GC1X_R1(252, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 156)
            Parameter_array_GC1X_R1(253, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_GC1X_R1(254, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 151)
            Parameter_array_GC1X_R1(255, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC1X_R1(255, 5))
            Parameter_array_GC1X_R1(256, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC1X_R1(256, 5))
            Parameter_array_GC1X_R1(257, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_GC1X_R1(258, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC1X_R1(258, 5))
            Parameter_array_GC1X_R1(259, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC1X_R1(259, 5))

            Parameter_array_GC1X_R1(260, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 151)
            Parameter_array_GC1X_R1(261, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC1X_R1(261, 5))
            Parameter_array_GC1X_R1(262, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC1X_R1(262, 5))

            Parameter_array_GC1X_R1(263, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 151)
            Parameter_array_GC1X_R1(264, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_GC1X_R1(264, 5))
            Parameter_array_GC1X_R1(265, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC1X_R1(265, 5))
            ' Index 266 is parsed without a column 5 factor, so it stores the number as typed,
            ' unlike its neighbours.
            Parameter_array_GC1X_R1(266, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3))
            Parameter_array_GC1X_R1(267, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277).Item(3), 151)
            Parameter_array_GC1X_R1(268, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC1X_R1(268, 5))
            Parameter_array_GC1X_R1(269, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279).Item(3), 151)
            Parameter_array_GC1X_R1(270, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 151)
            Parameter_array_GC1X_R1(271, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(281).Item(3), 151)
            Parameter_array_GC1X_R1(272, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC1X_R1(272, 5))
            Parameter_array_GC1X_R1(273, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC1X_R1(273, 5))
            Parameter_array_GC1X_R1(274, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC1X_R1(274, 5))
            Parameter_array_GC1X_R1(275, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 151)
            Parameter_array_GC1X_R1(276, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC1X_R1(276, 5))
            Parameter_array_GC1X_R1(277, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287).Item(3), 175)
            Parameter_array_GC1X_R1(278, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC1X_R1(278, 5))
            Parameter_array_GC1X_R1(279, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(289).Item(3), 151)
            Parameter_array_GC1X_R1(280, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_GC1X_R1(280, 5))
            Parameter_array_GC1X_R1(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC1X_R1(281, 5))
            Parameter_array_GC1X_R1(282, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC1X_R1(282, 5))
            Parameter_array_GC1X_R1(283, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC1X_R1(283, 5))
            Parameter_array_GC1X_R1(284, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC1X_R1(284, 5))
            Parameter_array_GC1X_R1(285, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 157)
            Parameter_array_GC1X_R1(286, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_GC1X_R1(286, 5))
            Parameter_array_GC1X_R1(287, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC1X_R1(287, 5))
            Parameter_array_GC1X_R1(288, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(298).Item(3), 157)
            Parameter_array_GC1X_R1(289, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(299).Item(3) * Parameter_array_GC1X_R1(289, 5))
            Parameter_array_GC1X_R1(290, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC1X_R1(290, 5))
            Parameter_array_GC1X_R1(291, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(301).Item(3), 157)
            Parameter_array_GC1X_R1(292, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302).Item(3) * Parameter_array_GC1X_R1(292, 5))
            Parameter_array_GC1X_R1(293, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC1X_R1(293, 5))
            Parameter_array_GC1X_R1(294, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC1X_R1(294, 5))
            Parameter_array_GC1X_R1(295, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(305).Item(3), 151)
            Parameter_array_GC1X_R1(296, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * Parameter_array_GC1X_R1(296, 5))
            Parameter_array_GC1X_R1(297, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(307).Item(3), 165)
            Parameter_array_GC1X_R1(298, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308).Item(3) * Parameter_array_GC1X_R1(298, 5))
            Parameter_array_GC1X_R1(299, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC1X_R1(299, 5))

            Parameter_array_GC1X_R1(300, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC1X_R1(300, 5))
            Parameter_array_GC1X_R1(301, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC1X_R1(301, 5))
            Parameter_array_GC1X_R1(302, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312).Item(3), 201)
            Parameter_array_GC1X_R1(303, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(313).Item(3) * Parameter_array_GC1X_R1(303, 5))
            Parameter_array_GC1X_R1(304, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(314).Item(3), 171)
            ' Index 305, like index 266, skips the column 5 factor and stores the parsed number
            ' directly.
            Parameter_array_GC1X_R1(305, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315).Item(3))

            Parameter_array_GC1X_R1(306, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * Parameter_array_GC1X_R1(306, 5))
            Parameter_array_GC1X_R1(307, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC1X_R1(307, 5))
            Parameter_array_GC1X_R1(308, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC1X_R1(308, 5))
            Parameter_array_GC1X_R1(309, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC1X_R1(309, 5))
            ' Index 311 is written before index 310 here. Neither statement reads the other's
            ' result, so this order has no effect on the stored values.
            Parameter_array_GC1X_R1(311, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(321).Item(3), 202)
            Parameter_array_GC1X_R1(310, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC1X_R1(310, 5))

            Parameter_array_GC1X_R1(312, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(322).Item(3) * Parameter_array_GC1X_R1(312, 5))
            Parameter_array_GC1X_R1(313, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_GC1X_R1(313, 5))
            Parameter_array_GC1X_R1(314, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_GC1X_R1(314, 5))
            Parameter_array_GC1X_R1(315, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_GC1X_R1(315, 5))
            Parameter_array_GC1X_R1(316, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_GC1X_R1(316, 5))
            Parameter_array_GC1X_R1(317, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(327).Item(3) * Parameter_array_GC1X_R1(317, 5))
            Parameter_array_GC1X_R1(318, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(328).Item(3) * Parameter_array_GC1X_R1(318, 5))
            Parameter_array_GC1X_R1(319, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_GC1X_R1(319, 5))
            Parameter_array_GC1X_R1(320, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_GC1X_R1(320, 5))
            Parameter_array_GC1X_R1(321, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_GC1X_R1(321, 5))
            Parameter_array_GC1X_R1(322, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_GC1X_R1(322, 5))
            Parameter_array_GC1X_R1(323, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_GC1X_R1(323, 5))
            Parameter_array_GC1X_R1(324, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_GC1X_R1(324, 5))
            Parameter_array_GC1X_R1(325, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_GC1X_R1(325, 5))
            Parameter_array_GC1X_R1(326, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336).Item(3) * Parameter_array_GC1X_R1(326, 5))
            Parameter_array_GC1X_R1(327, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_GC1X_R1(327, 5))
            Parameter_array_GC1X_R1(328, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_GC1X_R1(328, 5))
            Parameter_array_GC1X_R1(329, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_GC1X_R1(329, 5))

            '********************** END Protections tab ***********************


            '********************** Group4 tab ********************************
            Dim Index3 As Integer
            ' This loop copies column 0 to column 1 for indices 0 to 329, the full range written
            ' above. It only runs when every earlier read succeeded, so a failed read never
            ' changes column 1.
            For Index3 = 0 To 329 Step 1
                Parameter_array_GC1X_R1(Index3, 1) = Parameter_array_GC1X_R1(Index3, 0)
            Next Index3

            '########################################
            ' Auxiliary inputs Description texts
            '########################################
            Dim String_index As Integer
            ' Each description string is reset to a run of spaces before any text is placed, for
            ' indices 0 to NumberOfAuxiliaryStings1X minus 1. The placements below write indices 0
            ' to 9, so every one of them is reset in this call only when that count is at least
            ' 10.
            For String_index = 0 To (NumberOfAuxiliaryStings1X - 1) Step 1
                Aux_Inputs_Strings(String_index) = "                    "
            Next String_index

            Dim Str As String
            Dim Pos As Integer

            ' This centres a description on the position given by NumberOfAuxiliaryStings1X. Pos
            ' is that count minus half the text length. The text then replaces exactly as many
            ' spaces as it has characters, so the padded length stays the same. For a
            ' four-character text, Pos is the count minus 2, and the text runs from two places
            ' before that position to one place after it.
            Str = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString
            ' CInt rounds halves to even. A text of length 5 gives 2 and a text of length 7 gives
            ' 4, so odd-length texts can shift by one place either way.
            Pos = CInt(Str.Length / 2)
            Pos = NumberOfAuxiliaryStings1X - Pos

            ' Remove throws ArgumentOutOfRangeException when Pos is negative or when Pos plus the
            ' text length runs past the padded string. A description too long for the padding
            ' therefore ends the read with False, after column 1 has already been updated.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Pos, Str.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Pos, Str)

            ' Row 35 is the description row of the second loop group, pass 1.
            Str = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString
            Pos = CInt(Str.Length / 2)
            Pos = NumberOfAuxiliaryStings1X - Pos

            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Pos, Str.Length)
            ' Str and Pos are shared by every block, so each block must set both before calling
            ' Remove, or it would use the previous text's length.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Pos, Str)


            Str = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString
            Pos = CInt(Str.Length / 2)
            Pos = NumberOfAuxiliaryStings1X - Pos

            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Pos, Str.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Pos, Str)


            Str = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString
            Pos = CInt(Str.Length / 2)
            Pos = NumberOfAuxiliaryStings1X - Pos

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Pos, Str.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Pos, Str)


            Str = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString
            Pos = CInt(Str.Length / 2)
            Pos = NumberOfAuxiliaryStings1X - Pos

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Pos, Str.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Pos, Str)

            ' Row 128 belongs to the group at indices 118 to 123, which is why it fills slot 5
            ' ahead of the groups at 52 and 83.
            Str = frmMain.DataSet_string.Tables(0).Rows(128).Item(3).ToString
            Pos = CInt(Str.Length / 2)
            Pos = NumberOfAuxiliaryStings1X - Pos

            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Pos, Str.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Pos, Str)

            ' Slot 6 comes from the group at indices 52 to 57.
            Str = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            Pos = CInt(Str.Length / 2)
            Pos = NumberOfAuxiliaryStings1X - Pos

            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Pos, Str.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Pos, Str)

            ' Slot 7 comes from the group at indices 83 to 88.
            Str = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString
            Pos = CInt(Str.Length / 2)
            Pos = NumberOfAuxiliaryStings1X - Pos

            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Pos, Str.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Pos, Str)

            ' Slot 8 comes from the group at indices 149 to 154.
            Str = frmMain.DataSet_string.Tables(0).Rows(160).Item(3).ToString
            Pos = CInt(Str.Length / 2)
            Pos = NumberOfAuxiliaryStings1X - Pos

            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Pos, Str.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Pos, Str)

            ' Slot 9 takes row 0, the first row of the table, which none of the numeric reads use.
            Str = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            Pos = CInt(Str.Length / 2)
            Pos = NumberOfAuxiliaryStings1X - Pos

            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Pos, Str.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Pos, Str)


            '********************** END Group4 tab ****************************

        Catch exAux As Exception

            ' Every exception from the Try lands here. No detail is passed on, so the caller only
            ' sees False, and column 0 may be partly updated.
            ReadFromFile_GC1X_R1 = False
            Exit Function
        End Try

        ' This is reached only when the whole Try ran without an exception.
        ReadFromFile_GC1X_R1 = True

    End Function



End Module
