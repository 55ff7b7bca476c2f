' Copies the parameter values held in Parameter_array_GC500_R3 into column 3 of the first table of
' frmMain.DataSet_string, with one table row per parameter, and then binds that table to the grid
' on frmFinalise. Each array entry is read from its column 0 and turned into a cell value in one
' of four ways: passed to GetStringFromInteger with a fixed second argument, divided by the same
' entry's column 5, divided by 100, or converted to Double unchanged. Rows that no array entry
' covers are filled from Aux_Inputs_Strings32. The table's name is set from
' frmMain.ProductProperties.DeviceName before any row is written.
Partial Module M_GC500__R3

    ''' <summary>
    ''' Returns True once every cell has been written and the grid bound, and False if any step
    ''' throws. It needs table 0 to have at least 341 rows and 4 columns. Parameter_array_GC500_R3
    ''' must reach index 330 in its first dimension and index 5 in its second. Aux_Inputs_Strings32
    ''' must hold at least 10 entries. A shorter table or array raises an index error, which ends in
    ''' the False path. Only column 3 of each row is written; columns 0 to 2 keep whatever they
    ''' already held.
    ''' </summary>
    Public Function PrepareDatatable_GC500_R3() As Boolean
        ' Everything below runs inside one Try, so a failure on any row stops the rest. Rows
        ' already written keep their new values, later rows keep their old ones, and the grid
        ' binding at the end is skipped.
        Try

            ' This is an exact string match against one device name. Any other value, including an
            ' empty one, falls through to the GC500 name. Only the table name differs between the
            ' two branches; every row below is filled the same way for both.
            If frmMain.ProductProperties.DeviceName = "SGC110 (R1.0)" Then
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_SGC110_R1"
            Else
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC500_R3"
            End If

            ' Rows 1 to 27 take array entries 0 to 26 in order, so here the row index is the array
            ' index plus 1. Later groups use larger offsets because rows with no array entry are
            ' inserted among them. For a lookup row, the entry's column-0 value and a fixed second
            ' integer go to GetStringFromInteger, and its result replaces the cell. Rows that pass
            ' the same second integer, such as the many that pass 151, are converted the same way.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(0, 0), 193)
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(1, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(4, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(5, 0), 149)
            ' Ratio rows divide the entry's column-0 value by that same entry's column-5 value, so
            ' column 5 acts as a per-parameter divisor. VB's / operator yields a fractional result
            ' for integer operands, so a raw 125 over 10 stores 12.5, not 12. Switching a row
            ' between the ratio form and the lookup form changes the kind of value the cell
            ' receives.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Parameter_array_GC500_R3(6, 0) / Parameter_array_GC500_R3(6, 5)
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(7, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(8, 0), 182)
            ' When the array holds integer or floating values, a zero in column 5 does not throw
            ' here. The Double quotient becomes Infinity, or NaN for 0 over 0, and that value is
            ' stored as it is.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Parameter_array_GC500_R3(9, 0) / Parameter_array_GC500_R3(9, 5)
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(10, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(11, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(12, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(13, 0), 200)
            ' Row 15's value depends on what was just stored in row 14, so these lines must stay
            ' after the row 14 assignment. If row 14 reads "Weekly", entry 14 goes through
            ' GetStringFromInteger with 199; otherwise it is stored as a plain number. The cell is
            ' an Object compared with a String, so the test relies on VB's late-bound comparison.
            If frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(14, 0), 199)
            Else
                ' This branch stores the entry without scaling: CDbl keeps the raw value, so 7
                ' becomes 7.0 and column 5 is not consulted.
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = CDbl(Parameter_array_GC500_R3(14, 0))
            End If

            ' Rows 16 and 17 use a fixed divisor of 100 instead of the entry's column 5. A raw
            ' 2550 is stored as 25.5, whatever column 5 holds for entries 15 and 16.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Parameter_array_GC500_R3(15, 0) / 100
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Parameter_array_GC500_R3(16, 0) / 100
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(17, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(18, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(19, 0), 200)
            ' This repeats the rows 14 to 17 pattern for entries 19 to 22. Row 20 must be written
            ' before it is tested here, and row 21 then takes either the 199 conversion or the raw
            ' number.
            If frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(20, 0), 199)
            Else
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = CDbl(Parameter_array_GC500_R3(20, 0))
            End If

            ' This uses the same fixed /100 scaling as rows 16 and 17: a raw 1234 stores 12.34.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Parameter_array_GC500_R3(21, 0) / 100
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Parameter_array_GC500_R3(22, 0) / 100
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(23, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(24, 0), 151)
            ' Rows 26 and 27 end the first run in which the row equals the array index plus 1. The
            ' next statement jumps ahead to row 65.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Parameter_array_GC500_R3(25, 0) / Parameter_array_GC500_R3(25, 5)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Parameter_array_GC500_R3(26, 0) / Parameter_array_GC500_R3(26, 5)

            ' Statements are grouped by shape rather than by row order. Every assignment targets a
            ' different cell, so apart from the row 14 and row 20 tests, the order of the groups
            ' does not change the result. Rows 65 to 69 take entries 58 to 62 (row = index + 7) in
            ' the pattern: lookup 151, ratio, lookup 151, ratio, lookup 157. The same five-row
            ' pattern recurs at rows 133 and 165.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(58, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Parameter_array_GC500_R3(59, 0) / Parameter_array_GC500_R3(59, 5)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(60, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Parameter_array_GC500_R3(61, 0) / Parameter_array_GC500_R3(61, 5)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(62, 0), 157)

            ' Rows 97 to 105 take entries 89 to 97 (row = index + 8). Rows 97 to 100 repeat the
            ' first four steps of the five-row pattern. From row 101 the group continues with a
            ' ratio, a lookup with 151, a ratio, a lookup with 157 and a lookup with 204.
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(89, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Parameter_array_GC500_R3(90, 0) / Parameter_array_GC500_R3(90, 5)
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(91, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Parameter_array_GC500_R3(92, 0) / Parameter_array_GC500_R3(92, 5)
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Parameter_array_GC500_R3(93, 0) / Parameter_array_GC500_R3(93, 5)
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(94, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Parameter_array_GC500_R3(95, 0) / Parameter_array_GC500_R3(95, 5)
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(96, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(97, 0), 204)

            ' The five-row pattern appears again at rows 133 to 137 for entries 124 to 128, with
            ' row = index + 9.
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(124, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Parameter_array_GC500_R3(125, 0) / Parameter_array_GC500_R3(125, 5)
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(126, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Parameter_array_GC500_R3(127, 0) / Parameter_array_GC500_R3(127, 5)
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(128, 0), 157)

            ' It appears once more at rows 165 to 169 for entries 155 to 159, with row = index +
            ' 10.
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(155, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Parameter_array_GC500_R3(156, 0) / Parameter_array_GC500_R3(156, 5)
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(157, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Parameter_array_GC500_R3(158, 0) / Parameter_array_GC500_R3(158, 5)
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(159, 0), 157)

            ' Rows 28 to 33 are the first of nine six-row blocks with one shape: a lookup with 16,
            ' one row left out here, lookups with 166, 157 and 55, then a ratio. The left-out row
            ' in each block (29, 35, 41, 47, 53, 60, 92, 128, 160) has no array entry and is
            ' filled at the end from Aux_Inputs_Strings32. This is why the row-to-index offset
            ' grows by one inside each block: entry 27 lands in row 28, but entry 28 lands in row
            ' 30.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(27, 0), 16)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(28, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(29, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(30, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Parameter_array_GC500_R3(31, 0) / Parameter_array_GC500_R3(31, 5)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(32, 0), 16)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(33, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(34, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(35, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Parameter_array_GC500_R3(36, 0) / Parameter_array_GC500_R3(36, 5)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(37, 0), 16)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(38, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(39, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(40, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Parameter_array_GC500_R3(41, 0) / Parameter_array_GC500_R3(41, 5)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(42, 0), 16)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(43, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(44, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(45, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Parameter_array_GC500_R3(46, 0) / Parameter_array_GC500_R3(46, 5)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(47, 0), 16)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(48, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(49, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(50, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Parameter_array_GC500_R3(51, 0) / Parameter_array_GC500_R3(51, 5)
            ' Row 58 sits between two blocks and takes entry 52 through a lookup with 57. The
            ' block that follows, rows 59 to 64, leaves row 60 for the auxiliary strings. Similar
            ' single lead rows come before the blocks at rows 91, 127 and 159, each with its own
            ' second integer: 58, 56 and 78.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(52, 0), 57)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(53, 0), 16)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(54, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(55, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(56, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Parameter_array_GC500_R3(57, 0) / Parameter_array_GC500_R3(57, 5)

            ' Rows 90 to 96 take entries 83 to 89. Row 90 is the lead row (index + 7), and the
            ' block at rows 91 to 96 skips row 92. From row 93 on the offset is therefore 8, which
            ' matches the group starting at row 97.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(83, 0), 58)
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(84, 0), 16)
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(85, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(86, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(87, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Parameter_array_GC500_R3(88, 0) / Parameter_array_GC500_R3(88, 5)

            ' Rows 158 to 164 take entries 149 to 154. The skipped row 160 raises the offset from
            ' 9 to 10, and that offset then holds for every later row assigned from the array in
            ' this method.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(149, 0), 78)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(150, 0), 16)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(151, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(152, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(153, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Parameter_array_GC500_R3(154, 0) / Parameter_array_GC500_R3(154, 5)

            ' Rows 126 to 132 take entries 118 to 123. Row 128 is skipped, so the offset moves
            ' from 8 to 9 and matches the rows from 133 onward.
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(118, 0), 56)
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(119, 0), 16)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(120, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(121, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(122, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Parameter_array_GC500_R3(123, 0) / Parameter_array_GC500_R3(123, 5)

            ' Rows 170 to 189 are twenty consecutive ratio rows for entries 160 to 179. Each entry
            ' supplies its own divisor in column 5, so two rows with the same raw value can store
            ' different results.
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Parameter_array_GC500_R3(160, 0) / Parameter_array_GC500_R3(160, 5)
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Parameter_array_GC500_R3(161, 0) / Parameter_array_GC500_R3(161, 5)
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Parameter_array_GC500_R3(162, 0) / Parameter_array_GC500_R3(162, 5)
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Parameter_array_GC500_R3(163, 0) / Parameter_array_GC500_R3(163, 5)
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Parameter_array_GC500_R3(164, 0) / Parameter_array_GC500_R3(164, 5)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Parameter_array_GC500_R3(165, 0) / Parameter_array_GC500_R3(165, 5)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Parameter_array_GC500_R3(166, 0) / Parameter_array_GC500_R3(166, 5)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Parameter_array_GC500_R3(167, 0) / Parameter_array_GC500_R3(167, 5)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Parameter_array_GC500_R3(168, 0) / Parameter_array_GC500_R3(168, 5)
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Parameter_array_GC500_R3(169, 0) / Parameter_array_GC500_R3(169, 5)
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Parameter_array_GC500_R3(170, 0) / Parameter_array_GC500_R3(170, 5)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Parameter_array_GC500_R3(171, 0) / Parameter_array_GC500_R3(171, 5)
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Parameter_array_GC500_R3(172, 0) / Parameter_array_GC500_R3(172, 5)
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Parameter_array_GC500_R3(173, 0) / Parameter_array_GC500_R3(173, 5)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Parameter_array_GC500_R3(174, 0) / Parameter_array_GC500_R3(174, 5)
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Parameter_array_GC500_R3(175, 0) / Parameter_array_GC500_R3(175, 5)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Parameter_array_GC500_R3(176, 0) / Parameter_array_GC500_R3(176, 5)
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Parameter_array_GC500_R3(177, 0) / Parameter_array_GC500_R3(177, 5)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Parameter_array_GC500_R3(178, 0) / Parameter_array_GC500_R3(178, 5)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Parameter_array_GC500_R3(179, 0) / Parameter_array_GC500_R3(179, 5)

            ' Twenty more ratio rows, rows 70 to 89 for entries 63 to 82, fill the gap between the
            ' group ending at row 69 and the lead row 90.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Parameter_array_GC500_R3(63, 0) / Parameter_array_GC500_R3(63, 5)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Parameter_array_GC500_R3(64, 0) / Parameter_array_GC500_R3(64, 5)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Parameter_array_GC500_R3(65, 0) / Parameter_array_GC500_R3(65, 5)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Parameter_array_GC500_R3(66, 0) / Parameter_array_GC500_R3(66, 5)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Parameter_array_GC500_R3(67, 0) / Parameter_array_GC500_R3(67, 5)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Parameter_array_GC500_R3(68, 0) / Parameter_array_GC500_R3(68, 5)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Parameter_array_GC500_R3(69, 0) / Parameter_array_GC500_R3(69, 5)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Parameter_array_GC500_R3(70, 0) / Parameter_array_GC500_R3(70, 5)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Parameter_array_GC500_R3(71, 0) / Parameter_array_GC500_R3(71, 5)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Parameter_array_GC500_R3(72, 0) / Parameter_array_GC500_R3(72, 5)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Parameter_array_GC500_R3(73, 0) / Parameter_array_GC500_R3(73, 5)
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Parameter_array_GC500_R3(74, 0) / Parameter_array_GC500_R3(74, 5)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Parameter_array_GC500_R3(75, 0) / Parameter_array_GC500_R3(75, 5)
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Parameter_array_GC500_R3(76, 0) / Parameter_array_GC500_R3(76, 5)
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Parameter_array_GC500_R3(77, 0) / Parameter_array_GC500_R3(77, 5)
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Parameter_array_GC500_R3(78, 0) / Parameter_array_GC500_R3(78, 5)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Parameter_array_GC500_R3(79, 0) / Parameter_array_GC500_R3(79, 5)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Parameter_array_GC500_R3(80, 0) / Parameter_array_GC500_R3(80, 5)
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Parameter_array_GC500_R3(81, 0) / Parameter_array_GC500_R3(81, 5)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Parameter_array_GC500_R3(82, 0) / Parameter_array_GC500_R3(82, 5)

            ' Ratio rows 106 to 125 cover entries 98 to 117 and fill the gap before lead row 126.
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Parameter_array_GC500_R3(98, 0) / Parameter_array_GC500_R3(98, 5)
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Parameter_array_GC500_R3(99, 0) / Parameter_array_GC500_R3(99, 5)
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Parameter_array_GC500_R3(100, 0) / Parameter_array_GC500_R3(100, 5)
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Parameter_array_GC500_R3(101, 0) / Parameter_array_GC500_R3(101, 5)
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Parameter_array_GC500_R3(102, 0) / Parameter_array_GC500_R3(102, 5)
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Parameter_array_GC500_R3(103, 0) / Parameter_array_GC500_R3(103, 5)
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Parameter_array_GC500_R3(104, 0) / Parameter_array_GC500_R3(104, 5)
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Parameter_array_GC500_R3(105, 0) / Parameter_array_GC500_R3(105, 5)
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Parameter_array_GC500_R3(106, 0) / Parameter_array_GC500_R3(106, 5)
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Parameter_array_GC500_R3(107, 0) / Parameter_array_GC500_R3(107, 5)
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Parameter_array_GC500_R3(108, 0) / Parameter_array_GC500_R3(108, 5)
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Parameter_array_GC500_R3(109, 0) / Parameter_array_GC500_R3(109, 5)
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Parameter_array_GC500_R3(110, 0) / Parameter_array_GC500_R3(110, 5)
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Parameter_array_GC500_R3(111, 0) / Parameter_array_GC500_R3(111, 5)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Parameter_array_GC500_R3(112, 0) / Parameter_array_GC500_R3(112, 5)
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Parameter_array_GC500_R3(113, 0) / Parameter_array_GC500_R3(113, 5)
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Parameter_array_GC500_R3(114, 0) / Parameter_array_GC500_R3(114, 5)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Parameter_array_GC500_R3(115, 0) / Parameter_array_GC500_R3(115, 5)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Parameter_array_GC500_R3(116, 0) / Parameter_array_GC500_R3(116, 5)
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Parameter_array_GC500_R3(117, 0) / Parameter_array_GC500_R3(117, 5)

            ' Ratio rows 138 to 157 cover entries 129 to 148. Together with the runs at rows 70,
            ' 106 and 170, this makes four twenty-row ratio runs, each following one of the groups
            ' that start at rows 65, 97, 133 and 165.
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Parameter_array_GC500_R3(129, 0) / Parameter_array_GC500_R3(129, 5)
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Parameter_array_GC500_R3(130, 0) / Parameter_array_GC500_R3(130, 5)
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Parameter_array_GC500_R3(131, 0) / Parameter_array_GC500_R3(131, 5)
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Parameter_array_GC500_R3(132, 0) / Parameter_array_GC500_R3(132, 5)
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Parameter_array_GC500_R3(133, 0) / Parameter_array_GC500_R3(133, 5)
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Parameter_array_GC500_R3(134, 0) / Parameter_array_GC500_R3(134, 5)
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Parameter_array_GC500_R3(135, 0) / Parameter_array_GC500_R3(135, 5)
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Parameter_array_GC500_R3(136, 0) / Parameter_array_GC500_R3(136, 5)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Parameter_array_GC500_R3(137, 0) / Parameter_array_GC500_R3(137, 5)
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Parameter_array_GC500_R3(138, 0) / Parameter_array_GC500_R3(138, 5)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Parameter_array_GC500_R3(139, 0) / Parameter_array_GC500_R3(139, 5)
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Parameter_array_GC500_R3(140, 0) / Parameter_array_GC500_R3(140, 5)
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Parameter_array_GC500_R3(141, 0) / Parameter_array_GC500_R3(141, 5)
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Parameter_array_GC500_R3(142, 0) / Parameter_array_GC500_R3(142, 5)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Parameter_array_GC500_R3(143, 0) / Parameter_array_GC500_R3(143, 5)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Parameter_array_GC500_R3(144, 0) / Parameter_array_GC500_R3(144, 5)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Parameter_array_GC500_R3(145, 0) / Parameter_array_GC500_R3(145, 5)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Parameter_array_GC500_R3(146, 0) / Parameter_array_GC500_R3(146, 5)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Parameter_array_GC500_R3(147, 0) / Parameter_array_GC500_R3(147, 5)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Parameter_array_GC500_R3(148, 0) / Parameter_array_GC500_R3(148, 5)

            ' Rows 190 to 201 alternate between lookups with 119 and 167, six pairs over entries
            ' 180 to 191. Within this range, an even entry index uses 119 and an odd one uses 167.
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(180, 0), 119)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(181, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(182, 0), 119)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(183, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(184, 0), 119)
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(185, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(186, 0), 119)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(187, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(188, 0), 119)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(189, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(190, 0), 119)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(191, 0), 167)
            ' Eighteen ratio rows, rows 202 to 219, cover entries 192 to 209.
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Parameter_array_GC500_R3(192, 0) / Parameter_array_GC500_R3(192, 5)
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Parameter_array_GC500_R3(193, 0) / Parameter_array_GC500_R3(193, 5)
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Parameter_array_GC500_R3(194, 0) / Parameter_array_GC500_R3(194, 5)
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Parameter_array_GC500_R3(195, 0) / Parameter_array_GC500_R3(195, 5)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Parameter_array_GC500_R3(196, 0) / Parameter_array_GC500_R3(196, 5)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Parameter_array_GC500_R3(197, 0) / Parameter_array_GC500_R3(197, 5)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Parameter_array_GC500_R3(198, 0) / Parameter_array_GC500_R3(198, 5)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Parameter_array_GC500_R3(199, 0) / Parameter_array_GC500_R3(199, 5)
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Parameter_array_GC500_R3(200, 0) / Parameter_array_GC500_R3(200, 5)
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Parameter_array_GC500_R3(201, 0) / Parameter_array_GC500_R3(201, 5)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Parameter_array_GC500_R3(202, 0) / Parameter_array_GC500_R3(202, 5)
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Parameter_array_GC500_R3(203, 0) / Parameter_array_GC500_R3(203, 5)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Parameter_array_GC500_R3(204, 0) / Parameter_array_GC500_R3(204, 5)
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Parameter_array_GC500_R3(205, 0) / Parameter_array_GC500_R3(205, 5)
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Parameter_array_GC500_R3(206, 0) / Parameter_array_GC500_R3(206, 5)
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Parameter_array_GC500_R3(207, 0) / Parameter_array_GC500_R3(207, 5)
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Parameter_array_GC500_R3(208, 0) / Parameter_array_GC500_R3(208, 5)
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Parameter_array_GC500_R3(209, 0) / Parameter_array_GC500_R3(209, 5)

            ' Rows 220 to 222 use three different lookups (168, 172 and 194) for entries 210 to
            ' 212, and row 223 is a ratio.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(210, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(211, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(212, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Parameter_array_GC500_R3(213, 0) / Parameter_array_GC500_R3(213, 5)
            ' Unlike the other ratio rows, this quotient goes through Convert.ToString before it
            ' is stored, so the cell receives text formatted with the current culture. A quotient
            ' of 2.5 becomes "2.5" or "2,5" depending on the decimal separator.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToString(Parameter_array_GC500_R3(214, 0) / Parameter_array_GC500_R3(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(215, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(216, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(217, 0), 151)
            ' Rows 228 to 243 alternate a lookup with 168 and a ratio, giving eight pairs over
            ' entries 218 to 233. Row 244 closes the group with one more ratio.
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(218, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Parameter_array_GC500_R3(219, 0) / Parameter_array_GC500_R3(219, 5)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(220, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Parameter_array_GC500_R3(221, 0) / Parameter_array_GC500_R3(221, 5)
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(222, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Parameter_array_GC500_R3(223, 0) / Parameter_array_GC500_R3(223, 5)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(224, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Parameter_array_GC500_R3(225, 0) / Parameter_array_GC500_R3(225, 5)
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(226, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Parameter_array_GC500_R3(227, 0) / Parameter_array_GC500_R3(227, 5)
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(228, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Parameter_array_GC500_R3(229, 0) / Parameter_array_GC500_R3(229, 5)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(230, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Parameter_array_GC500_R3(231, 0) / Parameter_array_GC500_R3(231, 5)
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(232, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Parameter_array_GC500_R3(233, 0) / Parameter_array_GC500_R3(233, 5)
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Parameter_array_GC500_R3(234, 0) / Parameter_array_GC500_R3(234, 5)

            ' Rows 246 and 247 are written before row 245. Each line touches a different cell, so
            ' this order has no effect, and rows 245 to 247 still map to entries 235 to 237.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Parameter_array_GC500_R3(236, 0) / Parameter_array_GC500_R3(236, 5)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Parameter_array_GC500_R3(237, 0) / Parameter_array_GC500_R3(237, 5)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(235, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Parameter_array_GC500_R3(238, 0) / Parameter_array_GC500_R3(238, 5)
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(239, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Parameter_array_GC500_R3(240, 0) / Parameter_array_GC500_R3(240, 5)

            ' This is the same out-of-order triple as above: rows 252 and 253 are written before
            ' row 251, for entries 241 to 243.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Parameter_array_GC500_R3(242, 0) / Parameter_array_GC500_R3(242, 5)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Parameter_array_GC500_R3(243, 0) / Parameter_array_GC500_R3(243, 5)
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(241, 0), 157)

            ' Row 254 is a lookup with 157, followed by two ratio rows; together they cover
            ' entries 244 to 246.
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(244, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Parameter_array_GC500_R3(245, 0) / Parameter_array_GC500_R3(245, 5)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Parameter_array_GC500_R3(246, 0) / Parameter_array_GC500_R3(246, 5)

            ' From row 257 to row 312 the rows run in strict order with row = index + 10. They are
            ' mostly lookups with 151 mixed with ratios, plus single lookups with 194, 156, 175
            ' and 165 and a few with 157.
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(247, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Parameter_array_GC500_R3(248, 0) / Parameter_array_GC500_R3(248, 5)
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(249, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(250, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(251, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(252, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(253, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(254, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Parameter_array_GC500_R3(255, 0) / Parameter_array_GC500_R3(255, 5)
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Parameter_array_GC500_R3(256, 0) / Parameter_array_GC500_R3(256, 5)

            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(257, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Parameter_array_GC500_R3(258, 0) / Parameter_array_GC500_R3(258, 5)
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Parameter_array_GC500_R3(259, 0) / Parameter_array_GC500_R3(259, 5)
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(260, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Parameter_array_GC500_R3(261, 0) / Parameter_array_GC500_R3(261, 5)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Parameter_array_GC500_R3(262, 0) / Parameter_array_GC500_R3(262, 5)
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(263, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Parameter_array_GC500_R3(264, 0) / Parameter_array_GC500_R3(264, 5)
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Parameter_array_GC500_R3(265, 0) / Parameter_array_GC500_R3(265, 5)
            ' Row 276 stores entry 266 as text without dividing by column 5, so a raw 40 is stored
            ' as "40".
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToString(Parameter_array_GC500_R3(266, 0))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(267, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Parameter_array_GC500_R3(268, 0) / Parameter_array_GC500_R3(268, 5)
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(269, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(270, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(271, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Parameter_array_GC500_R3(272, 0) / Parameter_array_GC500_R3(272, 5)
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Parameter_array_GC500_R3(273, 0) / Parameter_array_GC500_R3(273, 5)
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Parameter_array_GC500_R3(274, 0) / Parameter_array_GC500_R3(274, 5)
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(275, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Parameter_array_GC500_R3(276, 0) / Parameter_array_GC500_R3(276, 5)
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(277, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Parameter_array_GC500_R3(278, 0) / Parameter_array_GC500_R3(278, 5)
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Parameter_array_GC500_R3(279, 0) / Parameter_array_GC500_R3(279, 5)
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(280, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Parameter_array_GC500_R3(281, 0) / Parameter_array_GC500_R3(281, 5)
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Parameter_array_GC500_R3(282, 0) / Parameter_array_GC500_R3(282, 5)
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Parameter_array_GC500_R3(283, 0) / Parameter_array_GC500_R3(283, 5)
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Parameter_array_GC500_R3(284, 0) / Parameter_array_GC500_R3(284, 5)
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Parameter_array_GC500_R3(285, 0) / Parameter_array_GC500_R3(285, 5)
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(286, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Parameter_array_GC500_R3(287, 0) / Parameter_array_GC500_R3(287, 5)
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Parameter_array_GC500_R3(288, 0) / Parameter_array_GC500_R3(288, 5)
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(289, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Parameter_array_GC500_R3(290, 0) / Parameter_array_GC500_R3(290, 5)
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Parameter_array_GC500_R3(291, 0) / Parameter_array_GC500_R3(291, 5)
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(292, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Parameter_array_GC500_R3(293, 0) / Parameter_array_GC500_R3(293, 5)
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Parameter_array_GC500_R3(294, 0) / Parameter_array_GC500_R3(294, 5)
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Parameter_array_GC500_R3(295, 0) / Parameter_array_GC500_R3(295, 5)
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(296, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Parameter_array_GC500_R3(297, 0) / Parameter_array_GC500_R3(297, 5)
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(298, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Parameter_array_GC500_R3(299, 0) / Parameter_array_GC500_R3(299, 5)
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Parameter_array_GC500_R3(300, 0) / Parameter_array_GC500_R3(300, 5)
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Parameter_array_GC500_R3(301, 0) / Parameter_array_GC500_R3(301, 5)
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Parameter_array_GC500_R3(302, 0) / Parameter_array_GC500_R3(302, 5)

            ' Rows 313 to 321 break from the ratio form. Rows 313 and 315 are lookups with 201 and
            ' 171, while rows 314 and 316 to 321 hold entries 304 and 306 to 311 as raw Doubles,
            ' ignoring column 5.
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(303, 0), 201)
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = CDbl(Parameter_array_GC500_R3(304, 0))
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(305, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = CDbl(Parameter_array_GC500_R3(306, 0))

            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = CDbl(Parameter_array_GC500_R3(307, 0))
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = CDbl(Parameter_array_GC500_R3(308, 0))
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = CDbl(Parameter_array_GC500_R3(309, 0))
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = CDbl(Parameter_array_GC500_R3(310, 0))
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = CDbl(Parameter_array_GC500_R3(311, 0))

            ' Row 322 is a lookup with 202 and rows 323 and 324 are raw Doubles. Rows 325 to 340
            ' are ratios except rows 332 and 340, which keep their raw values. Row 340 is the
            ' highest row written, so the table needs at least 341 rows.
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = GetStringFromInteger(Parameter_array_GC500_R3(312, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = CDbl(Parameter_array_GC500_R3(313, 0))
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = CDbl(Parameter_array_GC500_R3(314, 0))
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Parameter_array_GC500_R3(315, 0) / Parameter_array_GC500_R3(315, 5)
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = Parameter_array_GC500_R3(316, 0) / Parameter_array_GC500_R3(316, 5)
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = Parameter_array_GC500_R3(317, 0) / Parameter_array_GC500_R3(317, 5)
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = Parameter_array_GC500_R3(318, 0) / Parameter_array_GC500_R3(318, 5)
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = Parameter_array_GC500_R3(319, 0) / Parameter_array_GC500_R3(319, 5)
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = Parameter_array_GC500_R3(320, 0) / Parameter_array_GC500_R3(320, 5)
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = Parameter_array_GC500_R3(321, 0) / Parameter_array_GC500_R3(321, 5)
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = CDbl(Parameter_array_GC500_R3(322, 0))
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = Parameter_array_GC500_R3(323, 0) / Parameter_array_GC500_R3(323, 5)
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = Parameter_array_GC500_R3(324, 0) / Parameter_array_GC500_R3(324, 5)
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = Parameter_array_GC500_R3(325, 0) / Parameter_array_GC500_R3(325, 5)
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = Parameter_array_GC500_R3(326, 0) / Parameter_array_GC500_R3(326, 5)
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = Parameter_array_GC500_R3(327, 0) / Parameter_array_GC500_R3(327, 5)
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = Parameter_array_GC500_R3(328, 0) / Parameter_array_GC500_R3(328, 5)
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = Parameter_array_GC500_R3(329, 0) / Parameter_array_GC500_R3(329, 5)
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = CDbl(Parameter_array_GC500_R3(330, 0))

            ' The auxiliary strings go into the nine rows skipped inside the six-row blocks. Index
            ' 5 goes to row 128 and index 6 to row 60, so the array order does not follow the row
            ' order here.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Aux_Inputs_Strings32(0)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = Aux_Inputs_Strings32(1)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = Aux_Inputs_Strings32(2)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Aux_Inputs_Strings32(3)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Aux_Inputs_Strings32(4)
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Aux_Inputs_Strings32(5)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Aux_Inputs_Strings32(6)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Aux_Inputs_Strings32(7)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Aux_Inputs_Strings32(8)

            ' Row 0, the only row before the first parameter row, takes index 9. This is why
            ' Aux_Inputs_Strings32 needs at least ten entries.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings32(9)

            ' The binding runs only after every cell above was written. If any step threw, control
            ' is already in the Catch, and the grid's DataSource is left as it was.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch e As Exception

            ' The exception is discarded, so the caller learns only that preparation failed, not
            ' which row or which conversion caused it.
            Return False
        End Try

        ' This is reached only when the whole Try block completed, including the grid binding.
        Return True
    End Function

End Module
