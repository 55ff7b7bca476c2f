' Copies a device parameter set from the module-level Parameter_array_0_5 into column 3 of the
' first table of frmMain.DataSet_string, then shows that table in the grid on frmFinalise. Each
' table row gets one value in one of four forms. Coded integers are turned into text by
' GetStringFromInteger with a per-row numeric argument. Scaled numbers are column 0 of the array
' divided by the divisor in column 5 of the same array row. A few rows hold a plain or computed
' number, and the rest are copied from myDefinitions.Aux_Inputs_Strings. The array and the strings
' must be filled, and the table must already have at least 219 rows with at least four columns,
' before the function is called; it reports any failure only through its Boolean result.
Partial Module M_GC500__R1



#Region "functions for GC500 version 2.1.2.76 stuff for R 1.0"

    ''' <summary>
    ''' Returns True once every target cell is written and the grid is bound. Any exception is
    ''' caught and turned into False, such as a table with too few rows or columns, an array index
    ''' out of range, or a conversion failing. Cells are written one at a time straight into the
    ''' live table, so a failure part way leaves the rows before the failing line updated and the
    ''' rest unchanged. The caller is not told which row failed. The table is renamed before any
    ''' cell is touched, so even a failed call leaves the new name in place.
    ''' </summary>
    Function PrepareDatatable_0_5() As Boolean
        ' The Catch below has no exception filter, so every error inside this block ends in a
        ' False result rather than reaching the caller.
        Try
            'PREPARE DATATABLE 

            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v0_5"
            ' Row 0 is always set to the constant 1, whatever the array holds; it is the only cell
            ' in the table not taken from the array or from the definition strings.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = 1
            ' Array rows map onto table rows with an offset that grows by one each time a table
            ' row is left for a definition string. Array index 1 goes to row 2 and index 7 to row
            ' 8. Row 9 is skipped, so index 8 lands on row 10, and by the last line index 209
            ' lands on row 218.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_0_5(1, 0), 193)
            ' Rows 3, 4 and 5 are read through the same conversion argument, 151, which recurs
            ' throughout the table for many single coded settings.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_0_5(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_0_5(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_0_5(4, 0), 151)
            ' Scaled rows divide the stored raw value by the divisor kept in column 5 of the same
            ' array row. For example, a raw 250 with a divisor of 10 puts 25 in the cell. The
            ' quotient is written as a number, not as text.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Parameter_array_0_5(5, 0) / Parameter_array_0_5(5, 5)
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_0_5(6, 0), 151)
            ' The second argument to GetStringFromInteger changes from row to row and is passed
            ' through unchanged. Rows of the same kind in each repeated block below use the same
            ' value, here 49.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_0_5(7, 0), 49)
            ' From here a block of five parameters repeats, each time taking six table rows: 166,
            ' 157, 55, a scaled value and 49, then one row left for a definition string. Array
            ' indexes 8-12 fill rows 10-14, 13-17 fill rows 16-20, and so on up to row 32.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = GetStringFromInteger(Parameter_array_0_5(8, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_0_5(9, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_0_5(10, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Parameter_array_0_5(11, 0) / Parameter_array_0_5(11, 5)
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_0_5(12, 0), 49)
            ' Second repetition of the block; row 15 between the blocks is filled at the end from
            ' Aux_Inputs_Strings(1).
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(Parameter_array_0_5(13, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_0_5(14, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_0_5(15, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Parameter_array_0_5(16, 0) / Parameter_array_0_5(16, 5)
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_0_5(17, 0), 49)
            ' Third repetition; row 21 before it is one of the rows filled later from the
            ' definition strings.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(Parameter_array_0_5(18, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_0_5(19, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_0_5(20, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Parameter_array_0_5(21, 0) / Parameter_array_0_5(21, 5)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_0_5(22, 0), 49)
            ' Fourth repetition, ending at row 32; row 27 before it and row 33 after it are both
            ' left for definition strings.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_0_5(23, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_0_5(24, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_0_5(25, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Parameter_array_0_5(26, 0) / Parameter_array_0_5(26, 5)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_0_5(27, 0), 49)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_0_5(28, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_0_5(29, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_0_5(30, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Parameter_array_0_5(31, 0) / Parameter_array_0_5(31, 5)
            ' This block has a different shape. A first coded value using 70 and a coded value
            ' using 49 are followed by a skipped row 40, then the 166, 157, 55 and scaled pattern
            ' for rows 41-44.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_0_5(32, 0), 70)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_0_5(33, 0), 49)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_0_5(34, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_0_5(35, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_0_5(36, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Parameter_array_0_5(37, 0) / Parameter_array_0_5(37, 5)
            ' Assignments jump ahead to two blocks shaped like the one at rows 38-44. They use 71
            ' and 72 in place of 70, and their skipped rows 72 and 107 are filled later. Because
            ' each line writes a different cell, the order of lines does not change the finished
            ' table.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(Parameter_array_0_5(63, 0), 71)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_0_5(64, 0), 49)
            ' Row 72 is skipped here; it is filled at the end from Aux_Inputs_Strings(7), so array
            ' index 65 lands on row 73 and the offset becomes 8.
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(Parameter_array_0_5(65, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_0_5(66, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(Parameter_array_0_5(67, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Parameter_array_0_5(68, 0) / Parameter_array_0_5(68, 5)
            ' Array index 97 lands on row 105, an offset of 8. Row 107 is skipped for
            ' Aux_Inputs_Strings(5), so index 99 lands on row 108 and the offset becomes 9.
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(Parameter_array_0_5(97, 0), 72)
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = GetStringFromInteger(Parameter_array_0_5(98, 0), 49)
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = GetStringFromInteger(Parameter_array_0_5(99, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = GetStringFromInteger(Parameter_array_0_5(100, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = GetStringFromInteger(Parameter_array_0_5(101, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Parameter_array_0_5(102, 0) / Parameter_array_0_5(102, 5)
            ' Back to rows 45-49, which still use the offset of 7 in force before row 72 was
            ' skipped, so array index 38 goes to row 45.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_0_5(38, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Parameter_array_0_5(39, 0) / Parameter_array_0_5(39, 5)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_0_5(40, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Parameter_array_0_5(41, 0) / Parameter_array_0_5(41, 5)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_0_5(42, 0), 151)
            ' Rows 77-84 use the offset of 8 that applies after the skip at row 72. Coded and
            ' scaled values alternate there, ending with a coded value that uses 204.
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(Parameter_array_0_5(69, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Parameter_array_0_5(70, 0) / Parameter_array_0_5(70, 5)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(Parameter_array_0_5(71, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Parameter_array_0_5(72, 0) / Parameter_array_0_5(72, 5)
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = GetStringFromInteger(Parameter_array_0_5(73, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Parameter_array_0_5(74, 0) / Parameter_array_0_5(74, 5)
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = GetStringFromInteger(Parameter_array_0_5(75, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(Parameter_array_0_5(76, 0), 204)
            ' Rows 112-116 repeat the alternating coded and scaled pattern of rows 45-49, using
            ' the offset of 9 that applies after row 107.
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = GetStringFromInteger(Parameter_array_0_5(103, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Parameter_array_0_5(104, 0) / Parameter_array_0_5(104, 5)
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = GetStringFromInteger(Parameter_array_0_5(105, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Parameter_array_0_5(106, 0) / Parameter_array_0_5(106, 5)
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = GetStringFromInteger(Parameter_array_0_5(107, 0), 151)
            ' A run of twenty scaled values, rows 50-69 from array indexes 43-62. Each divides the
            ' raw value by its own divisor, so a parameter with a divisor of 1 comes through
            ' unchanged.
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = Parameter_array_0_5(43, 0) / Parameter_array_0_5(43, 5)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Parameter_array_0_5(44, 0) / Parameter_array_0_5(44, 5)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Parameter_array_0_5(45, 0) / Parameter_array_0_5(45, 5)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Parameter_array_0_5(46, 0) / Parameter_array_0_5(46, 5)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Parameter_array_0_5(47, 0) / Parameter_array_0_5(47, 5)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Parameter_array_0_5(48, 0) / Parameter_array_0_5(48, 5)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Parameter_array_0_5(49, 0) / Parameter_array_0_5(49, 5)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Parameter_array_0_5(50, 0) / Parameter_array_0_5(50, 5)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Parameter_array_0_5(51, 0) / Parameter_array_0_5(51, 5)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Parameter_array_0_5(52, 0) / Parameter_array_0_5(52, 5)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Parameter_array_0_5(53, 0) / Parameter_array_0_5(53, 5)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Parameter_array_0_5(54, 0) / Parameter_array_0_5(54, 5)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Parameter_array_0_5(55, 0) / Parameter_array_0_5(55, 5)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Parameter_array_0_5(56, 0) / Parameter_array_0_5(56, 5)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Parameter_array_0_5(57, 0) / Parameter_array_0_5(57, 5)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Parameter_array_0_5(58, 0) / Parameter_array_0_5(58, 5)
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Parameter_array_0_5(59, 0) / Parameter_array_0_5(59, 5)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Parameter_array_0_5(60, 0) / Parameter_array_0_5(60, 5)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Parameter_array_0_5(61, 0) / Parameter_array_0_5(61, 5)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Parameter_array_0_5(62, 0) / Parameter_array_0_5(62, 5)
            ' A second run of twenty scaled values, rows 85-104 from array indexes 77-96, at the
            ' offset of 8.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Parameter_array_0_5(77, 0) / Parameter_array_0_5(77, 5)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Parameter_array_0_5(78, 0) / Parameter_array_0_5(78, 5)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Parameter_array_0_5(79, 0) / Parameter_array_0_5(79, 5)
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Parameter_array_0_5(80, 0) / Parameter_array_0_5(80, 5)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Parameter_array_0_5(81, 0) / Parameter_array_0_5(81, 5)
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Parameter_array_0_5(82, 0) / Parameter_array_0_5(82, 5)
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Parameter_array_0_5(83, 0) / Parameter_array_0_5(83, 5)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Parameter_array_0_5(84, 0) / Parameter_array_0_5(84, 5)
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Parameter_array_0_5(85, 0) / Parameter_array_0_5(85, 5)
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Parameter_array_0_5(86, 0) / Parameter_array_0_5(86, 5)
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Parameter_array_0_5(87, 0) / Parameter_array_0_5(87, 5)
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Parameter_array_0_5(88, 0) / Parameter_array_0_5(88, 5)
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Parameter_array_0_5(89, 0) / Parameter_array_0_5(89, 5)
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Parameter_array_0_5(90, 0) / Parameter_array_0_5(90, 5)
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Parameter_array_0_5(91, 0) / Parameter_array_0_5(91, 5)
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Parameter_array_0_5(92, 0) / Parameter_array_0_5(92, 5)
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Parameter_array_0_5(93, 0) / Parameter_array_0_5(93, 5)
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Parameter_array_0_5(94, 0) / Parameter_array_0_5(94, 5)
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Parameter_array_0_5(95, 0) / Parameter_array_0_5(95, 5)
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Parameter_array_0_5(96, 0) / Parameter_array_0_5(96, 5)
            ' A third run of twenty scaled values, rows 117-136 from array indexes 108-127, at the
            ' offset of 9 that holds for the rest of the function.
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Parameter_array_0_5(108, 0) / Parameter_array_0_5(108, 5)
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Parameter_array_0_5(109, 0) / Parameter_array_0_5(109, 5)
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Parameter_array_0_5(110, 0) / Parameter_array_0_5(110, 5)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Parameter_array_0_5(111, 0) / Parameter_array_0_5(111, 5)
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Parameter_array_0_5(112, 0) / Parameter_array_0_5(112, 5)
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Parameter_array_0_5(113, 0) / Parameter_array_0_5(113, 5)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Parameter_array_0_5(114, 0) / Parameter_array_0_5(114, 5)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Parameter_array_0_5(115, 0) / Parameter_array_0_5(115, 5)
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Parameter_array_0_5(116, 0) / Parameter_array_0_5(116, 5)
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Parameter_array_0_5(117, 0) / Parameter_array_0_5(117, 5)
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Parameter_array_0_5(118, 0) / Parameter_array_0_5(118, 5)
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Parameter_array_0_5(119, 0) / Parameter_array_0_5(119, 5)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Parameter_array_0_5(120, 0) / Parameter_array_0_5(120, 5)
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Parameter_array_0_5(121, 0) / Parameter_array_0_5(121, 5)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Parameter_array_0_5(122, 0) / Parameter_array_0_5(122, 5)
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Parameter_array_0_5(123, 0) / Parameter_array_0_5(123, 5)
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Parameter_array_0_5(124, 0) / Parameter_array_0_5(124, 5)
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Parameter_array_0_5(125, 0) / Parameter_array_0_5(125, 5)
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Parameter_array_0_5(126, 0) / Parameter_array_0_5(126, 5)
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Parameter_array_0_5(127, 0) / Parameter_array_0_5(127, 5)
            ' Twelve coded rows follow, 137-148, alternating the arguments 110 and 167 in six
            ' pairs over array indexes 128-139.
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = GetStringFromInteger(Parameter_array_0_5(128, 0), 110)
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = GetStringFromInteger(Parameter_array_0_5(129, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = GetStringFromInteger(Parameter_array_0_5(130, 0), 110)
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = GetStringFromInteger(Parameter_array_0_5(131, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = GetStringFromInteger(Parameter_array_0_5(132, 0), 110)
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = GetStringFromInteger(Parameter_array_0_5(133, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(Parameter_array_0_5(134, 0), 110)
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = GetStringFromInteger(Parameter_array_0_5(135, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = GetStringFromInteger(Parameter_array_0_5(136, 0), 110)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(Parameter_array_0_5(137, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(Parameter_array_0_5(138, 0), 110)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = GetStringFromInteger(Parameter_array_0_5(139, 0), 167)
            ' Fourteen scaled values follow, rows 149-162 from array indexes 140-153.
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Parameter_array_0_5(140, 0) / Parameter_array_0_5(140, 5)
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Parameter_array_0_5(141, 0) / Parameter_array_0_5(141, 5)
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Parameter_array_0_5(142, 0) / Parameter_array_0_5(142, 5)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Parameter_array_0_5(143, 0) / Parameter_array_0_5(143, 5)
            ' Row 154 is written before row 153. Each line writes its own cell, so the swap leaves
            ' the finished table the same; it only matters for which cells are already filled if
            ' an exception stops the run here.
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Parameter_array_0_5(145, 0) / Parameter_array_0_5(145, 5)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Parameter_array_0_5(144, 0) / Parameter_array_0_5(144, 5)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Parameter_array_0_5(146, 0) / Parameter_array_0_5(146, 5)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Parameter_array_0_5(147, 0) / Parameter_array_0_5(147, 5)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Parameter_array_0_5(148, 0) / Parameter_array_0_5(148, 5)
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Parameter_array_0_5(149, 0) / Parameter_array_0_5(149, 5)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Parameter_array_0_5(150, 0) / Parameter_array_0_5(150, 5)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Parameter_array_0_5(151, 0) / Parameter_array_0_5(151, 5)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Parameter_array_0_5(152, 0) / Parameter_array_0_5(152, 5)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Parameter_array_0_5(153, 0) / Parameter_array_0_5(153, 5)
            ' Coded value using 168; the same argument returns in the pairs at rows 171-186.
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_0_5(154, 0), 168)
            ' This row is computed instead of looked up or divided: the raw value plus one, times
            ' two, turned into text. A raw 3 gives "8" and a raw 0 gives "2".
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = CStr((Parameter_array_0_5(155, 0) + 1) * 2)
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_0_5(156, 0), 194)
            ' Stored as a number, like the other scaled rows, while the next row converts the same
            ' kind of quotient to text with CStr before storing it.
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Parameter_array_0_5(157, 0) / Parameter_array_0_5(157, 5)
            ' CStr turns the quotient into a string before it reaches the cell, so this row holds
            ' text where its neighbours hold numbers.
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = CStr(Parameter_array_0_5(158, 0) / Parameter_array_0_5(158, 5))
            ' Row 170 is written before rows 168 and 169; the final cell values do not depend on
            ' this order.
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = GetStringFromInteger(Parameter_array_0_5(161, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = GetStringFromInteger(Parameter_array_0_5(159, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = GetStringFromInteger(Parameter_array_0_5(160, 0), 157)
            ' Eight pairs follow, rows 171-186 from array indexes 162-177. Each pair is a coded
            ' value using 168 and then a scaled value, so odd rows are coded and even rows are
            ' scaled.
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = GetStringFromInteger(Parameter_array_0_5(162, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Parameter_array_0_5(163, 0) / Parameter_array_0_5(163, 5)
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(Parameter_array_0_5(164, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Parameter_array_0_5(165, 0) / Parameter_array_0_5(165, 5)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = GetStringFromInteger(Parameter_array_0_5(166, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Parameter_array_0_5(167, 0) / Parameter_array_0_5(167, 5)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = GetStringFromInteger(Parameter_array_0_5(168, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Parameter_array_0_5(169, 0) / Parameter_array_0_5(169, 5)
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(Parameter_array_0_5(170, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Parameter_array_0_5(171, 0) / Parameter_array_0_5(171, 5)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(Parameter_array_0_5(172, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Parameter_array_0_5(173, 0) / Parameter_array_0_5(173, 5)
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(Parameter_array_0_5(174, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Parameter_array_0_5(175, 0) / Parameter_array_0_5(175, 5)
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_0_5(176, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Parameter_array_0_5(177, 0) / Parameter_array_0_5(177, 5)
            ' Row 187 takes the raw array value as text with no divisor and no lookup, unlike the
            ' scaled rows around it.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = CStr(Parameter_array_0_5(178, 0))
            ' The remaining rows up to 218 mix single coded settings, mostly using 151, with
            ' scaled values. The offset of 9 still holds, so array index 179 writes row 188.
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_0_5(179, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Parameter_array_0_5(180, 0) / Parameter_array_0_5(180, 5)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_0_5(181, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_0_5(182, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_0_5(183, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Parameter_array_0_5(184, 0) / Parameter_array_0_5(184, 5)
            ' Rows 193-195 are scaled values with no coded row between them, from array indexes
            ' 184-186.
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Parameter_array_0_5(185, 0) / Parameter_array_0_5(185, 5)
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Parameter_array_0_5(186, 0) / Parameter_array_0_5(186, 5)
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_0_5(187, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Parameter_array_0_5(188, 0) / Parameter_array_0_5(188, 5)
            ' This coded value uses 175, an argument that appears only on this row.
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_0_5(189, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_0_5(190, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Parameter_array_0_5(191, 0) / Parameter_array_0_5(191, 5)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Parameter_array_0_5(192, 0) / Parameter_array_0_5(192, 5)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Parameter_array_0_5(193, 0) / Parameter_array_0_5(193, 5)
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Parameter_array_0_5(194, 0) / Parameter_array_0_5(194, 5)
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Parameter_array_0_5(195, 0) / Parameter_array_0_5(195, 5)
            ' Coded values using 157 appear at rows 205 and 208, each followed by two scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(Parameter_array_0_5(196, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Parameter_array_0_5(197, 0) / Parameter_array_0_5(197, 5)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Parameter_array_0_5(198, 0) / Parameter_array_0_5(198, 5)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(Parameter_array_0_5(199, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Parameter_array_0_5(200, 0) / Parameter_array_0_5(200, 5)
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Parameter_array_0_5(201, 0) / Parameter_array_0_5(201, 5)
            ' Coded value using 153, followed by three scaled rows 212-214.
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array_0_5(202, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Parameter_array_0_5(203, 0) / Parameter_array_0_5(203, 5)
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Parameter_array_0_5(204, 0) / Parameter_array_0_5(204, 5)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Parameter_array_0_5(205, 0) / Parameter_array_0_5(205, 5)
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_0_5(206, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Parameter_array_0_5(207, 0) / Parameter_array_0_5(207, 5)
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_0_5(208, 0), 155)
            ' Row 218, from array index 209, is the highest row written, which is why the table
            ' needs at least 219 rows for this function to succeed.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Parameter_array_0_5(209, 0) / Parameter_array_0_5(209, 5)

            'AUX INPUT 1 to 4
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' Rows 9, 15, 21, 27 and 33 are the rows each repeated block left out, and they take
            ' Aux_Inputs_Strings(0) to (4) in order. These and the following rows come from the
            ' definitions object, not from the parameter array.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            ' Aux_Inputs_Strings(2) fills row 21, the gap between the second and third blocks.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            ' Aux_Inputs_Strings(3) fills row 27, the gap between the third and fourth blocks.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            ' Aux_Inputs_Strings(4) fills row 33, right after the fourth block. The string indexes
            ' from 5 on go to rows 107, 40, 72 and 1, which are not in row order.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            'AUX PID 1
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            'TYPE AUX INPUT 1	
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            'TYPE AUX INPUT 2
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            'VERSION CONTROLLER
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = myDefinitions.Aux_Inputs_Strings(8)
            ' The grid is bound last, after every cell has been written. It is given the same
            ' DataTable object, not a copy, so later changes to frmMain's table also show in this
            ' grid.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch
            ' Reached on any exception above; the grid is not bound, and the cells already written
            ' keep their new values.
            Return False
        End Try

        ' Reached only when every assignment and the binding ran without an exception.
        Return True
    End Function

#End Region

End Module
