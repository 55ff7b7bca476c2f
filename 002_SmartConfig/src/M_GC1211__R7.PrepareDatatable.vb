' Copies a block of numeric parameter entries into column 3 of the first table of
' frmMain.DataSet_string, one cell per row, and then shows that table in the grid on frmFinalise.
' Each parameter entry i keeps its raw value at (i, 0) and, for scaled cells, a divisor at (i, 5).
' A cell gets one of three things: the raw value passed with a fixed second argument to
' GetStringFromInteger, the raw value divided by its divisor, or a plain conversion. Twelve
' entries are turned into characters to build the text for row 6, and ten cells are copied from
' Aux_Inputs_Strings. ParameterArray_GC1211_R7, Aux_Inputs_Strings and the table's rows must all
' exist before the call, and the Boolean result reports whether every step got through.
Partial Module M_GC1211__R7
    
    ''' <summary>
    ''' Returns True only when every assignment and the grid binding finish. Any exception makes it
    ''' return False: a row index past the table's end, a parameter index past the array's bounds, a
    ''' failed conversion, or a division the operand type rejects. Cells written before the failure
    ''' keep their new values, because nothing is rolled back, and the grid binding at the end is
    ''' skipped. The table needs at least 315 rows and four columns. The parameter array needs
    ''' first-dimension indexes up to 315 and second-dimension index 5, and Aux_Inputs_Strings needs
    ''' indexes 0 to 9.
    ''' </summary>
    Function PrepareDataTable_GC1211R7() As Boolean
        Try
            ' Holds the single character produced by each pass of the loop near the end. It is
            ' reused on every pass and read only by the Insert call.
            Dim char_temp As Char
            ' The starting text matters only for its length. The loop at the end removes and
            ' reinserts each of positions 0 to 11, so none of these characters reaches row 6. A
            ' starting value shorter than twelve characters would make Remove throw partway
            ' through, and the function would return False with row 6 unwritten.
            Dim engineSerialNumber As String = "ABC123DE4567"

            ' Rows 1 to 5 take coded cells. The raw value of parameter entries 0 to 4 goes to
            ' GetStringFromInteger with a fixed second argument, and the returned value is stored.
            ' Rows 0 and 6 are left out of this numbered run on purpose and are filled at the end,
            ' row 6 from the character loop and row 0 from Aux_Inputs_Strings. The parameter index
            ' climbs by one per statement while the target row jumps, so both numbers must be kept
            ' in step when a line is added or moved.
            frmMain.DataSet_string.Tables(0).Rows.Item(1).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(0, 0), 148)  'ok
            ' The second argument is a fixed number written into each statement. It differs from
            ' row to row, so it has to be taken from the line as written rather than from a
            ' neighbouring row.
            frmMain.DataSet_string.Tables(0).Rows.Item(2).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(1, 0), 170)  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(3).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(2, 0), 151)  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(4).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(3, 0), 151)  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(5).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(4, 0), 151)  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(7).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(5, 0) / ParameterArray_GC1211_R7(5, 5))
            ' Here the row number runs one ahead of where the first five lines put it. Entries 0
            ' to 4 land on rows 1 to 5, while entries 5 to 9 land on rows 7 to 11, because row 6
            ' is skipped.
            frmMain.DataSet_string.Tables(0).Rows.Item(8).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(6, 0), 151)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(9).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(7, 0), 182)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(10).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(8, 0) / ParameterArray_GC1211_R7(8, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(11).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(9, 0), 184)    'ok

            ' Rows 49 to 51 form a triple: a coded cell with argument 153, a ratio, and a coded
            ' cell with argument 151. Rows 79 to 81 and rows 151 to 153 repeat the same layout
            ' with the same two arguments, so the three triples line up cell for cell.
            frmMain.DataSet_string.Tables(0).Rows.Item(49).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(10, 0), 153)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(50).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(11, 0) / ParameterArray_GC1211_R7(11, 5))      'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(51).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(12, 0), 151)    'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(79).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(13, 0), 153)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(80).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(14, 0) / ParameterArray_GC1211_R7(14, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(81).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(15, 0), 151)    'ok

            ' Rows 109 to 123 come from parameter entries 16 to 30 in order, so the row here is
            ' the parameter index plus 93. For example, entry 21 lands on row 114. The mix of
            ' coded cells and ratios follows the entry order, not a repeating block.
            frmMain.DataSet_string.Tables(0).Rows.Item(109).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(16, 0), 151)  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(110).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(17, 0) / ParameterArray_GC1211_R7(17, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(111).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(18, 0), 151)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(112).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(19, 0) / ParameterArray_GC1211_R7(19, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(113).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(20, 0) / ParameterArray_GC1211_R7(20, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(114).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(21, 0), 151)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(115).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(22, 0) / ParameterArray_GC1211_R7(22, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(116).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(23, 0) / ParameterArray_GC1211_R7(23, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(117).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(24, 0) / ParameterArray_GC1211_R7(24, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(118).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(25, 0), 151)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(119).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(26, 0) / ParameterArray_GC1211_R7(26, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(120).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(27, 0) / ParameterArray_GC1211_R7(27, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(121).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(28, 0) / ParameterArray_GC1211_R7(28, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(122).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(29, 0) / ParameterArray_GC1211_R7(29, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(123).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(30, 0) / ParameterArray_GC1211_R7(30, 5))    'ok

            ' This third triple, entries 31 to 33 on rows 151 to 153, ends the first pass. The
            ' next statement returns to row 12, so the table is not written in row order, and a
            ' given row is best found by searching for its row number.
            frmMain.DataSet_string.Tables(0).Rows.Item(151).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(31, 0), 153)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(152).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(32, 0) / ParameterArray_GC1211_R7(32, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(153).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(33, 0), 151)   'ok

            ' Six-row blocks start here. For a block starting at row r: row r gets a coded cell
            ' with argument 39; row r+1 is left for Aux_Inputs_Strings at the end; rows r+2, r+3
            ' and r+4 get coded cells with arguments 166, 157 and 55; and row r+5 gets a ratio.
            ' Each block uses five parameter entries. Entry 34 fills row 12, and the next block
            ' starts with entry 39 on row 18.
            frmMain.DataSet_string.Tables(0).Rows.Item(12).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(34, 0), 39)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(14).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(35, 0), 166)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(15).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(36, 0), 157)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(16).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(37, 0), 55)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(17).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(38, 0) / ParameterArray_GC1211_R7(38, 5))    'ok
            ' The second block starts at row 18, and later ones start at rows 24, 30 and 36. Each
            ' skips its r+1 row (19, 25, 31, 37), which the Aux_Inputs_Strings assignments below
            ' fill.
            frmMain.DataSet_string.Tables(0).Rows.Item(18).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(39, 0), 39)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(20).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(40, 0), 166)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(21).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(41, 0), 157)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(22).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(42, 0), 55)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(23).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(43, 0) / ParameterArray_GC1211_R7(43, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(24).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(44, 0), 39)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(26).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(45, 0), 166)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(27).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(46, 0), 157)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(28).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(47, 0), 55)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(29).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(48, 0) / ParameterArray_GC1211_R7(48, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(30).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(49, 0), 39)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(32).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(50, 0), 166)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(33).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(51, 0), 157)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(34).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(52, 0), 55)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(35).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(53, 0) / ParameterArray_GC1211_R7(53, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(36).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(54, 0), 39)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(38).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(55, 0), 166)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(39).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(56, 0), 157)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(40).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(57, 0), 55)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(41).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(58, 0) / ParameterArray_GC1211_R7(58, 5))    'ok
            ' Row 42 is a single extra coded cell, with argument 84, placed before the block that
            ' starts at row 43. Because of it, that block's skipped row is 44 rather than 43, and
            ' the later Aux_Inputs_Strings(5) assignment targets row 44 to match.
            frmMain.DataSet_string.Tables(0).Rows.Item(42).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(59, 0), 84)     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(43).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(60, 0), 39)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(45).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(61, 0), 166)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(46).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(62, 0), 157)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(47).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(63, 0), 55)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(48).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(64, 0) / ParameterArray_GC1211_R7(64, 5))    'ok

            ' The same five-entry block shape repeats at rows 73, 103 and 145. Each is preceded by
            ' one extra coded cell: row 72 with argument 57, row 102 with argument 71 and row 144
            ' with argument 81. Their skipped rows are 74, 104 and 146.
            frmMain.DataSet_string.Tables(0).Rows.Item(72).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(65, 0), 57)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(73).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(66, 0), 39)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(75).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(67, 0), 166)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(76).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(68, 0), 157)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(77).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(69, 0), 55)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(78).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(70, 0) / ParameterArray_GC1211_R7(70, 5))    'ok

            ' Entries 71 to 76 cover rows 102 to 108. Row 104 is skipped in the middle, so the six
            ' entries span seven rows.
            frmMain.DataSet_string.Tables(0).Rows.Item(102).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(71, 0), 71)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(103).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(72, 0), 39)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(105).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(73, 0), 166)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(106).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(74, 0), 157)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(107).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(75, 0), 55)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(108).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(76, 0) / ParameterArray_GC1211_R7(76, 5))    'ok

            ' Entries 77 to 82 cover rows 144 to 150 with row 146 skipped. Entry 82's ratio on row
            ' 150 is the last cell before the first pass's triple at rows 151 to 153.
            frmMain.DataSet_string.Tables(0).Rows.Item(144).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(77, 0), 81)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(145).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(78, 0), 39)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(147).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(79, 0), 166)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(148).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(80, 0), 157)  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(149).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(81, 0), 55)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(150).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(82, 0) / ParameterArray_GC1211_R7(82, 5))   'ok


            ' A long run of ratios begins. Parameter entries 83 to 102 fill rows 52 to 71 in
            ' order, so the row here is the parameter index minus 31: entry 90 lands on row 59.
            ' The blank-line grouping into threes is only visual. No statement reads a cell
            ' another one writes, so their relative order does not change the result.
            frmMain.DataSet_string.Tables(0).Rows.Item(52).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(83, 0) / ParameterArray_GC1211_R7(83, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(53).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(84, 0) / ParameterArray_GC1211_R7(84, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(54).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(85, 0) / ParameterArray_GC1211_R7(85, 5))  'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(55).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(86, 0) / ParameterArray_GC1211_R7(86, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(56).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(87, 0) / ParameterArray_GC1211_R7(87, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(57).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(88, 0) / ParameterArray_GC1211_R7(88, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(58).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(89, 0) / ParameterArray_GC1211_R7(89, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(59).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(90, 0) / ParameterArray_GC1211_R7(90, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(60).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(91, 0) / ParameterArray_GC1211_R7(91, 5))  'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(61).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(92, 0) / ParameterArray_GC1211_R7(92, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(62).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(93, 0) / ParameterArray_GC1211_R7(93, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(63).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(94, 0) / ParameterArray_GC1211_R7(94, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(64).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(95, 0) / ParameterArray_GC1211_R7(95, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(65).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(96, 0) / ParameterArray_GC1211_R7(96, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(66).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(97, 0) / ParameterArray_GC1211_R7(97, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(67).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(98, 0) / ParameterArray_GC1211_R7(98, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(68).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(99, 0) / ParameterArray_GC1211_R7(99, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(69).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(100, 0) / ParameterArray_GC1211_R7(100, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(70).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(101, 0) / ParameterArray_GC1211_R7(101, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(71).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(102, 0) / ParameterArray_GC1211_R7(102, 5))    'ok

            ' Entries 103 to 122 fill rows 82 to 101 with ratios, and the row is the index minus
            ' 21. Rows 79 to 81, just before them, were already written in the first pass.
            frmMain.DataSet_string.Tables(0).Rows.Item(82).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(103, 0) / ParameterArray_GC1211_R7(103, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(83).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(104, 0) / ParameterArray_GC1211_R7(104, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(84).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(105, 0) / ParameterArray_GC1211_R7(105, 5))  'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(85).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(106, 0) / ParameterArray_GC1211_R7(106, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(86).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(107, 0) / ParameterArray_GC1211_R7(107, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(87).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(108, 0) / ParameterArray_GC1211_R7(108, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(88).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(109, 0) / ParameterArray_GC1211_R7(109, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(89).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(110, 0) / ParameterArray_GC1211_R7(110, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(90).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(111, 0) / ParameterArray_GC1211_R7(111, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(91).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(112, 0) / ParameterArray_GC1211_R7(112, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(92).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(113, 0) / ParameterArray_GC1211_R7(113, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(93).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(114, 0) / ParameterArray_GC1211_R7(114, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(94).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(115, 0) / ParameterArray_GC1211_R7(115, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(95).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(116, 0) / ParameterArray_GC1211_R7(116, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(96).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(117, 0) / ParameterArray_GC1211_R7(117, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(97).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(118, 0) / ParameterArray_GC1211_R7(118, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(98).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(119, 0) / ParameterArray_GC1211_R7(119, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(99).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(120, 0) / ParameterArray_GC1211_R7(120, 5))   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(100).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(121, 0) / ParameterArray_GC1211_R7(121, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(101).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(122, 0) / ParameterArray_GC1211_R7(122, 5))    'ok

            ' Entries 123 to 142 fill rows 124 to 143 with ratios, and the row is the index plus
            ' 1. Rows 109 to 123, just before them, were written in the first pass.
            frmMain.DataSet_string.Tables(0).Rows.Item(124).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(123, 0) / ParameterArray_GC1211_R7(123, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(125).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(124, 0) / ParameterArray_GC1211_R7(124, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(126).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(125, 0) / ParameterArray_GC1211_R7(125, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(127).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(126, 0) / ParameterArray_GC1211_R7(126, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(128).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(127, 0) / ParameterArray_GC1211_R7(127, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(129).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(128, 0) / ParameterArray_GC1211_R7(128, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(130).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(129, 0) / ParameterArray_GC1211_R7(129, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(131).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(130, 0) / ParameterArray_GC1211_R7(130, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(132).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(131, 0) / ParameterArray_GC1211_R7(131, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(133).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(132, 0) / ParameterArray_GC1211_R7(132, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(134).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(133, 0) / ParameterArray_GC1211_R7(133, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(135).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(134, 0) / ParameterArray_GC1211_R7(134, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(136).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(135, 0) / ParameterArray_GC1211_R7(135, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(137).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(136, 0) / ParameterArray_GC1211_R7(136, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(138).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(137, 0) / ParameterArray_GC1211_R7(137, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(139).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(138, 0) / ParameterArray_GC1211_R7(138, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(140).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(139, 0) / ParameterArray_GC1211_R7(139, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(141).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(140, 0) / ParameterArray_GC1211_R7(140, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(142).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(141, 0) / ParameterArray_GC1211_R7(141, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(143).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(142, 0) / ParameterArray_GC1211_R7(142, 5))    'ok

            ' From this statement to the last one before the character loop, the row is always the
            ' parameter index plus 11. For example, entry 143 goes to row 154 and entry 303 to row
            ' 314, which makes a quick check when editing any line below.
            frmMain.DataSet_string.Tables(0).Rows.Item(154).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(143, 0) / ParameterArray_GC1211_R7(143, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(155).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(144, 0) / ParameterArray_GC1211_R7(144, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(156).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(145, 0) / ParameterArray_GC1211_R7(145, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(157).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(146, 0) / ParameterArray_GC1211_R7(146, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(158).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(147, 0) / ParameterArray_GC1211_R7(147, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(159).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(148, 0) / ParameterArray_GC1211_R7(148, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(160).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(149, 0) / ParameterArray_GC1211_R7(149, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(161).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(150, 0) / ParameterArray_GC1211_R7(150, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(162).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(151, 0) / ParameterArray_GC1211_R7(151, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(163).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(152, 0) / ParameterArray_GC1211_R7(152, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(164).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(153, 0) / ParameterArray_GC1211_R7(153, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(165).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(154, 0) / ParameterArray_GC1211_R7(154, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(166).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(155, 0) / ParameterArray_GC1211_R7(155, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(167).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(156, 0) / ParameterArray_GC1211_R7(156, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(168).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(157, 0) / ParameterArray_GC1211_R7(157, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(169).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(158, 0) / ParameterArray_GC1211_R7(158, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(170).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(159, 0) / ParameterArray_GC1211_R7(159, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(171).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(160, 0) / ParameterArray_GC1211_R7(160, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(172).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(161, 0) / ParameterArray_GC1211_R7(161, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(173).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(162, 0) / ParameterArray_GC1211_R7(162, 5))    'ok
            ' Rows 174 to 185 alternate coded cells with arguments 134 and 167 over entries 163 to
            ' 174. That gives six pairs, starting with 134 on each even row.
            frmMain.DataSet_string.Tables(0).Rows.Item(174).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(163, 0), 134)    'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(175).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(164, 0), 167)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(176).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(165, 0), 134)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(177).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(166, 0), 167)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(178).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(167, 0), 134)    'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(179).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(168, 0), 167)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(180).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(169, 0), 134)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(181).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(170, 0), 167)  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(182).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(171, 0), 134)      'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(183).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(172, 0), 167)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(184).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(173, 0), 134)     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(185).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(174, 0), 167)    'ok

            ' Rows 186 to 200 are ratios from entries 175 to 189, with no coded cells in between.
            frmMain.DataSet_string.Tables(0).Rows.Item(186).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(175, 0) / ParameterArray_GC1211_R7(175, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(187).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(176, 0) / ParameterArray_GC1211_R7(176, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(188).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(177, 0) / ParameterArray_GC1211_R7(177, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(189).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(178, 0) / ParameterArray_GC1211_R7(178, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(190).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(179, 0) / ParameterArray_GC1211_R7(179, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(191).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(180, 0) / ParameterArray_GC1211_R7(180, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(192).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(181, 0) / ParameterArray_GC1211_R7(181, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(193).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(182, 0) / ParameterArray_GC1211_R7(182, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(194).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(183, 0) / ParameterArray_GC1211_R7(183, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(195).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(184, 0) / ParameterArray_GC1211_R7(184, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(196).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(185, 0) / ParameterArray_GC1211_R7(185, 5))    'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(197).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(186, 0) / ParameterArray_GC1211_R7(186, 5))     'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(198).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(187, 0) / ParameterArray_GC1211_R7(187, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(199).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(188, 0) / ParameterArray_GC1211_R7(188, 5))   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(200).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(189, 0) / ParameterArray_GC1211_R7(189, 5))   'ok
            ' Row 201 uses argument 168 on its own. The same argument returns on every even row
            ' from 208 to 222.
            frmMain.DataSet_string.Tables(0).Rows.Item(201).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(190, 0), 168)   'ok
            ' Row 202 is derived, not scaled. One is added to the raw value and the sum is
            ' doubled, so a raw 3 gives 8 and a raw 0 gives 2. The result is stored as its text
            ' form rather than as a number, unlike the Double cells around it.
            frmMain.DataSet_string.Tables(0).Rows.Item(202).Item(3) = ((ParameterArray_GC1211_R7(191, 0) + 1) * 2).ToString
            frmMain.DataSet_string.Tables(0).Rows.Item(203).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(192, 0), 146)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(204).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(193, 0) / ParameterArray_GC1211_R7(193, 5))   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(205).Item(3) = (ParameterArray_GC1211_R7(194, 0) / ParameterArray_GC1211_R7(194, 5)).ToString
            frmMain.DataSet_string.Tables(0).Rows.Item(206).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(195, 0), 151)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(207).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(196, 0), 153)     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(208).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(197, 0), 168)    'ok
            ' Rows 208 to 223 pair a coded cell (argument 168) with a ratio on the next row. That
            ' gives eight pairs from entries 197 to 212, each ratio using its own entry's divisor.
            frmMain.DataSet_string.Tables(0).Rows.Item(209).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(198, 0) / ParameterArray_GC1211_R7(198, 5))   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(210).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(199, 0), 168)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(211).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(200, 0) / ParameterArray_GC1211_R7(200, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(212).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(201, 0), 168)  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(213).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(202, 0) / ParameterArray_GC1211_R7(202, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(214).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(203, 0), 168)  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(215).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(204, 0) / ParameterArray_GC1211_R7(204, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(216).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(205, 0), 168)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(217).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(206, 0) / ParameterArray_GC1211_R7(206, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(218).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(207, 0), 168)  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(219).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(208, 0) / ParameterArray_GC1211_R7(208, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(220).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(209, 0), 168)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(221).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(210, 0) / ParameterArray_GC1211_R7(210, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(222).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(211, 0), 168)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(223).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(212, 0) / ParameterArray_GC1211_R7(212, 5))   'ok

            ' Rows 224 to 227 are four plain ratios from entries 213 to 216.
            frmMain.DataSet_string.Tables(0).Rows.Item(224).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(213, 0) / ParameterArray_GC1211_R7(213, 5))     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(225).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(214, 0) / ParameterArray_GC1211_R7(214, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(226).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(215, 0) / ParameterArray_GC1211_R7(215, 5))   'ok

            frmMain.DataSet_string.Tables(0).Rows.Item(227).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(216, 0) / ParameterArray_GC1211_R7(216, 5))    'ok

            ' Rows 228 and 229 both use argument 154, and rows 230 to 234 that follow are ratios.
            frmMain.DataSet_string.Tables(0).Rows.Item(228).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(217, 0), 154)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(229).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(218, 0), 154) 'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(230).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(219, 0) / ParameterArray_GC1211_R7(219, 5)) 'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(231).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(220, 0) / ParameterArray_GC1211_R7(220, 5)) 'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(232).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(221, 0) / ParameterArray_GC1211_R7(221, 5)) 'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(233).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(222, 0) / ParameterArray_GC1211_R7(222, 5))  'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(234).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(223, 0) / ParameterArray_GC1211_R7(223, 5))  'ok

            ' From row 235 on, the coded arguments change from row to row: 153, 146, 151, 156 and
            ' others. Each line's argument has to be read from the code as it stands, because no
            ' block pattern applies here.
            frmMain.DataSet_string.Tables(0).Rows.Item(235).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(224, 0), 153)   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(236).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(225, 0), 146)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(237).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(226, 0) / ParameterArray_GC1211_R7(226, 5)) 'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(238).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(227, 0), 151)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(239).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(228, 0), 156)     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(240).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(229, 0), 151)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(241).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(230, 0) / ParameterArray_GC1211_R7(230, 5))   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(242).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(231, 0) / ParameterArray_GC1211_R7(231, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(243).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(232, 0), 151)     'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(244).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(233, 0) / ParameterArray_GC1211_R7(233, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(245).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(234, 0) / ParameterArray_GC1211_R7(234, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(246).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(235, 0), 151)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(247).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(236, 0) / ParameterArray_GC1211_R7(236, 5))    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(248).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(237, 0) / ParameterArray_GC1211_R7(237, 5))   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(249).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(238, 0), 151)    'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(250).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(239, 0) / ParameterArray_GC1211_R7(239, 5))   'ok
            frmMain.DataSet_string.Tables(0).Rows.Item(251).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(240, 0) / ParameterArray_GC1211_R7(240, 5))    'ok
            ' Row 252 takes the raw value straight through ToString, with no divisor and no call
            ' to GetStringFromInteger. A raw 3 is stored as "3".
            frmMain.DataSet_string.Tables(0).Rows.Item(252).Item(3) = ParameterArray_GC1211_R7(241, 0).ToString  'Language (String)
            frmMain.DataSet_string.Tables(0).Rows.Item(253).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(242, 0), 151)   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(254).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(243, 0) / ParameterArray_GC1211_R7(243, 5))    'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(255).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(244, 0), 151)   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(256).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(245, 0), 151)   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(257).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(246, 0) / ParameterArray_GC1211_R7(246, 5))   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(258).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(247, 0) / ParameterArray_GC1211_R7(247, 5))    'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(259).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(248, 0) / ParameterArray_GC1211_R7(248, 5))   'OK
            ' Row 260 is the only cell using argument 174. The ratios around it still take their
            ' divisor from column 5 of their own entry.
            frmMain.DataSet_string.Tables(0).Rows.Item(260).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(249, 0), 174)   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(261).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(250, 0) / ParameterArray_GC1211_R7(250, 5))  'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(262).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(251, 0) / ParameterArray_GC1211_R7(251, 5))   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(263).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(252, 0), 151)    'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(264).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(253, 0) / ParameterArray_GC1211_R7(253, 5))   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(265).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(254, 0) / ParameterArray_GC1211_R7(254, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(266).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(255, 0) / ParameterArray_GC1211_R7(255, 5))   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(267).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(256, 0) / ParameterArray_GC1211_R7(256, 5))  'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(268).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(257, 0), 153)    'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(269).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(258, 0) / ParameterArray_GC1211_R7(258, 5))   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(270).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(259, 0) / ParameterArray_GC1211_R7(259, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(271).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(260, 0), 153)    'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(272).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(261, 0) / ParameterArray_GC1211_R7(261, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(273).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(262, 0) / ParameterArray_GC1211_R7(262, 5))  'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(274).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(263, 0), 153)    'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(275).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(264, 0) / ParameterArray_GC1211_R7(264, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(276).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(265, 0) / ParameterArray_GC1211_R7(265, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(277).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(266, 0) / ParameterArray_GC1211_R7(266, 5))  'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(278).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(267, 0), 151)  'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(279).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(268, 0) / ParameterArray_GC1211_R7(268, 5))   'OK
            ' Rows 280, 282 and 284 use argument 155, and each is followed by a ratio on the next
            ' odd row.
            frmMain.DataSet_string.Tables(0).Rows.Item(280).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(269, 0), 155)    'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(281).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(270, 0) / ParameterArray_GC1211_R7(270, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(282).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(271, 0), 155)    'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(283).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(272, 0) / ParameterArray_GC1211_R7(272, 5))  'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(284).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(273, 0), 155)   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(285).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(274, 0) / ParameterArray_GC1211_R7(274, 5)) 'OK
            ' Row 286 converts the raw value to Double without dividing by column 5, so a raw 40
            ' is stored as 40.0 whatever the divisor entry holds. Rows 289 to 293 and row 301 do
            ' the same.
            frmMain.DataSet_string.Tables(0).Rows.Item(286).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(275, 0)) 'OK
            ' Rows 287 and 288 are coded with arguments 171 and 185, each used only once in this
            ' function.
            frmMain.DataSet_string.Tables(0).Rows.Item(287).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(276, 0), 171)  'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(288).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R7(277, 0), 185)   'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(289).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(278, 0)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(290).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(279, 0)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(291).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(280, 0)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(292).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(281, 0)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(293).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(282, 0)) 'OK
            ' Rows 294 to 300 return to scaled ratios, entries 283 to 289.
            frmMain.DataSet_string.Tables(0).Rows.Item(294).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(283, 0) / ParameterArray_GC1211_R7(283, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(295).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(284, 0) / ParameterArray_GC1211_R7(284, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(296).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(285, 0) / ParameterArray_GC1211_R7(285, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(297).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(286, 0) / ParameterArray_GC1211_R7(286, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(298).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(287, 0) / ParameterArray_GC1211_R7(287, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(299).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(288, 0) / ParameterArray_GC1211_R7(288, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(300).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(289, 0) / ParameterArray_GC1211_R7(289, 5)) 'OK
            ' Row 301 is again an unscaled conversion, sitting between ratio rows. Entry 290's
            ' divisor at column 5 is not read.
            frmMain.DataSet_string.Tables(0).Rows.Item(301).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(290, 0))
            frmMain.DataSet_string.Tables(0).Rows.Item(302).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(291, 0) / ParameterArray_GC1211_R7(291, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(303).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(292, 0) / ParameterArray_GC1211_R7(292, 5))  'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(304).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(293, 0) / ParameterArray_GC1211_R7(293, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(305).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(294, 0) / ParameterArray_GC1211_R7(294, 5))  'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(306).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(295, 0) / ParameterArray_GC1211_R7(295, 5))  'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(307).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(296, 0) / ParameterArray_GC1211_R7(296, 5))  'OK

            frmMain.DataSet_string.Tables(0).Rows.Item(308).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(297, 0) / ParameterArray_GC1211_R7(297, 5)) 'OK
            frmMain.DataSet_string.Tables(0).Rows.Item(309).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(298, 0) / ParameterArray_GC1211_R7(298, 5)) 'OK
            ' The last five ratios, rows 310 to 314 from entries 299 to 303, end the numbered run.
            ' Entries from 304 on are read only by the character loop below.
            frmMain.DataSet_string.Tables(0).Rows.Item(310).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(299, 0) / ParameterArray_GC1211_R7(299, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(311).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(300, 0) / ParameterArray_GC1211_R7(300, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(312).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(301, 0) / ParameterArray_GC1211_R7(301, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(313).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(302, 0) / ParameterArray_GC1211_R7(302, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(314).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R7(303, 0) / ParameterArray_GC1211_R7(303, 5))
            Dim charIndex As Int32
            ' Builds the row 6 text from parameter entries 304 to 315, one character per entry,
            ' with position i taking entry 304 + i. A numeric code converts as a UTF-16 code unit,
            ' so 65 becomes "A" at that position.
            For charIndex = 0 To 11
                ' If Convert.ToChar cannot turn the entry into a character, because the value is
                ' out of range or the type is not supported, the exception ends the function with
                ' False. Row 6 and the Aux_Inputs_Strings rows below are then left unwritten.
                char_temp = Convert.ToChar(ParameterArray_GC1211_R7(304 + charIndex, 0))
                ' Removing and then inserting at the same index keeps the length at twelve, so
                ' each later position is still where the next pass expects it. Inserting without
                ' removing would push the starting characters right and leave a longer string in
                ' row 6.
                engineSerialNumber = engineSerialNumber.Remove(charIndex, 1)
                engineSerialNumber = engineSerialNumber.Insert(charIndex, char_temp)
            Next
            ' Row 6 is written only after all twelve characters are in place.
            frmMain.DataSet_string.Tables(0).Rows.Item(6).Item(3) = engineSerialNumber
            ' Aux_Inputs_Strings(0) to (5) go to rows 13, 19, 25, 31, 37 and 44, the skipped
            ' second row of each six-row block filled earlier. Those rows must stay out of the
            ' numbered assignments, or these later writes would replace what was stored there.
            frmMain.DataSet_string.Tables(0).Rows.Item(13).Item(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows.Item(19).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows.Item(25).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows.Item(31).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows.Item(37).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows.Item(44).Item(3) = Aux_Inputs_Strings(5)
            ' Entries 6 to 8 fill rows 74, 104 and 146, the matching skipped rows in the three
            ' later blocks.
            frmMain.DataSet_string.Tables(0).Rows.Item(74).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows.Item(104).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows.Item(146).Item(3) = Aux_Inputs_Strings(8)
            ' Row 0 takes entry 9, the tenth element, so Aux_Inputs_Strings needs at least ten
            ' elements. A shorter array throws here, after every other cell is already written,
            ' and the function returns False without binding the grid.
            frmMain.DataSet_string.Tables(0).Rows.Item(0).Item(3) = Aux_Inputs_Strings(9)

            ' The binding comes last, so the grid on frmFinalise gets the table only after all
            ' cells are set. A failure anywhere above skips this line.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' Every exception type is caught and dropped, so the caller learns only that something
            ' failed. The table may already hold a partial set of new values when False is
            ' returned.
            Return False
        End Try
        ' Reached only when the whole Try block, including the grid binding, finished without an
        ' exception.
        Return True
    End Function

End Module
