' Turns the text configuration held in table 0 of frmMain.DataSet_string into the numeric array
' Parameter_array_1_8 and the fixed-width auxiliary input names in Aux_Inputs_Strings.
' ReadFromFile_1_8 first rewrites a few alternative wordings in column 3 of every row. It then
' reads column 3 of fixed row positions into column 0 of the array, either through
' MyFunctions.GetIntegerFromString or by multiplying the number by the factor already held in
' column 5 of the same index. Three rows of digit strings fill the highest 39 indices, column 0 is
' copied into column 1, and nine name rows are centred in 20-character fields. Any exception along
' the way is reported with a message box and turns into a False result.
Partial Module M_GC1100_R1
    ''' <summary>
    ''' Returns True once every parameter and name has been read, or False after a message box if
    ''' any conversion, row lookup or string edit throws. It needs column 5 of Parameter_array_1_8
    ''' to already hold a scale factor for each scaled index, and table 0 to have at least 298 rows,
    ''' since row 297 is the highest one read. Writes happen in place, so a failure partway leaves
    ''' the earlier indices holding new values and the later ones holding whatever they held before.
    ''' </summary>
    Public Function ReadFromFile_1_8() As Boolean

        Try
            ' The 13 zeros are only an initial value; ReadString is overwritten from rows 12 to 14
            ' before any of its characters are read.
            Dim ReadString As String = "0000000000000"
            Dim TempString As String
            Dim NewTextStart As Integer

            ' The loop variable has no declared type, so each row and its Item calls are late
            ' bound. Every row is checked, not only the sensor rows. The replacements are written
            ' back into the DataSet, so the table keeps the new wording after this call and the
            ' GetIntegerFromString calls below receive the replaced text.
            For Each line In frmMain.DataSet_string.Tables(0).Rows
                ' Equals compares the whole cell exactly, so a value with extra spaces or
                ' different letter case is left unchanged.
                If line.Item(3).Equals("Energise to stop") Then
                    line.Item(3) = "Stop solenoid"
                End If

                If line.Item(3).Equals("ANLG_IN LOP") Then
                    line.Item(3) = "Lube Oil Pressure"
                End If

                If line.Item(3).Equals("ANLG_IN Eng_Temp") Then
                    line.Item(3) = "Engine Temperature Sensor"
                End If

                If line.Item(3).Equals("ANLG_IN Fuel_Level") Then
                    line.Item(3) = "Fuel Level Sensor"
                End If

            Next

            ' Index 0 is not taken from any row. Row-driven indices start at 1, read from row 2,
            ' so index n comes from row n+1 up to index 10.
            Parameter_array_1_8(0, 0) = 1 'Just an empty bit

            '########### Alarm 1 ###########

            Parameter_array_1_8(1, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 193)
            ' Each GetIntegerFromString call receives the cell text and a fixed number that
            ' differs between kinds of row; that number is the only difference between calls of
            ' the same kind.
            Parameter_array_1_8(2, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_1_8(3, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_1_8(4, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            ' Scaled rows multiply the displayed number by the factor in column 5 of the same
            ' index and round to the nearest integer, with halves going to the even neighbour; for
            ' example 1.5 with a factor of 10 gives 15. Convert.ToUInt16 throws for results below
            ' 0 or above 65535, which ends the whole read through the Catch.
            Parameter_array_1_8(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)) * Parameter_array_1_8(5, 5))
            Parameter_array_1_8(6, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 151)
            Parameter_array_1_8(7, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 182)
            Parameter_array_1_8(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(9).Item(3)) * Parameter_array_1_8(8, 5))
            Parameter_array_1_8(9, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10).Item(3), 184)
            Parameter_array_1_8(10, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 198)
            ' Rows 12 to 14 are skipped here because they hold the digit strings read near the
            ' end, so from index 11 onward the index equals the row minus 4.
            Parameter_array_1_8(11, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 151)
            Parameter_array_1_8(12, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(16).Item(3), 200)


            ' How row 17 is read depends on index 12, taken from row 16, so index 12 must be set
            ' first. When it is 1, the row is looked up with 199; otherwise it is a number scaled
            ' by column 5. For instance, if index 12 is not 1 and the factor is 10, a cell of 2.5
            ' stores 25.
            If Parameter_array_1_8(12, 0) = 1 Then
                Parameter_array_1_8(13, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 199)
            Else
                Parameter_array_1_8(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_1_8(13, 5))
            End If

            ' The start time and duration rows hold hhmm / 100 (12:30 shows as 12.3), so they are
            ' multiplied back by 100, not by column 5.
            Parameter_array_1_8(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)) * 100)
            Parameter_array_1_8(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * 100)

            ' Rows 20 to 25 repeat the shape of rows 15 to 19 with one extra looked-up row at the
            ' start, keeping the index equal to the row minus 4.
            Parameter_array_1_8(16, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 151)
            Parameter_array_1_8(17, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 151)
            Parameter_array_1_8(18, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22).Item(3), 200)
            ' The same switch as for rows 16 and 17 applies here: index 18 must be read before the
            ' branch for row 23 is chosen.
            If Parameter_array_1_8(18, 0) = 1 Then
                Parameter_array_1_8(19, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23).Item(3), 199)
            Else
                Parameter_array_1_8(19, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_1_8(19, 5))

            End If
            ' Rows 24 and 25 use the same hours-and-minutes-over-100 form as rows 18 and 19; for
            ' example 7.45 becomes 745.
            Parameter_array_1_8(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * 100)
            Parameter_array_1_8(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(25).Item(3)) * 100)

            Parameter_array_1_8(22, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26).Item(3), 151)

            ' Five blocks of six rows, starting at row 27, map to five indices each. The first,
            ' third, fourth, fifth and sixth rows of a block go to indices 23+5*by to 27+5*by. The
            ' second row of each block (28, 34, 40, 46, 52) is not converted here because it is
            ' read later as an auxiliary input name. For by = 4 the rows are 51, 53, 54, 55 and 56
            ' and the indices 43 to 47, so the next free index is 48.
            For by As Integer = 0 To 4
                Parameter_array_1_8(23 + 5 * by, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + 6 * by).Item(3), 7)
                Parameter_array_1_8(24 + 5 * by, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * by).Item(3), 166)
                Parameter_array_1_8(25 + 5 * by, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + 6 * by).Item(3), 157)
                Parameter_array_1_8(26 + 5 * by, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 6 * by).Item(3), 55)
                ' Here the multiplication is done on the cell object itself, which late binding
                ' converts from its text, and CInt then rounds the result. Unlike the UInt16 rows,
                ' a negative result is accepted.
                Parameter_array_1_8(27 + 5 * by, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * by).Item(3) * Parameter_array_1_8(27 + 5 * by, 5)))
            Next

            '########### Alarm 2 ###########

            Parameter_array_1_8(110, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 72)
            ' Row 121, looked up with 72, adds a leading entry. Rows 122 to 127 then follow the
            ' same six-row pattern as the loop above, with row 123 holding the name later placed
            ' in Aux_Inputs_Strings(5).
            Parameter_array_1_8(111, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 7)
            Parameter_array_1_8(112, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124).Item(3), 166)
            Parameter_array_1_8(113, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 157)
            Parameter_array_1_8(114, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 55)
            Parameter_array_1_8(115, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127).Item(3) * Parameter_array_1_8(115, 5)))

            ' The Alarm 2 groups are not written in index order. The block at rows 57 to 63 fills
            ' indices 48 to 53 and the one at rows 87 to 93 fills 77 to 82, each with a leading
            ' row (looked up with 70 and 71) and a skipped name row (59 and 89). Every skipped row
            ' widens the gap between row and index by one, which is how index 48 comes from row 57
            ' but index 54 from row 64.
            Parameter_array_1_8(48, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57).Item(3), 70)
            Parameter_array_1_8(49, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 7)
            Parameter_array_1_8(50, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60).Item(3), 166)
            Parameter_array_1_8(51, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 157)
            Parameter_array_1_8(52, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 55)
            Parameter_array_1_8(53, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(63).Item(3) * Parameter_array_1_8(53, 5)))

            Parameter_array_1_8(77, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87).Item(3), 71)
            Parameter_array_1_8(78, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(88).Item(3), 7)
            Parameter_array_1_8(79, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 166)
            Parameter_array_1_8(80, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 157)
            Parameter_array_1_8(81, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(92).Item(3), 55)
            Parameter_array_1_8(82, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(93).Item(3) * Parameter_array_1_8(82, 5)))

            ' Indices 54 to 56 continue straight after the rows 57 to 63 block with index equal to
            ' row minus 10, and indices 83 to 89 continue after the rows 87 to 93 block with index
            ' equal to row minus 11.
            Parameter_array_1_8(54, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(64).Item(3), 157)
            Parameter_array_1_8(55, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65).Item(3) * Parameter_array_1_8(55, 5)))
            Parameter_array_1_8(56, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(66).Item(3), 151)
            ' From row 94 to row 100, looked-up rows and scaled rows alternate, so each scaled
            ' value sits between two entries read with 151.
            Parameter_array_1_8(83, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 151)
            Parameter_array_1_8(84, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_1_8(84, 5)))
            Parameter_array_1_8(85, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96).Item(3), 151)
            Parameter_array_1_8(86, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(97).Item(3) * Parameter_array_1_8(86, 5)))
            Parameter_array_1_8(87, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(98).Item(3), 151)
            Parameter_array_1_8(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99).Item(3) * Parameter_array_1_8(88, 5)))
            Parameter_array_1_8(89, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(100).Item(3), 151)

            ' Indices 116 to 120 follow the rows 121 to 127 block with index equal to row minus
            ' 12. That gap then holds for every numbered parameter row read from 128 to 297.
            Parameter_array_1_8(116, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128).Item(3), 151)
            Parameter_array_1_8(117, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(129).Item(3) * Parameter_array_1_8(117, 5)))
            Parameter_array_1_8(118, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 151)
            Parameter_array_1_8(119, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131).Item(3) * Parameter_array_1_8(119, 5)))
            Parameter_array_1_8(120, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(132).Item(3), 151)

            ' Six pairs at rows 153 to 164 fill indices 141 to 152. The first row of each pair is
            ' looked up with 92 and the second with 167; for by = 5, rows 163 and 164 go to
            ' indices 151 and 152.
            For by As Integer = 0 To 5
                Parameter_array_1_8(141 + 2 * by, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153 + 2 * by).Item(3), 92)
                Parameter_array_1_8(142 + 2 * by, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(154 + 2 * by).Item(3), 167)
            Next

            ' Each pass fills one pair in each of three 20-row stretches: rows 133 to 152 into
            ' indices 121 to 140, rows 67 to 86 into 57 to 76, and rows 101 to 120 into 90 to 109.
            ' With by = 9 the last pairs are rows 151 and 152 into 139 and 140, rows 85 and 86
            ' into 75 and 76, and rows 119 and 120 into 108 and 109. All of them go through
            ' Convert.ToUInt16, so any negative or oversized result fails the read.
            For by As Integer = 0 To 9
                Parameter_array_1_8(121 + 2 * by, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(133 + 2 * by).Item(3)) * Parameter_array_1_8(121 + 2 * by, 5))
                Parameter_array_1_8(122 + 2 * by, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134 + 2 * by).Item(3)) * Parameter_array_1_8(122 + 2 * by, 5))

                Parameter_array_1_8(57 + 2 * by, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(67 + 2 * by).Item(3)) * Parameter_array_1_8(57 + 2 * by, 5))
                Parameter_array_1_8(58 + 2 * by, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68 + 2 * by).Item(3)) * Parameter_array_1_8(58 + 2 * by, 5))

                Parameter_array_1_8(90 + 2 * by, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + 2 * by).Item(3)) * Parameter_array_1_8(90 + 2 * by, 5))
                Parameter_array_1_8(91 + 2 * by, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(102 + 2 * by).Item(3)) * Parameter_array_1_8(91 + 2 * by, 5))
            Next

            ' Rows 165 to 180 are sixteen scaled numbers, one per index from 153 to 168.
            Parameter_array_1_8(153, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165).Item(3) * Parameter_array_1_8(153, 5)))
            Parameter_array_1_8(154, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_1_8(154, 5)))
            Parameter_array_1_8(155, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(167).Item(3) * Parameter_array_1_8(155, 5)))
            Parameter_array_1_8(156, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168).Item(3) * Parameter_array_1_8(156, 5)))
            Parameter_array_1_8(157, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(169).Item(3) * Parameter_array_1_8(157, 5)))
            Parameter_array_1_8(158, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170).Item(3) * Parameter_array_1_8(158, 5)))
            Parameter_array_1_8(159, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171).Item(3) * Parameter_array_1_8(159, 5)))
            Parameter_array_1_8(160, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(172).Item(3) * Parameter_array_1_8(160, 5)))
            Parameter_array_1_8(161, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(173).Item(3) * Parameter_array_1_8(161, 5)))
            Parameter_array_1_8(162, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(174).Item(3) * Parameter_array_1_8(162, 5)))
            Parameter_array_1_8(163, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(175).Item(3) * Parameter_array_1_8(163, 5)))
            Parameter_array_1_8(164, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(176).Item(3) * Parameter_array_1_8(164, 5)))
            Parameter_array_1_8(165, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(177).Item(3) * Parameter_array_1_8(165, 5)))
            Parameter_array_1_8(166, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(178).Item(3) * Parameter_array_1_8(166, 5)))
            Parameter_array_1_8(167, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(179).Item(3) * Parameter_array_1_8(167, 5)))
            Parameter_array_1_8(168, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(180).Item(3) * Parameter_array_1_8(168, 5)))

            '########### System setup ###########

            Parameter_array_1_8(169, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(181).Item(3), 168)
            ' Row 182 is halved and reduced by one rather than scaled: 4 gives 1 and 8 gives 3,
            ' while an odd value such as 5 gives 1.5, which CInt rounds to the even 2. A cell of 0
            ' stores -1, which CInt accepts.
            Parameter_array_1_8(170, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182).Item(3) / 2 - 1))
            Parameter_array_1_8(171, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(183).Item(3), 194)
            Parameter_array_1_8(172, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(184).Item(3) * Parameter_array_1_8(172, 5)))
            Parameter_array_1_8(173, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(185).Item(3) * Parameter_array_1_8(173, 5)))
            Parameter_array_1_8(174, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186).Item(3), 151)
            Parameter_array_1_8(175, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(187).Item(3), 157)
            Parameter_array_1_8(176, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188).Item(3), 151)
            ' From row 189 to row 204, each row looked up with 168 is followed by a scaled number,
            ' eight such pairs in all, and row 205 adds one more scaled value after the last pair.
            Parameter_array_1_8(177, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 168)
            Parameter_array_1_8(178, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_1_8(178, 5)))
            Parameter_array_1_8(179, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191).Item(3), 168)
            Parameter_array_1_8(180, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(192).Item(3) * Parameter_array_1_8(180, 5)))
            Parameter_array_1_8(181, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 168)
            Parameter_array_1_8(182, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(194).Item(3) * Parameter_array_1_8(182, 5)))
            Parameter_array_1_8(183, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(195).Item(3), 168)
            Parameter_array_1_8(184, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_1_8(184, 5)))
            Parameter_array_1_8(185, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 168)
            Parameter_array_1_8(186, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_1_8(186, 5)))
            Parameter_array_1_8(187, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 168)
            Parameter_array_1_8(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_1_8(188, 5)))
            Parameter_array_1_8(189, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201).Item(3), 168)
            Parameter_array_1_8(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_1_8(190, 5)))
            Parameter_array_1_8(191, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203).Item(3), 168)
            Parameter_array_1_8(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_1_8(192, 5)))
            Parameter_array_1_8(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_1_8(193, 5)))
            ' Rows 206 and 211, looked up with 154, are each followed by scaled rows up to the
            ' next lookup; rows 214 to 216 repeat this pattern with 157.
            Parameter_array_1_8(194, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206).Item(3), 154)
            Parameter_array_1_8(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_1_8(195, 5)))
            Parameter_array_1_8(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_1_8(196, 5)))
            Parameter_array_1_8(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_1_8(197, 5)))
            Parameter_array_1_8(198, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_1_8(198, 5)))
            Parameter_array_1_8(199, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211).Item(3), 154)
            Parameter_array_1_8(200, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_1_8(200, 5)))
            Parameter_array_1_8(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_1_8(201, 5)))
            Parameter_array_1_8(202, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214).Item(3), 157)
            Parameter_array_1_8(203, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_1_8(203, 5)))
            Parameter_array_1_8(204, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_1_8(204, 5)))


            '########### Engine ###########

            Parameter_array_1_8(205, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217).Item(3), 151)
            Parameter_array_1_8(206, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_1_8(206, 5)))
            Parameter_array_1_8(207, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219).Item(3), 151)
            Parameter_array_1_8(208, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 194)
            Parameter_array_1_8(209, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 151)
            Parameter_array_1_8(210, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 157)
            Parameter_array_1_8(211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223).Item(3), 151)
            Parameter_array_1_8(212, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_1_8(212, 5)))
            Parameter_array_1_8(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_1_8(213, 5)))
            Parameter_array_1_8(214, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 151)
            Parameter_array_1_8(215, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(227).Item(3) * Parameter_array_1_8(215, 5)))
            Parameter_array_1_8(216, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228).Item(3) * Parameter_array_1_8(216, 5)))
            Parameter_array_1_8(217, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 151)
            Parameter_array_1_8(218, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230).Item(3) * Parameter_array_1_8(218, 5)))
            Parameter_array_1_8(219, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_1_8(219, 5)))
            Parameter_array_1_8(220, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 151)
            Parameter_array_1_8(221, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_1_8(221, 5)))
            Parameter_array_1_8(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_1_8(222, 5)))
            ' Rows 235 and 274 are rounded with CInt but not multiplied by column 5, so whatever
            ' factor column 5 holds at indices 223 and 262 has no effect on them.
            Parameter_array_1_8(223, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3)))
            Parameter_array_1_8(224, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 151)
            Parameter_array_1_8(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_1_8(225, 5)))
            Parameter_array_1_8(226, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 151)
            Parameter_array_1_8(227, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 151)
            Parameter_array_1_8(228, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 151)
            Parameter_array_1_8(229, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_1_8(229, 5)))
            Parameter_array_1_8(230, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242).Item(3) * Parameter_array_1_8(230, 5)))
            Parameter_array_1_8(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_1_8(231, 5)))
            Parameter_array_1_8(232, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244).Item(3), 151)
            Parameter_array_1_8(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(245).Item(3) * Parameter_array_1_8(233, 5)))
            Parameter_array_1_8(234, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246).Item(3), 175)
            Parameter_array_1_8(235, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_1_8(235, 5)))
            Parameter_array_1_8(236, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(248).Item(3), 151)
            Parameter_array_1_8(237, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_1_8(237, 5)))
            Parameter_array_1_8(238, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_1_8(238, 5)))
            Parameter_array_1_8(239, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_1_8(239, 5)))
            Parameter_array_1_8(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_1_8(240, 5)))
            Parameter_array_1_8(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_1_8(241, 5)))
            Parameter_array_1_8(242, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 157)
            Parameter_array_1_8(243, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_1_8(243, 5)))
            Parameter_array_1_8(244, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_1_8(244, 5)))
            Parameter_array_1_8(245, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 157)
            Parameter_array_1_8(246, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_1_8(246, 5)))
            Parameter_array_1_8(247, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_1_8(247, 5)))
            Parameter_array_1_8(248, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 153)
            Parameter_array_1_8(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_1_8(249, 5)))
            Parameter_array_1_8(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3) * Parameter_array_1_8(250, 5)))
            Parameter_array_1_8(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263).Item(3) * Parameter_array_1_8(251, 5)))
            Parameter_array_1_8(252, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 151)
            Parameter_array_1_8(253, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_1_8(253, 5)))
            Parameter_array_1_8(254, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 155)
            Parameter_array_1_8(255, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_1_8(255, 5)))
            Parameter_array_1_8(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_1_8(256, 5)))
            Parameter_array_1_8(257, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_1_8(257, 5)))
            Parameter_array_1_8(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_1_8(258, 5)))
            Parameter_array_1_8(259, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 201)
            Parameter_array_1_8(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_1_8(260, 5)))
            Parameter_array_1_8(261, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 171)
            Parameter_array_1_8(262, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3)))
            Parameter_array_1_8(263, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_1_8(263, 5)))
            Parameter_array_1_8(264, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3) * Parameter_array_1_8(264, 5)))
            Parameter_array_1_8(265, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_1_8(265, 5)))
            Parameter_array_1_8(266, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_1_8(266, 5)))
            Parameter_array_1_8(267, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279).Item(3), 202)
            Parameter_array_1_8(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(280).Item(3) * Parameter_array_1_8(268, 5)))
            Parameter_array_1_8(269, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_1_8(269, 5)))
            Parameter_array_1_8(270, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_1_8(270, 5)))
            Parameter_array_1_8(271, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_1_8(271, 5)))
            Parameter_array_1_8(272, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_1_8(272, 5)))
            Parameter_array_1_8(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_1_8(273, 5)))
            Parameter_array_1_8(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_1_8(274, 5)))
            Parameter_array_1_8(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_1_8(275, 5)))
            Parameter_array_1_8(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_1_8(276, 5)))
            Parameter_array_1_8(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_1_8(277, 5)))
            Parameter_array_1_8(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_1_8(278, 5)))
            Parameter_array_1_8(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_1_8(279, 5)))
            Parameter_array_1_8(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_1_8(280, 5)))
            Parameter_array_1_8(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_1_8(281, 5)))
            Parameter_array_1_8(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_1_8(282, 5)))
            Parameter_array_1_8(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_1_8(283, 5)))
            Parameter_array_1_8(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_1_8(284, 5)))
            Parameter_array_1_8(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_1_8(285, 5)))

            'Inputs config
            ReadString = frmMain.DataSet_string.Tables(0).Rows(12).Item(3).ToString
            ' Each of the first 13 characters of the row 12 string becomes one array entry by
            ' subtracting the code of '0', so '1' stores 1 and '0' stores 0. A non-digit is not
            ' rejected ('A' stores 17). A string shorter than 13 characters makes ElementAt throw,
            ' which fails the whole read, and characters after the 13th are ignored.
            For by As Integer = 0 To 12
                Parameter_array_1_8(286 + by, 0) = (AscW(ReadString.ElementAt(by)) - 48)
            Next

            ReadString = frmMain.DataSet_string.Tables(0).Rows(13).Item(3).ToString
            ' Row 13 fills indices 299 to 311 in the same way, directly after row 12's 286 to 298.
            For by As Integer = 0 To 12
                Parameter_array_1_8(299 + by, 0) = (AscW(ReadString.ElementAt(by)) - 48)
            Next

            ReadString = frmMain.DataSet_string.Tables(0).Rows(14).Item(3).ToString
            ' Row 14 fills 312 to 324, making 324 the highest index this method writes.
            For by As Integer = 0 To 12
                Parameter_array_1_8(312 + by, 0) = (AscW(ReadString.ElementAt(by)) - 48)
            Next

            ' Column 1 receives a copy of column 0 for indices 0 to 324, the full range written
            ' above. The name handling below runs after the copy, so a failure there still leaves
            ' the two columns equal.
            For by As Integer = 0 To 324
                Parameter_array_1_8(by, 1) = Parameter_array_1_8(by, 0)
            Next

            'Auxiliary inputs names
            For by As Integer = 0 To 9
                ' All ten slots are reset to 20 spaces, including slot 9, which nothing below
                ' fills. A name from an earlier read therefore never survives, and each slot keeps
                ' a width of 20.
                Aux_Inputs_Strings(by) = "                    "
            Next

            ' Rows 28, 34, 40, 46 and 52 are the name rows skipped by the five-block loop, and
            ' they give slots 0 to 4.
            TempString = frmMain.DataSet_string.Tables(0).Rows(28).Item(3).ToString
            ' Assigning the Double quotient to an Integer rounds it, with halves going to the even
            ' neighbour, so a 5-character name gives 2 and a 7-character name gives 4.
            ' NewTextStart then becomes 8 or 6, which places the name about the middle of the
            ' 20-character field.
            NewTextStart = TempString.Length / 2
            NewTextStart = 10 - NewTextStart
            ' Removing exactly as many spaces as the name has characters before inserting it keeps
            ' the slot at 20 characters. A name longer than 20 characters makes Remove throw and
            ' the method return False, while an empty name leaves the 20 spaces untouched.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(NewTextStart, TempString.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(NewTextStart, TempString)


            TempString = frmMain.DataSet_string.Tables(0).Rows(34).Item(3).ToString
            NewTextStart = TempString.Length / 2
            NewTextStart = 10 - NewTextStart
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(NewTextStart, TempString.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(NewTextStart, TempString)


            TempString = frmMain.DataSet_string.Tables(0).Rows(40).Item(3).ToString
            NewTextStart = TempString.Length / 2
            NewTextStart = 10 - NewTextStart
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(NewTextStart, TempString.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(NewTextStart, TempString)


            TempString = frmMain.DataSet_string.Tables(0).Rows(46).Item(3).ToString
            NewTextStart = TempString.Length / 2
            NewTextStart = 10 - NewTextStart
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(NewTextStart, TempString.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(NewTextStart, TempString)

            TempString = frmMain.DataSet_string.Tables(0).Rows(52).Item(3).ToString
            NewTextStart = TempString.Length / 2
            NewTextStart = 10 - NewTextStart
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(NewTextStart, TempString.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(NewTextStart, TempString)

            ' Slot 5 takes row 123, the name row inside the rows 121 to 127 block, so slot order
            ' does not follow row order: slots 5, 6 and 7 come from rows 123, 59 and 89.
            TempString = frmMain.DataSet_string.Tables(0).Rows(123).Item(3).ToString
            NewTextStart = TempString.Length / 2
            NewTextStart = 10 - NewTextStart
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(NewTextStart, TempString.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(NewTextStart, TempString)

            TempString = frmMain.DataSet_string.Tables(0).Rows(59).Item(3).ToString
            NewTextStart = TempString.Length / 2
            NewTextStart = 10 - NewTextStart
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(NewTextStart, TempString.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(NewTextStart, TempString)

            TempString = frmMain.DataSet_string.Tables(0).Rows(89).Item(3).ToString
            NewTextStart = TempString.Length / 2
            NewTextStart = 10 - NewTextStart
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(NewTextStart, TempString.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(NewTextStart, TempString)

            ' Slot 8 takes row 0, which no numeric read in this method uses.
            TempString = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            NewTextStart = TempString.Length / 2
            NewTextStart = 10 - NewTextStart
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(NewTextStart, TempString.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(NewTextStart, TempString)


        Catch ex As Exception
            ' Every failure above ends here with the same message and a False result, without
            ' naming the row that caused it. This covers a missing row, an unparsable or
            ' out-of-range number, a short digit string or an over-long name.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            Return False
        End Try

        ' True is reached only after the whole sequence, including all nine names, has completed
        ' without an exception.
        Return True
    End Function

End Module
