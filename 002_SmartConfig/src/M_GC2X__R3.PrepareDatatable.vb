Partial Module M_GC2X__R3

#Region "   PREPARE DATATABLE GC2X__R3"
    ''' <summary>
    ''' Fills column 3 (the value column) of the first table in frmMain.DataSet_string from
    ''' Parameter_array_GC2X_R3, then binds that table to the grid on frmFinalise. The table must
    ''' already hold at least 524 rows with at least four columns. The array needs at least 503
    ''' entries in its first dimension and at least six in its second. Returns True only after the
    ''' grid has been bound. Any exception makes it return False instead: the rows written before
    ''' the failure keep their new values, the rest keep their old ones, and the grid is not
    ''' rebound.
    ''' </summary>
    Public Function PrepareDatatable_GC2X_R3() As Boolean
        ' Every step from the table rename to the grid binding runs under this one handler, in a
        ' fixed order. All 503 parameter rows come first, then the skipped text rows from
        ' Aux_Inputs_Strings and row 0, then the binding. A failure in any parameter row therefore
        ' also leaves every text row and row 0 with their old contents, because those writes run
        ' only after the last parameter row.
        Try
            ' The table is renamed after the product file before any value is written, so the name
            ' changes even when filling fails later.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            '************************************ PREPARE DATAGRID VIEW *************************************************
            '***************************************************************************************************************

            With frmMain.DataSet_string.Tables(0)
                ' Two conversions repeat through the whole table. GetStringFromInteger is passed
                ' the raw value (second index 0) plus a list number, and the cell gets the text it
                ' returns. Each list number is used again wherever the same kind of option
                ' appears. The numeric form divides the raw value (index 0) by the scaling factor
                ' stored at index 5 of the same entry. For example, raw 235 with factor 10 shows
                ' as 23.5. Parameter index i normally lands in row i + 1, but the row offset grows
                ' wherever a row is skipped, so rows cannot be computed from indexes.
                .Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(0, 0), 193)
                ' Rows 2 to 5 pass the same list number, 151, for four parameters in a row. The
                ' list number is the only thing that tells GetStringFromInteger how to read a raw
                ' value. When a row is copied to add a parameter, its list number must be checked
                ' along with its row index and its parameter index.
                .Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(1, 0), 151)
                .Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(2, 0), 151)
                .Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(3, 0), 151)
                .Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(4, 0), 151)
                ' List 149 is passed for this one row and nowhere else in the method.
                .Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(5, 0), 149)
                ' Dividing raw by factor gives the displayed number. Raw 500 with factor 100 shows
                ' as 5.
                .Rows(7).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(6, 0) / Parameter_array_GC2X_R3(6, 5))
                ' Up to row 20 the rule row = parameter + 1 holds exactly, because only row 0 lies
                ' above and it takes no parameter. Parameter 7 lands in row 8 and parameter 19 in
                ' row 20.
                .Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(7, 0), 151)
                .Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(8, 0), 182)
                .Rows(10).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(9, 0) / Parameter_array_GC2X_R3(9, 5))
                .Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(10, 0), 184)
                .Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(11, 0), 198)
                .Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(12, 0), 151)
                ' Rows 14 to 16 each divide by the factor of their own entry, never a neighbour's.
                ' Equal raw values can therefore show differently: raw 100 with factor 10 shows
                ' 10, and with factor 100 it shows 1.
                .Rows(14).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(13, 0) / Parameter_array_GC2X_R3(13, 5))
                .Rows(15).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(14, 0) / Parameter_array_GC2X_R3(14, 5))
                .Rows(16).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(15, 0) / Parameter_array_GC2X_R3(15, 5))
                ' Row 17 breaks the run of scaled rows with a list-151 option, and the scaled rows
                ' resume at 18 and 19. The row type follows no rule that could be computed, so
                ' each row's conversion has to be read from its own statement.
                .Rows(17).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(16, 0), 151)
                .Rows(18).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(17, 0) / Parameter_array_GC2X_R3(17, 5))
                .Rows(19).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(18, 0) / Parameter_array_GC2X_R3(18, 5))
                .Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(19, 0), 151)
                ' The row index here is NumberOfAuxiliaryStings, not a literal. The row that
                ' receives parameter 20 is whatever that value holds when the method runs, while
                ' rows 20 and 22 on either side are written at fixed indexes.
                .Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(20, 0) / Parameter_array_GC2X_R3(20, 5))
                ' NumberOfAuxiliaryStings chooses the parameter entry here, both for the raw value
                ' and for the factor. Row 22 shows whichever entry that value selects at run time,
                ' not a fixed neighbour of parameter 20.
                .Rows(22).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(NumberOfAuxiliaryStings, 0) / Parameter_array_GC2X_R3(NumberOfAuxiliaryStings, 5))
                ' From row 23 the literal rule row = parameter + 1 continues: parameter 22 goes to
                ' row 23 and parameter 23 to row 24.
                .Rows(23).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(22, 0) / Parameter_array_GC2X_R3(22, 5))
                .Rows(24).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(23, 0) / Parameter_array_GC2X_R3(23, 5))
                .Rows(25).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(24, 0), 151)
                .Rows(26).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(25, 0), 151)
                ' Rows 27 to 30 are four scaled values, parameters 26 to 29, each using its own
                ' index-5 factor.
                .Rows(27).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(26, 0) / Parameter_array_GC2X_R3(26, 5))
                .Rows(28).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(27, 0) / Parameter_array_GC2X_R3(27, 5))
                .Rows(29).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(28, 0) / Parameter_array_GC2X_R3(28, 5))
                .Rows(30).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(29, 0) / Parameter_array_GC2X_R3(29, 5))
                .Rows(31).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(30, 0), 151)
                .Rows(32).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(31, 0), 151)
                .Rows(33).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(32, 0) / Parameter_array_GC2X_R3(32, 5))
                ' Row 34, from parameter 33, is the last row before the first repeating group. The
                ' gap between row and parameter is still 1 here.
                .Rows(34).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(33, 0) / Parameter_array_GC2X_R3(33, 5))
                ' Repeating six-row group: option (list 12), a text row filled later from
                ' Aux_Inputs_Strings, then options from lists 166, 157 and 55, then a scaled
                ' value. Row 36 is skipped here on purpose and filled near the end of the method.
                ' The same layout repeats at rows 41, 47, 53, 59, 65, 71, 77 and 83.
                .Rows(35).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(34, 0), 12)
                ' Row 37 follows the skipped row 36, so from here on the row index runs two ahead
                ' of the parameter index.
                .Rows(37).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(35, 0), 166)
                ' Inside each group the positions are fixed: the start row uses list 12, and after
                ' the text row come lists 166, 157 and 55, then one scaled row. Adding a row
                ' inside a group shifts every later row and parameter pair, so each statement
                ' below it would have to move too.
                .Rows(38).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(36, 0), 157)
                .Rows(39).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(37, 0), 55)
                .Rows(40).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(38, 0) / Parameter_array_GC2X_R3(38, 5))
                ' Each group uses six rows but only five parameters, so the gap grows by one per
                ' group. The second group starts at row 35 + 6 = 41 with parameter 34 + 5 = 39, a
                ' gap of 2.
                .Rows(41).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(39, 0), 12)
                .Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(40, 0), 166)
                .Rows(44).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(41, 0), 157)
                .Rows(45).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(42, 0), 55)
                .Rows(46).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(43, 0) / Parameter_array_GC2X_R3(43, 5))
                ' Third group: row 47 takes parameter 44, a gap of 3. After its skipped row 48 the
                ' gap is 4, so row 49 takes parameter 45.
                .Rows(47).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(44, 0), 12)
                .Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(45, 0), 166)
                .Rows(50).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(46, 0), 157)
                .Rows(51).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(47, 0), 55)
                .Rows(52).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(48, 0) / Parameter_array_GC2X_R3(48, 5))
                .Rows(53).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(49, 0), 12)
                .Rows(55).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(50, 0), 166)
                .Rows(56).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(51, 0), 157)
                .Rows(57).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(52, 0), 55)
                .Rows(58).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(53, 0) / Parameter_array_GC2X_R3(53, 5))
                .Rows(59).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(54, 0), 12)
                .Rows(61).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(55, 0), 166)
                .Rows(62).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(56, 0), 157)
                .Rows(63).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(57, 0), 55)
                .Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(58, 0) / Parameter_array_GC2X_R3(58, 5))
                ' Sixth group, row 65 from parameter 59. Counting the first group as k = 0, group
                ' k starts at row 35 + 6k with parameter 34 + 5k. For k = 5 that gives 65 and 59.
                .Rows(65).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(59, 0), 12)
                .Rows(67).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(60, 0), 166)
                .Rows(68).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(61, 0), 157)
                .Rows(69).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(62, 0), 55)
                .Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(63, 0) / Parameter_array_GC2X_R3(63, 5))
                .Rows(71).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(64, 0), 12)
                .Rows(73).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(65, 0), 166)
                .Rows(74).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(66, 0), 157)
                .Rows(75).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(67, 0), 55)
                .Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(68, 0) / Parameter_array_GC2X_R3(68, 5))
                .Rows(77).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(69, 0), 12)
                .Rows(79).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(70, 0), 166)
                .Rows(80).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(71, 0), 157)
                .Rows(81).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(72, 0), 55)
                .Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(73, 0) / Parameter_array_GC2X_R3(73, 5))
                ' Ninth and last group of the run, k = 8: row 35 + 48 = 83 and parameter 34 + 40 =
                ' 74. After it the next free row is 89 with parameter 79, a gap of 10, which is
                ' where the list-65 row goes.
                .Rows(83).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(74, 0), 12)
                .Rows(85).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(75, 0), 166)
                .Rows(86).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(76, 0), 157)
                .Rows(87).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(77, 0), 55)
                .Rows(88).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(78, 0) / Parameter_array_GC2X_R3(78, 5))
                ' This single row from list 65 pushes the next group one row later, to row 90,
                ' with its skipped text row at 91.
                .Rows(89).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(79, 0), 65)
                ' This group starts at row 90 with parameter 80. Its skipped row 91 raises the gap
                ' to 11, so row 92 takes parameter 81.
                .Rows(90).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(80, 0), 12)
                .Rows(92).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(81, 0), 166)
                .Rows(93).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(82, 0), 157)
                .Rows(94).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(83, 0), 55)
                .Rows(95).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(84, 0) / Parameter_array_GC2X_R3(84, 5))
                ' Rows 96 to 100 form a five-row tail: list 151, scaled, list 151, scaled, list
                ' 157. The same tail follows the groups that start at 158, 190, 228, 262 and 296,
                ' at rows 164 to 168, 197 to 201, 235 to 239, 269 to 273 and 303 to 307.
                .Rows(96).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(85, 0), 151)
                .Rows(97).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(86, 0) / Parameter_array_GC2X_R3(86, 5))
                .Rows(98).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(87, 0), 151)
                .Rows(99).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(88, 0) / Parameter_array_GC2X_R3(88, 5))
                .Rows(100).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(89, 0), 157)
                ' Rows 101 to 120 are a run of twenty scaled values from parameters 90 to 109. Row
                ' 120, from parameter 109, ends the run with the gap still at 11.
                .Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(90, 0) / Parameter_array_GC2X_R3(90, 5))
                .Rows(102).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(91, 0) / Parameter_array_GC2X_R3(91, 5))
                .Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(92, 0) / Parameter_array_GC2X_R3(92, 5))
                .Rows(104).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(93, 0) / Parameter_array_GC2X_R3(93, 5))
                .Rows(105).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(94, 0) / Parameter_array_GC2X_R3(94, 5))
                .Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(95, 0) / Parameter_array_GC2X_R3(95, 5))
                .Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(96, 0) / Parameter_array_GC2X_R3(96, 5))
                .Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(97, 0) / Parameter_array_GC2X_R3(97, 5))
                .Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(98, 0) / Parameter_array_GC2X_R3(98, 5))
                .Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(99, 0) / Parameter_array_GC2X_R3(99, 5))
                .Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(100, 0) / Parameter_array_GC2X_R3(100, 5))
                .Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(101, 0) / Parameter_array_GC2X_R3(101, 5))
                .Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(102, 0) / Parameter_array_GC2X_R3(102, 5))
                .Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(103, 0) / Parameter_array_GC2X_R3(103, 5))
                .Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(104, 0) / Parameter_array_GC2X_R3(104, 5))
                .Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(105, 0) / Parameter_array_GC2X_R3(105, 5))
                .Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(106, 0) / Parameter_array_GC2X_R3(106, 5))
                .Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(107, 0) / Parameter_array_GC2X_R3(107, 5))
                .Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(108, 0) / Parameter_array_GC2X_R3(108, 5))
                .Rows(120).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(109, 0) / Parameter_array_GC2X_R3(109, 5))
                ' A group header (list 67) sits just before the group at row 122, whose skipped
                ' text row 123 is filled later.
                .Rows(121).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(110, 0), 67)
                ' Row 122 takes parameter 111. The skipped row 123 lifts the gap to 12, as row 124
                ' with parameter 112 shows.
                .Rows(122).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(111, 0), 12)
                .Rows(124).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(112, 0), 166)
                .Rows(125).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(113, 0), 157)
                .Rows(126).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(114, 0), 55)
                .Rows(127).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(115, 0) / Parameter_array_GC2X_R3(115, 5))
                .Rows(128).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(116, 0), 151)
                .Rows(129).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(117, 0) / Parameter_array_GC2X_R3(117, 5))
                .Rows(130).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(118, 0), 151)
                .Rows(131).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(119, 0) / Parameter_array_GC2X_R3(119, 5))
                .Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(120, 0) / Parameter_array_GC2X_R3(120, 5))
                .Rows(133).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(121, 0), 151)
                .Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(122, 0) / Parameter_array_GC2X_R3(122, 5))
                .Rows(135).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(123, 0), 157)
                ' List 204 is passed for this one row and nowhere else.
                .Rows(136).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(124, 0), 204)
                ' Rows 137 to 156 are another twenty scaled values, parameters 125 to 144, all at
                ' a gap of 12.
                .Rows(137).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(125, 0) / Parameter_array_GC2X_R3(125, 5))
                .Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(126, 0) / Parameter_array_GC2X_R3(126, 5))
                .Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(127, 0) / Parameter_array_GC2X_R3(127, 5))
                .Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(128, 0) / Parameter_array_GC2X_R3(128, 5))
                .Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(129, 0) / Parameter_array_GC2X_R3(129, 5))
                .Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(130, 0) / Parameter_array_GC2X_R3(130, 5))
                .Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(131, 0) / Parameter_array_GC2X_R3(131, 5))
                .Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(132, 0) / Parameter_array_GC2X_R3(132, 5))
                .Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(133, 0) / Parameter_array_GC2X_R3(133, 5))
                .Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(134, 0) / Parameter_array_GC2X_R3(134, 5))
                .Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(135, 0) / Parameter_array_GC2X_R3(135, 5))
                .Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(136, 0) / Parameter_array_GC2X_R3(136, 5))
                .Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(137, 0) / Parameter_array_GC2X_R3(137, 5))
                .Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(138, 0) / Parameter_array_GC2X_R3(138, 5))
                .Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(139, 0) / Parameter_array_GC2X_R3(139, 5))
                .Rows(152).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(140, 0) / Parameter_array_GC2X_R3(140, 5))
                .Rows(153).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(141, 0) / Parameter_array_GC2X_R3(141, 5))
                .Rows(154).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(142, 0) / Parameter_array_GC2X_R3(142, 5))
                .Rows(155).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(143, 0) / Parameter_array_GC2X_R3(143, 5))
                .Rows(156).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(144, 0) / Parameter_array_GC2X_R3(144, 5))
                ' Header row (list 68) for the group starting at row 158, whose skipped text row
                ' 159 is filled later.
                .Rows(157).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(145, 0), 68)
                ' Row 158 takes parameter 146 and starts the group. Skipped row 159 makes the gap
                ' 13, so row 160 takes parameter 147.
                .Rows(158).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(146, 0), 12)
                .Rows(160).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(147, 0), 166)
                .Rows(161).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(148, 0), 157)
                .Rows(162).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(149, 0), 55)
                .Rows(163).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(150, 0) / Parameter_array_GC2X_R3(150, 5))
                ' The list 151 / scaled / list 151 / scaled / list 157 tail starts here, rows 164
                ' to 168.
                .Rows(164).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(151, 0), 151)
                .Rows(165).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(152, 0) / Parameter_array_GC2X_R3(152, 5))
                .Rows(166).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(153, 0), 151)
                .Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(154, 0) / Parameter_array_GC2X_R3(154, 5))
                .Rows(168).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(155, 0), 157)
                .Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(156, 0) / Parameter_array_GC2X_R3(156, 5))
                ' Shown as the raw value minus 273, with no scaling factor, the Kelvin-to-Celsius
                ' shift. Stored 358 shows as 85. In rows 170 to 188 these offset rows alternate
                ' with divided rows.
                .Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(157, 0) - 273)
                ' In rows 170 to 188 the even rows take the 273 shift and the odd rows are divided
                ' by their factor. That gives ten shifted rows and nine divided ones, from
                ' parameters 157 to 175.
                .Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(158, 0) / Parameter_array_GC2X_R3(158, 5))
                ' Shifted rows can go negative or to zero: raw 253 shows as -20 and raw 273 shows
                ' as 0. None of the ten shifted rows reads the factor at index 5.
                .Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(159, 0) - 273)
                .Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(160, 0) / Parameter_array_GC2X_R3(160, 5))
                .Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(161, 0) - 273)
                .Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(162, 0) / Parameter_array_GC2X_R3(162, 5))
                .Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(163, 0) - 273)
                .Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(164, 0) / Parameter_array_GC2X_R3(164, 5))
                .Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(165, 0) - 273)
                .Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(166, 0) / Parameter_array_GC2X_R3(166, 5))
                .Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(167, 0) - 273)
                .Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(168, 0) / Parameter_array_GC2X_R3(168, 5))
                .Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(169, 0) - 273)
                .Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(170, 0) / Parameter_array_GC2X_R3(170, 5))
                .Rows(184).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(171, 0) - 273)
                .Rows(185).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(172, 0) / Parameter_array_GC2X_R3(172, 5))
                .Rows(186).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(173, 0) - 273)
                .Rows(187).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(174, 0) / Parameter_array_GC2X_R3(174, 5))
                ' Row 188, from parameter 175, is the last shifted row. The row after it, 189,
                ' takes the text that picks the conversion for the first curve.
                .Rows(188).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(175, 0) - 273)
                ' Row 189 chooses how the curve in rows 207 to 226 is converted further down. It
                ' must be written here, before that If, or the check would read whatever text the
                ' cell held before.
                .Rows(189).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(176, 0), 76)
                ' Row 190 takes parameter 177 and starts a group. Its text row 191 is skipped, so
                ' row 192 takes parameter 178 at a gap of 14.
                .Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(177, 0), 12)
                .Rows(192).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(178, 0), 166)
                .Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(179, 0), 157)
                .Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(180, 0), 55)
                .Rows(195).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(181, 0) / Parameter_array_GC2X_R3(181, 5))
                ' List 203 appears only in the four blocks that start at rows 190, 228, 262 and
                ' 296. Each time it sits six rows after the group start, at rows 196, 234, 268 and
                ' 302.
                .Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(182, 0), 203)
                .Rows(197).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(183, 0), 151)
                .Rows(198).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(184, 0) / Parameter_array_GC2X_R3(184, 5))
                .Rows(199).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(185, 0), 151)
                .Rows(200).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(186, 0) / Parameter_array_GC2X_R3(186, 5))
                .Rows(201).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(187, 0), 157)
                .Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(188, 0) / Parameter_array_GC2X_R3(188, 5))
                .Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(189, 0) / Parameter_array_GC2X_R3(189, 5))
                .Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(190, 0) / Parameter_array_GC2X_R3(190, 5))
                ' Row 205, from parameter 191, closes this block. Row 206 is left for an auxiliary
                ' text, so the curve starting at row 207 reads parameter 192, a gap of 15.
                .Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(191, 0) / Parameter_array_GC2X_R3(191, 5))

                ' The test is an exact text match against what GetStringFromInteger put in row
                ' 189. Any other text, including a changed spelling in the option list, drops to
                ' the Else branch and zeroes the curve. Each branch writes the same 20 rows, 207
                ' to 226, as ten pairs taken from parameters 192 to 211.
                If .Rows(189).Item(3) = "S1 Sensor" Then
                    ' In this branch the first value of each pair is shown as stored, and the
                    ' second is divided by a fixed 10, not by the stored factor. Stored 25 shows
                    ' as 2.5.
                    .Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(192, 0)) ' Temperature
                    ' This branch reads only index 0 of each curve entry. The factors stored at
                    ' index 5 for parameters 192 to 211 have no effect on what it shows.
                    .Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(193, 0) / 10) ''Pressure
                    .Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(194, 0)) ' Temperature
                    .Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(195, 0) / 10) ''Pressure
                    .Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(196, 0)) ' Temperature
                    .Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(197, 0) / 10) ''Pressure
                    .Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(198, 0)) ' Temperature
                    .Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(199, 0) / 10) ''Pressure
                    .Rows(215).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(200, 0)) ' Temperature
                    .Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(201, 0) / 10) ''Pressure
                    .Rows(217).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(202, 0)) ' Temperature
                    .Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(203, 0) / 10) ''Pressure
                    .Rows(219).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(204, 0)) ' Temperature
                    .Rows(220).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(205, 0) / 10) ''Pressure
                    .Rows(221).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(206, 0)) ' Temperature
                    .Rows(222).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(207, 0) / 10) ''Pressure
                    .Rows(223).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(208, 0)) ' Temperature
                    .Rows(224).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(209, 0) / 10) ''Pressure
                    .Rows(225).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(210, 0)) ' Temperature
                    ' In both branches that read the array, curve row r takes parameter r - 15, so
                    ' row 226 takes parameter 211. The odd rows 207 to 225 hold the first value of
                    ' each pair and the even rows 208 to 226 hold the second.
                    .Rows(226).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(211, 0) / 10) ''Pressure

                ' This sensor type reverses the pair handling. The first value is divided by its
                ' stored factor, and the second is shifted by 273 instead of being scaled.
                ElseIf .Rows(189).Item(3) = "Shelter Temperature Sensor" Then
                    ' Here the first value of each pair is divided by its own stored factor: raw
                    ' 400 with factor 10 shows as 40.
                    .Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(192, 0) / Parameter_array_GC2X_R3(192, 5))
                    ' Stored 313 shows as 40.
                    .Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(193, 0) - 273)
                    .Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(194, 0) / Parameter_array_GC2X_R3(194, 5))
                    .Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(195, 0) - 273)
                    .Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(196, 0) / Parameter_array_GC2X_R3(196, 5))
                    .Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(197, 0) - 273)
                    .Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(198, 0) / Parameter_array_GC2X_R3(198, 5))
                    .Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(199, 0) - 273)
                    .Rows(215).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(200, 0) / Parameter_array_GC2X_R3(200, 5))
                    .Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(201, 0) - 273)
                    .Rows(217).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(202, 0) / Parameter_array_GC2X_R3(202, 5))
                    .Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(203, 0) - 273)
                    .Rows(219).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(204, 0) / Parameter_array_GC2X_R3(204, 5))
                    .Rows(220).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(205, 0) - 273)
                    .Rows(221).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(206, 0) / Parameter_array_GC2X_R3(206, 5))
                    .Rows(222).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(207, 0) - 273)
                    .Rows(223).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(208, 0) / Parameter_array_GC2X_R3(208, 5))
                    .Rows(224).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(209, 0) - 273)
                    .Rows(225).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(210, 0) / Parameter_array_GC2X_R3(210, 5))
                    ' In this branch index 5 is read only for the ten odd rows. The ten shifted
                    ' even rows ignore their factor, so a negative result such as raw 263 showing
                    ' as -10 is possible there.
                    .Rows(226).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(211, 0) - 273)
                Else
                    ' For any other sensor text the whole curve shows as 0. Parameters 192 to 211
                    ' are not read in this case.
                    .Rows(207).Item(3) = 0
                    ' The Else branch writes Integer literals instead of the Doubles the other
                    ' branches produce. The column converts them to its own DataType. No array
                    ' entry is read, so the curve shows zeros whatever parameters 192 to 211 hold.
                    .Rows(208).Item(3) = 0
                    .Rows(209).Item(3) = 0
                    .Rows(210).Item(3) = 0
                    .Rows(211).Item(3) = 0
                    .Rows(212).Item(3) = 0
                    .Rows(213).Item(3) = 0
                    .Rows(214).Item(3) = 0
                    .Rows(215).Item(3) = 0
                    .Rows(216).Item(3) = 0
                    .Rows(217).Item(3) = 0
                    .Rows(218).Item(3) = 0
                    .Rows(219).Item(3) = 0
                    .Rows(220).Item(3) = 0
                    .Rows(221).Item(3) = 0
                    .Rows(222).Item(3) = 0
                    .Rows(223).Item(3) = 0
                    .Rows(224).Item(3) = 0
                    .Rows(225).Item(3) = 0
                    .Rows(226).Item(3) = 0
                End If

                ' Same layout as the group at row 190, with a header at 227, the group from 228
                ' and a skipped text row at 229. It extends with list 203, two list-151 / scaled
                ' pairs and list 157. Row 240 is left for an auxiliary text, and rows 241 to 260
                ' hold a 20-value table.
                .Rows(227).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(212, 0), 63)
                ' Row 228 takes parameter 213 and starts the group. Skipped row 229 makes the gap
                ' 16, so row 230 takes parameter 214.
                .Rows(228).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(213, 0), 12)
                .Rows(230).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(214, 0), 166)
                .Rows(231).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(215, 0), 157)
                .Rows(232).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(216, 0), 55)
                .Rows(233).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(217, 0) / Parameter_array_GC2X_R3(217, 5))
                .Rows(234).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(218, 0), 203)
                .Rows(235).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(219, 0), 151)
                .Rows(236).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(220, 0) / Parameter_array_GC2X_R3(220, 5))
                .Rows(237).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(221, 0), 151)
                .Rows(238).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(222, 0) / Parameter_array_GC2X_R3(222, 5))
                .Rows(239).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(223, 0), 157)
                ' Rows 241 to 260, parameters 224 to 243, are always divided by their factor at a
                ' gap of 17. Unlike the curves at rows 207, 275 and 309, nothing before this table
                ' picks a different conversion, and the text in row 227 is never checked.
                .Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(224, 0) / Parameter_array_GC2X_R3(224, 5))
                .Rows(242).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(225, 0) / Parameter_array_GC2X_R3(225, 5))
                .Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(226, 0) / Parameter_array_GC2X_R3(226, 5))
                .Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(227, 0) / Parameter_array_GC2X_R3(227, 5))
                .Rows(245).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(228, 0) / Parameter_array_GC2X_R3(228, 5))
                .Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(229, 0) / Parameter_array_GC2X_R3(229, 5))
                .Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(230, 0) / Parameter_array_GC2X_R3(230, 5))
                .Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(231, 0) / Parameter_array_GC2X_R3(231, 5))
                .Rows(249).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(232, 0) / Parameter_array_GC2X_R3(232, 5))
                .Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(233, 0) / Parameter_array_GC2X_R3(233, 5))
                .Rows(251).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(234, 0) / Parameter_array_GC2X_R3(234, 5))
                .Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(235, 0) / Parameter_array_GC2X_R3(235, 5))
                .Rows(253).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(236, 0) / Parameter_array_GC2X_R3(236, 5))
                .Rows(254).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(237, 0) / Parameter_array_GC2X_R3(237, 5))
                .Rows(255).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(238, 0) / Parameter_array_GC2X_R3(238, 5))
                .Rows(256).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(239, 0) / Parameter_array_GC2X_R3(239, 5))
                .Rows(257).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(240, 0) / Parameter_array_GC2X_R3(240, 5))
                .Rows(258).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(241, 0) / Parameter_array_GC2X_R3(241, 5))
                .Rows(259).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(242, 0) / Parameter_array_GC2X_R3(242, 5))
                ' Row 260 ends the table at a gap of 17. Row 261, written next, holds the text
                ' checked before rows 275 to 294 are filled.
                .Rows(260).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(243, 0) / Parameter_array_GC2X_R3(243, 5))
                ' Row 261 chooses how the curve in rows 275 to 294 is converted below, so it must
                ' be filled before the If at that point. Row 263 is a skipped text row filled
                ' later.
                .Rows(261).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(244, 0), 73)
                ' Row 262 takes parameter 245 and starts the group. Skipped row 263 gives a gap of
                ' 18, so row 264 takes parameter 246.
                .Rows(262).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(245, 0), 12)
                .Rows(264).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(246, 0), 166)
                .Rows(265).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(247, 0), 157)
                .Rows(266).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(248, 0), 55)
                .Rows(267).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(249, 0) / Parameter_array_GC2X_R3(249, 5))
                ' List 203 again, six rows after the group start, followed by the usual tail at
                ' rows 269 to 273.
                .Rows(268).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(250, 0), 203)
                .Rows(269).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(251, 0), 151)
                .Rows(270).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(252, 0) / Parameter_array_GC2X_R3(252, 5))
                .Rows(271).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(253, 0), 151)
                .Rows(272).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(254, 0) / Parameter_array_GC2X_R3(254, 5))
                .Rows(273).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(255, 0), 157)

                ' Exact text match on row 261. Two different sensor texts share the same
                ' conversion. Each branch writes rows 275 to 294 as ten pairs from parameters 256
                ' to 275.
                If (.Rows(261).Item(3) = "S3 Sensor") Or (.Rows(261).Item(3) = "Lube Oil Pressure") Then
                    ' The first value of each pair is shown as stored. The second is divided by
                    ' its own stored factor.
                    .Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(256, 0))
                    ' VB's Or evaluates both comparisons, and either text is enough to enter this
                    ' branch. The second value of each pair uses its own factor: raw 150 with
                    ' factor 10 shows 15. Curve row r here takes parameter r - 19, so row 275
                    ' reads 256.
                    .Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(257, 0) / Parameter_array_GC2X_R3(257, 5))
                    .Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(258, 0))
                    .Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(259, 0) / Parameter_array_GC2X_R3(259, 5))
                    .Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(260, 0))
                    .Rows(280).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(261, 0) / Parameter_array_GC2X_R3(261, 5))
                    .Rows(281).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(262, 0))
                    .Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(263, 0) / Parameter_array_GC2X_R3(263, 5))
                    .Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(264, 0))
                    .Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(265, 0) / Parameter_array_GC2X_R3(265, 5))
                    .Rows(285).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(266, 0))
                    .Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(267, 0) / Parameter_array_GC2X_R3(267, 5))
                    .Rows(287).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(268, 0))
                    .Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(269, 0) / Parameter_array_GC2X_R3(269, 5))
                    .Rows(289).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(270, 0))
                    .Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(271, 0) / Parameter_array_GC2X_R3(271, 5))
                    .Rows(291).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(272, 0))
                    .Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(273, 0) / Parameter_array_GC2X_R3(273, 5))
                    .Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(274, 0))
                    ' Row 294 takes parameter 275, the last of the ten pairs. The next array
                    ' entry, 276, feeds the selector row 295.
                    .Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(275, 0) / Parameter_array_GC2X_R3(275, 5))

                ' The first value of each pair is divided by a fixed 10, and the second by its
                ' stored factor. Stored 45 shows as 4.5.
                ElseIf .Rows(261).Item(3) = "0-5V Sensor" Then
                    .Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(256, 0) / 10)
                    ' In the 0-5V branch only the odd rows use the fixed 10. The even rows still
                    ' read index 5, so raw 300 with factor 100 shows 3.
                    .Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(257, 0) / Parameter_array_GC2X_R3(257, 5))
                    .Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(258, 0) / 10)
                    .Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(259, 0) / Parameter_array_GC2X_R3(259, 5))
                    .Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(260, 0) / 10)
                    .Rows(280).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(261, 0) / Parameter_array_GC2X_R3(261, 5))
                    .Rows(281).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(262, 0) / 10)
                    .Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(263, 0) / Parameter_array_GC2X_R3(263, 5))
                    .Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(264, 0) / 10)
                    .Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(265, 0) / Parameter_array_GC2X_R3(265, 5))
                    .Rows(285).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(266, 0) / 10)
                    .Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(267, 0) / Parameter_array_GC2X_R3(267, 5))
                    .Rows(287).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(268, 0) / 10)
                    .Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(269, 0) / Parameter_array_GC2X_R3(269, 5))
                    .Rows(289).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(270, 0) / 10)
                    .Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(271, 0) / Parameter_array_GC2X_R3(271, 5))
                    .Rows(291).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(272, 0) / 10)
                    .Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(273, 0) / Parameter_array_GC2X_R3(273, 5))
                    .Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(274, 0) / 10)
                    .Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(275, 0) / Parameter_array_GC2X_R3(275, 5))
                Else
                    ' For any other sensor text, fixed values 4 and 40 alternate down the curve
                    ' rows. The stored parameters 256 to 275 are not shown in this case.
                    .Rows(275).Item(3) = 4
                    ' These constants are Integer literals that read nothing from the array. After
                    ' this branch the table shows the same ten 4 / 40 pairs whatever parameters
                    ' 256 to 275 hold.
                    .Rows(276).Item(3) = 40
                    .Rows(277).Item(3) = 4
                    .Rows(278).Item(3) = 40
                    .Rows(279).Item(3) = 4
                    .Rows(280).Item(3) = 40
                    .Rows(281).Item(3) = 4
                    .Rows(282).Item(3) = 40
                    .Rows(283).Item(3) = 4
                    .Rows(284).Item(3) = 40
                    .Rows(285).Item(3) = 4
                    .Rows(286).Item(3) = 40
                    .Rows(287).Item(3) = 4
                    .Rows(288).Item(3) = 40
                    .Rows(289).Item(3) = 4
                    .Rows(290).Item(3) = 40
                    .Rows(291).Item(3) = 4
                    .Rows(292).Item(3) = 40
                    .Rows(293).Item(3) = 4
                    .Rows(294).Item(3) = 40
                End If

                ' Row 295 chooses the conversion of the curve in rows 309 to 328 below, so it must
                ' be written first. Row 297 is a skipped text row filled later.
                .Rows(295).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(276, 0), 74)
                ' Row 296 takes parameter 277 and starts the group. Skipped row 297 gives a gap of
                ' 20, so row 298 takes parameter 278.
                .Rows(296).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(277, 0), 12)
                .Rows(298).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(278, 0), 166)
                .Rows(299).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(279, 0), 157)
                .Rows(300).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(280, 0), 55)
                .Rows(301).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(281, 0) / Parameter_array_GC2X_R3(281, 5))
                ' List 203 again, at row 302, in the same position as in the three earlier blocks.
                .Rows(302).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(282, 0), 203)
                .Rows(303).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(283, 0), 151)
                .Rows(304).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(284, 0) / Parameter_array_GC2X_R3(284, 5))
                .Rows(305).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(285, 0), 151)
                .Rows(306).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(286, 0) / Parameter_array_GC2X_R3(286, 5))
                .Rows(307).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(287, 0), 157)

                ' Exact text match on row 295. Each branch writes rows 309 to 328 as ten pairs
                ' from parameters 288 to 307.
                If .Rows(295).Item(3) = "S4 Sensor" Then
                    ' The first value of each pair is shown as stored. The second is divided by
                    ' its own stored factor.
                    .Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(288, 0))
                    ' Only the exact text "S4 Sensor" reaches this branch. Any text in row 295
                    ' other than it or "0-5V Sensor" ends in the Else branch, including the two
                    ' texts that share a branch for row 261.
                    .Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(289, 0) / Parameter_array_GC2X_R3(289, 5))
                    .Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(290, 0))
                    .Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(291, 0) / Parameter_array_GC2X_R3(291, 5))
                    .Rows(313).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(292, 0))
                    .Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(293, 0) / Parameter_array_GC2X_R3(293, 5))
                    .Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(294, 0))
                    .Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(295, 0) / Parameter_array_GC2X_R3(295, 5))
                    .Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(296, 0))
                    .Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(297, 0) / Parameter_array_GC2X_R3(297, 5))
                    .Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(298, 0))
                    .Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(299, 0) / Parameter_array_GC2X_R3(299, 5))
                    .Rows(321).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(300, 0))
                    .Rows(322).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(301, 0) / Parameter_array_GC2X_R3(301, 5))
                    .Rows(323).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(302, 0))
                    .Rows(324).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(303, 0) / Parameter_array_GC2X_R3(303, 5))
                    .Rows(325).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(304, 0))
                    .Rows(326).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(305, 0) / Parameter_array_GC2X_R3(305, 5))
                    .Rows(327).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(306, 0))
                    .Rows(328).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(307, 0) / Parameter_array_GC2X_R3(307, 5))
                ' The first value of each pair is divided by a fixed 10, and the second by its
                ' stored factor, the same as the 0-5V branch for row 261.
                ElseIf .Rows(295).Item(3) = "0-5V Sensor" Then
                    ' Curve row r here takes parameter r - 21, so row 309 reads 288 and row 328
                    ' reads 307. Raw 30 in an odd row shows 3.
                    .Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(288, 0) / 10)
                    .Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(289, 0) / Parameter_array_GC2X_R3(289, 5))
                    .Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(290, 0) / 10)
                    .Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(291, 0) / Parameter_array_GC2X_R3(291, 5))
                    .Rows(313).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(292, 0) / 10)
                    .Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(293, 0) / Parameter_array_GC2X_R3(293, 5))
                    .Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(294, 0) / 10)
                    .Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(295, 0) / Parameter_array_GC2X_R3(295, 5))
                    .Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(296, 0) / 10)
                    .Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(297, 0) / Parameter_array_GC2X_R3(297, 5))
                    .Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(298, 0) / 10)
                    .Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(299, 0) / Parameter_array_GC2X_R3(299, 5))
                    .Rows(321).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(300, 0) / 10)
                    .Rows(322).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(301, 0) / Parameter_array_GC2X_R3(301, 5))
                    .Rows(323).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(302, 0) / 10)
                    .Rows(324).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(303, 0) / Parameter_array_GC2X_R3(303, 5))
                    .Rows(325).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(304, 0) / 10)
                    .Rows(326).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(305, 0) / Parameter_array_GC2X_R3(305, 5))
                    .Rows(327).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(306, 0) / 10)
                    .Rows(328).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(307, 0) / Parameter_array_GC2X_R3(307, 5))
                Else
                    ' Any other sensor text gives the same fixed 4 / 40 pattern as the earlier
                    ' curve. Parameters 288 to 307 are ignored.
                    .Rows(309).Item(3) = 4
                    ' As for rows 275 to 294, these constants read nothing from the array, so
                    ' parameters 288 to 307 do not affect the grid in this case.
                    .Rows(310).Item(3) = 40
                    .Rows(311).Item(3) = 4
                    .Rows(312).Item(3) = 40
                    .Rows(313).Item(3) = 4
                    .Rows(314).Item(3) = 40
                    .Rows(315).Item(3) = 4
                    .Rows(316).Item(3) = 40
                    .Rows(317).Item(3) = 4
                    .Rows(318).Item(3) = 40
                    .Rows(319).Item(3) = 4
                    .Rows(320).Item(3) = 40
                    .Rows(321).Item(3) = 4
                    .Rows(322).Item(3) = 40
                    .Rows(323).Item(3) = 4
                    .Rows(324).Item(3) = 40
                    .Rows(325).Item(3) = 4
                    .Rows(326).Item(3) = 40
                    .Rows(327).Item(3) = 4
                    .Rows(328).Item(3) = 40
                End If

                ' Nine pairs alternate between lists 138 and 167 for parameters 308 to 325.
                .Rows(329).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(308, 0), 138)
                ' From row 309 on, every row follows row = parameter + 21, because 20 text rows
                ' and row 0 lie above. Row 329 reads parameter 308 and row 523 reads 502. In this
                ' run, odd rows 329 to 345 use list 138 and even rows 330 to 346 use list 167.
                .Rows(330).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(309, 0), 167)
                .Rows(331).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(310, 0), 138)
                .Rows(332).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(311, 0), 167)
                .Rows(333).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(312, 0), 138)
                .Rows(334).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(313, 0), 167)
                .Rows(335).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(314, 0), 138)
                .Rows(336).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(315, 0), 167)
                .Rows(337).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(316, 0), 138)
                .Rows(338).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(317, 0), 167)
                .Rows(339).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(318, 0), 138)
                .Rows(340).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(319, 0), 167)
                .Rows(341).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(320, 0), 138)
                .Rows(342).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(321, 0), 167)
                .Rows(343).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(322, 0), 138)
                .Rows(344).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(323, 0), 167)
                .Rows(345).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(324, 0), 138)
                .Rows(346).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(325, 0), 167)
                ' Rows 347 to 365 are nineteen scaled values, parameters 326 to 344.
                .Rows(347).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(326, 0) / Parameter_array_GC2X_R3(326, 5))
                .Rows(348).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(327, 0) / Parameter_array_GC2X_R3(327, 5))
                .Rows(349).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(328, 0) / Parameter_array_GC2X_R3(328, 5))
                .Rows(350).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(329, 0) / Parameter_array_GC2X_R3(329, 5))
                .Rows(351).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(330, 0) / Parameter_array_GC2X_R3(330, 5))
                .Rows(352).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(331, 0) / Parameter_array_GC2X_R3(331, 5))
                .Rows(353).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(332, 0) / Parameter_array_GC2X_R3(332, 5))
                .Rows(354).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(333, 0) / Parameter_array_GC2X_R3(333, 5))
                .Rows(355).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(334, 0) / Parameter_array_GC2X_R3(334, 5))
                .Rows(356).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(335, 0) / Parameter_array_GC2X_R3(335, 5))
                .Rows(357).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(336, 0) / Parameter_array_GC2X_R3(336, 5))
                .Rows(358).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(337, 0) / Parameter_array_GC2X_R3(337, 5))
                .Rows(359).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(338, 0) / Parameter_array_GC2X_R3(338, 5))
                .Rows(360).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(339, 0) / Parameter_array_GC2X_R3(339, 5))
                .Rows(361).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(340, 0) / Parameter_array_GC2X_R3(340, 5))
                .Rows(362).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(341, 0) / Parameter_array_GC2X_R3(341, 5))
                .Rows(363).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(342, 0) / Parameter_array_GC2X_R3(342, 5))
                .Rows(364).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(343, 0) / Parameter_array_GC2X_R3(343, 5))
                .Rows(365).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(344, 0) / Parameter_array_GC2X_R3(344, 5))
                .Rows(366).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(345, 0), 168)
                ' List 172 is passed for this row only.
                .Rows(367).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(346, 0), 172)
                ' List 194 appears here and once more at row 413.
                .Rows(368).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(347, 0), 194)
                .Rows(369).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(348, 0) / Parameter_array_GC2X_R3(348, 5))
                ' Convert.ToString stores the quotient as text formatted with the current culture.
                ' Raw 235 with factor 10 becomes "23.5" or "23,5" depending on the machine's
                ' settings, while the neighbouring rows hand over a Double.
                .Rows(370).Item(3) = Convert.ToString(Parameter_array_GC2X_R3(349, 0) / Parameter_array_GC2X_R3(349, 5))
                .Rows(371).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(350, 0), 151)
                .Rows(372).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(351, 0), 157)
                .Rows(373).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(352, 0), 151)
                .Rows(374).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(353, 0), 151)
                ' Rows 375 to 390 alternate list 168 with a scaled value: eight pairs from
                ' parameters 354 to 369.
                .Rows(375).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(354, 0), 168)
                .Rows(376).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(355, 0) / Parameter_array_GC2X_R3(355, 5))
                .Rows(377).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(356, 0), 168)
                .Rows(378).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(357, 0) / Parameter_array_GC2X_R3(357, 5))
                .Rows(379).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(358, 0), 168)
                .Rows(380).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(359, 0) / Parameter_array_GC2X_R3(359, 5))
                .Rows(381).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(360, 0), 168)
                .Rows(382).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(361, 0) / Parameter_array_GC2X_R3(361, 5))
                .Rows(383).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(362, 0), 168)
                .Rows(384).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(363, 0) / Parameter_array_GC2X_R3(363, 5))
                .Rows(385).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(364, 0), 168)
                .Rows(386).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(365, 0) / Parameter_array_GC2X_R3(365, 5))
                .Rows(387).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(366, 0), 168)
                .Rows(388).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(367, 0) / Parameter_array_GC2X_R3(367, 5))
                .Rows(389).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(368, 0), 168)
                .Rows(390).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(369, 0) / Parameter_array_GC2X_R3(369, 5))
                ' Row 391 is scaled like row 390 before it, which ends the alternation. Row 392
                ' then takes list 157.
                .Rows(391).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(370, 0) / Parameter_array_GC2X_R3(370, 5))
                .Rows(392).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(371, 0), 157)
                .Rows(393).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(372, 0) / Parameter_array_GC2X_R3(372, 5))
                .Rows(394).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(373, 0) / Parameter_array_GC2X_R3(373, 5))
                ' Lists 169 and 205 each appear only once, at rows 395 and 396.
                .Rows(395).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(374, 0), 169)
                .Rows(396).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(375, 0), 205)
                .Rows(397).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(376, 0) / Parameter_array_GC2X_R3(376, 5))
                ' Rows 398 to 409 are four triples, each a list-157 row followed by two scaled
                ' rows, from parameters 377 to 388.
                .Rows(398).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(377, 0), 157)
                .Rows(399).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(378, 0) / Parameter_array_GC2X_R3(378, 5))
                .Rows(400).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(379, 0) / Parameter_array_GC2X_R3(379, 5))
                .Rows(401).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(380, 0), 157)
                .Rows(402).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(381, 0) / Parameter_array_GC2X_R3(381, 5))
                .Rows(403).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(382, 0) / Parameter_array_GC2X_R3(382, 5))
                .Rows(404).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(383, 0), 157)
                .Rows(405).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(384, 0) / Parameter_array_GC2X_R3(384, 5))
                .Rows(406).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(385, 0) / Parameter_array_GC2X_R3(385, 5))
                .Rows(407).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(386, 0), 157)
                .Rows(408).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(387, 0) / Parameter_array_GC2X_R3(387, 5))
                .Rows(409).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(388, 0) / Parameter_array_GC2X_R3(388, 5))
                ' Rows 410 to 417 hold list 151 five times, at 410, 412, 414, 416 and 417. The
                ' others are a scaled row at 411, list 194 at 413 and list 156 at 415, its only
                ' use.
                .Rows(410).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(389, 0), 151)
                .Rows(411).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(390, 0) / Parameter_array_GC2X_R3(390, 5))
                .Rows(412).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(391, 0), 151)
                .Rows(413).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(392, 0), 194)
                .Rows(414).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(393, 0), 151)
                .Rows(415).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(394, 0), 156)
                .Rows(416).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(395, 0), 151)
                .Rows(417).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(396, 0), 151)
                .Rows(418).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(397, 0) / Parameter_array_GC2X_R3(397, 5))
                .Rows(419).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(398, 0) / Parameter_array_GC2X_R3(398, 5))
                .Rows(420).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(399, 0), 151)
                .Rows(421).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(400, 0) / Parameter_array_GC2X_R3(400, 5))
                .Rows(422).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(401, 0) / Parameter_array_GC2X_R3(401, 5))
                .Rows(423).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(402, 0), 151)
                .Rows(424).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(403, 0) / Parameter_array_GC2X_R3(403, 5))
                .Rows(425).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(404, 0) / Parameter_array_GC2X_R3(404, 5))
                .Rows(426).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(405, 0), 151)
                .Rows(427).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(406, 0) / Parameter_array_GC2X_R3(406, 5))
                .Rows(428).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(407, 0) / Parameter_array_GC2X_R3(407, 5))
                ' Row 429 stores the raw value of parameter 408 as text, without dividing by its
                ' factor.
                .Rows(429).Item(3) = Convert.ToString(Parameter_array_GC2X_R3(408, 0))
                .Rows(430).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(409, 0), 151)
                .Rows(431).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(410, 0) / Parameter_array_GC2X_R3(410, 5))
                .Rows(432).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(411, 0), 151)
                .Rows(433).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(412, 0), 151)
                .Rows(434).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(413, 0), 151)
                .Rows(435).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(414, 0) / Parameter_array_GC2X_R3(414, 5))
                .Rows(436).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(415, 0) / Parameter_array_GC2X_R3(415, 5))
                .Rows(437).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(416, 0) / Parameter_array_GC2X_R3(416, 5))
                .Rows(438).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(417, 0), 151)
                .Rows(439).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(418, 0) / Parameter_array_GC2X_R3(418, 5))
                ' List 178 is passed for this row only.
                .Rows(440).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(419, 0), 178)
                .Rows(441).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(420, 0) / Parameter_array_GC2X_R3(420, 5))
                .Rows(442).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(421, 0), 151)
                .Rows(443).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(422, 0) / Parameter_array_GC2X_R3(422, 5))
                .Rows(444).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(423, 0) / Parameter_array_GC2X_R3(423, 5))
                .Rows(445).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(424, 0) / Parameter_array_GC2X_R3(424, 5))
                .Rows(446).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(425, 0) / Parameter_array_GC2X_R3(425, 5))
                .Rows(447).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(426, 0) / Parameter_array_GC2X_R3(426, 5))
                ' Rows 448 to 456 repeat the triple of a list-157 row and two scaled rows three
                ' times, parameters 427 to 435. Row 457 adds one more scaled value.
                .Rows(448).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(427, 0), 157)
                .Rows(449).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(428, 0) / Parameter_array_GC2X_R3(428, 5))
                .Rows(450).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(429, 0) / Parameter_array_GC2X_R3(429, 5))
                .Rows(451).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(430, 0), 157)
                .Rows(452).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(431, 0) / Parameter_array_GC2X_R3(431, 5))
                .Rows(453).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(432, 0) / Parameter_array_GC2X_R3(432, 5))
                .Rows(454).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(433, 0), 157)
                .Rows(455).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(434, 0) / Parameter_array_GC2X_R3(434, 5))
                .Rows(456).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(435, 0) / Parameter_array_GC2X_R3(435, 5))
                .Rows(457).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(436, 0) / Parameter_array_GC2X_R3(436, 5))
                .Rows(458).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(437, 0), 151)
                .Rows(459).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(438, 0) / Parameter_array_GC2X_R3(438, 5))
                ' List 155 is passed for this row only.
                .Rows(460).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(439, 0), 155)
                .Rows(461).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(440, 0) / Parameter_array_GC2X_R3(440, 5))
                .Rows(462).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(441, 0) / Parameter_array_GC2X_R3(441, 5))
                .Rows(463).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(442, 0) / Parameter_array_GC2X_R3(442, 5))
                .Rows(464).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(443, 0) / Parameter_array_GC2X_R3(443, 5))
                ' List 201 appears only here.
                .Rows(465).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(444, 0), 201)
                ' Shown unscaled. Index 5 of this entry is not read, so the raw value appears as
                ' is.
                .Rows(466).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(445, 0))
                ' Lists 171 and 187, at rows 467 and 468, are each used once.
                .Rows(467).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(446, 0), 171)
                .Rows(468).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(447, 0), 187)
                ' Rows 469 to 498 are thirty scaled values from parameters 448 to 477, still at a
                ' gap of 21.
                .Rows(469).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(448, 0) / Parameter_array_GC2X_R3(448, 5))
                .Rows(470).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(449, 0) / Parameter_array_GC2X_R3(449, 5))
                .Rows(471).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(450, 0) / Parameter_array_GC2X_R3(450, 5))
                .Rows(472).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(451, 0) / Parameter_array_GC2X_R3(451, 5))
                .Rows(473).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(452, 0) / Parameter_array_GC2X_R3(452, 5))
                .Rows(474).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(453, 0) / Parameter_array_GC2X_R3(453, 5))
                .Rows(475).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(454, 0) / Parameter_array_GC2X_R3(454, 5))
                .Rows(476).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(455, 0) / Parameter_array_GC2X_R3(455, 5))
                .Rows(477).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(456, 0) / Parameter_array_GC2X_R3(456, 5))
                .Rows(478).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(457, 0) / Parameter_array_GC2X_R3(457, 5))
                .Rows(479).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(458, 0) / Parameter_array_GC2X_R3(458, 5))
                .Rows(480).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(459, 0) / Parameter_array_GC2X_R3(459, 5))
                .Rows(481).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(460, 0) / Parameter_array_GC2X_R3(460, 5))
                .Rows(482).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(461, 0) / Parameter_array_GC2X_R3(461, 5))
                .Rows(483).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(462, 0) / Parameter_array_GC2X_R3(462, 5))
                .Rows(484).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(463, 0) / Parameter_array_GC2X_R3(463, 5))
                .Rows(485).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(464, 0) / Parameter_array_GC2X_R3(464, 5))
                .Rows(486).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(465, 0) / Parameter_array_GC2X_R3(465, 5))
                .Rows(487).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(466, 0) / Parameter_array_GC2X_R3(466, 5))
                .Rows(488).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(467, 0) / Parameter_array_GC2X_R3(467, 5))
                .Rows(489).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(468, 0) / Parameter_array_GC2X_R3(468, 5))
                .Rows(490).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(469, 0) / Parameter_array_GC2X_R3(469, 5))
                .Rows(491).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(470, 0) / Parameter_array_GC2X_R3(470, 5))
                .Rows(492).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(471, 0) / Parameter_array_GC2X_R3(471, 5))
                .Rows(493).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(472, 0) / Parameter_array_GC2X_R3(472, 5))
                .Rows(494).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(473, 0) / Parameter_array_GC2X_R3(473, 5))
                .Rows(495).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(474, 0) / Parameter_array_GC2X_R3(474, 5))
                .Rows(496).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(475, 0) / Parameter_array_GC2X_R3(475, 5))
                .Rows(497).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(476, 0) / Parameter_array_GC2X_R3(476, 5))
                .Rows(498).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(477, 0) / Parameter_array_GC2X_R3(477, 5))
                ' List 202 appears only here.
                .Rows(499).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R3(478, 0), 202)
                ' Another unscaled value, like the ones at rows 466 and 509 and rows 517 to 523.
                .Rows(500).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(479, 0))
                ' Rows 501 to 508, parameters 480 to 487, return to the divided form.
                .Rows(501).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(480, 0) / Parameter_array_GC2X_R3(480, 5))
                .Rows(502).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(481, 0) / Parameter_array_GC2X_R3(481, 5))
                .Rows(503).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(482, 0) / Parameter_array_GC2X_R3(482, 5))
                .Rows(504).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(483, 0) / Parameter_array_GC2X_R3(483, 5))
                .Rows(505).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(484, 0) / Parameter_array_GC2X_R3(484, 5))
                .Rows(506).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(485, 0) / Parameter_array_GC2X_R3(485, 5))
                .Rows(507).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(486, 0) / Parameter_array_GC2X_R3(486, 5))
                .Rows(508).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(487, 0) / Parameter_array_GC2X_R3(487, 5))
                ' Row 509 sits between scaled rows but reads only index 0 of parameter 488, so
                ' that entry's factor is ignored.
                .Rows(509).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(488, 0))
                .Rows(510).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(489, 0) / Parameter_array_GC2X_R3(489, 5))
                .Rows(511).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(490, 0) / Parameter_array_GC2X_R3(490, 5))
                .Rows(512).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(491, 0) / Parameter_array_GC2X_R3(491, 5))
                .Rows(513).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(492, 0) / Parameter_array_GC2X_R3(492, 5))
                .Rows(514).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(493, 0) / Parameter_array_GC2X_R3(493, 5))
                .Rows(515).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(494, 0) / Parameter_array_GC2X_R3(494, 5))
                ' Row 516, from parameter 495, is the last divided value in the table.
                .Rows(516).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(495, 0) / Parameter_array_GC2X_R3(495, 5))
                ' The last seven parameters, 496 to 502, are all shown unscaled. Parameter 502 in
                ' row 523 is the highest index read, and this is the highest row written.
                .Rows(517).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(496, 0))
                .Rows(518).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(497, 0))
                .Rows(519).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(498, 0))
                .Rows(520).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(499, 0))
                .Rows(521).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(500, 0))
                .Rows(522).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(501, 0))
                .Rows(523).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R3(502, 0))

                ' These fill the rows skipped above, one per group or curve block, from
                ' Aux_Inputs_Strings entries 0 to 20. The entry order does not follow row order.
                ' Entries 0 to 15 go to the group text rows, 16 to 19 to rows 206, 240, 274 and
                ' 308 before the last four blocks, and 20 to row 0. Aux_Inputs_Strings needs at
                ' least 21 entries, or filling stops here with False.
                .Rows(36).Item(3) = Aux_Inputs_Strings(0)
                ' Each group's skipped row is its start row plus one: 35 gives 36, 41 gives 42,
                ' and so on in steps of six up to 83 giving 84. Entry n, for n from 0 to 8, lands
                ' in row 36 + 6n.
                .Rows(42).Item(3) = Aux_Inputs_Strings(1)
                .Rows(48).Item(3) = Aux_Inputs_Strings(2)
                .Rows(54).Item(3) = Aux_Inputs_Strings(3)
                .Rows(60).Item(3) = Aux_Inputs_Strings(4)
                .Rows(66).Item(3) = Aux_Inputs_Strings(5)
                .Rows(72).Item(3) = Aux_Inputs_Strings(6)
                .Rows(78).Item(3) = Aux_Inputs_Strings(7)
                .Rows(84).Item(3) = Aux_Inputs_Strings(8)
                ' Entry 9 goes to row 91, one past the group that starts at 90 after the list-65
                ' row at 89.
                .Rows(91).Item(3) = Aux_Inputs_Strings(9)
                ' Entries 10 to 15 keep the start-plus-one rule for the groups at 122, 158, 190,
                ' 228, 262 and 296. That gives rows 123, 159, 191, 229, 263 and 297.
                .Rows(123).Item(3) = Aux_Inputs_Strings(10)
                .Rows(159).Item(3) = Aux_Inputs_Strings(11)
                ' Row 191 belongs to the block whose row 189 picks the curve conversion. It is
                ' written only after that choice is made, so its text never affects which branch
                ' ran.
                .Rows(191).Item(3) = Aux_Inputs_Strings(12)
                .Rows(229).Item(3) = Aux_Inputs_Strings(13)
                .Rows(263).Item(3) = Aux_Inputs_Strings(14)
                .Rows(297).Item(3) = Aux_Inputs_Strings(15)
                ' Row 206 sits just before the curve rows 207 to 226, and rows 240, 274 and 308
                ' likewise precede the next three blocks.
                .Rows(206).Item(3) = Aux_Inputs_Strings(16)
                ' Row 240 lies between the list-157 row at 239 and the twenty-value table that
                ' starts at row 241.
                .Rows(240).Item(3) = Aux_Inputs_Strings(17)
                .Rows(274).Item(3) = Aux_Inputs_Strings(18)
                ' Row 308 comes just before the curve at rows 309 to 328 and is the last of the
                ' skipped rows. Entries 16 to 19 follow block order: rows 206, 240, 274 and 308.
                .Rows(308).Item(3) = Aux_Inputs_Strings(19)
                ' Row 0 is written last and is not touched by any assignment above.
                .Rows(0).Item(3) = Aux_Inputs_Strings(20)
            End With
            '******************** VISUALIZAR DATAGRID **********************************************************************
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
            '***************************************************************************************************************
            Return True
        Catch ex As Exception
            ' The exception is discarded. Callers only see False, with the table partly updated
            ' and the grid left on its previous data source.
            Return False
        End Try
    End Function

#End Region 'PREPARE DATATABLE GENSET
End Module
