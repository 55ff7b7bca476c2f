' Loads one configuration table, already held in frmMain.DataSet_string, into the shared
' Parameter_array_GC600_R1 and into ten display labels in myDefinitions.Aux_Inputs_Strings32.
' Every value comes from column 3 of a table row, and ten rows hold label text instead of
' parameters, so a parameter's row index is its own index plus the number of label rows above it.
' Each cell is converted in one of two ways: through MyFunctions.GetIntegerFromString, or as a
' number multiplied by the factor that must already sit in column 5 of that parameter's own slot.
' Once all reads are done, column 0 is copied into column 1 for parameters 0 to 330, and then the
' labels are centred into fixed-width blank strings. Any exception stops the whole load, and the
' function then returns False.
Partial Module M_GC600__R1

    ''' <summary>
    ''' Returns True only when every read and every label placement finishes without an exception.
    ''' When it returns False, nothing is rolled back: column 0 of the array may already hold some
    ''' new values, while column 1 and the labels still hold earlier ones. The table must have at
    ''' least 341 rows, because the highest row read is 340. Column 5 of each scaled slot must be
    ''' filled before the call, because the reads multiply by it.
    ''' </summary>
    Public Function ReadFromFile_GC600_R1() As Boolean
        ' A single Try covers the whole body. A bad cell anywhere, such as text that is not a
        ' number or a row index past the end of the table, therefore ends the load at that point
        ' rather than skipping just that one parameter.
        Try
            'This subroutine reads data from the dataset and assigns to the parameter array (inside the.csv file)

            Parameter_array_GC600_R1(0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193) 'AI1
            ' Parameters 1 to 4 share the second argument 151 with parameter 7 and with many later
            ' selections, so lines that look alike can still differ only in their row and slot
            ' indices.
            Parameter_array_GC600_R1(1, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151) 'AI1 type
            Parameter_array_GC600_R1(2, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151) 'AI2 type
            Parameter_array_GC600_R1(3, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151) 'AI3 type
            Parameter_array_GC600_R1(4, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151) 'AI4 type
            Parameter_array_GC600_R1(5, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149) 'AI5 type
            ' This is the scaled form. The cell is parsed as a Double using the current culture,
            ' so the file's decimal separator must match it. The result is multiplied by the
            ' factor in column 5 of this same parameter. Convert.ToUInt16 then rounds to the
            ' nearest whole number, with ties going to even. For example, a cell of 12.5 with a
            ' factor of 10 gives 125. A product below zero or above 65535 raises
            ' OverflowException, which ends the load with False.
            Parameter_array_GC600_R1(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC600_R1(6, 5)) 'AI5 value 4-20ma
            Parameter_array_GC600_R1(7, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151) 'AI6 type
            ' Parameter 8 at row 9 still follows the row = parameter + 1 layout.
            Parameter_array_GC600_R1(8, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182) 'AI1 nominal
            ' The row index here is NumberOfAuxiliaryStings, and the next line uses the same name
            ' as its slot index. Changing that value therefore moves both the row read here and
            ' the slot written on the next line.
            Parameter_array_GC600_R1(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)) * Parameter_array_GC600_R1(9, 5)) 'AI2 nominal 4-20mA
            ' The slot for this line is NumberOfAuxiliaryStings, while the row it reads is the
            ' fixed row 11. Its neighbours follow row = parameter + 1, and this line matches them
            ' only when that value is 10.
            Parameter_array_GC600_R1(NumberOfAuxiliaryStings, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_GC600_R1(11, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            Parameter_array_GC600_R1(12, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            ' Parameter 13 has to be read before the If below, because its value decides how row
            ' 15 is converted.
            Parameter_array_GC600_R1(13, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200)
            ' A value of exactly 1 takes the GetIntegerFromString path. Any other result,
            ' including 0, treats row 15 as a number and scales it by the factor in column 5 of
            ' parameter 14.
            If (Parameter_array_GC600_R1(13, 0) = 1) Then 'DO made from relays
                Parameter_array_GC600_R1(14, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199)
            Else 'DO made from active power, frequency or some variable from the electrical symbols 4-20mA
                ' On this path row 15 must hold a number the current culture can parse. A product
                ' outside 0 to 65535 throws, and the load then returns False.
                Parameter_array_GC600_R1(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC600_R1(14, 5)) 'DO1_setpoint
            End If
            ' Rows 16 and 17 are always scaled, whatever parameter 13 selected.
            Parameter_array_GC600_R1(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC600_R1(15, 5))
            Parameter_array_GC600_R1(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC600_R1(16, 5))
            ' Parameters 17 to 22 repeat the shape of 11 to 16, six rows further down: two
            ' selections, a selector at 19, the value it governs at 20, then two scaled numbers.
            Parameter_array_GC600_R1(17, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            Parameter_array_GC600_R1(18, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)
            ' Parameter 19 is read first so that the If on the next line can decide how row 21
            ' becomes parameter 20.
            Parameter_array_GC600_R1(19, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200)
            If (Parameter_array_GC600_R1(19, 0) = 1) Then 'DO made from relays
                Parameter_array_GC600_R1(20, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199)
            Else 'DO made from active power, frequency or some variable from the electrical symbols 4-20mA
                Parameter_array_GC600_R1(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC600_R1(20, 5))
            End If
            Parameter_array_GC600_R1(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC600_R1(21, 5))
            Parameter_array_GC600_R1(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC600_R1(22, 5))
            ' Parameters 23 to 26 close the directly indexed run at row 27, just before the first
            ' loop block starts at row 28.
            Parameter_array_GC600_R1(23, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151)
            Parameter_array_GC600_R1(24, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            Parameter_array_GC600_R1(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_GC600_R1(25, 5))
            Parameter_array_GC600_R1(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_GC600_R1(26, 5))

            ' This loop fills five blocks of five parameters each. Block g_i fills parameters
            ' 27+5g_i to 31+5g_i from six rows starting at 28+6g_i, skipping row 29+6g_i. For g_i
            ' = 2, parameters 37 to 41 come from rows 40, 42, 43, 44 and 45. The skipped row 41 is
            ' the label later centred into Aux_Inputs_Strings32(2). After the loop, parameter 51
            ' has come from row 57.
            For g_i = 0 To 4
                ' Row 28+6g_i is the first row of each block. For g_i = 4 that is row 52, which
                ' goes to parameter 47.
                Parameter_array_GC600_R1(27 + 5 * g_i, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * g_i).Item(3), 17)
                ' The jump from 28+6g_i to 30+6g_i steps over the block's label row.
                Parameter_array_GC600_R1(28 + 5 * g_i, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + 6 * g_i).Item(3), 166)
                Parameter_array_GC600_R1(29 + 5 * g_i, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 6 * g_i).Item(3), 157)
                Parameter_array_GC600_R1(30 + 5 * g_i, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * g_i).Item(3), 55)
                Parameter_array_GC600_R1(31 + 5 * g_i, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + 6 * g_i).Item(3) * Parameter_array_GC600_R1(31 + 5 * g_i, 5))
            Next

            ' This is the same five-setting block shape as the loop, written out for parameters
            ' 118 to 123 from rows 126 to 132. Row 128 is left for the label in
            ' Aux_Inputs_Strings32(5). The offset is 8 for the first two parameters because eight
            ' label rows lie above them: 0, 29, 35, 41, 47, 53, 60 and 92.
            Parameter_array_GC600_R1(118, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 56)
            Parameter_array_GC600_R1(119, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 17)
            Parameter_array_GC600_R1(120, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 166)
            Parameter_array_GC600_R1(121, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)
            Parameter_array_GC600_R1(122, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 55)
            Parameter_array_GC600_R1(123, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC600_R1(123, 5))

            ' This block fills parameters 52 to 57 from rows 58 to 64, skipping label row 60. The
            ' blocks are not written in parameter order. That does not change the result, because
            ' each line reads only its own cell and its own column 5.
            Parameter_array_GC600_R1(52, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 57)
            Parameter_array_GC600_R1(53, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 17)
            Parameter_array_GC600_R1(54, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)
            Parameter_array_GC600_R1(55, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            Parameter_array_GC600_R1(56, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)
            Parameter_array_GC600_R1(57, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_GC600_R1(57, 5))

            ' Parameters 83 to 88 come from rows 90 to 96, and row 92 is the label for
            ' Aux_Inputs_Strings32(7).
            Parameter_array_GC600_R1(83, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 58)
            Parameter_array_GC600_R1(84, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 17)
            Parameter_array_GC600_R1(85, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)
            Parameter_array_GC600_R1(86, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)
            Parameter_array_GC600_R1(87, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)
            Parameter_array_GC600_R1(88, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC600_R1(88, 5))

            ' Parameters 149 to 154 come from rows 158 to 164. Row 160 is the last label row, so
            ' from parameter 151 onward every row index is the parameter index plus 10, up to
            ' parameter 330 at row 340.
            Parameter_array_GC600_R1(149, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 78)
            Parameter_array_GC600_R1(150, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 17)
            Parameter_array_GC600_R1(151, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 166)
            Parameter_array_GC600_R1(152, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 157)
            Parameter_array_GC600_R1(153, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 55)
            Parameter_array_GC600_R1(154, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164).Item(3) * Parameter_array_GC600_R1(154, 5))

            ' Parameters 58 to 62 sit at offset 7, in rows 65 to 69, between label rows 60 and 92.
            ' The odd rows are read as selections and the even rows as scaled numbers.
            Parameter_array_GC600_R1(58, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)
            Parameter_array_GC600_R1(59, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_GC600_R1(59, 5))
            Parameter_array_GC600_R1(60, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)
            Parameter_array_GC600_R1(61, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_GC600_R1(61, 5))
            Parameter_array_GC600_R1(62, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 157)

            ' Parameters 89 to 97 come from rows 97 to 105, at offset 8, because label row 92 now
            ' lies above them.
            Parameter_array_GC600_R1(89, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            Parameter_array_GC600_R1(90, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_GC600_R1(90, 5))
            Parameter_array_GC600_R1(91, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)
            Parameter_array_GC600_R1(92, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_GC600_R1(92, 5))
            Parameter_array_GC600_R1(93, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101).Item(3) * Parameter_array_GC600_R1(93, 5))
            Parameter_array_GC600_R1(94, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102).Item(3), 151)
            Parameter_array_GC600_R1(95, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(103).Item(3) * Parameter_array_GC600_R1(95, 5))
            Parameter_array_GC600_R1(96, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 157)
            ' Parameter 97 closes this run at row 105. The next parameter, 98, is filled by the
            ' paired loop below from row 106.
            Parameter_array_GC600_R1(97, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 204)

            ' Parameters 124 to 128 come from rows 133 to 137, at offset 9, because label row 128
            ' is above them.
            Parameter_array_GC600_R1(124, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            Parameter_array_GC600_R1(125, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC600_R1(125, 5))
            Parameter_array_GC600_R1(126, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135).Item(3), 151)
            Parameter_array_GC600_R1(127, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(136).Item(3) * Parameter_array_GC600_R1(127, 5))
            Parameter_array_GC600_R1(128, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137).Item(3), 157)

            ' Parameters 155 to 159 come from rows 165 to 169, at offset 10.
            Parameter_array_GC600_R1(155, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 151)
            Parameter_array_GC600_R1(156, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_GC600_R1(156, 5))
            Parameter_array_GC600_R1(157, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)
            Parameter_array_GC600_R1(158, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168).Item(3) * Parameter_array_GC600_R1(158, 5))
            ' Parameter 159 at row 169 is the last single read before the paired loops take over
            ' at rows 170 and 190.
            Parameter_array_GC600_R1(159, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 160)

            ' This loop fills twelve parameters in pairs, keeping the offset of 10. For example,
            ' g_i = 3 fills parameter 186 from row 196 and parameter 187 from row 197.
            For g_i = 0 To 5 'Get the data for the functions AI1 to AI6
                Parameter_array_GC600_R1(180 + 2 * g_i, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190 + 2 * g_i).Item(3), 120)
                Parameter_array_GC600_R1(181 + 2 * g_i, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191 + 2 * g_i).Item(3), 167)
            Next

            ' Each pass fills one pair in each of four interleaved ranges. After ten passes,
            ' parameters 63 to 82, 98 to 117, 129 to 148 and 160 to 179 are all set. For g_i = 9,
            ' the first pair is parameters 147 and 148 from rows 156 and 157 (offset 9), and the
            ' last pair is 178 and 179 from rows 188 and 189 (offset 10).
            For g_i = 0 To 9
                ' Row and parameter advance by 2 together on each pass, so the gap between them
                ' stays fixed within each range: 9 here, 7 for parameters 63 upward, and 8 for 98
                ' upward.
                Parameter_array_GC600_R1(129 + 2 * g_i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + 2 * g_i).Item(3)) * Parameter_array_GC600_R1(129 + 2 * g_i, 5))
                Parameter_array_GC600_R1(130 + 2 * g_i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + 2 * g_i).Item(3)) * Parameter_array_GC600_R1(130 + 2 * g_i, 5))
                Parameter_array_GC600_R1(63 + 2 * g_i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + 2 * g_i).Item(3)) * Parameter_array_GC600_R1(63 + 2 * g_i, 5))
                Parameter_array_GC600_R1(64 + 2 * g_i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + 2 * g_i).Item(3)) * Parameter_array_GC600_R1(64 + 2 * g_i, 5))
                Parameter_array_GC600_R1(98 + 2 * g_i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + 2 * g_i).Item(3)) * Parameter_array_GC600_R1(98 + 2 * g_i, 5))
                Parameter_array_GC600_R1(99 + 2 * g_i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + 2 * g_i).Item(3)) * Parameter_array_GC600_R1(99 + 2 * g_i, 5))
                ' The even member of this range is stored without the column 5 factor, so a cell
                ' of 3 gives 3. Convert.ToUInt16 still rounds the value and still rejects anything
                ' outside 0 to 65535.
                Parameter_array_GC600_R1(160 + 2 * g_i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 2 * g_i).Item(3)))
                Parameter_array_GC600_R1(161 + 2 * g_i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + 2 * g_i).Item(3)) * Parameter_array_GC600_R1(161 + 2 * g_i, 5))
            Next

            ' From here to parameter 330, the code reads one parameter per row at row = parameter
            ' + 10. Numbers use the late-bound scaled form, and selections use
            ' GetIntegerFromString.
            Parameter_array_GC600_R1(192, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC600_R1(192, 5))
            Parameter_array_GC600_R1(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC600_R1(193, 5))
            Parameter_array_GC600_R1(194, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC600_R1(194, 5))
            Parameter_array_GC600_R1(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC600_R1(195, 5))
            Parameter_array_GC600_R1(196, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC600_R1(196, 5))
            Parameter_array_GC600_R1(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC600_R1(197, 5))
            Parameter_array_GC600_R1(198, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC600_R1(198, 5))
            Parameter_array_GC600_R1(199, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC600_R1(199, 5))
            Parameter_array_GC600_R1(200, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC600_R1(200, 5))
            Parameter_array_GC600_R1(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC600_R1(201, 5))
            Parameter_array_GC600_R1(202, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC600_R1(202, 5))
            Parameter_array_GC600_R1(203, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC600_R1(203, 5))
            Parameter_array_GC600_R1(204, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC600_R1(204, 5))
            Parameter_array_GC600_R1(205, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_GC600_R1(205, 5))
            Parameter_array_GC600_R1(206, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC600_R1(206, 5))
            Parameter_array_GC600_R1(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC600_R1(207, 5))
            Parameter_array_GC600_R1(208, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC600_R1(208, 5))
            Parameter_array_GC600_R1(209, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC600_R1(209, 5))
            ' Each GetIntegerFromString call carries its own second argument. A line copied to add
            ' a parameter needs that number checked, as well as its row and slot indices.
            Parameter_array_GC600_R1(210, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168)
            Parameter_array_GC600_R1(211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 172)
            Parameter_array_GC600_R1(212, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 194)
            Parameter_array_GC600_R1(213, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC600_R1(213, 5))
            Parameter_array_GC600_R1(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC600_R1(214, 5))
            Parameter_array_GC600_R1(215, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 151)
            Parameter_array_GC600_R1(216, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 157)
            Parameter_array_GC600_R1(217, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)
            Parameter_array_GC600_R1(218, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168)
            Parameter_array_GC600_R1(219, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC600_R1(219, 5))
            Parameter_array_GC600_R1(220, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_GC600_R1(221, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC600_R1(221, 5))
            Parameter_array_GC600_R1(222, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 168)
            Parameter_array_GC600_R1(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC600_R1(223, 5))
            Parameter_array_GC600_R1(224, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 168)
            Parameter_array_GC600_R1(225, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC600_R1(225, 5))
            Parameter_array_GC600_R1(226, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 168)
            Parameter_array_GC600_R1(227, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC600_R1(227, 5))
            Parameter_array_GC600_R1(228, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 168)
            Parameter_array_GC600_R1(229, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC600_R1(229, 5))
            Parameter_array_GC600_R1(230, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 168)
            Parameter_array_GC600_R1(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC600_R1(231, 5))
            Parameter_array_GC600_R1(232, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 168)
            Parameter_array_GC600_R1(233, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC600_R1(233, 5))
            Parameter_array_GC600_R1(234, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC600_R1(234, 5))
            Parameter_array_GC600_R1(235, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 157)
            Parameter_array_GC600_R1(236, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC600_R1(236, 5))
            Parameter_array_GC600_R1(237, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC600_R1(237, 5))
            Parameter_array_GC600_R1(238, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC600_R1(238, 5))
            Parameter_array_GC600_R1(239, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 169)
            Parameter_array_GC600_R1(240, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC600_R1(240, 5))
            Parameter_array_GC600_R1(241, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 157)
            Parameter_array_GC600_R1(242, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC600_R1(242, 5))
            Parameter_array_GC600_R1(243, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC600_R1(243, 5))
            Parameter_array_GC600_R1(244, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 157)
            Parameter_array_GC600_R1(245, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_GC600_R1(245, 5))
            Parameter_array_GC600_R1(246, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_GC600_R1(246, 5))
            Parameter_array_GC600_R1(247, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 151)
            Parameter_array_GC600_R1(248, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_GC600_R1(248, 5))
            Parameter_array_GC600_R1(249, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            Parameter_array_GC600_R1(250, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 194)
            Parameter_array_GC600_R1(251, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 151)
            Parameter_array_GC600_R1(252, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 156)
            Parameter_array_GC600_R1(253, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_GC600_R1(254, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 151)
            Parameter_array_GC600_R1(255, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC600_R1(255, 5))
            Parameter_array_GC600_R1(256, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC600_R1(256, 5))
            Parameter_array_GC600_R1(257, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_GC600_R1(258, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC600_R1(258, 5))
            Parameter_array_GC600_R1(259, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC600_R1(259, 5))
            Parameter_array_GC600_R1(260, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 151)
            Parameter_array_GC600_R1(261, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC600_R1(261, 5))
            Parameter_array_GC600_R1(262, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC600_R1(262, 5))
            Parameter_array_GC600_R1(263, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 151)
            Parameter_array_GC600_R1(264, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_GC600_R1(264, 5))
            Parameter_array_GC600_R1(265, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC600_R1(265, 5))
            ' Parameter 266 is stored as the plain parsed number, with no factor taken from column
            ' 5.
            Parameter_array_GC600_R1(266, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3))
            Parameter_array_GC600_R1(267, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277).Item(3), 151)
            Parameter_array_GC600_R1(268, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC600_R1(268, 5))
            Parameter_array_GC600_R1(269, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279).Item(3), 151)
            Parameter_array_GC600_R1(270, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 151)
            Parameter_array_GC600_R1(271, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(281).Item(3), 151)
            Parameter_array_GC600_R1(272, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC600_R1(272, 5))
            Parameter_array_GC600_R1(273, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC600_R1(273, 5))
            Parameter_array_GC600_R1(274, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC600_R1(274, 5))
            Parameter_array_GC600_R1(275, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 151)
            Parameter_array_GC600_R1(276, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC600_R1(276, 5))
            Parameter_array_GC600_R1(277, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287).Item(3), 175)
            Parameter_array_GC600_R1(278, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC600_R1(278, 5))
            Parameter_array_GC600_R1(279, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_GC600_R1(279, 5))
            Parameter_array_GC600_R1(280, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290).Item(3), 151)
            Parameter_array_GC600_R1(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC600_R1(281, 5))
            Parameter_array_GC600_R1(282, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC600_R1(282, 5))
            Parameter_array_GC600_R1(283, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC600_R1(283, 5))
            Parameter_array_GC600_R1(284, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC600_R1(284, 5))
            Parameter_array_GC600_R1(285, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC600_R1(285, 5))
            Parameter_array_GC600_R1(286, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 157)
            Parameter_array_GC600_R1(287, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC600_R1(287, 5))
            Parameter_array_GC600_R1(288, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC600_R1(288, 5))
            Parameter_array_GC600_R1(289, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)
            Parameter_array_GC600_R1(290, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC600_R1(290, 5))
            Parameter_array_GC600_R1(291, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC600_R1(291, 5))
            Parameter_array_GC600_R1(292, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 157)
            Parameter_array_GC600_R1(293, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC600_R1(293, 5))
            Parameter_array_GC600_R1(294, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC600_R1(294, 5))
            Parameter_array_GC600_R1(295, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC600_R1(295, 5))
            Parameter_array_GC600_R1(296, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 151)
            Parameter_array_GC600_R1(297, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC600_R1(297, 5))
            Parameter_array_GC600_R1(298, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), 165)
            Parameter_array_GC600_R1(299, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC600_R1(299, 5))
            Parameter_array_GC600_R1(300, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC600_R1(300, 5))
            Parameter_array_GC600_R1(301, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC600_R1(301, 5))
            Parameter_array_GC600_R1(302, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(312).Item(3) * Parameter_array_GC600_R1(302, 5))
            Parameter_array_GC600_R1(303, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313).Item(3), 201)
            Parameter_array_GC600_R1(304, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC600_R1(304, 5))
            Parameter_array_GC600_R1(305, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315).Item(3), 171)
            ' Parameter 306 is also stored unscaled, like parameter 266.
            Parameter_array_GC600_R1(306, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3))
            Parameter_array_GC600_R1(307, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC600_R1(307, 5))
            Parameter_array_GC600_R1(308, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC600_R1(308, 5))
            Parameter_array_GC600_R1(309, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC600_R1(309, 5))
            Parameter_array_GC600_R1(310, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC600_R1(310, 5))

            ' Parameter 312 is read before 311 and 313. Each line depends only on its own cell and
            ' its own column 5, so the order of these lines does not change the result.
            Parameter_array_GC600_R1(312, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322).Item(3), 202) 'Select control panel 

            ' The trailing scaled values keep row = parameter + 10.
            Parameter_array_GC600_R1(311, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_GC600_R1(311, 5))
            Parameter_array_GC600_R1(313, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_GC600_R1(313, 5))

            Parameter_array_GC600_R1(314, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_GC600_R1(314, 5))
            Parameter_array_GC600_R1(315, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_GC600_R1(315, 5))
            Parameter_array_GC600_R1(316, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_GC600_R1(316, 5))
            Parameter_array_GC600_R1(317, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(327).Item(3) * Parameter_array_GC600_R1(317, 5))
            Parameter_array_GC600_R1(318, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(328).Item(3) * Parameter_array_GC600_R1(318, 5))
            Parameter_array_GC600_R1(319, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_GC600_R1(319, 5))
            Parameter_array_GC600_R1(320, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_GC600_R1(320, 5))

            Parameter_array_GC600_R1(321, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_GC600_R1(321, 5))
            Parameter_array_GC600_R1(322, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_GC600_R1(322, 5))
            Parameter_array_GC600_R1(323, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_GC600_R1(323, 5))
            Parameter_array_GC600_R1(324, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_GC600_R1(324, 5))
            Parameter_array_GC600_R1(325, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_GC600_R1(325, 5))
            Parameter_array_GC600_R1(326, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336).Item(3) * Parameter_array_GC600_R1(326, 5))
            Parameter_array_GC600_R1(327, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_GC600_R1(327, 5))

            ' Parameter 330 at row 340 is the last value read. It sets both the 341-row minimum
            ' for the table and the upper bound of the copy loop below.
            Parameter_array_GC600_R1(328, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_GC600_R1(328, 5))
            Parameter_array_GC600_R1(329, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_GC600_R1(329, 5))
            Parameter_array_GC600_R1(330, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_GC600_R1(330, 5))

            ' This loop runs only after every read has succeeded, so column 1 is updated all at
            ' once. If any earlier line threw, control went to Catch instead. Column 1 then still
            ' holds the previous load while column 0 is partly new. A parameter added beyond 330
            ' also needs this bound raised.
            For g_i = 0 To 330 'Set local variable with parameter value
                Parameter_array_GC600_R1(g_i, 1) = Parameter_array_GC600_R1(g_i, 0) 'So the proper value is saved as "previous value"
            Next

            ' All ten labels are reset to the same blank string. The Remove and Insert below then
            ' replace spaces in a fixed-width field, and no text from an earlier load survives.
            For i_1 = 0 To 9 'Clear the strings before assignment
                myDefinitions.Aux_Inputs_Strings32(i_1) = "                                "
            Next

            Dim strTemp_GC600__R1 As String
            Dim InitPos_GC600__R1 As Integer
            ' The label for entry 0 comes from row 29, the row the first loop block skipped. An
            ' empty DBNull cell becomes an empty string through ToString, which leaves the blank
            ' field unchanged.
            strTemp_GC600__R1 = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString
            ' Length / 2 is floating-point division, and assigning it to an Integer rounds to the
            ' nearest whole number, with ties going to even. A 5-character label gives 2.5, which
            ' rounds to 2, so the text starts at 14. A 7-character label gives 3.5, which rounds
            ' to 4, so it starts at 12.
            InitPos_GC600__R1 = ((strTemp_GC600__R1.Length) / 2) 'Get the close position to the centre of 16 char
            InitPos_GC600__R1 = 16 - InitPos_GC600__R1
            ' The code removes exactly as many spaces as the label has characters, then inserts
            ' the label at the same position, so the field keeps the blank string's length. A
            ' label too long for the field makes the start negative, or makes the removed span run
            ' past the end. Remove then throws ArgumentOutOfRangeException, and the function
            ' returns False.
            myDefinitions.Aux_Inputs_Strings32(0) = myDefinitions.Aux_Inputs_Strings32(0).ToString.Remove(InitPos_GC600__R1, strTemp_GC600__R1.Length) 'Delete back space
            myDefinitions.Aux_Inputs_Strings32(0) = myDefinitions.Aux_Inputs_Strings32(0).ToString.Insert(InitPos_GC600__R1, strTemp_GC600__R1) 'Insert text into the centre
            ' Rows 35, 41, 47 and 53 hold the labels for entries 1 to 4. They are six rows apart,
            ' like the loop blocks they sit inside.
            strTemp_GC600__R1 = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString
            InitPos_GC600__R1 = ((strTemp_GC600__R1.Length) / 2)
            InitPos_GC600__R1 = 16 - InitPos_GC600__R1
            myDefinitions.Aux_Inputs_Strings32(1) = myDefinitions.Aux_Inputs_Strings32(1).ToString.Remove(InitPos_GC600__R1, strTemp_GC600__R1.Length) 'Delete back space
            myDefinitions.Aux_Inputs_Strings32(1) = myDefinitions.Aux_Inputs_Strings32(1).ToString.Insert(InitPos_GC600__R1, strTemp_GC600__R1) 'Insert text into the centre
            strTemp_GC600__R1 = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString
            InitPos_GC600__R1 = ((strTemp_GC600__R1.Length) / 2)
            InitPos_GC600__R1 = 16 - InitPos_GC600__R1
            myDefinitions.Aux_Inputs_Strings32(2) = myDefinitions.Aux_Inputs_Strings32(2).ToString.Remove(InitPos_GC600__R1, strTemp_GC600__R1.Length) 'Delete back space
            myDefinitions.Aux_Inputs_Strings32(2) = myDefinitions.Aux_Inputs_Strings32(2).ToString.Insert(InitPos_GC600__R1, strTemp_GC600__R1) 'Insert text into the centre
            strTemp_GC600__R1 = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString
            InitPos_GC600__R1 = ((strTemp_GC600__R1.Length) / 2)
            InitPos_GC600__R1 = 16 - InitPos_GC600__R1
            myDefinitions.Aux_Inputs_Strings32(3) = myDefinitions.Aux_Inputs_Strings32(3).ToString.Remove(InitPos_GC600__R1, strTemp_GC600__R1.Length) 'Delete back space
            myDefinitions.Aux_Inputs_Strings32(3) = myDefinitions.Aux_Inputs_Strings32(3).ToString.Insert(InitPos_GC600__R1, strTemp_GC600__R1) 'Insert text into the centre
            strTemp_GC600__R1 = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString
            InitPos_GC600__R1 = ((strTemp_GC600__R1.Length) / 2)
            InitPos_GC600__R1 = 16 - InitPos_GC600__R1
            myDefinitions.Aux_Inputs_Strings32(4) = myDefinitions.Aux_Inputs_Strings32(4).ToString.Remove(InitPos_GC600__R1, strTemp_GC600__R1.Length) 'Delete back space
            myDefinitions.Aux_Inputs_Strings32(4) = myDefinitions.Aux_Inputs_Strings32(4).ToString.Insert(InitPos_GC600__R1, strTemp_GC600__R1) 'Insert text into the centre

            ' Entry 5 takes its label from row 128, inside the block for parameters 118 to 123.
            strTemp_GC600__R1 = frmMain.DataSet_string.Tables(0).Rows(128).Item(3).ToString
            InitPos_GC600__R1 = ((strTemp_GC600__R1.Length) / 2)
            InitPos_GC600__R1 = 16 - InitPos_GC600__R1
            myDefinitions.Aux_Inputs_Strings32(5) = myDefinitions.Aux_Inputs_Strings32(5).ToString.Remove(InitPos_GC600__R1, strTemp_GC600__R1.Length) 'Delete back space
            myDefinitions.Aux_Inputs_Strings32(5) = myDefinitions.Aux_Inputs_Strings32(5).ToString.Insert(InitPos_GC600__R1, strTemp_GC600__R1) 'Insert text into the centre

            ' Entry 6 uses row 60, from the block for parameters 52 to 57. Entry 7 below uses row
            ' 92, from the block for parameters 83 to 88.
            strTemp_GC600__R1 = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            InitPos_GC600__R1 = ((strTemp_GC600__R1.Length) / 2)
            InitPos_GC600__R1 = 16 - InitPos_GC600__R1
            myDefinitions.Aux_Inputs_Strings32(6) = myDefinitions.Aux_Inputs_Strings32(6).ToString.Remove(InitPos_GC600__R1, strTemp_GC600__R1.Length) 'Delete back space
            myDefinitions.Aux_Inputs_Strings32(6) = myDefinitions.Aux_Inputs_Strings32(6).ToString.Insert(InitPos_GC600__R1, strTemp_GC600__R1) 'Insert text into the centre

            strTemp_GC600__R1 = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString
            InitPos_GC600__R1 = ((strTemp_GC600__R1.Length) / 2)
            InitPos_GC600__R1 = 16 - InitPos_GC600__R1
            myDefinitions.Aux_Inputs_Strings32(7) = myDefinitions.Aux_Inputs_Strings32(7).ToString.Remove(InitPos_GC600__R1, strTemp_GC600__R1.Length) 'Delete back space
            myDefinitions.Aux_Inputs_Strings32(7) = myDefinitions.Aux_Inputs_Strings32(7).ToString.Insert(InitPos_GC600__R1, strTemp_GC600__R1) 'Insert text into the centre

            ' Entry 8 uses row 160, from the block for parameters 149 to 154.
            strTemp_GC600__R1 = frmMain.DataSet_string.Tables(0).Rows(160).Item(3).ToString
            InitPos_GC600__R1 = ((strTemp_GC600__R1.Length) / 2)
            InitPos_GC600__R1 = 16 - InitPos_GC600__R1
            myDefinitions.Aux_Inputs_Strings32(8) = myDefinitions.Aux_Inputs_Strings32(8).ToString.Remove(InitPos_GC600__R1, strTemp_GC600__R1.Length) 'Delete back space
            myDefinitions.Aux_Inputs_Strings32(8) = myDefinitions.Aux_Inputs_Strings32(8).ToString.Insert(InitPos_GC600__R1, strTemp_GC600__R1) 'Insert text into the centre

            ' The last entry takes row 0, the only row before parameter 0. It goes through the
            ' same centring, so the same length limit applies to it.
            strTemp_GC600__R1 = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            InitPos_GC600__R1 = ((strTemp_GC600__R1.Length) / 2)
            InitPos_GC600__R1 = 16 - InitPos_GC600__R1
            myDefinitions.Aux_Inputs_Strings32(9) = myDefinitions.Aux_Inputs_Strings32(9).ToString.Remove(InitPos_GC600__R1, strTemp_GC600__R1.Length) 'Delete back space
            myDefinitions.Aux_Inputs_Strings32(9) = myDefinitions.Aux_Inputs_Strings32(9).ToString.Insert(InitPos_GC600__R1, strTemp_GC600__R1) 'Insert text into the centre
        Catch ex As Exception
            ' A missing row, an unparseable number, a UInt16 overflow and an oversized label all
            ' end here. The exception detail is dropped, so callers see only False.
            Return False 'We need to return an answer when returning (not exit sub). If not, End SUB dont respond to RETURN statement
        End Try
        ' This line is reached only when the whole Try body ran without throwing.
        Return True
    End Function

End Module
