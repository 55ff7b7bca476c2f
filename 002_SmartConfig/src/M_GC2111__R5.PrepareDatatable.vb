Imports System.Management
Imports SmartConfig.MyFunctions
Imports SmartConfig.XmlReaderWriter

Partial Module M_GC2111__R5

    ''' <summary>
    ''' Fills column 3 of the first table in frmMain.DataSet_string from ParameterArray_GC2111_R5,
    ''' then binds that table to the grid on frmFinalise. Returns True only after every row is
    ''' written and the grid is bound. Any exception stops the fill where it happened and returns
    ''' False; rows written before that point keep their new values, and the grid keeps its previous
    ''' data source. The exception itself is not kept, so the caller learns only that the fill
    ''' failed.
    ''' </summary>
    Public Function PrepareDatatable_GC2111_R5() As Boolean

        ' One Try covers the whole fill, the combo box check, the auxiliary strings and the
        ' binding, so a failure at any step gives the same False result.
        Try
            ' With evaluates frmMain.DataSet_string once and reuses that reference on every line
            ' up to End With, while .Tables(0) and .Rows(n) are looked up again on each line. The
            ' literal row numbers run up to 439, so the first table must already hold at least 440
            ' rows and a column at index 3. A missing row or column throws, and the Catch returns
            ' False with the earlier rows already written. The highest parameter indexes read are
            ' 421 in the first position and 5 in the second.
            With frmMain.DataSet_string
                ' Row 0 gets the Double 1 directly, not a value read from the parameter array.
                .Tables(0).Rows(0).Item(3) = CDbl(1) 'number of parameters that change (next string)
                ' Coded settings go through GetStringFromInteger with a second argument. The same
                ' second argument is repeated for settings of the same kind, e.g. 151 for many
                ' unrelated rows, 28 for every limit row and 166 for every input terminal row.
                ' Changing the argument for one row changes only that row's text.
                .Tables(0).Rows(2).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(1, 0), 193) 'generator PT ratio
                ' From row 2 to row 33, row r takes entry r minus 1, so row 3 reads entry 2 and
                ' row 4 reads entry 3. Coded rows like this one pass only column 0 of the entry to
                ' GetStringFromInteger. Column 5, the divisor the scaled rows use, is not read for
                ' a coded row.
                .Tables(0).Rows(3).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(2, 0), 151) 'generator nominal power
                .Tables(0).Rows(4).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(3, 0), 151) 'nominal frequency, parameter 1102
                ' Numeric rows show column 0 of the parameter's entry divided by column 5 of the
                ' same entry, e.g. a stored 4150 with 10 in column 5 shows as 415. Column 0 holds
                ' the stored value and column 5 holds its divisor throughout this function.
                .Tables(0).Rows(5).Item(3) = ParameterArray_GC2111_R5(4, 0) / ParameterArray_GC2111_R5(4, 5) 'nominal voltage

                .Tables(0).Rows(6).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(5, 0), 151) 'rated current
                ' Row 7 passes 182, a second argument that no other row in the function uses. The
                ' same holds for 193 on row 2, 184 on row 9 and 198 on row 10, while rows 3, 4 and
                ' 6 share 151.
                .Tables(0).Rows(7).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(6, 0), 182) 'busbar PT ratio
                ' Row 8 reads entry 7. With 1 in column 5 of entry 7, a stored 400 stays 400; with
                ' 100 there it would show as 4.
                .Tables(0).Rows(8).Item(3) = ParameterArray_GC2111_R5(7, 0) / ParameterArray_GC2111_R5(7, 5) 'busbar nominal voltage, parameter 1130

                .Tables(0).Rows(9).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(8, 0), 184) 'mains consumer and export limit

                .Tables(0).Rows(10).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(9, 0), 198) 'import ATS nominal
                .Tables(0).Rows(11).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(10, 0), 151) 'nominal active power parameter 3100
                ' Rows 12 to 17 form two groups of three: a coded row with 159, a coded row with
                ' 55, then a scaled row. Rows 18 to 23 repeat the same shape with entries 17 to
                ' 22, so the 159, 55, scaled order occurs four times between rows 12 and 23.
                .Tables(0).Rows(12).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(11, 0), 159) 'enable power/current
                .Tables(0).Rows(13).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(12, 0), 55) 'Net Power
                .Tables(0).Rows(14).Item(3) = ParameterArray_GC2111_R5(13, 0) / ParameterArray_GC2111_R5(13, 5) 'power rating - parameter 3079, eth01
                .Tables(0).Rows(15).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(14, 0), 159) 'enable current
                .Tables(0).Rows(16).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(15, 0), 55) 'Net Current
                .Tables(0).Rows(17).Item(3) = ParameterArray_GC2111_R5(16, 0) / ParameterArray_GC2111_R5(16, 5) 'current rating - parameter 3086, eth01

                ' The row index here and the parameter index on the next line come from
                ' NumberOfAuxiliaryStings rather than from a literal. Changing that value moves
                ' which row is written and which parameter is read.
                .Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(17, 0), 159) 'enable power/current
                .Tables(0).Rows(19).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(NumberOfAuxiliaryStings, 0), 55) 'Net Power
                ' Row 20 goes back to a literal index and reads entry 19, so the row-minus-one
                ' rule holds from here to row 33.
                .Tables(0).Rows(20).Item(3) = ParameterArray_GC2111_R5(19, 0) / ParameterArray_GC2111_R5(19, 5) 'power rating - parameter 3914, eth03
                .Tables(0).Rows(21).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(20, 0), 159) 'enable current
                .Tables(0).Rows(22).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(21, 0), 55) 'Net Current
                .Tables(0).Rows(23).Item(3) = ParameterArray_GC2111_R5(22, 0) / ParameterArray_GC2111_R5(22, 5) 'current rating - parameter 3921, eth03

                ' Rows 24 to 33 follow one coded row with 151 and then two or three scaled rows.
                ' They keep the gap of one between row and parameter index used since row 2.
                .Tables(0).Rows(24).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(23, 0), 151)
                .Tables(0).Rows(25).Item(3) = ParameterArray_GC2111_R5(24, 0) / ParameterArray_GC2111_R5(24, 5)
                .Tables(0).Rows(26).Item(3) = ParameterArray_GC2111_R5(25, 0) / ParameterArray_GC2111_R5(25, 5)
                .Tables(0).Rows(27).Item(3) = ParameterArray_GC2111_R5(26, 0) / ParameterArray_GC2111_R5(26, 5)
                .Tables(0).Rows(28).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(27, 0), 151)
                .Tables(0).Rows(29).Item(3) = ParameterArray_GC2111_R5(28, 0) / ParameterArray_GC2111_R5(28, 5)
                .Tables(0).Rows(30).Item(3) = ParameterArray_GC2111_R5(29, 0) / ParameterArray_GC2111_R5(29, 5)
                .Tables(0).Rows(31).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(30, 0), 151)
                .Tables(0).Rows(32).Item(3) = ParameterArray_GC2111_R5(31, 0) / ParameterArray_GC2111_R5(31, 5)
                ' Row 33, with entry 32, is the last row before the IOM blocks. Each IOM block
                ' spans six rows, and block k starts at row 34 plus 6 times (k minus 1). That puts
                ' IOM1 at 34 and IOM9 at 82.
                .Tables(0).Rows(33).Item(3) = ParameterArray_GC2111_R5(32, 0) / ParameterArray_GC2111_R5(32, 5)

                ' Each IOM block writes its limit row, skips one row and then writes terminal,
                ' enable, source and scaled value. The skipped row, 35 for this block, is filled
                ' from Aux_Inputs_Strings after the With block. Each skipped row makes the gap
                ' between row number and parameter index grow by one. Here row 34 reads index 33,
                ' but row 36 reads index 34.
                .Tables(0).Rows(34).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(33, 0), 28) 'limit IOM1
                ' After the skipped row the gap is two, so row 36 reads entry 34 and row 39 reads
                ' entry 37. The limit row above still used a gap of one (row 34 with entry 33), so
                ' IOM1 reads five entries, 33 to 37, for its six rows.
                .Tables(0).Rows(36).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(34, 0), 166) 'input terminal
                .Tables(0).Rows(37).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(35, 0), 159)
                .Tables(0).Rows(38).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(36, 0), 55)
                .Tables(0).Rows(39).Item(3) = ParameterArray_GC2111_R5(37, 0) / ParameterArray_GC2111_R5(37, 5)

                ' IOM2 covers rows 40 to 45 and entries 38 to 42. Its limit row 40 reads entry 38
                ' at a gap of two, and after skipped row 41 the terminal row 42 reads entry 39 at
                ' a gap of three. The indexes are written out by hand, so adding or removing a row
                ' in any block means renumbering every later literal.
                .Tables(0).Rows(40).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(38, 0), 28) 'limit IOM2
                .Tables(0).Rows(42).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(39, 0), 166) 'input terminal
                .Tables(0).Rows(43).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(40, 0), 159)
                .Tables(0).Rows(44).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(41, 0), 55)
                .Tables(0).Rows(45).Item(3) = ParameterArray_GC2111_R5(42, 0) / ParameterArray_GC2111_R5(42, 5)

                ' IOM3 covers rows 46 to 51 and entries 43 to 47. Its limit row reads at a gap of
                ' three; after skipped row 47, rows 48 to 51 read at a gap of four.
                .Tables(0).Rows(46).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(43, 0), 28) 'limit IOM3
                .Tables(0).Rows(48).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(44, 0), 166) 'input terminal
                .Tables(0).Rows(49).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(45, 0), 159)
                .Tables(0).Rows(50).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(46, 0), 55)
                .Tables(0).Rows(51).Item(3) = ParameterArray_GC2111_R5(47, 0) / ParameterArray_GC2111_R5(47, 5)

                ' IOM4 covers rows 52 to 57 and entries 48 to 52. Skipped row 53 takes
                ' Aux_Inputs_Strings(3), and the gap steps from four to five.
                .Tables(0).Rows(52).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(48, 0), 28) 'limit IOM4
                .Tables(0).Rows(54).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(49, 0), 166) 'input terminal
                .Tables(0).Rows(55).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(50, 0), 159)
                .Tables(0).Rows(56).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(51, 0), 55)
                .Tables(0).Rows(57).Item(3) = ParameterArray_GC2111_R5(52, 0) / ParameterArray_GC2111_R5(52, 5)

                ' IOM5 covers rows 58 to 63 and entries 53 to 57. Skipped row 59 takes
                ' Aux_Inputs_Strings(4), and the gap steps from five to six.
                .Tables(0).Rows(58).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(53, 0), 28) 'limit IOM5
                .Tables(0).Rows(60).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(54, 0), 166) 'input terminal
                .Tables(0).Rows(61).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(55, 0), 159)
                .Tables(0).Rows(62).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(56, 0), 55)
                .Tables(0).Rows(63).Item(3) = ParameterArray_GC2111_R5(57, 0) / ParameterArray_GC2111_R5(57, 5)

                ' IOM6 covers rows 64 to 69 and entries 58 to 62. Skipped row 65 takes
                ' Aux_Inputs_Strings(5), and the gap steps from six to seven.
                .Tables(0).Rows(64).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(58, 0), 28) 'limit IOM6
                .Tables(0).Rows(66).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(59, 0), 166) 'input terminal
                .Tables(0).Rows(67).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(60, 0), 159)
                .Tables(0).Rows(68).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(61, 0), 55)
                .Tables(0).Rows(69).Item(3) = ParameterArray_GC2111_R5(62, 0) / ParameterArray_GC2111_R5(62, 5)

                ' IOM7 covers rows 70 to 75 and entries 63 to 67. Skipped row 71 takes
                ' Aux_Inputs_Strings(6), and the gap steps from seven to eight.
                .Tables(0).Rows(70).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(63, 0), 28) 'limit IOM7
                .Tables(0).Rows(72).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(64, 0), 166) 'input terminal
                .Tables(0).Rows(73).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(65, 0), 159)
                .Tables(0).Rows(74).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(66, 0), 55)
                .Tables(0).Rows(75).Item(3) = ParameterArray_GC2111_R5(67, 0) / ParameterArray_GC2111_R5(67, 5)

                ' IOM8 covers rows 76 to 81 and entries 68 to 72. Skipped row 77 takes
                ' Aux_Inputs_Strings(7), and the gap steps from eight to nine.
                .Tables(0).Rows(76).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(68, 0), 28) 'limit IOM8
                .Tables(0).Rows(78).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(69, 0), 166) 'input terminal
                .Tables(0).Rows(79).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(70, 0), 159)
                .Tables(0).Rows(80).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(71, 0), 55)
                .Tables(0).Rows(81).Item(3) = ParameterArray_GC2111_R5(72, 0) / ParameterArray_GC2111_R5(72, 5)

                ' IOM9 is the last six-row block: rows 82 to 87 and entries 73 to 77. Skipped row
                ' 83 takes Aux_Inputs_Strings(8). That leaves a gap of ten, which carries into the
                ' analogue block starting at row 88 with entry 78.
                .Tables(0).Rows(82).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(73, 0), 28) 'limit IOM9
                .Tables(0).Rows(84).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(74, 0), 166) 'input terminal
                .Tables(0).Rows(85).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(75, 0), 159)
                .Tables(0).Rows(86).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(76, 0), 55)
                .Tables(0).Rows(87).Item(3) = ParameterArray_GC2111_R5(77, 0) / ParameterArray_GC2111_R5(77, 5)

                ' The first analogue block starts with its own second argument. The seven blocks
                ' use 66, 67, 69, 75, 63, 83 and 82, while their later rows share 28, 166, 159,
                ' 55, 151 and 153. As in the IOM blocks, the row after the limit (90 here) is
                ' skipped and filled from Aux_Inputs_Strings.
                .Tables(0).Rows(88).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(78, 0), 66) 'analogue level 1
                ' AL1's limit row 89 reads entry 79 at a gap of ten. After skipped row 90 the gap
                ' is eleven, so rows 91 to 99 read entries 80 to 88, giving AL1 twelve header
                ' rows, 88 to 99.
                .Tables(0).Rows(89).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(79, 0), 28) 'limit AL1
                .Tables(0).Rows(91).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(80, 0), 166) 'input terminal
                .Tables(0).Rows(92).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(81, 0), 159)
                .Tables(0).Rows(93).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(82, 0), 55) 'source
                ' Rows 94 to 98 alternate: rows 94, 96 and 98 are scaled from entries 83, 85 and
                ' 87, and rows 95 and 97 pass 151.
                .Tables(0).Rows(94).Item(3) = ParameterArray_GC2111_R5(83, 0) / ParameterArray_GC2111_R5(83, 5)
                .Tables(0).Rows(95).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(84, 0), 151)
                .Tables(0).Rows(96).Item(3) = ParameterArray_GC2111_R5(85, 0) / ParameterArray_GC2111_R5(85, 5)
                .Tables(0).Rows(97).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(86, 0), 151)
                .Tables(0).Rows(98).Item(3) = ParameterArray_GC2111_R5(87, 0) / ParameterArray_GC2111_R5(87, 5) ' threshold value for threshold alarm

                ' Rows with the remark "Above or below?" do not share one second argument. Rows 99
                ' and 163 pass 153 and row 225 passes 154. Rows 135, 197 and 257, and the five
                ' such rows in AL7, pass 151.
                .Tables(0).Rows(99).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(88, 0), 153) 'Above or below?
                ' Writing jumps from row 99 with entry 88 to row 120 with entry 109. Rows 100 to
                ' 119, holding entries 89 to 108, are written in a later run, so the gap of eleven
                ' carries across the jump unchanged.
                .Tables(0).Rows(120).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(109, 0), 67) 'analogue level 2
                ' AL2's limit row 121 reads entry 110 at a gap of eleven. Skipped row 122 takes
                ' Aux_Inputs_Strings(10) after the With block, and rows 123 to 135 read entries
                ' 111 to 123 at a gap of twelve.
                .Tables(0).Rows(121).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(110, 0), 28) 'limit AL2
                .Tables(0).Rows(123).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(111, 0), 166) 'input terminal
                .Tables(0).Rows(124).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(112, 0), 159)
                .Tables(0).Rows(125).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(113, 0), 55) 'source
                .Tables(0).Rows(126).Item(3) = ParameterArray_GC2111_R5(114, 0) / ParameterArray_GC2111_R5(114, 5)
                .Tables(0).Rows(127).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(115, 0), 151)
                .Tables(0).Rows(128).Item(3) = ParameterArray_GC2111_R5(116, 0) / ParameterArray_GC2111_R5(116, 5)
                .Tables(0).Rows(129).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(117, 0), 151)
                ' Rows 130 and 131 are two scaled rows side by side, as are rows 133 and 134. AL2
                ' has sixteen header rows, 120 to 135, four more than AL1.
                .Tables(0).Rows(130).Item(3) = ParameterArray_GC2111_R5(118, 0) / ParameterArray_GC2111_R5(118, 5)
                .Tables(0).Rows(131).Item(3) = ParameterArray_GC2111_R5(119, 0) / ParameterArray_GC2111_R5(119, 5)
                .Tables(0).Rows(132).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(120, 0), 151)
                .Tables(0).Rows(133).Item(3) = ParameterArray_GC2111_R5(121, 0) / ParameterArray_GC2111_R5(121, 5)
                .Tables(0).Rows(134).Item(3) = ParameterArray_GC2111_R5(122, 0) / ParameterArray_GC2111_R5(122, 5) ' threshold value for threshold alarm
                ' Row 135 is AL2's last header row. Rows 136 to 155, entries 124 to 143, follow it
                ' in the table but are written in a separate run after rows 100 to 119. If
                ' anything fails before that run, those twenty rows stay as they were.
                .Tables(0).Rows(135).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(123, 0), 151) 'Above or below?

                '******************************************************************************************************************************************************************************************
                .Tables(0).Rows(156).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(144, 0), 69) 'analogue level 3
                ' The limit row is followed by a skipped row, 158, that holds
                ' Aux_Inputs_Strings(11). The terminal row after it reads parameter 146.
                .Tables(0).Rows(157).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(145, 0), 28) 'limit AL3
                .Tables(0).Rows(159).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(146, 0), 166) 'input terminal
                .Tables(0).Rows(160).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(147, 0), 159)
                .Tables(0).Rows(161).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(148, 0), 55) 'source
                .Tables(0).Rows(162).Item(3) = ParameterArray_GC2111_R5(149, 0) / ParameterArray_GC2111_R5(149, 5)
                ' Row 163 passes 153 while row 165 passes 151. AL3 has ten header rows, 156 to
                ' 165. The twenty rows from 166 to 185 after it are the minus-273 pairs written
                ' further down.
                .Tables(0).Rows(163).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(150, 0), 153) 'Above or below?
                .Tables(0).Rows(164).Item(3) = ParameterArray_GC2111_R5(151, 0) / ParameterArray_GC2111_R5(151, 5)
                .Tables(0).Rows(165).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(152, 0), 151)
                '******************************************************************************************************************************************************************************************
                .Tables(0).Rows(186).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(173, 0), 75) 'analogue level 4
                GetStringFromInteger(ParameterArray_GC2111_R5(173, 0), 75)
                Dim xx As Object = .Tables(0).Rows(186).Item(3)
                ' Row 188, after this limit row, is filled later from Aux_Inputs_Strings(12).
                .Tables(0).Rows(187).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(174, 0), 28) 'limit AL4
                ' AL4's terminal row 189 reads entry 175 at a gap of fourteen, one more than limit
                ' row 187 with entry 174, because row 188 in between is skipped.
                .Tables(0).Rows(189).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(175, 0), 166) 'input terminal
                .Tables(0).Rows(190).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(176, 0), 159)
                .Tables(0).Rows(191).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(177, 0), 55) 'source
                ' Rows 192 to 196 are five scaled rows in a row, entries 178 to 182. No coded row
                ' sits between AL4's source row 191 and row 197.
                .Tables(0).Rows(192).Item(3) = ParameterArray_GC2111_R5(178, 0) / ParameterArray_GC2111_R5(178, 5)
                .Tables(0).Rows(193).Item(3) = ParameterArray_GC2111_R5(179, 0) / ParameterArray_GC2111_R5(179, 5)
                .Tables(0).Rows(194).Item(3) = ParameterArray_GC2111_R5(180, 0) / ParameterArray_GC2111_R5(180, 5)
                .Tables(0).Rows(195).Item(3) = ParameterArray_GC2111_R5(181, 0) / ParameterArray_GC2111_R5(181, 5)
                .Tables(0).Rows(196).Item(3) = ParameterArray_GC2111_R5(182, 0) / ParameterArray_GC2111_R5(182, 5) ' threshold value for threshold alarm
                ' Row 197 ends AL4's header rows at entry 183. Rows 198 to 217, entries 184 to
                ' 203, are filled later as ten scaled and minus-273 pairs.
                .Tables(0).Rows(197).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(183, 0), 151) 'Above or below?
                '*******************************************************************************************************************************************************************************************

                .Tables(0).Rows(218).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(204, 0), 63) 'analogue level 5
                ' Row 220, after this limit row, is filled later from Aux_Inputs_Strings(13). Row
                ' 227 is the only row in the function that uses 203.
                .Tables(0).Rows(219).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(205, 0), 28) 'limit AL5
                ' AL5's terminal row 221 reads entry 206 at a gap of fifteen. Limit row 219 read
                ' entry 205 at a gap of fourteen.
                .Tables(0).Rows(221).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(206, 0), 166) 'input terminal
                .Tables(0).Rows(222).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(207, 0), 159)
                .Tables(0).Rows(223).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(208, 0), 55) 'source
                .Tables(0).Rows(224).Item(3) = ParameterArray_GC2111_R5(209, 0) / ParameterArray_GC2111_R5(209, 5)
                .Tables(0).Rows(225).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(210, 0), 154) 'Above or below?
                .Tables(0).Rows(226).Item(3) = ParameterArray_GC2111_R5(211, 0) / ParameterArray_GC2111_R5(211, 5)
                .Tables(0).Rows(227).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(212, 0), 203)
                ' Row 228 reads entry 213, and the next entry, 214, goes to row 230 in a later
                ' run. Row 229 between them takes Aux_Inputs_Strings(16) after the With block,
                ' which moves the gap from fifteen to sixteen.
                .Tables(0).Rows(228).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(213, 0), 151)
                '*******************************************************************************************************************************************************************************************
                .Tables(0).Rows(250).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(234, 0), 83) 'analogue level 6
                ' Row 252, after this limit row, is filled later from Aux_Inputs_Strings(14).
                .Tables(0).Rows(251).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(235, 0), 28) 'limit AL6
                ' AL6's terminal row 253 reads entry 236 at a gap of seventeen, after skipped row
                ' 252. Limit row 251 used entry 235 at a gap of sixteen.
                .Tables(0).Rows(253).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(236, 0), 166) 'input terminal
                .Tables(0).Rows(254).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(237, 0), 159)
                .Tables(0).Rows(255).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(238, 0), 55) 'source
                ' Rows 256 to 260 alternate scaled and coded: rows 256, 258 and 260 are scaled
                ' from entries 239, 241 and 243, and rows 257 and 259 pass 151.
                .Tables(0).Rows(256).Item(3) = ParameterArray_GC2111_R5(239, 0) / ParameterArray_GC2111_R5(239, 5)
                .Tables(0).Rows(257).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(240, 0), 151) 'Above or below?
                .Tables(0).Rows(258).Item(3) = ParameterArray_GC2111_R5(241, 0) / ParameterArray_GC2111_R5(241, 5)
                .Tables(0).Rows(259).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(242, 0), 151)
                .Tables(0).Rows(260).Item(3) = ParameterArray_GC2111_R5(243, 0) / ParameterArray_GC2111_R5(243, 5)
                '*******************************************************************************************************************************************************************************************
                If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals(("LOP 4-20mA Sensor").ToLower)) Then
                    ' The condition calls ToString on SelectedItem. With nothing selected,
                    ' SelectedItem is Nothing and the call throws NullReferenceException, which
                    ' the Catch turns into False before row 261 or any later row is written. Both
                    ' sides are lower-cased before Equals, so case differences still match, but
                    ' any other text, extra spaces included, takes the Else branch.
                    .Tables(0).Rows(261).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(244, 0), 161) 'Low coolant temperature protection?
                Else
                    ' Both branches write row 261 from the same entry, 244, and differ only in the
                    ' second argument, 161 or 153. Row 261 therefore sits at the same gap of
                    ' seventeen in either case.
                    .Tables(0).Rows(261).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(244, 0), 153) 'Low coolant temperature protection?
                End If

                '*******************************************************************************************************************************************************************************************
                .Tables(0).Rows(282).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(265, 0), 82) 'analogue level 7
                ' Row 284, after this limit row, is filled later from Aux_Inputs_Strings(15). Rows
                ' 282 to 304 read parameters 265 to 286, a gap of 17 and then 18.
                .Tables(0).Rows(283).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(266, 0), 28) 'limit AL7
                ' AL7's terminal row 285 reads entry 267 at a gap of eighteen, after skipped row
                ' 284. That gap of eighteen holds for each row from here through row 439.
                .Tables(0).Rows(285).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(267, 0), 166) 'input terminal
                .Tables(0).Rows(286).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(268, 0), 159)
                .Tables(0).Rows(287).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(269, 0), 55) 'source
                .Tables(0).Rows(288).Item(3) = ParameterArray_GC2111_R5(270, 0) / ParameterArray_GC2111_R5(270, 5)
                ' Five rows in AL7 carry the remark "Above or below?": 289, 291, 293, 296 and 299.
                ' All five pass 151, and scaled rows fill the places between them.
                .Tables(0).Rows(289).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(271, 0), 151) 'Above or below?
                .Tables(0).Rows(290).Item(3) = ParameterArray_GC2111_R5(272, 0) / ParameterArray_GC2111_R5(272, 5)
                .Tables(0).Rows(291).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(273, 0), 151) 'Above or below?
                .Tables(0).Rows(292).Item(3) = ParameterArray_GC2111_R5(274, 0) / ParameterArray_GC2111_R5(274, 5)
                .Tables(0).Rows(293).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(275, 0), 151) 'Above or below?
                .Tables(0).Rows(294).Item(3) = ParameterArray_GC2111_R5(276, 0) / ParameterArray_GC2111_R5(276, 5)
                .Tables(0).Rows(295).Item(3) = ParameterArray_GC2111_R5(277, 0) / ParameterArray_GC2111_R5(277, 5)
                .Tables(0).Rows(296).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(278, 0), 151) 'Above or below?
                .Tables(0).Rows(297).Item(3) = ParameterArray_GC2111_R5(279, 0) / ParameterArray_GC2111_R5(279, 5)
                .Tables(0).Rows(298).Item(3) = ParameterArray_GC2111_R5(280, 0) / ParameterArray_GC2111_R5(280, 5)
                .Tables(0).Rows(299).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(281, 0), 151) 'Above or below?
                .Tables(0).Rows(300).Item(3) = ParameterArray_GC2111_R5(282, 0) / ParameterArray_GC2111_R5(282, 5)
                .Tables(0).Rows(301).Item(3) = ParameterArray_GC2111_R5(283, 0) / ParameterArray_GC2111_R5(283, 5)
                .Tables(0).Rows(302).Item(3) = ParameterArray_GC2111_R5(284, 0) / ParameterArray_GC2111_R5(284, 5)
                .Tables(0).Rows(303).Item(3) = ParameterArray_GC2111_R5(285, 0) / ParameterArray_GC2111_R5(285, 5)
                ' Row 304 closes AL7 with entry 286. AL7 spans 23 rows, 282 to 304, the longest of
                ' the seven analogue header runs, and no later run fills a range before row 305.
                .Tables(0).Rows(304).Item(3) = ParameterArray_GC2111_R5(286, 0) / ParameterArray_GC2111_R5(286, 5)

                '******************************************************************************************************************************************************************************************

                '******************************************************************************************************************************************************************************************

                .Tables(0).Rows(100).Item(3) = ParameterArray_GC2111_R5(89, 0) / ParameterArray_GC2111_R5(89, 5)
                ' This run fills rows 100 to 119 from entries 89 to 108, the twenty rows left
                ' empty between AL1's row 99 and AL2's row 120. Each row is divided by column 5 of
                ' its own entry.
                .Tables(0).Rows(101).Item(3) = ParameterArray_GC2111_R5(90, 0) / ParameterArray_GC2111_R5(90, 5)
                .Tables(0).Rows(102).Item(3) = ParameterArray_GC2111_R5(91, 0) / ParameterArray_GC2111_R5(91, 5)
                .Tables(0).Rows(103).Item(3) = ParameterArray_GC2111_R5(92, 0) / ParameterArray_GC2111_R5(92, 5)
                .Tables(0).Rows(104).Item(3) = ParameterArray_GC2111_R5(93, 0) / ParameterArray_GC2111_R5(93, 5)
                .Tables(0).Rows(105).Item(3) = ParameterArray_GC2111_R5(94, 0) / ParameterArray_GC2111_R5(94, 5)
                .Tables(0).Rows(106).Item(3) = ParameterArray_GC2111_R5(95, 0) / ParameterArray_GC2111_R5(95, 5)
                .Tables(0).Rows(107).Item(3) = ParameterArray_GC2111_R5(96, 0) / ParameterArray_GC2111_R5(96, 5)
                .Tables(0).Rows(108).Item(3) = ParameterArray_GC2111_R5(97, 0) / ParameterArray_GC2111_R5(97, 5)
                .Tables(0).Rows(109).Item(3) = ParameterArray_GC2111_R5(98, 0) / ParameterArray_GC2111_R5(98, 5)
                .Tables(0).Rows(110).Item(3) = ParameterArray_GC2111_R5(99, 0) / ParameterArray_GC2111_R5(99, 5)
                .Tables(0).Rows(111).Item(3) = ParameterArray_GC2111_R5(100, 0) / ParameterArray_GC2111_R5(100, 5)
                .Tables(0).Rows(112).Item(3) = ParameterArray_GC2111_R5(101, 0) / ParameterArray_GC2111_R5(101, 5)
                .Tables(0).Rows(113).Item(3) = ParameterArray_GC2111_R5(102, 0) / ParameterArray_GC2111_R5(102, 5)
                .Tables(0).Rows(114).Item(3) = ParameterArray_GC2111_R5(103, 0) / ParameterArray_GC2111_R5(103, 5)
                .Tables(0).Rows(115).Item(3) = ParameterArray_GC2111_R5(104, 0) / ParameterArray_GC2111_R5(104, 5)
                .Tables(0).Rows(116).Item(3) = ParameterArray_GC2111_R5(105, 0) / ParameterArray_GC2111_R5(105, 5)
                .Tables(0).Rows(117).Item(3) = ParameterArray_GC2111_R5(106, 0) / ParameterArray_GC2111_R5(106, 5)
                .Tables(0).Rows(118).Item(3) = ParameterArray_GC2111_R5(107, 0) / ParameterArray_GC2111_R5(107, 5)
                .Tables(0).Rows(119).Item(3) = ParameterArray_GC2111_R5(108, 0) / ParameterArray_GC2111_R5(108, 5)

                '******************************************************************************************************************************************************************************************


                .Tables(0).Rows(136).Item(3) = ParameterArray_GC2111_R5(124, 0) / ParameterArray_GC2111_R5(124, 5)
                ' Rows 136 to 155 take entries 124 to 143, the twenty rows between AL2's last
                ' header row 135 and AL3's first row 156. They are written only after all seven
                ' analogue header runs, so an exception in those runs leaves these rows unchanged.
                .Tables(0).Rows(137).Item(3) = ParameterArray_GC2111_R5(125, 0) / ParameterArray_GC2111_R5(125, 5)
                .Tables(0).Rows(138).Item(3) = ParameterArray_GC2111_R5(126, 0) / ParameterArray_GC2111_R5(126, 5)
                .Tables(0).Rows(139).Item(3) = ParameterArray_GC2111_R5(127, 0) / ParameterArray_GC2111_R5(127, 5)
                .Tables(0).Rows(140).Item(3) = ParameterArray_GC2111_R5(128, 0) / ParameterArray_GC2111_R5(128, 5)
                .Tables(0).Rows(141).Item(3) = ParameterArray_GC2111_R5(129, 0) / ParameterArray_GC2111_R5(129, 5)
                .Tables(0).Rows(142).Item(3) = ParameterArray_GC2111_R5(130, 0) / ParameterArray_GC2111_R5(130, 5)
                .Tables(0).Rows(143).Item(3) = ParameterArray_GC2111_R5(131, 0) / ParameterArray_GC2111_R5(131, 5)
                .Tables(0).Rows(144).Item(3) = ParameterArray_GC2111_R5(132, 0) / ParameterArray_GC2111_R5(132, 5)
                .Tables(0).Rows(145).Item(3) = ParameterArray_GC2111_R5(133, 0) / ParameterArray_GC2111_R5(133, 5)
                .Tables(0).Rows(146).Item(3) = ParameterArray_GC2111_R5(134, 0) / ParameterArray_GC2111_R5(134, 5)
                .Tables(0).Rows(147).Item(3) = ParameterArray_GC2111_R5(135, 0) / ParameterArray_GC2111_R5(135, 5)
                .Tables(0).Rows(148).Item(3) = ParameterArray_GC2111_R5(136, 0) / ParameterArray_GC2111_R5(136, 5)
                .Tables(0).Rows(149).Item(3) = ParameterArray_GC2111_R5(137, 0) / ParameterArray_GC2111_R5(137, 5)
                .Tables(0).Rows(150).Item(3) = ParameterArray_GC2111_R5(138, 0) / ParameterArray_GC2111_R5(138, 5)
                .Tables(0).Rows(151).Item(3) = ParameterArray_GC2111_R5(139, 0) / ParameterArray_GC2111_R5(139, 5)
                .Tables(0).Rows(152).Item(3) = ParameterArray_GC2111_R5(140, 0) / ParameterArray_GC2111_R5(140, 5)
                .Tables(0).Rows(153).Item(3) = ParameterArray_GC2111_R5(141, 0) / ParameterArray_GC2111_R5(141, 5)
                .Tables(0).Rows(154).Item(3) = ParameterArray_GC2111_R5(142, 0) / ParameterArray_GC2111_R5(142, 5)
                .Tables(0).Rows(155).Item(3) = ParameterArray_GC2111_R5(143, 0) / ParameterArray_GC2111_R5(143, 5)

                '******************************************************************************************************************************************************************************************

                .Tables(0).Rows(166).Item(3) = ParameterArray_GC2111_R5(153, 0) / ParameterArray_GC2111_R5(153, 5)
                ' From here the rows come in pairs. The first row of each pair is scaled by its
                ' divisor. The second is the stored value minus 273 with no divisor, e.g. a stored
                ' 353 shows as 80.0 and a stored 273 shows as 0.0. Rows 166 to 185 and 198 to 217
                ' all follow this pair pattern.
                .Tables(0).Rows(167).Item(3) = CDbl(ParameterArray_GC2111_R5(154, 0) - 273)
                ' In both pair runs the even row is scaled and the odd row is offset. Row 168 with
                ' entry 155 is scaled, row 169 with entry 156 is offset, and so on up to rows 184
                ' and 185.
                .Tables(0).Rows(168).Item(3) = ParameterArray_GC2111_R5(155, 0) / ParameterArray_GC2111_R5(155, 5)
                .Tables(0).Rows(169).Item(3) = CDbl(ParameterArray_GC2111_R5(156, 0) - 273)
                .Tables(0).Rows(170).Item(3) = ParameterArray_GC2111_R5(157, 0) / ParameterArray_GC2111_R5(157, 5)
                ' The odd rows subtract 273 from column 0 and pass the result to CDbl. Column 5 of
                ' entries 154, 156 and the other odd entries is not read, so a stored 298 shows as
                ' 25 whatever divisor that entry holds.
                .Tables(0).Rows(171).Item(3) = CDbl(ParameterArray_GC2111_R5(158, 0) - 273)
                .Tables(0).Rows(172).Item(3) = ParameterArray_GC2111_R5(159, 0) / ParameterArray_GC2111_R5(159, 5)
                .Tables(0).Rows(173).Item(3) = CDbl(ParameterArray_GC2111_R5(160, 0) - 273)
                .Tables(0).Rows(174).Item(3) = ParameterArray_GC2111_R5(161, 0) / ParameterArray_GC2111_R5(161, 5)
                .Tables(0).Rows(175).Item(3) = CDbl(ParameterArray_GC2111_R5(162, 0) - 273)
                .Tables(0).Rows(176).Item(3) = ParameterArray_GC2111_R5(163, 0) / ParameterArray_GC2111_R5(163, 5)
                .Tables(0).Rows(177).Item(3) = CDbl(ParameterArray_GC2111_R5(164, 0) - 273)
                .Tables(0).Rows(178).Item(3) = ParameterArray_GC2111_R5(165, 0) / ParameterArray_GC2111_R5(165, 5)
                .Tables(0).Rows(179).Item(3) = CDbl(ParameterArray_GC2111_R5(166, 0) - 273)
                .Tables(0).Rows(180).Item(3) = ParameterArray_GC2111_R5(167, 0) / ParameterArray_GC2111_R5(167, 5)
                .Tables(0).Rows(181).Item(3) = CDbl(ParameterArray_GC2111_R5(168, 0) - 273)
                .Tables(0).Rows(182).Item(3) = ParameterArray_GC2111_R5(169, 0) / ParameterArray_GC2111_R5(169, 5)
                .Tables(0).Rows(183).Item(3) = CDbl(ParameterArray_GC2111_R5(170, 0) - 273)
                .Tables(0).Rows(184).Item(3) = ParameterArray_GC2111_R5(171, 0) / ParameterArray_GC2111_R5(171, 5)
                .Tables(0).Rows(185).Item(3) = CDbl(ParameterArray_GC2111_R5(172, 0) - 273)
                '******************************************************************************************************************************************************************************************
                .Tables(0).Rows(198).Item(3) = ParameterArray_GC2111_R5(184, 0) / ParameterArray_GC2111_R5(184, 5)
                ' Rows 198 to 217 take entries 184 to 203 in the same even-scaled, odd-offset
                ' pattern. They fill the space between AL4's last header row 197 and AL5's first
                ' row 218.
                .Tables(0).Rows(199).Item(3) = CDbl(ParameterArray_GC2111_R5(185, 0) - 273)
                .Tables(0).Rows(200).Item(3) = ParameterArray_GC2111_R5(186, 0) / ParameterArray_GC2111_R5(186, 5)
                .Tables(0).Rows(201).Item(3) = CDbl(ParameterArray_GC2111_R5(187, 0) - 273)
                .Tables(0).Rows(202).Item(3) = ParameterArray_GC2111_R5(188, 0) / ParameterArray_GC2111_R5(188, 5)
                .Tables(0).Rows(203).Item(3) = CDbl(ParameterArray_GC2111_R5(189, 0) - 273)

                .Tables(0).Rows(204).Item(3) = ParameterArray_GC2111_R5(190, 0) / ParameterArray_GC2111_R5(190, 5)
                .Tables(0).Rows(205).Item(3) = CDbl(ParameterArray_GC2111_R5(191, 0) - 273)

                .Tables(0).Rows(206).Item(3) = ParameterArray_GC2111_R5(192, 0) / ParameterArray_GC2111_R5(192, 5)
                .Tables(0).Rows(207).Item(3) = CDbl(ParameterArray_GC2111_R5(193, 0) - 273)

                .Tables(0).Rows(208).Item(3) = ParameterArray_GC2111_R5(194, 0) / ParameterArray_GC2111_R5(194, 5)
                .Tables(0).Rows(209).Item(3) = CDbl(ParameterArray_GC2111_R5(195, 0) - 273)

                .Tables(0).Rows(210).Item(3) = ParameterArray_GC2111_R5(196, 0) / ParameterArray_GC2111_R5(196, 5)
                .Tables(0).Rows(211).Item(3) = CDbl(ParameterArray_GC2111_R5(197, 0) - 273)

                .Tables(0).Rows(212).Item(3) = ParameterArray_GC2111_R5(198, 0) / ParameterArray_GC2111_R5(198, 5)
                .Tables(0).Rows(213).Item(3) = CDbl(ParameterArray_GC2111_R5(199, 0) - 273)

                .Tables(0).Rows(214).Item(3) = ParameterArray_GC2111_R5(200, 0) / ParameterArray_GC2111_R5(200, 5)
                .Tables(0).Rows(215).Item(3) = CDbl(ParameterArray_GC2111_R5(201, 0) - 273)

                .Tables(0).Rows(216).Item(3) = ParameterArray_GC2111_R5(202, 0) / ParameterArray_GC2111_R5(202, 5)
                ' Row 217 with entry 203 is the last offset row. No row after it uses the
                ' minus-273 form, and no row before row 167 does.
                .Tables(0).Rows(217).Item(3) = CDbl(ParameterArray_GC2111_R5(203, 0) - 273)
                '******************************************************************************************************************************************************************************************
                .Tables(0).Rows(230).Item(3) = ParameterArray_GC2111_R5(214, 0) / ParameterArray_GC2111_R5(214, 5)
                ' Rows 230 to 249 take entries 214 to 233. They fill the space between row 229,
                ' which comes from Aux_Inputs_Strings(16), and AL6's first row 250.
                .Tables(0).Rows(231).Item(3) = ParameterArray_GC2111_R5(215, 0) / ParameterArray_GC2111_R5(215, 5)
                .Tables(0).Rows(232).Item(3) = ParameterArray_GC2111_R5(216, 0) / ParameterArray_GC2111_R5(216, 5)
                .Tables(0).Rows(233).Item(3) = ParameterArray_GC2111_R5(217, 0) / ParameterArray_GC2111_R5(217, 5)
                .Tables(0).Rows(234).Item(3) = ParameterArray_GC2111_R5(218, 0) / ParameterArray_GC2111_R5(218, 5)
                .Tables(0).Rows(235).Item(3) = ParameterArray_GC2111_R5(219, 0) / ParameterArray_GC2111_R5(219, 5)
                .Tables(0).Rows(236).Item(3) = ParameterArray_GC2111_R5(220, 0) / ParameterArray_GC2111_R5(220, 5)
                .Tables(0).Rows(237).Item(3) = ParameterArray_GC2111_R5(221, 0) / ParameterArray_GC2111_R5(221, 5)
                .Tables(0).Rows(238).Item(3) = ParameterArray_GC2111_R5(222, 0) / ParameterArray_GC2111_R5(222, 5)
                .Tables(0).Rows(239).Item(3) = ParameterArray_GC2111_R5(223, 0) / ParameterArray_GC2111_R5(223, 5)
                .Tables(0).Rows(240).Item(3) = ParameterArray_GC2111_R5(224, 0) / ParameterArray_GC2111_R5(224, 5)
                .Tables(0).Rows(241).Item(3) = ParameterArray_GC2111_R5(225, 0) / ParameterArray_GC2111_R5(225, 5)
                .Tables(0).Rows(242).Item(3) = ParameterArray_GC2111_R5(226, 0) / ParameterArray_GC2111_R5(226, 5)
                .Tables(0).Rows(243).Item(3) = ParameterArray_GC2111_R5(227, 0) / ParameterArray_GC2111_R5(227, 5)
                .Tables(0).Rows(244).Item(3) = ParameterArray_GC2111_R5(228, 0) / ParameterArray_GC2111_R5(228, 5)
                .Tables(0).Rows(245).Item(3) = ParameterArray_GC2111_R5(229, 0) / ParameterArray_GC2111_R5(229, 5)
                .Tables(0).Rows(246).Item(3) = ParameterArray_GC2111_R5(230, 0) / ParameterArray_GC2111_R5(230, 5)
                .Tables(0).Rows(247).Item(3) = ParameterArray_GC2111_R5(231, 0) / ParameterArray_GC2111_R5(231, 5)
                .Tables(0).Rows(248).Item(3) = ParameterArray_GC2111_R5(232, 0) / ParameterArray_GC2111_R5(232, 5)
                .Tables(0).Rows(249).Item(3) = ParameterArray_GC2111_R5(233, 0) / ParameterArray_GC2111_R5(233, 5)
                '******************************************************************************************************************************************************************************************
                .Tables(0).Rows(262).Item(3) = ParameterArray_GC2111_R5(245, 0) / ParameterArray_GC2111_R5(245, 5)
                ' Rows 262 to 281 take entries 245 to 264. They fill the space between row 261,
                ' set in the combo box branch, and AL7's first row 282.
                .Tables(0).Rows(263).Item(3) = ParameterArray_GC2111_R5(246, 0) / ParameterArray_GC2111_R5(246, 5)
                .Tables(0).Rows(264).Item(3) = ParameterArray_GC2111_R5(247, 0) / ParameterArray_GC2111_R5(247, 5)
                .Tables(0).Rows(265).Item(3) = ParameterArray_GC2111_R5(248, 0) / ParameterArray_GC2111_R5(248, 5)
                .Tables(0).Rows(266).Item(3) = ParameterArray_GC2111_R5(249, 0) / ParameterArray_GC2111_R5(249, 5)
                .Tables(0).Rows(267).Item(3) = ParameterArray_GC2111_R5(250, 0) / ParameterArray_GC2111_R5(250, 5)
                .Tables(0).Rows(268).Item(3) = ParameterArray_GC2111_R5(251, 0) / ParameterArray_GC2111_R5(251, 5)
                .Tables(0).Rows(269).Item(3) = ParameterArray_GC2111_R5(252, 0) / ParameterArray_GC2111_R5(252, 5)
                .Tables(0).Rows(270).Item(3) = ParameterArray_GC2111_R5(253, 0) / ParameterArray_GC2111_R5(253, 5)
                .Tables(0).Rows(271).Item(3) = ParameterArray_GC2111_R5(254, 0) / ParameterArray_GC2111_R5(254, 5)
                .Tables(0).Rows(272).Item(3) = ParameterArray_GC2111_R5(255, 0) / ParameterArray_GC2111_R5(255, 5)
                .Tables(0).Rows(273).Item(3) = ParameterArray_GC2111_R5(256, 0) / ParameterArray_GC2111_R5(256, 5)
                .Tables(0).Rows(274).Item(3) = ParameterArray_GC2111_R5(257, 0) / ParameterArray_GC2111_R5(257, 5)
                .Tables(0).Rows(275).Item(3) = ParameterArray_GC2111_R5(258, 0) / ParameterArray_GC2111_R5(258, 5)
                .Tables(0).Rows(276).Item(3) = ParameterArray_GC2111_R5(259, 0) / ParameterArray_GC2111_R5(259, 5)
                .Tables(0).Rows(277).Item(3) = ParameterArray_GC2111_R5(260, 0) / ParameterArray_GC2111_R5(260, 5)
                .Tables(0).Rows(278).Item(3) = ParameterArray_GC2111_R5(261, 0) / ParameterArray_GC2111_R5(261, 5)
                .Tables(0).Rows(279).Item(3) = ParameterArray_GC2111_R5(262, 0) / ParameterArray_GC2111_R5(262, 5)
                .Tables(0).Rows(280).Item(3) = ParameterArray_GC2111_R5(263, 0) / ParameterArray_GC2111_R5(263, 5)
                .Tables(0).Rows(281).Item(3) = ParameterArray_GC2111_R5(264, 0) / ParameterArray_GC2111_R5(264, 5)

                '******************************************************************************************************************************************************************************************

                '******************************************************************************************************************************************************************************************
                .Tables(0).Rows(305).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(287, 0), 124) 'analogue input protection type
                ' Rows 305 to 318 form seven pairs read from entries 287 to 300. The odd rows 305
                ' to 317 pass 124 and the even rows 306 to 318 pass 167.
                .Tables(0).Rows(306).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(288, 0), 167) 'analogue input alarm type
                .Tables(0).Rows(307).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(289, 0), 124) 'analogue input protection type
                .Tables(0).Rows(308).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(290, 0), 167) 'analogue input alarm type
                .Tables(0).Rows(309).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(291, 0), 124) 'analogue input protection type
                .Tables(0).Rows(310).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(292, 0), 167) 'analogue input alarm type
                .Tables(0).Rows(311).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(293, 0), 124) 'analogue input protection type
                .Tables(0).Rows(312).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(294, 0), 167) 'analogue input alarm type
                .Tables(0).Rows(313).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(295, 0), 124) 'analogue input protection type
                .Tables(0).Rows(314).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(296, 0), 167) 'analogue input alarm type
                .Tables(0).Rows(315).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(297, 0), 124) 'analogue input protection type
                .Tables(0).Rows(316).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(298, 0), 167) 'analogue input alarm type
                .Tables(0).Rows(317).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(299, 0), 124) 'analogue input protection type
                .Tables(0).Rows(318).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(300, 0), 167) 'analogue input alarm type

                ' Rows 319 to 336 are all scaled values, read from parameters 301 to 318 in order.
                .Tables(0).Rows(319).Item(3) = ParameterArray_GC2111_R5(301, 0) / ParameterArray_GC2111_R5(301, 5)
                .Tables(0).Rows(320).Item(3) = ParameterArray_GC2111_R5(302, 0) / ParameterArray_GC2111_R5(302, 5)
                .Tables(0).Rows(321).Item(3) = ParameterArray_GC2111_R5(303, 0) / ParameterArray_GC2111_R5(303, 5)
                .Tables(0).Rows(322).Item(3) = ParameterArray_GC2111_R5(304, 0) / ParameterArray_GC2111_R5(304, 5)
                .Tables(0).Rows(323).Item(3) = ParameterArray_GC2111_R5(305, 0) / ParameterArray_GC2111_R5(305, 5)
                .Tables(0).Rows(324).Item(3) = ParameterArray_GC2111_R5(306, 0) / ParameterArray_GC2111_R5(306, 5)
                .Tables(0).Rows(325).Item(3) = ParameterArray_GC2111_R5(307, 0) / ParameterArray_GC2111_R5(307, 5)
                .Tables(0).Rows(326).Item(3) = ParameterArray_GC2111_R5(308, 0) / ParameterArray_GC2111_R5(308, 5)
                .Tables(0).Rows(327).Item(3) = ParameterArray_GC2111_R5(309, 0) / ParameterArray_GC2111_R5(309, 5)
                .Tables(0).Rows(328).Item(3) = ParameterArray_GC2111_R5(310, 0) / ParameterArray_GC2111_R5(310, 5)
                .Tables(0).Rows(329).Item(3) = ParameterArray_GC2111_R5(311, 0) / ParameterArray_GC2111_R5(311, 5)
                .Tables(0).Rows(330).Item(3) = ParameterArray_GC2111_R5(312, 0) / ParameterArray_GC2111_R5(312, 5)
                .Tables(0).Rows(331).Item(3) = ParameterArray_GC2111_R5(313, 0) / ParameterArray_GC2111_R5(313, 5)
                .Tables(0).Rows(332).Item(3) = ParameterArray_GC2111_R5(314, 0) / ParameterArray_GC2111_R5(314, 5)
                .Tables(0).Rows(333).Item(3) = ParameterArray_GC2111_R5(315, 0) / ParameterArray_GC2111_R5(315, 5)
                .Tables(0).Rows(334).Item(3) = ParameterArray_GC2111_R5(316, 0) / ParameterArray_GC2111_R5(316, 5)
                .Tables(0).Rows(335).Item(3) = ParameterArray_GC2111_R5(317, 0) / ParameterArray_GC2111_R5(317, 5)
                .Tables(0).Rows(336).Item(3) = ParameterArray_GC2111_R5(318, 0) / ParameterArray_GC2111_R5(318, 5)
                '******************************************************************************************************************************************************************************************

                '******************************************************************************************************************************************************************************************

                .Tables(0).Rows(337).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(319, 0), 168) 'analogue input alarm type
                ' Rows 337 to 339 carry the same remark but pass three different second arguments:
                ' 168, 172 and 194. The second argument, not the remark, is what reaches
                ' GetStringFromInteger.
                .Tables(0).Rows(338).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(320, 0), 172) 'analogue input alarm type
                .Tables(0).Rows(339).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(321, 0), 194) 'analogue input alarm type

                .Tables(0).Rows(340).Item(3) = ParameterArray_GC2111_R5(322, 0) / ParameterArray_GC2111_R5(322, 5)
                ' This row gets the scaled value as text, while the neighbouring scaled rows get a
                ' number. CStr formats with the current culture, so 0.5 can appear as "0,5" on a
                ' machine that uses a comma for decimals.
                .Tables(0).Rows(341).Item(3) = CStr(ParameterArray_GC2111_R5(323, 0) / ParameterArray_GC2111_R5(323, 5))
                ' Rows 342 to 346 are all coded, with 151, 154, 151, 151 and 168. The 154 on row
                ' 343 also appears on rows 225, 363, 377 and 380.
                .Tables(0).Rows(342).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(324, 0), 151) 'analogue output slope
                .Tables(0).Rows(343).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(325, 0), 154) 'Analogue output type
                .Tables(0).Rows(344).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(326, 0), 151) 'Analogue input setup
                .Tables(0).Rows(345).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(327, 0), 151) 'Analogue input setup
                .Tables(0).Rows(346).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(328, 0), 168) 'analogue input alarm type

                '******************************************************************************************************************************************************************************************
                .Tables(0).Rows(347).Item(3) = ParameterArray_GC2111_R5(329, 0) / ParameterArray_GC2111_R5(329, 5)
                ' From row 347 to row 360, odd rows are scaled and even rows pass 168, seven pairs
                ' from entries 329 to 342. After that, rows 361 and 362 are both scaled and row
                ' 363 passes 154.
                .Tables(0).Rows(348).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(330, 0), 168) 'analogue input alarm type
                .Tables(0).Rows(349).Item(3) = ParameterArray_GC2111_R5(331, 0) / ParameterArray_GC2111_R5(331, 5)
                .Tables(0).Rows(350).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(332, 0), 168) 'analogue input alarm type
                .Tables(0).Rows(351).Item(3) = ParameterArray_GC2111_R5(333, 0) / ParameterArray_GC2111_R5(333, 5)
                .Tables(0).Rows(352).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(334, 0), 168) 'analogue input alarm type
                .Tables(0).Rows(353).Item(3) = ParameterArray_GC2111_R5(335, 0) / ParameterArray_GC2111_R5(335, 5)
                .Tables(0).Rows(354).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(336, 0), 168) 'analogue input alarm type
                .Tables(0).Rows(355).Item(3) = ParameterArray_GC2111_R5(337, 0) / ParameterArray_GC2111_R5(337, 5)
                .Tables(0).Rows(356).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(338, 0), 168) 'analogue input alarm type
                .Tables(0).Rows(357).Item(3) = ParameterArray_GC2111_R5(339, 0) / ParameterArray_GC2111_R5(339, 5)
                .Tables(0).Rows(358).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(340, 0), 168) 'analogue input alarm type
                .Tables(0).Rows(359).Item(3) = ParameterArray_GC2111_R5(341, 0) / ParameterArray_GC2111_R5(341, 5)
                .Tables(0).Rows(360).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(342, 0), 168) 'analogue input alarm type
                .Tables(0).Rows(361).Item(3) = ParameterArray_GC2111_R5(343, 0) / ParameterArray_GC2111_R5(343, 5)
                .Tables(0).Rows(362).Item(3) = ParameterArray_GC2111_R5(344, 0) / ParameterArray_GC2111_R5(344, 5)
                .Tables(0).Rows(363).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(345, 0), 154) 'analogue output type
                '*******************************************************************************************************************************************************************************************
                .Tables(0).Rows(364).Item(3) = ParameterArray_GC2111_R5(346, 0) / ParameterArray_GC2111_R5(346, 5)
                .Tables(0).Rows(365).Item(3) = ParameterArray_GC2111_R5(347, 0) / ParameterArray_GC2111_R5(347, 5)
                .Tables(0).Rows(366).Item(3) = ParameterArray_GC2111_R5(348, 0) / ParameterArray_GC2111_R5(348, 5)
                ' Row 367 is the only row in the function that passes 169. Row 368 below passes
                ' 151.
                .Tables(0).Rows(367).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(349, 0), 169) 'analogue input alarm type
                .Tables(0).Rows(368).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(350, 0), 151) 'analogue input setup
                .Tables(0).Rows(369).Item(3) = ParameterArray_GC2111_R5(351, 0) / ParameterArray_GC2111_R5(351, 5)
                ' Rows 371 and 373 are written before rows 370 and 372. Each cell is set once, so
                ' the result is the same in either order.
                .Tables(0).Rows(371).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(353, 0), 159) 'analogue input alarm type
                .Tables(0).Rows(370).Item(3) = ParameterArray_GC2111_R5(352, 0) / ParameterArray_GC2111_R5(352, 5)
                .Tables(0).Rows(373).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(355, 0), 159) 'analogue input alarm type
                .Tables(0).Rows(372).Item(3) = ParameterArray_GC2111_R5(354, 0) / ParameterArray_GC2111_R5(354, 5)
                '*******************************************************************************************************************************************************************************************

                .Tables(0).Rows(374).Item(3) = ParameterArray_GC2111_R5(356, 0) / ParameterArray_GC2111_R5(356, 5)
                ' Rows 374 to 383 read entries 356 to 365. Only rows 377 and 380 are coded, both
                ' with 154, and the other eight rows are scaled.
                .Tables(0).Rows(375).Item(3) = ParameterArray_GC2111_R5(357, 0) / ParameterArray_GC2111_R5(357, 5)
                .Tables(0).Rows(376).Item(3) = ParameterArray_GC2111_R5(358, 0) / ParameterArray_GC2111_R5(358, 5)
                .Tables(0).Rows(377).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(359, 0), 154) 'analogue output type
                .Tables(0).Rows(378).Item(3) = ParameterArray_GC2111_R5(360, 0) / ParameterArray_GC2111_R5(360, 5)
                .Tables(0).Rows(379).Item(3) = ParameterArray_GC2111_R5(361, 0) / ParameterArray_GC2111_R5(361, 5)
                .Tables(0).Rows(380).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(362, 0), 154) 'analogue output type
                .Tables(0).Rows(381).Item(3) = ParameterArray_GC2111_R5(363, 0) / ParameterArray_GC2111_R5(363, 5)
                .Tables(0).Rows(382).Item(3) = ParameterArray_GC2111_R5(364, 0) / ParameterArray_GC2111_R5(364, 5)
                .Tables(0).Rows(383).Item(3) = ParameterArray_GC2111_R5(365, 0) / ParameterArray_GC2111_R5(365, 5)

                '******************************************************************************************************************************************************************************************

                .Tables(0).Rows(384).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(366, 0), 151) 'analogue input setup
                ' Apart from rows 385 (194) and 387 (156), the coded rows in this group use 151.
                .Tables(0).Rows(385).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(367, 0), 194) 'ATS input source
                .Tables(0).Rows(386).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(368, 0), 151) 'analogue input setup
                .Tables(0).Rows(387).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(369, 0), 156) 'CAN bus interface function
                .Tables(0).Rows(388).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(370, 0), 151) 'analogue input setup
                .Tables(0).Rows(389).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(371, 0), 151) 'analogue input setup

                '******************************************************************************************************************************************************************************************


                .Tables(0).Rows(390).Item(3) = ParameterArray_GC2111_R5(372, 0) / ParameterArray_GC2111_R5(372, 5)
                ' Rows 390 to 398 repeat a three-row shape three times: two scaled rows, then a
                ' coded row with 151 on rows 392, 395 and 398. Rows 399 and 400 close the group
                ' with two more scaled rows.
                .Tables(0).Rows(391).Item(3) = ParameterArray_GC2111_R5(373, 0) / ParameterArray_GC2111_R5(373, 5)
                .Tables(0).Rows(392).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(374, 0), 151) 'rated current
                .Tables(0).Rows(393).Item(3) = ParameterArray_GC2111_R5(375, 0) / ParameterArray_GC2111_R5(375, 5)
                .Tables(0).Rows(394).Item(3) = ParameterArray_GC2111_R5(376, 0) / ParameterArray_GC2111_R5(376, 5)
                .Tables(0).Rows(395).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(377, 0), 151) 'rated current
                .Tables(0).Rows(396).Item(3) = ParameterArray_GC2111_R5(378, 0) / ParameterArray_GC2111_R5(378, 5)
                .Tables(0).Rows(397).Item(3) = ParameterArray_GC2111_R5(379, 0) / ParameterArray_GC2111_R5(379, 5)
                .Tables(0).Rows(398).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(380, 0), 151) 'rated current
                .Tables(0).Rows(399).Item(3) = ParameterArray_GC2111_R5(381, 0) / ParameterArray_GC2111_R5(381, 5)
                .Tables(0).Rows(400).Item(3) = ParameterArray_GC2111_R5(382, 0) / ParameterArray_GC2111_R5(382, 5)

                '******************************************************************************************************************************************************************************************

                .Tables(0).Rows(401).Item(3) = CStr(ParameterArray_GC2111_R5(383, 0)) 'AVR current
                ' Row 401, just above, is the only row that stores column 0 of its entry, 383, as
                ' text with CStr and without dividing by column 5. Column 5 of entry 383 is
                ' therefore not read, and the text follows the current culture's number format.
                .Tables(0).Rows(402).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(384, 0), 151) 'rated current
                .Tables(0).Rows(403).Item(3) = ParameterArray_GC2111_R5(385, 0) / ParameterArray_GC2111_R5(385, 5)
                .Tables(0).Rows(404).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(386, 0), 151) 'rated current
                .Tables(0).Rows(405).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(387, 0), 151) 'Engine communication rate. Note: this Is a 150 menu item in DiG-Tool.
                .Tables(0).Rows(406).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(388, 0), 151) 'analogue input setup
                ' Rows 402 to 411 mix coded rows with 151 and scaled rows. Rows 407 to 409 are
                ' three scaled rows in a row, from entries 389 to 391.
                .Tables(0).Rows(407).Item(3) = ParameterArray_GC2111_R5(389, 0) / ParameterArray_GC2111_R5(389, 5)
                .Tables(0).Rows(408).Item(3) = ParameterArray_GC2111_R5(390, 0) / ParameterArray_GC2111_R5(390, 5)
                .Tables(0).Rows(409).Item(3) = ParameterArray_GC2111_R5(391, 0) / ParameterArray_GC2111_R5(391, 5)
                .Tables(0).Rows(410).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(392, 0), 151) 'rated current
                .Tables(0).Rows(411).Item(3) = ParameterArray_GC2111_R5(393, 0) / ParameterArray_GC2111_R5(393, 5)
                ' Row 412 is the only row in the function that uses 176. The rest of this group is
                ' scaled values and coded rows with 151.
                .Tables(0).Rows(412).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(394, 0), 176) 'key pad customisation level 1
                .Tables(0).Rows(413).Item(3) = ParameterArray_GC2111_R5(395, 0) / ParameterArray_GC2111_R5(395, 5)
                .Tables(0).Rows(414).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(396, 0), 151) 'rated current
                ' Rows 415 to 419 are scaled from entries 397 to 401. Row 414 just before them is
                ' the last coded row of this group.
                .Tables(0).Rows(415).Item(3) = ParameterArray_GC2111_R5(397, 0) / ParameterArray_GC2111_R5(397, 5)
                .Tables(0).Rows(416).Item(3) = ParameterArray_GC2111_R5(398, 0) / ParameterArray_GC2111_R5(398, 5)
                .Tables(0).Rows(417).Item(3) = ParameterArray_GC2111_R5(399, 0) / ParameterArray_GC2111_R5(399, 5)
                .Tables(0).Rows(418).Item(3) = ParameterArray_GC2111_R5(400, 0) / ParameterArray_GC2111_R5(400, 5)
                .Tables(0).Rows(419).Item(3) = ParameterArray_GC2111_R5(401, 0) / ParameterArray_GC2111_R5(401, 5)


                '******************************************************************************************************************************************************************************************
                .Tables(0).Rows(420).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(402, 0), 159) 'analogue level 1
                ' Rows 420 to 425 hold two groups of three: a coded row with 159 followed by two
                ' scaled rows. The groups read entries 402 to 404 and 405 to 407.
                .Tables(0).Rows(421).Item(3) = ParameterArray_GC2111_R5(403, 0) / ParameterArray_GC2111_R5(403, 5)
                .Tables(0).Rows(422).Item(3) = ParameterArray_GC2111_R5(404, 0) / ParameterArray_GC2111_R5(404, 5)
                .Tables(0).Rows(423).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(405, 0), 159) 'analogue level 2
                .Tables(0).Rows(424).Item(3) = ParameterArray_GC2111_R5(406, 0) / ParameterArray_GC2111_R5(406, 5)
                .Tables(0).Rows(425).Item(3) = ParameterArray_GC2111_R5(407, 0) / ParameterArray_GC2111_R5(407, 5)
                ' From row 426 to row 435, coded rows pass 151 except row 427 (159) and row 435
                ' (155). Row 435 is the only row in the function that uses 155.
                .Tables(0).Rows(426).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(408, 0), 151) 'limit IOM1
                .Tables(0).Rows(427).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(409, 0), 159) 'analogue level 2
                .Tables(0).Rows(428).Item(3) = ParameterArray_GC2111_R5(410, 0) / ParameterArray_GC2111_R5(410, 5)
                .Tables(0).Rows(429).Item(3) = ParameterArray_GC2111_R5(411, 0) / ParameterArray_GC2111_R5(411, 5)
                .Tables(0).Rows(430).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(412, 0), 151) 'limit IOM1
                .Tables(0).Rows(431).Item(3) = ParameterArray_GC2111_R5(413, 0) / ParameterArray_GC2111_R5(413, 5)
                .Tables(0).Rows(432).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(414, 0), 151) 'limit IOM1
                .Tables(0).Rows(433).Item(3) = ParameterArray_GC2111_R5(415, 0) / ParameterArray_GC2111_R5(415, 5)
                .Tables(0).Rows(434).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(416, 0), 151) 'limit IOM1
                .Tables(0).Rows(435).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R5(417, 0), 155) 'limit IOM1
                '******************************************************************************************************************************************************************************************


                .Tables(0).Rows(436).Item(3) = ParameterArray_GC2111_R5(418, 0) / ParameterArray_GC2111_R5(418, 5)
                ' Rows 436 to 439 finish the fill with entries 418 to 421. These are the highest
                ' row and the highest entry index this function touches.
                .Tables(0).Rows(437).Item(3) = ParameterArray_GC2111_R5(419, 0) / ParameterArray_GC2111_R5(419, 5)
                .Tables(0).Rows(438).Item(3) = ParameterArray_GC2111_R5(420, 0) / ParameterArray_GC2111_R5(420, 5)
                .Tables(0).Rows(439).Item(3) = ParameterArray_GC2111_R5(421, 0) / ParameterArray_GC2111_R5(421, 5)

            End With

            Dim x = ParameterArray_GC2111_R5(421, 0) / ParameterArray_GC2111_R5(421, 5)

            ' Rows 35, 41, 47 and so on through 83, then 90, 122, 158, 188, 220, 252, 284, 229 and
            ' 1, are the rows the With block skips. They are filled here from Aux_Inputs_Strings,
            ' whose entries 0 to 17 are all read, so it needs at least 18 entries or the call
            ' returns False with these rows only partly set. If the fill above throws, none of
            ' these rows is written.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = Aux_Inputs_Strings(0)
            ' The nine IOM skipped rows follow row 35 plus 6 times k for Aux_Inputs_Strings(k),
            ' with k from 0 to 8. For example, k = 3 gives 35 + 18 = 53, the row IOM4 skips.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Aux_Inputs_Strings(8)
            ' Row 90 breaks the six-row step: it is 7 rows after row 83, not 6. It sits one row
            ' after AL1's limit row 89.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Aux_Inputs_Strings(9)

            ' Rows 122, 158, 188, 220, 252 and 284 each sit one row after the limit rows 121, 157,
            ' 187, 219, 251 and 283 of AL2 to AL7. Aux_Inputs_Strings(10) to (15) fill them in
            ' that order.
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Aux_Inputs_Strings(10)
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Aux_Inputs_Strings(11)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Aux_Inputs_Strings(12)
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Aux_Inputs_Strings(13)
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Aux_Inputs_Strings(14)
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Aux_Inputs_Strings(15)

            ' Row 229 lies between row 228 (entry 213) and row 230 (entry 214). Filling it here is
            ' what lets the gap step from fifteen to sixteen without a missing entry.
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Aux_Inputs_Strings(16)

            ' Row 1 is filled from the last auxiliary string, index 17, not from the parameter
            ' array.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Aux_Inputs_Strings(17)

            ' Binding is the last step, so the grid is bound only after every row has its value.
            ' The table itself becomes the data source, so later changes to
            ' DataSet_string.Tables(0) appear in the grid without rebinding.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch
            ' The bare Catch handles any exception type. That includes index errors from the
            ' table, the parameter array or Aux_Inputs_Strings, and a null SelectedItem on the
            ' combo box. Returning from inside the Catch means the Return True below is never
            ' reached after a failure.
            Return False
        End Try
        ' True is returned only when the Try block ran to its end, so each row write and the grid
        ' binding above have completed.
        Return True


    End Function

End Module
