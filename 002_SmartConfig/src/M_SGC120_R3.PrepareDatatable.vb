Option Explicit On

Imports System.IO.Ports


Imports iTEXTSHARP.text
Imports iTEXTSHARP.text.pdf
Imports iTEXTSHARP.text.html
Imports System.Math

Partial Module M_SGC120_R3

   
    '************************************************************
    '   Fill datatable from parameter array and bind it to grid
    '************************************************************

    Public Function PrepareDatatable_SGC120_R3() As Boolean


        ' Converts each raw device parameter into the text or number shown in column 3 of the
        ' review table, then binds that table to the finalise grid. Any exception, such as a row
        ' index past the end of table 0 or an index past the parameter array, lands in the Catch
        ' and returns False. Rows written before the failing line keep their new values.
        Try
            ' Only this exact device string renames the table. For any other name the table keeps
            ' its current name, and all rows below are still filled.
            If frmMain.ProductProperties.DeviceName = "SGC120 (R3.0)" Then
                ' The = test compares the whole device name string. A name with extra spaces or a
                ' different suffix leaves the table name unchanged, while every row below is still
                ' filled as if the table belonged to this device.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_SGC120_R3"
            End If
            ' Every value goes to column 3 of table 0 by fixed row index. The table must already
            ' hold rows 0 to 353, and the parameter array must reach index 343 with a column 5.
            ' Otherwise the first missing index ends the fill through the Catch.
            With frmMain.DataSet_string

                ' Text rows pass the raw value in column 0, and a fixed second number, straight to
                ' GetStringFromInteger, and store whatever text it returns. This method never
                ' checks that text except at rows 13 and 19, so an unexpected raw value shows up
                ' only in the grid.
                .Tables.Item(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(0, 0), 193)
                ' Parameters 1 to 3 land one row further down, in rows 2 to 4, because text row 0
                ' sits above them. The same shift of one holds for every parameter up to 23.
                .Tables.Item(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(1, 0), 151)
                .Tables.Item(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(2, 0), 151)
                .Tables.Item(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(3, 0), 151)
                ' Row 5 passes 149, which no other row in this method uses, so changing that
                ' number affects only this row.
                .Tables.Item(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(4, 0), 149)
                ' Scaled rows divide the raw value in column 0 by the divisor kept in column 5 of
                ' the same parameter entry. For example, a raw 2305 with divisor 10 shows as
                ' 230.5. Both indices on such a line must name the same parameter, so change them
                ' together.
                .Tables.Item(0).Rows(6).Item(3) = Parameter_array_SGC120_R3(5, 0) / Parameter_array_SGC120_R3(5, 5)
                ' Whatever DataType column 3 has, the cell setter converts each assigned value to
                ' it. A value it can't convert throws and ends the fill through the Catch, and
                ' every later row keeps its old contents.
                .Tables.Item(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(6, 0), 151)
                .Tables.Item(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(7, 0), 182)
                ' With whole-number elements, VB's / operator returns a Double, so a raw 7 with
                ' divisor 2 shows as 3.5 and not a truncated 3. A divisor of zero then gives
                ' Infinity or NaN instead of an exception, so it never reaches the Catch.
                .Tables.Item(0).Rows(9).Item(3) = Parameter_array_SGC120_R3(8, 0) / Parameter_array_SGC120_R3(8, 5)

                ' Codes 184 and 198 appear only on rows 10 and 11 in this method. Code 151, on row
                ' 12, is the one shared by most plain text rows further down.
                .Tables.Item(0).Rows(10).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(9, 0), 184)
                .Tables.Item(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(10, 0), 198)
                .Tables.Item(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(11, 0), 151)


                ' The text written here is read back on the next line, so row 13 must be filled
                ' before row 14. If this assignment moved below the If, the test would compare
                ' against whatever row 13 held before.
                .Tables.Item(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(12, 0), 200)
                ' Item returns Object, so this = is a late-bound comparison against the literal.
                ' It matches only when GetStringFromInteger returns exactly Daily for code 200.
                ' Any other text sends control to the Else.
                If (.Tables.Item(0).Rows(13).Item(3) = "Daily") Then
                    ' In the Daily case parameter 13 is not shown at all. The fixed phrase takes
                    ' its place, so the raw value in that slot is ignored for display.
                    .Tables.Item(0).Rows(14).Item(3) = "Runs Everyday"
                Else
                    ' Otherwise parameter 13 is shown unscaled as a Double, with no column 5
                    ' divisor, so a raw 3 shows as 3.
                    .Tables.Item(0).Rows(14).Item(3) = CDbl(Parameter_array_SGC120_R3(13, 0))
                End If
                ' Rows 15, 16, 21 and 22 use a fixed divisor of 100 instead of column 5, so a raw
                ' 1530 shows as 15.3. A column 5 divisor set for these parameters has no effect
                ' here.
                .Tables.Item(0).Rows(15).Item(3) = Parameter_array_SGC120_R3(14, 0) / 100
                ' Because / returns a Double, a small raw value keeps its fraction: a raw 5 shows
                ' as 0.05, not 0.
                .Tables.Item(0).Rows(16).Item(3) = Parameter_array_SGC120_R3(15, 0) / 100

                .Tables.Item(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(16, 0), 151)
                .Tables.Item(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(17, 0), 151)
                ' Row 19 repeats the pattern of row 13 for parameter 18, with the same code 200.
                ' It is read back on the next line, so it too must be written before row 20.
                .Tables.Item(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(18, 0), 200)

                If (.Tables.Item(0).Rows(19).Item(3) = "Daily") Then
                    ' As at row 14, the fixed phrase replaces parameter 19 whenever row 19 reads
                    ' Daily.
                    .Tables.Item(0).Rows(20).Item(3) = "Runs Everyday"
                Else
                    .Tables.Item(0).Rows(20).Item(3) = CDbl(Parameter_array_SGC120_R3(19, 0))
                End If
                ' Parameters 20 and 21 use the same fixed divisor of 100 as parameters 14 and 15.
                ' The second group of four rows, 19 to 22, therefore mirrors the first group, 13
                ' to 16.
                .Tables.Item(0).Rows(21).Item(3) = Parameter_array_SGC120_R3(20, 0) / 100
                .Tables.Item(0).Rows(22).Item(3) = Parameter_array_SGC120_R3(21, 0) / 100
                ' Row 23 holds parameter 22, the last parameter with an offset of one. Text row 25
                ' lies just below, so parameter 23 goes to row 24 and parameter 24 is pushed on to
                ' row 26.
                .Tables.Item(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(22, 0), 151)


                ' This 46 field opens the first of nine repeated blocks. Each block holds a 46
                ' field, the input's text row, three fields converted with 166, 157 and 55, and
                ' one scaled value. The same layout starts again at rows 30, 36, 42, 48, 55, 83,
                ' 119 and 147, so adding a field inside a block moves every later parameter to a
                ' new row.
                .Tables.Item(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(23, 0), 46)

                ' Row 25 is left for Aux_Inputs_Strings32(0), which is written near the end. That
                ' gap is why parameter 24 lands in row 26 and not row 25.
                .Tables.Item(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(24, 0), 166)
                .Tables.Item(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(25, 0), 157)
                .Tables.Item(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(26, 0), 55)
                ' The scaled value that closes the block uses the same parameter index in both
                ' places, here 27. In the next block the indices rise by five, to parameters 28
                ' through 32.
                .Tables.Item(0).Rows(29).Item(3) = Parameter_array_SGC120_R3(27, 0) / Parameter_array_SGC120_R3(27, 5)
                ' Parameter 28 opens the second block at row 30, directly after the first block's
                ' scaled value. The first block therefore spans rows 24 to 29 with no gap.
                .Tables.Item(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(28, 0), 46)

                .Tables.Item(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(29, 0), 166)
                .Tables.Item(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(30, 0), 157)
                .Tables.Item(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(31, 0), 55)
                ' Each block takes five parameters but six rows, the extra row being its text row.
                ' Each block therefore adds one to the gap between parameter and row index, and
                ' after this block the gap is three.
                .Tables.Item(0).Rows(35).Item(3) = Parameter_array_SGC120_R3(32, 0) / Parameter_array_SGC120_R3(32, 5)
                .Tables.Item(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(33, 0), 46)

                ' The third block holds parameters 33 to 37, starting with its 46 field at row 36.
                ' Row 37 is left for the third auxiliary text.
                .Tables.Item(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(34, 0), 166)
                .Tables.Item(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(35, 0), 157)
                .Tables.Item(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(36, 0), 55)
                .Tables.Item(0).Rows(41).Item(3) = Parameter_array_SGC120_R3(37, 0) / Parameter_array_SGC120_R3(37, 5)

                ' The fourth block opens at row 42 with parameter 38, so the gap between parameter
                ' and row is now four.
                .Tables.Item(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(38, 0), 46)

                .Tables.Item(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(39, 0), 166)
                .Tables.Item(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(40, 0), 157)
                .Tables.Item(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(41, 0), 55)
                .Tables.Item(0).Rows(47).Item(3) = Parameter_array_SGC120_R3(42, 0) / Parameter_array_SGC120_R3(42, 5)

                ' The fifth block opens at row 48 with parameter 43, and its text row is 49.
                .Tables.Item(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(43, 0), 46)

                .Tables.Item(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(44, 0), 166)
                .Tables.Item(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(45, 0), 157)
                .Tables.Item(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(46, 0), 55)
                ' This block ends at row 53 with parameter 47. Parameter 48, which comes next, is
                ' not written here; it goes to row 54 further down, with code 88.
                .Tables.Item(0).Rows(53).Item(3) = Parameter_array_SGC120_R3(47, 0) / Parameter_array_SGC120_R3(47, 5)


                ' The sixth block opens at row 55 with parameter 49, not at row 54 as the six-row
                ' spacing of the earlier blocks would give, because row 54 holds parameter 48. Its
                ' text row is therefore 56.
                .Tables.Item(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(49, 0), 46)

                .Tables.Item(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(50, 0), 166)
                .Tables.Item(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(51, 0), 157)
                .Tables.Item(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(52, 0), 55)
                ' The sixth block ends at row 60. Row 61 holds parameter 54 and is set further
                ' down, as are rows 62 to 81, which hold parameters 55 to 74.
                .Tables.Item(0).Rows(60).Item(3) = Parameter_array_SGC120_R3(53, 0) / Parameter_array_SGC120_R3(53, 5)
                ' Rows 62 to 82 are skipped here and filled further down. Each assignment targets
                ' a fixed row, so the order of these lines matters only where a row is read back,
                ' as at rows 13 and 19.
                .Tables.Item(0).Rows(83).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(76, 0), 46)

                ' Rows 83 to 88 form the seventh block, with parameters 76 to 80 and text row 84.
                ' Row 82, just above, takes parameter 75 with code 58 later on.
                .Tables.Item(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(77, 0), 166)
                .Tables.Item(0).Rows(86).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(78, 0), 157)
                .Tables.Item(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(79, 0), 55)
                ' After this block the gap between parameter and row is eight, since parameter 80
                ' lands in row 88.
                .Tables.Item(0).Rows(88).Item(3) = Parameter_array_SGC120_R3(80, 0) / Parameter_array_SGC120_R3(80, 5)

                ' The eighth block jumps to row 119 with parameter 111. Rows 89 to 118 are filled
                ' further down, from parameters 81 to 110.
                .Tables.Item(0).Rows(119).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(111, 0), 46)
                .Tables.Item(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(112, 0), 166)
                .Tables.Item(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(113, 0), 157)
                .Tables.Item(0).Rows(123).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(114, 0), 55)
                .Tables.Item(0).Rows(124).Item(3) = Parameter_array_SGC120_R3(115, 0) / Parameter_array_SGC120_R3(115, 5)

                ' Row 146 takes parameter 137 with code 78, which appears only here. It sits
                ' between row 145, the end of the scaled run from parameter 136, and row 147,
                ' where the ninth block begins.
                .Tables.Item(0).Rows(146).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(137, 0), 78)
                .Tables.Item(0).Rows(147).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(138, 0), 46)
                ' The ninth block's text row is 148, so parameter 139 lands in row 149. From here
                ' on every parameter sits ten rows down, since all ten text rows now lie above it.
                .Tables.Item(0).Rows(149).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(139, 0), 166)
                .Tables.Item(0).Rows(150).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(140, 0), 157)
                .Tables.Item(0).Rows(151).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(141, 0), 55)
                ' Parameter 142 closes the last block at row 152.
                .Tables.Item(0).Rows(152).Item(3) = Parameter_array_SGC120_R3(142, 0) / Parameter_array_SGC120_R3(142, 5)


                ' These three lines fill the single rows left between blocks. Row 54 gets
                ' parameter 48 with code 88, which appears only here.
                .Tables.Item(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(48, 0), 88)
                ' Row 61 gets parameter 54, the field right after the sixth block, with code 157.
                .Tables.Item(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(54, 0), 157)
                ' Row 82 gets parameter 75, just after the alternating run of rows 62 to 81, with
                ' code 58, which appears only here.
                .Tables.Item(0).Rows(82).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(75, 0), 58)
                ' Rows 89 to 97 follow the seventh block and hold parameters 81 to 89 at a gap of
                ' eight. They mix text rows with scaled rows.
                .Tables.Item(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(81, 0), 151)
                .Tables.Item(0).Rows(90).Item(3) = Parameter_array_SGC120_R3(82, 0) / Parameter_array_SGC120_R3(82, 5)

                .Tables.Item(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(83, 0), 151)
                .Tables.Item(0).Rows(92).Item(3) = Parameter_array_SGC120_R3(84, 0) / Parameter_array_SGC120_R3(84, 5)
                .Tables.Item(0).Rows(93).Item(3) = Parameter_array_SGC120_R3(85, 0) / Parameter_array_SGC120_R3(85, 5)
                .Tables.Item(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(86, 0), 151)
                .Tables.Item(0).Rows(95).Item(3) = Parameter_array_SGC120_R3(87, 0) / Parameter_array_SGC120_R3(87, 5)
                .Tables.Item(0).Rows(96).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(88, 0), 157)
                ' Row 97 uses code 204, which appears only here.
                .Tables.Item(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(89, 0), 204)


                ' Row 118 gets parameter 110, the last one before the eighth block, with code 56.
                ' Rows 98 to 117, between this row and row 97, are the scaled run written further
                ' down.
                .Tables.Item(0).Rows(118).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(110, 0), 56)
                ' Row 125 gets parameter 116, the field right after the eighth block's scaled
                ' value at row 124.
                .Tables.Item(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(116, 0), 157)

                ' Rows 153 to 157 follow the ninth block and alternate text on code 151 with
                ' scaled values. Parameter 147, on code 157, closes the group before the
                ' alternating run from row 158.
                .Tables.Item(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(143, 0), 151)
                .Tables.Item(0).Rows(154).Item(3) = Parameter_array_SGC120_R3(144, 0) / Parameter_array_SGC120_R3(144, 5)
                .Tables.Item(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(145, 0), 151)
                .Tables.Item(0).Rows(156).Item(3) = Parameter_array_SGC120_R3(146, 0) / Parameter_array_SGC120_R3(146, 5)
                .Tables.Item(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(147, 0), 157)
                ' Rows 158 to 177 alternate. Even rows get the unscaled value converted to Double,
                ' and odd rows get the value divided by its column 5 divisor.
                .Tables.Item(0).Rows(158).Item(3) = CDbl(Parameter_array_SGC120_R3(148, 0))
                .Tables.Item(0).Rows(159).Item(3) = Parameter_array_SGC120_R3(149, 0) / Parameter_array_SGC120_R3(149, 5)
                .Tables.Item(0).Rows(160).Item(3) = CDbl(Parameter_array_SGC120_R3(150, 0))
                ' Each odd row divides by its own column 5 divisor, so neighbouring odd rows can
                ' use different scales. For example, divisors 10 and 100 turn a raw 50 into 5 and
                ' 0.5.
                .Tables.Item(0).Rows(161).Item(3) = Parameter_array_SGC120_R3(151, 0) / Parameter_array_SGC120_R3(151, 5)
                .Tables.Item(0).Rows(162).Item(3) = CDbl(Parameter_array_SGC120_R3(152, 0))
                .Tables.Item(0).Rows(163).Item(3) = Parameter_array_SGC120_R3(153, 0) / Parameter_array_SGC120_R3(153, 5)
                .Tables.Item(0).Rows(164).Item(3) = CDbl(Parameter_array_SGC120_R3(154, 0))
                .Tables.Item(0).Rows(165).Item(3) = Parameter_array_SGC120_R3(155, 0) / Parameter_array_SGC120_R3(155, 5)
                ' Even rows take CDbl of the raw value, so a raw 12 shows as 12 even if column 5
                ' for that parameter holds a divisor.
                .Tables.Item(0).Rows(166).Item(3) = CDbl(Parameter_array_SGC120_R3(156, 0))
                .Tables.Item(0).Rows(167).Item(3) = Parameter_array_SGC120_R3(157, 0) / Parameter_array_SGC120_R3(157, 5)
                .Tables.Item(0).Rows(168).Item(3) = CDbl(Parameter_array_SGC120_R3(158, 0))
                .Tables.Item(0).Rows(169).Item(3) = Parameter_array_SGC120_R3(159, 0) / Parameter_array_SGC120_R3(159, 5)
                .Tables.Item(0).Rows(170).Item(3) = CDbl(Parameter_array_SGC120_R3(160, 0))
                .Tables.Item(0).Rows(171).Item(3) = Parameter_array_SGC120_R3(161, 0) / Parameter_array_SGC120_R3(161, 5)
                .Tables.Item(0).Rows(172).Item(3) = CDbl(Parameter_array_SGC120_R3(162, 0))
                .Tables.Item(0).Rows(173).Item(3) = Parameter_array_SGC120_R3(163, 0) / Parameter_array_SGC120_R3(163, 5)
                .Tables.Item(0).Rows(174).Item(3) = CDbl(Parameter_array_SGC120_R3(164, 0))
                .Tables.Item(0).Rows(175).Item(3) = Parameter_array_SGC120_R3(165, 0) / Parameter_array_SGC120_R3(165, 5)
                .Tables.Item(0).Rows(176).Item(3) = CDbl(Parameter_array_SGC120_R3(166, 0))
                ' Parameter 167 at row 177 ends the alternating run. The next rows written, 62 to
                ' 81, go back up the table.
                .Tables.Item(0).Rows(177).Item(3) = Parameter_array_SGC120_R3(167, 0) / Parameter_array_SGC120_R3(167, 5)

                ' Rows 62 to 81 alternate: even rows get a value scaled by its column 5 divisor,
                ' and odd rows get an offset value.
                .Tables.Item(0).Rows(62).Item(3) = Parameter_array_SGC120_R3(55, 0) / Parameter_array_SGC120_R3(55, 5)
                ' The odd rows show the raw value less 273, with no column 5 scaling, so a raw 298
                ' shows as 25. The subtraction happens before CDbl, in the array's own element
                ' type.
                .Tables.Item(0).Rows(63).Item(3) = CDbl(Parameter_array_SGC120_R3(56, 0) - 273)
                ' The pattern continues with parameters 57 and 58 in rows 64 and 65, ten pairs in
                ' all from row 62 to row 81.
                .Tables.Item(0).Rows(64).Item(3) = Parameter_array_SGC120_R3(57, 0) / Parameter_array_SGC120_R3(57, 5)
                ' A raw value below 273 gives a negative reading, so a raw 263 shows as -10.
                .Tables.Item(0).Rows(65).Item(3) = CDbl(Parameter_array_SGC120_R3(58, 0) - 273)
                .Tables.Item(0).Rows(66).Item(3) = Parameter_array_SGC120_R3(59, 0) / Parameter_array_SGC120_R3(59, 5)
                .Tables.Item(0).Rows(67).Item(3) = CDbl(Parameter_array_SGC120_R3(60, 0) - 273)
                .Tables.Item(0).Rows(68).Item(3) = Parameter_array_SGC120_R3(61, 0) / Parameter_array_SGC120_R3(61, 5)
                .Tables.Item(0).Rows(69).Item(3) = CDbl(Parameter_array_SGC120_R3(62, 0) - 273)
                .Tables.Item(0).Rows(70).Item(3) = Parameter_array_SGC120_R3(63, 0) / Parameter_array_SGC120_R3(63, 5)
                .Tables.Item(0).Rows(71).Item(3) = CDbl(Parameter_array_SGC120_R3(64, 0) - 273)
                .Tables.Item(0).Rows(72).Item(3) = Parameter_array_SGC120_R3(65, 0) / Parameter_array_SGC120_R3(65, 5)
                .Tables.Item(0).Rows(73).Item(3) = CDbl(Parameter_array_SGC120_R3(66, 0) - 273)
                .Tables.Item(0).Rows(74).Item(3) = Parameter_array_SGC120_R3(67, 0) / Parameter_array_SGC120_R3(67, 5)
                .Tables.Item(0).Rows(75).Item(3) = CDbl(Parameter_array_SGC120_R3(68, 0) - 273)
                .Tables.Item(0).Rows(76).Item(3) = Parameter_array_SGC120_R3(69, 0) / Parameter_array_SGC120_R3(69, 5)
                .Tables.Item(0).Rows(77).Item(3) = CDbl(Parameter_array_SGC120_R3(70, 0) - 273)
                .Tables.Item(0).Rows(78).Item(3) = Parameter_array_SGC120_R3(71, 0) / Parameter_array_SGC120_R3(71, 5)
                .Tables.Item(0).Rows(79).Item(3) = CDbl(Parameter_array_SGC120_R3(72, 0) - 273)
                .Tables.Item(0).Rows(80).Item(3) = Parameter_array_SGC120_R3(73, 0) / Parameter_array_SGC120_R3(73, 5)
                ' Parameter 74 in row 81 closes the run. Row 82 was filled earlier, from parameter
                ' 75.
                .Tables.Item(0).Rows(81).Item(3) = CDbl(Parameter_array_SGC120_R3(74, 0) - 273)


                ' Rows 98 to 117 take parameters 90 to 109. These are twenty scaled values at a
                ' steady gap of eight, each divided by its own column 5 divisor.
                .Tables.Item(0).Rows(98).Item(3) = Parameter_array_SGC120_R3(90, 0) / Parameter_array_SGC120_R3(90, 5)
                .Tables.Item(0).Rows(99).Item(3) = Parameter_array_SGC120_R3(91, 0) / Parameter_array_SGC120_R3(91, 5)
                .Tables.Item(0).Rows(100).Item(3) = Parameter_array_SGC120_R3(92, 0) / Parameter_array_SGC120_R3(92, 5)
                .Tables.Item(0).Rows(101).Item(3) = Parameter_array_SGC120_R3(93, 0) / Parameter_array_SGC120_R3(93, 5)
                .Tables.Item(0).Rows(102).Item(3) = Parameter_array_SGC120_R3(94, 0) / Parameter_array_SGC120_R3(94, 5)
                .Tables.Item(0).Rows(103).Item(3) = Parameter_array_SGC120_R3(95, 0) / Parameter_array_SGC120_R3(95, 5)
                .Tables.Item(0).Rows(104).Item(3) = Parameter_array_SGC120_R3(96, 0) / Parameter_array_SGC120_R3(96, 5)
                .Tables.Item(0).Rows(105).Item(3) = Parameter_array_SGC120_R3(97, 0) / Parameter_array_SGC120_R3(97, 5)
                .Tables.Item(0).Rows(106).Item(3) = Parameter_array_SGC120_R3(98, 0) / Parameter_array_SGC120_R3(98, 5)
                .Tables.Item(0).Rows(107).Item(3) = Parameter_array_SGC120_R3(99, 0) / Parameter_array_SGC120_R3(99, 5)
                .Tables.Item(0).Rows(108).Item(3) = Parameter_array_SGC120_R3(100, 0) / Parameter_array_SGC120_R3(100, 5)
                .Tables.Item(0).Rows(109).Item(3) = Parameter_array_SGC120_R3(101, 0) / Parameter_array_SGC120_R3(101, 5)
                .Tables.Item(0).Rows(110).Item(3) = Parameter_array_SGC120_R3(102, 0) / Parameter_array_SGC120_R3(102, 5)
                .Tables.Item(0).Rows(111).Item(3) = Parameter_array_SGC120_R3(103, 0) / Parameter_array_SGC120_R3(103, 5)
                .Tables.Item(0).Rows(112).Item(3) = Parameter_array_SGC120_R3(104, 0) / Parameter_array_SGC120_R3(104, 5)
                .Tables.Item(0).Rows(113).Item(3) = Parameter_array_SGC120_R3(105, 0) / Parameter_array_SGC120_R3(105, 5)
                .Tables.Item(0).Rows(114).Item(3) = Parameter_array_SGC120_R3(106, 0) / Parameter_array_SGC120_R3(106, 5)
                .Tables.Item(0).Rows(115).Item(3) = Parameter_array_SGC120_R3(107, 0) / Parameter_array_SGC120_R3(107, 5)
                .Tables.Item(0).Rows(116).Item(3) = Parameter_array_SGC120_R3(108, 0) / Parameter_array_SGC120_R3(108, 5)
                ' Parameter 109 in row 117 ends this run. Row 118 was set earlier, from parameter
                ' 110.
                .Tables.Item(0).Rows(117).Item(3) = Parameter_array_SGC120_R3(109, 0) / Parameter_array_SGC120_R3(109, 5)

                ' Rows 126 to 145 take parameters 117 to 136, another twenty scaled values. The
                ' gap is now nine, since text row 120 lies above them.
                .Tables.Item(0).Rows(126).Item(3) = Parameter_array_SGC120_R3(117, 0) / Parameter_array_SGC120_R3(117, 5)
                .Tables.Item(0).Rows(127).Item(3) = Parameter_array_SGC120_R3(118, 0) / Parameter_array_SGC120_R3(118, 5)
                .Tables.Item(0).Rows(128).Item(3) = Parameter_array_SGC120_R3(119, 0) / Parameter_array_SGC120_R3(119, 5)
                .Tables.Item(0).Rows(129).Item(3) = Parameter_array_SGC120_R3(120, 0) / Parameter_array_SGC120_R3(120, 5)
                .Tables.Item(0).Rows(130).Item(3) = Parameter_array_SGC120_R3(121, 0) / Parameter_array_SGC120_R3(121, 5)
                .Tables.Item(0).Rows(131).Item(3) = Parameter_array_SGC120_R3(122, 0) / Parameter_array_SGC120_R3(122, 5)
                .Tables.Item(0).Rows(132).Item(3) = Parameter_array_SGC120_R3(123, 0) / Parameter_array_SGC120_R3(123, 5)
                .Tables.Item(0).Rows(133).Item(3) = Parameter_array_SGC120_R3(124, 0) / Parameter_array_SGC120_R3(124, 5)
                .Tables.Item(0).Rows(134).Item(3) = Parameter_array_SGC120_R3(125, 0) / Parameter_array_SGC120_R3(125, 5)
                .Tables.Item(0).Rows(135).Item(3) = Parameter_array_SGC120_R3(126, 0) / Parameter_array_SGC120_R3(126, 5)
                ' Parameter 127 lands in row 136, its index plus nine, the same rule that places
                ' every line of this run.
                .Tables.Item(0).Rows(136).Item(3) = Parameter_array_SGC120_R3(127, 0) / Parameter_array_SGC120_R3(127, 5)
                .Tables.Item(0).Rows(137).Item(3) = Parameter_array_SGC120_R3(128, 0) / Parameter_array_SGC120_R3(128, 5)
                .Tables.Item(0).Rows(138).Item(3) = Parameter_array_SGC120_R3(129, 0) / Parameter_array_SGC120_R3(129, 5)
                .Tables.Item(0).Rows(139).Item(3) = Parameter_array_SGC120_R3(130, 0) / Parameter_array_SGC120_R3(130, 5)
                .Tables.Item(0).Rows(140).Item(3) = Parameter_array_SGC120_R3(131, 0) / Parameter_array_SGC120_R3(131, 5)
                .Tables.Item(0).Rows(141).Item(3) = Parameter_array_SGC120_R3(132, 0) / Parameter_array_SGC120_R3(132, 5)
                .Tables.Item(0).Rows(142).Item(3) = Parameter_array_SGC120_R3(133, 0) / Parameter_array_SGC120_R3(133, 5)
                .Tables.Item(0).Rows(143).Item(3) = Parameter_array_SGC120_R3(134, 0) / Parameter_array_SGC120_R3(134, 5)
                .Tables.Item(0).Rows(144).Item(3) = Parameter_array_SGC120_R3(135, 0) / Parameter_array_SGC120_R3(135, 5)
                ' Parameter 136 in row 145 ends the run. Row 146 was filled earlier, with code 78.
                .Tables.Item(0).Rows(145).Item(3) = Parameter_array_SGC120_R3(136, 0) / Parameter_array_SGC120_R3(136, 5)
                ' Rows 178 to 189 alternate between codes 143 and 167 in six pairs, from
                ' parameters 168 to 179. Even rows here use 143 and odd rows use 167.
                .Tables.Item(0).Rows(178).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(168, 0), 143)
                .Tables.Item(0).Rows(179).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(169, 0), 167)
                .Tables.Item(0).Rows(180).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(170, 0), 143)
                .Tables.Item(0).Rows(181).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(171, 0), 167)
                .Tables.Item(0).Rows(182).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(172, 0), 143)
                .Tables.Item(0).Rows(183).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(173, 0), 167)
                .Tables.Item(0).Rows(184).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(174, 0), 143)
                .Tables.Item(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(175, 0), 167)
                .Tables.Item(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(176, 0), 143)
                .Tables.Item(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(177, 0), 167)
                .Tables.Item(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(178, 0), 143)
                .Tables.Item(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(179, 0), 167)
                ' Rows 190 to 207 take parameters 180 to 197, eighteen scaled values at the final
                ' gap of ten.
                .Tables.Item(0).Rows(190).Item(3) = Parameter_array_SGC120_R3(180, 0) / Parameter_array_SGC120_R3(180, 5)
                .Tables.Item(0).Rows(191).Item(3) = Parameter_array_SGC120_R3(181, 0) / Parameter_array_SGC120_R3(181, 5)
                .Tables.Item(0).Rows(192).Item(3) = Parameter_array_SGC120_R3(182, 0) / Parameter_array_SGC120_R3(182, 5)
                .Tables.Item(0).Rows(193).Item(3) = Parameter_array_SGC120_R3(183, 0) / Parameter_array_SGC120_R3(183, 5)
                .Tables.Item(0).Rows(194).Item(3) = Parameter_array_SGC120_R3(184, 0) / Parameter_array_SGC120_R3(184, 5)
                .Tables.Item(0).Rows(195).Item(3) = Parameter_array_SGC120_R3(185, 0) / Parameter_array_SGC120_R3(185, 5)
                .Tables.Item(0).Rows(196).Item(3) = Parameter_array_SGC120_R3(186, 0) / Parameter_array_SGC120_R3(186, 5)
                .Tables.Item(0).Rows(197).Item(3) = Parameter_array_SGC120_R3(187, 0) / Parameter_array_SGC120_R3(187, 5)
                .Tables.Item(0).Rows(198).Item(3) = Parameter_array_SGC120_R3(188, 0) / Parameter_array_SGC120_R3(188, 5)
                .Tables.Item(0).Rows(199).Item(3) = Parameter_array_SGC120_R3(189, 0) / Parameter_array_SGC120_R3(189, 5)
                .Tables.Item(0).Rows(200).Item(3) = Parameter_array_SGC120_R3(190, 0) / Parameter_array_SGC120_R3(190, 5)
                .Tables.Item(0).Rows(201).Item(3) = Parameter_array_SGC120_R3(191, 0) / Parameter_array_SGC120_R3(191, 5)
                .Tables.Item(0).Rows(202).Item(3) = Parameter_array_SGC120_R3(192, 0) / Parameter_array_SGC120_R3(192, 5)
                .Tables.Item(0).Rows(203).Item(3) = Parameter_array_SGC120_R3(193, 0) / Parameter_array_SGC120_R3(193, 5)
                .Tables.Item(0).Rows(204).Item(3) = Parameter_array_SGC120_R3(194, 0) / Parameter_array_SGC120_R3(194, 5)
                .Tables.Item(0).Rows(205).Item(3) = Parameter_array_SGC120_R3(195, 0) / Parameter_array_SGC120_R3(195, 5)
                .Tables.Item(0).Rows(206).Item(3) = Parameter_array_SGC120_R3(196, 0) / Parameter_array_SGC120_R3(196, 5)
                .Tables.Item(0).Rows(207).Item(3) = Parameter_array_SGC120_R3(197, 0) / Parameter_array_SGC120_R3(197, 5)
                ' Rows 208 to 210 are text rows with codes 168, 172 and 194. Code 172 appears only
                ' here.
                .Tables.Item(0).Rows(208).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(198, 0), 168)
                .Tables.Item(0).Rows(209).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(199, 0), 172)
                .Tables.Item(0).Rows(210).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(200, 0), 194)

                ' Row 211 stores its quotient as a Double, while row 212 below stores the same
                ' kind of quotient as text.
                .Tables.Item(0).Rows(211).Item(3) = Parameter_array_SGC120_R3(201, 0) / Parameter_array_SGC120_R3(201, 5)
                ' CStr formats the quotient with the current culture. A raw 2305 with divisor 10
                ' becomes the text 230.5 under a culture with a dot separator and 230,5 under one
                ' with a comma. This is the only scaled row turned into text before it reaches the
                ' cell.
                .Tables.Item(0).Rows(212).Item(3) = CStr(Parameter_array_SGC120_R3(202, 0) / Parameter_array_SGC120_R3(202, 5))
                .Tables.Item(0).Rows(213).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(203, 0), 151)
                .Tables.Item(0).Rows(214).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(204, 0), 157)
                .Tables.Item(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(205, 0), 151)
                ' Rows 216 to 228 alternate. Parameters 206, 208 and so on up to 218 go through
                ' code 168, and the odd-numbered parameters between them are scaled by column 5.
                .Tables.Item(0).Rows(216).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(206, 0), 168)
                .Tables.Item(0).Rows(217).Item(3) = Parameter_array_SGC120_R3(207, 0) / Parameter_array_SGC120_R3(207, 5)
                .Tables.Item(0).Rows(218).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(208, 0), 168)
                .Tables.Item(0).Rows(219).Item(3) = Parameter_array_SGC120_R3(209, 0) / Parameter_array_SGC120_R3(209, 5)
                .Tables.Item(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(210, 0), 168)
                .Tables.Item(0).Rows(221).Item(3) = Parameter_array_SGC120_R3(211, 0) / Parameter_array_SGC120_R3(211, 5)
                .Tables.Item(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(212, 0), 168)
                .Tables.Item(0).Rows(223).Item(3) = Parameter_array_SGC120_R3(213, 0) / Parameter_array_SGC120_R3(213, 5)
                .Tables.Item(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(214, 0), 168)
                .Tables.Item(0).Rows(225).Item(3) = Parameter_array_SGC120_R3(215, 0) / Parameter_array_SGC120_R3(215, 5)
                .Tables.Item(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(216, 0), 168)

                .Tables.Item(0).Rows(227).Item(3) = Parameter_array_SGC120_R3(217, 0) / Parameter_array_SGC120_R3(217, 5)
                .Tables.Item(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(218, 0), 168)

                ' Row 229 breaks the pairing. Parameters 219 and 221 are scaled with a code 168
                ' row between them, and then rows 231 and 232 hold two scaled values in a row.
                .Tables.Item(0).Rows(229).Item(3) = Parameter_array_SGC120_R3(219, 0) / Parameter_array_SGC120_R3(219, 5)
                .Tables.Item(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(220, 0), 168)
                .Tables.Item(0).Rows(231).Item(3) = Parameter_array_SGC120_R3(221, 0) / Parameter_array_SGC120_R3(221, 5)
                .Tables.Item(0).Rows(232).Item(3) = Parameter_array_SGC120_R3(222, 0) / Parameter_array_SGC120_R3(222, 5)
                ' Rows 234 and 235 are written before row 233, and rows 240 and 241 before row 239
                ' below. The order has no effect because each line sets a different row and
                ' nothing reads these rows back.
                .Tables.Item(0).Rows(234).Item(3) = Parameter_array_SGC120_R3(224, 0) / Parameter_array_SGC120_R3(224, 5)
                .Tables.Item(0).Rows(235).Item(3) = Parameter_array_SGC120_R3(225, 0) / Parameter_array_SGC120_R3(225, 5)
                .Tables.Item(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(223, 0), 157)
                .Tables.Item(0).Rows(236).Item(3) = Parameter_array_SGC120_R3(226, 0) / Parameter_array_SGC120_R3(226, 5)
                ' Row 237 uses code 169, which appears only here.
                .Tables.Item(0).Rows(237).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(227, 0), 169)
                .Tables.Item(0).Rows(238).Item(3) = Parameter_array_SGC120_R3(228, 0) / Parameter_array_SGC120_R3(228, 5)
                .Tables.Item(0).Rows(240).Item(3) = Parameter_array_SGC120_R3(230, 0) / Parameter_array_SGC120_R3(230, 5)
                .Tables.Item(0).Rows(241).Item(3) = Parameter_array_SGC120_R3(231, 0) / Parameter_array_SGC120_R3(231, 5)
                .Tables.Item(0).Rows(239).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(229, 0), 157)
                .Tables.Item(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(232, 0), 157)
                .Tables.Item(0).Rows(243).Item(3) = Parameter_array_SGC120_R3(233, 0) / Parameter_array_SGC120_R3(233, 5)
                .Tables.Item(0).Rows(244).Item(3) = Parameter_array_SGC120_R3(234, 0) / Parameter_array_SGC120_R3(234, 5)
                ' Rows 245 to 250 are six text rows. Row 246 uses code 194, the same as row 210,
                ' and row 248 uses 156, which appears only here.
                .Tables.Item(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(235, 0), 151)
                .Tables.Item(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(236, 0), 194)
                .Tables.Item(0).Rows(247).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(237, 0), 151)
                .Tables.Item(0).Rows(248).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(238, 0), 156)
                .Tables.Item(0).Rows(249).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(239, 0), 151)
                .Tables.Item(0).Rows(250).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(240, 0), 151)


                ' From row 251 to row 283 the rows mix scaled values with text on codes 151 and
                ' 157, at a constant gap of ten between parameter and row.
                .Tables.Item(0).Rows(251).Item(3) = Parameter_array_SGC120_R3(241, 0) / Parameter_array_SGC120_R3(241, 5)
                .Tables.Item(0).Rows(252).Item(3) = Parameter_array_SGC120_R3(242, 0) / Parameter_array_SGC120_R3(242, 5)
                .Tables.Item(0).Rows(253).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(243, 0), 151)
                .Tables.Item(0).Rows(254).Item(3) = Parameter_array_SGC120_R3(244, 0) / Parameter_array_SGC120_R3(244, 5)
                .Tables.Item(0).Rows(255).Item(3) = Parameter_array_SGC120_R3(245, 0) / Parameter_array_SGC120_R3(245, 5)
                .Tables.Item(0).Rows(256).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(246, 0), 151)
                .Tables.Item(0).Rows(257).Item(3) = Parameter_array_SGC120_R3(247, 0) / Parameter_array_SGC120_R3(247, 5)
                .Tables.Item(0).Rows(258).Item(3) = Parameter_array_SGC120_R3(248, 0) / Parameter_array_SGC120_R3(248, 5)
                .Tables.Item(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(249, 0), 151)
                .Tables.Item(0).Rows(260).Item(3) = Parameter_array_SGC120_R3(250, 0) / Parameter_array_SGC120_R3(250, 5)
                .Tables.Item(0).Rows(261).Item(3) = Parameter_array_SGC120_R3(251, 0) / Parameter_array_SGC120_R3(251, 5)
                ' Row 262 gets parameter 252 as text through CStr, with no divisor and no code, so
                ' a raw 42 is stored as the string 42.
                .Tables.Item(0).Rows(262).Item(3) = CStr(Parameter_array_SGC120_R3(252, 0))
                .Tables.Item(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(253, 0), 151)
                .Tables.Item(0).Rows(264).Item(3) = Parameter_array_SGC120_R3(254, 0) / Parameter_array_SGC120_R3(254, 5)
                .Tables.Item(0).Rows(265).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(255, 0), 151)
                .Tables.Item(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(256, 0), 151)
                .Tables.Item(0).Rows(267).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(257, 0), 151)
                .Tables.Item(0).Rows(268).Item(3) = Parameter_array_SGC120_R3(258, 0) / Parameter_array_SGC120_R3(258, 5)
                .Tables.Item(0).Rows(269).Item(3) = Parameter_array_SGC120_R3(259, 0) / Parameter_array_SGC120_R3(259, 5)
                .Tables.Item(0).Rows(270).Item(3) = Parameter_array_SGC120_R3(260, 0) / Parameter_array_SGC120_R3(260, 5)
                .Tables.Item(0).Rows(271).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(261, 0), 151)
                .Tables.Item(0).Rows(272).Item(3) = Parameter_array_SGC120_R3(262, 0) / Parameter_array_SGC120_R3(262, 5)
                ' Row 273 uses code 174, which appears only here.
                .Tables.Item(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(263, 0), 174)
                .Tables.Item(0).Rows(274).Item(3) = Parameter_array_SGC120_R3(264, 0) / Parameter_array_SGC120_R3(264, 5)
                .Tables.Item(0).Rows(275).Item(3) = Parameter_array_SGC120_R3(265, 0) / Parameter_array_SGC120_R3(265, 5)
                .Tables.Item(0).Rows(276).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(266, 0), 151)
                .Tables.Item(0).Rows(277).Item(3) = Parameter_array_SGC120_R3(267, 0) / Parameter_array_SGC120_R3(267, 5)
                .Tables.Item(0).Rows(278).Item(3) = Parameter_array_SGC120_R3(268, 0) / Parameter_array_SGC120_R3(268, 5)
                .Tables.Item(0).Rows(279).Item(3) = Parameter_array_SGC120_R3(269, 0) / Parameter_array_SGC120_R3(269, 5)
                .Tables.Item(0).Rows(280).Item(3) = Parameter_array_SGC120_R3(270, 0) / Parameter_array_SGC120_R3(270, 5)
                .Tables.Item(0).Rows(281).Item(3) = Parameter_array_SGC120_R3(271, 0) / Parameter_array_SGC120_R3(271, 5)
                .Tables.Item(0).Rows(282).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(272, 0), 157)
                .Tables.Item(0).Rows(283).Item(3) = Parameter_array_SGC120_R3(273, 0) / Parameter_array_SGC120_R3(273, 5)
                .Tables.Item(0).Rows(284).Item(3) = Parameter_array_SGC120_R3(274, 0) / Parameter_array_SGC120_R3(274, 5)
                .Tables.Item(0).Rows(285).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(275, 0), 157)
                .Tables.Item(0).Rows(286).Item(3) = Parameter_array_SGC120_R3(276, 0) / Parameter_array_SGC120_R3(276, 5)
                .Tables.Item(0).Rows(287).Item(3) = Parameter_array_SGC120_R3(277, 0) / Parameter_array_SGC120_R3(277, 5)
                .Tables.Item(0).Rows(288).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(278, 0), 157)
                .Tables.Item(0).Rows(289).Item(3) = Parameter_array_SGC120_R3(279, 0) / Parameter_array_SGC120_R3(279, 5)
                .Tables.Item(0).Rows(290).Item(3) = Parameter_array_SGC120_R3(280, 0) / Parameter_array_SGC120_R3(280, 5)
                .Tables.Item(0).Rows(291).Item(3) = Parameter_array_SGC120_R3(281, 0) / Parameter_array_SGC120_R3(281, 5)
                .Tables.Item(0).Rows(292).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(282, 0), 151)
                .Tables.Item(0).Rows(293).Item(3) = Parameter_array_SGC120_R3(283, 0) / Parameter_array_SGC120_R3(283, 5)
                ' Row 294 uses code 211, which appears only here. The text rows after it, 295 to
                ' 300, all use 151.
                .Tables.Item(0).Rows(294).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(284, 0), 211)
                .Tables.Item(0).Rows(295).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(285, 0), 151)
                .Tables.Item(0).Rows(296).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(286, 0), 151)
                .Tables.Item(0).Rows(297).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(287, 0), 151)
                .Tables.Item(0).Rows(298).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(288, 0), 151)
                .Tables.Item(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(289, 0), 151)
                .Tables.Item(0).Rows(300).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(290, 0), 151)
                .Tables.Item(0).Rows(301).Item(3) = Parameter_array_SGC120_R3(291, 0) / Parameter_array_SGC120_R3(291, 5)
                .Tables.Item(0).Rows(302).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(292, 0), 151)
                .Tables.Item(0).Rows(303).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(293, 0), 151)
                .Tables.Item(0).Rows(304).Item(3) = Parameter_array_SGC120_R3(294, 0) / Parameter_array_SGC120_R3(294, 5)
                .Tables.Item(0).Rows(305).Item(3) = Parameter_array_SGC120_R3(295, 0) / Parameter_array_SGC120_R3(295, 5)
                .Tables.Item(0).Rows(306).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(296, 0), 157)
                ' Row 307 uses code 212, which appears only here.
                .Tables.Item(0).Rows(307).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(297, 0), 212)
                .Tables.Item(0).Rows(308).Item(3) = Parameter_array_SGC120_R3(298, 0) / Parameter_array_SGC120_R3(298, 5)
                ' Rows 309 to 320 repeat a group of three four times: a 157 text row, a 55 text
                ' row and a scaled value, from parameters 299 to 310. This matches the last three
                ' fields of the blocks near the top, but with no 46 field or text row before it.
                .Tables.Item(0).Rows(309).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(299, 0), 157)
                .Tables.Item(0).Rows(310).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(300, 0), 55)
                .Tables.Item(0).Rows(311).Item(3) = Parameter_array_SGC120_R3(301, 0) / Parameter_array_SGC120_R3(301, 5)
                .Tables.Item(0).Rows(312).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(302, 0), 157)
                .Tables.Item(0).Rows(313).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(303, 0), 55)
                .Tables.Item(0).Rows(314).Item(3) = Parameter_array_SGC120_R3(304, 0) / Parameter_array_SGC120_R3(304, 5)
                .Tables.Item(0).Rows(315).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(305, 0), 157)
                .Tables.Item(0).Rows(316).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(306, 0), 55)
                .Tables.Item(0).Rows(317).Item(3) = Parameter_array_SGC120_R3(307, 0) / Parameter_array_SGC120_R3(307, 5)
                .Tables.Item(0).Rows(318).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(308, 0), 157)
                .Tables.Item(0).Rows(319).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(309, 0), 55)
                .Tables.Item(0).Rows(320).Item(3) = Parameter_array_SGC120_R3(310, 0) / Parameter_array_SGC120_R3(310, 5)
                ' Rows 321 to 328 alternate a 151 text row with a scaled value, in four pairs from
                ' parameters 311 to 318.
                .Tables.Item(0).Rows(321).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(311, 0), 151)
                .Tables.Item(0).Rows(322).Item(3) = Parameter_array_SGC120_R3(312, 0) / Parameter_array_SGC120_R3(312, 5)
                .Tables.Item(0).Rows(323).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(313, 0), 151)
                .Tables.Item(0).Rows(324).Item(3) = Parameter_array_SGC120_R3(314, 0) / Parameter_array_SGC120_R3(314, 5)
                .Tables.Item(0).Rows(325).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(315, 0), 151)
                .Tables.Item(0).Rows(326).Item(3) = Parameter_array_SGC120_R3(316, 0) / Parameter_array_SGC120_R3(316, 5)
                .Tables.Item(0).Rows(327).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(317, 0), 151)
                .Tables.Item(0).Rows(328).Item(3) = Parameter_array_SGC120_R3(318, 0) / Parameter_array_SGC120_R3(318, 5)
                ' Row 329 uses code 165, which appears only here. It comes before four scaled
                ' rows, 330 to 333.
                .Tables.Item(0).Rows(329).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(319, 0), 165)
                .Tables.Item(0).Rows(330).Item(3) = Parameter_array_SGC120_R3(320, 0) / Parameter_array_SGC120_R3(320, 5)
                .Tables.Item(0).Rows(331).Item(3) = Parameter_array_SGC120_R3(321, 0) / Parameter_array_SGC120_R3(321, 5)
                .Tables.Item(0).Rows(332).Item(3) = Parameter_array_SGC120_R3(322, 0) / Parameter_array_SGC120_R3(322, 5)
                .Tables.Item(0).Rows(333).Item(3) = Parameter_array_SGC120_R3(323, 0) / Parameter_array_SGC120_R3(323, 5)
                ' Rows 334 to 345 are mostly raw values passed through CDbl with no divisor. The
                ' text rows among them use codes 201, 171 and 213, and each of these appears only
                ' once in this method.
                .Tables.Item(0).Rows(334).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(324, 0), 201)
                .Tables.Item(0).Rows(335).Item(3) = CDbl(Parameter_array_SGC120_R3(325, 0))
                .Tables.Item(0).Rows(336).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(326, 0), 171)
                .Tables.Item(0).Rows(337).Item(3) = CDbl(Parameter_array_SGC120_R3(327, 0))
                .Tables.Item(0).Rows(338).Item(3) = CDbl(Parameter_array_SGC120_R3(328, 0))
                .Tables.Item(0).Rows(339).Item(3) = CDbl(Parameter_array_SGC120_R3(329, 0))
                .Tables.Item(0).Rows(340).Item(3) = CDbl(Parameter_array_SGC120_R3(330, 0))
                .Tables.Item(0).Rows(341).Item(3) = CDbl(Parameter_array_SGC120_R3(331, 0))
                .Tables.Item(0).Rows(342).Item(3) = CDbl(Parameter_array_SGC120_R3(332, 0))
                .Tables.Item(0).Rows(343).Item(3) = GetStringFromInteger(Parameter_array_SGC120_R3(333, 0), 213)
                .Tables.Item(0).Rows(344).Item(3) = CDbl(Parameter_array_SGC120_R3(334, 0))
                .Tables.Item(0).Rows(345).Item(3) = CDbl(Parameter_array_SGC120_R3(335, 0))
                ' Rows 346 to 352 return to column 5 scaling, for parameters 336 to 342.
                .Tables.Item(0).Rows(346).Item(3) = Parameter_array_SGC120_R3(336, 0) / Parameter_array_SGC120_R3(336, 5)

                .Tables.Item(0).Rows(347).Item(3) = Parameter_array_SGC120_R3(337, 0) / Parameter_array_SGC120_R3(337, 5)
                .Tables.Item(0).Rows(348).Item(3) = Parameter_array_SGC120_R3(338, 0) / Parameter_array_SGC120_R3(338, 5)
                .Tables.Item(0).Rows(349).Item(3) = Parameter_array_SGC120_R3(339, 0) / Parameter_array_SGC120_R3(339, 5)
                .Tables.Item(0).Rows(350).Item(3) = Parameter_array_SGC120_R3(340, 0) / Parameter_array_SGC120_R3(340, 5)
                .Tables.Item(0).Rows(351).Item(3) = Parameter_array_SGC120_R3(341, 0) / Parameter_array_SGC120_R3(341, 5)
                .Tables.Item(0).Rows(352).Item(3) = Parameter_array_SGC120_R3(342, 0) / Parameter_array_SGC120_R3(342, 5)
                ' Parameter 343 is the last parameter row. After it, only the text rows drawn from
                ' Aux_Inputs_Strings32 remain to be set.
                .Tables.Item(0).Rows(353).Item(3) = CDbl(Parameter_array_SGC120_R3(343, 0))

           

                ' The ten text rows 0, 25, 31, 37, 43, 49, 56, 84, 120 and 148 come from
                ' Aux_Inputs_Strings32 instead of the parameter array, which is why parameter and
                ' row indexes drift apart. Parameter i lands in row i plus the count of these text
                ' rows above it. For example, parameter 0 goes to row 1, parameter 24 skips row 25
                ' and goes to row 26, and from parameter 139 on the offset stays at 10, ending
                ' with parameter 343 in row 353. Indices 0 to 4 fill rows 25 to 49 in order, then
                ' 6 goes to row 56, 7 to row 84, 5 to row 120 and 8 to row 148.
                .Tables.Item(0).Rows(25).Item(3) = Aux_Inputs_Strings32(0)
                ' Each auxiliary text row is the row just after a block's 46 field, so the field
                ' and its text sit on adjacent rows, for example rows 30 and 31. If
                ' Aux_Inputs_Strings32 holds fewer than ten entries, the first missing index
                ' throws into the Catch. By then every parameter row has been written, but the
                ' grid is not bound.
                .Tables.Item(0).Rows(31).Item(3) = Aux_Inputs_Strings32(1)
                .Tables.Item(0).Rows(37).Item(3) = Aux_Inputs_Strings32(2)
                .Tables.Item(0).Rows(43).Item(3) = Aux_Inputs_Strings32(3)
                .Tables.Item(0).Rows(49).Item(3) = Aux_Inputs_Strings32(4)
                .Tables.Item(0).Rows(120).Item(3) = Aux_Inputs_Strings32(5)
                .Tables.Item(0).Rows(56).Item(3) = Aux_Inputs_Strings32(6)
                .Tables.Item(0).Rows(84).Item(3) = Aux_Inputs_Strings32(7)
                .Tables.Item(0).Rows(148).Item(3) = Aux_Inputs_Strings32(8)

                ' Row 0 takes the tenth text, Aux_Inputs_Strings32(9), instead of a parameter. It
                ' is written last, but no line above reads it.
                .Tables.Item(0).Rows(0).Item(3) = Aux_Inputs_Strings32(9)

            End With
            

            ' This line runs only when every assignment above has succeeded. A fill that throws
            ' partway skips this binding.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch
            ' Callers learn only success or failure. The exception itself and the failing row are
            ' not reported.
            Return False
        End Try

        ' True means every row was written and the grid now shows table 0. The caller gets no row
        ' count and no details about the values.
        Return True

    End Function

End Module
