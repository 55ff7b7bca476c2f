Partial Module M_GC2X__R1

    ''' <summary>
    ''' Fills column 3 of table 0 from Parameter_array_GC2X_R1 and Aux_Inputs_Strings, then binds
    ''' the table to frmFinalise.DataGridView1. It returns True only when every cell was written and
    ''' the grid was bound. It returns False on the first exception. Column 0 of each parameter
    ''' holds the raw value, and column 5 holds the divisor used to scale it. Table 0 must already
    ''' have at least 515 rows, and Aux_Inputs_Strings must hold at least 21 entries.
    ''' </summary>
    Public Function PrepareDatatable_GC2X_R1() As Boolean

        ' Every row is written inside this one Try. The first failing row ends the whole fill, and
        ' no later row is attempted.
        Try

            ' Rows are addressed only by position, so renaming the table does not change which
            ' cell each line below writes.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            '********************* projectOptions

            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(0, 0), 193)
            ' The second argument picks which option list the coded value is looked up in. Rows
            ' passing the same number share the same list of option texts.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(1, 0), 151)
            ' Row 3 reads parameter 2. In this first section the row index is the parameter index
            ' plus one, because row 0 is kept for Aux_Inputs_Strings(20) and is filled at the end.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(4, 0), 151)
            ' List 149 is used by this row alone in this method. Changing the texts of that list
            ' affects no other cell filled here.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(5, 0), 149)
            ' A numeric cell is the raw value divided by that parameter's own scale in column 5.
            ' For example, raw 125 with scale 10 shows 12.5. No check is made here for a zero
            ' scale.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Parameter_array_GC2X_R1(6, 0) / Parameter_array_GC2X_R1(6, 5)
            ' Only column 0 of the parameter goes to GetStringFromInteger. Column 5 is read only
            ' by the scaled rows, so an option row never depends on a divisor.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(7, 0), 151)
            ' List 182 appears only in this row, and list 184 in the next row only. Each of these
            ' lists drives a single cell of the table.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(8, 0), 182)
            ' Row 10 shows parameter 9 scaled. With raw 2300 and scale 100, the cell holds 23.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Parameter_array_GC2X_R1(9, 0) / Parameter_array_GC2X_R1(9, 5)
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(10, 0), 184)
            ' List 198 is used only by row 12. Rows 13 and 17 go back to the shared list 151.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(11, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(12, 0), 151)
            ' Rows 14, 15 and 16 are consecutive scaled values from parameters 13, 14 and 15. Both
            ' column 0 and column 5 of each index must be loaded before this method runs.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Parameter_array_GC2X_R1(13, 0) / Parameter_array_GC2X_R1(13, 5)
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Parameter_array_GC2X_R1(14, 0) / Parameter_array_GC2X_R1(14, 5)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Parameter_array_GC2X_R1(15, 0) / Parameter_array_GC2X_R1(15, 5)
            ' Row 17 keeps the one-row offset: it reads parameter 16.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(16, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Parameter_array_GC2X_R1(17, 0) / Parameter_array_GC2X_R1(17, 5)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Parameter_array_GC2X_R1(18, 0) / Parameter_array_GC2X_R1(18, 5)
            ' Row 20 reads parameter 19 as an option from list 151. Scaled values of parameters 20
            ' to 23 follow in the next rows.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(19, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Parameter_array_GC2X_R1(20, 0) / Parameter_array_GC2X_R1(20, 5)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Parameter_array_GC2X_R1(NumberOfAuxiliaryStings, 0) / Parameter_array_GC2X_R1(NumberOfAuxiliaryStings, 5)
            ' Row 23 reads parameter 22, and row 24 reads parameter 23. Both are divided by their
            ' own column 5 entries.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Parameter_array_GC2X_R1(22, 0) / Parameter_array_GC2X_R1(22, 5)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Parameter_array_GC2X_R1(23, 0) / Parameter_array_GC2X_R1(23, 5)
            ' Rows 25 and 26 both read option list 151, from parameters 24 and 25.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(24, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(25, 0), 151)
            ' Rows 27 to 30 are four scaled values from parameters 26 to 29. For example, raw 15
            ' with scale 1 shows 15.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Parameter_array_GC2X_R1(26, 0) / Parameter_array_GC2X_R1(26, 5)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Parameter_array_GC2X_R1(27, 0) / Parameter_array_GC2X_R1(27, 5)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Parameter_array_GC2X_R1(28, 0) / Parameter_array_GC2X_R1(28, 5)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Parameter_array_GC2X_R1(29, 0) / Parameter_array_GC2X_R1(29, 5)
            ' Row 31 is the last row of the first section and reads parameter 30. The next row,
            ' 32, still has an offset of one, because no row has been skipped yet.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(30, 0), 151)

            '********************* GenSet
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(31, 0), 11)
            ' Row 33 is skipped on purpose. Each input block uses six rows: the option, the name,
            ' three more option rows and one scaled value. The name rows (33, 39, 45 and so on)
            ' are filled from Aux_Inputs_Strings near the end. From this block on, the row index
            ' no longer equals the parameter index plus one.
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(32, 0), 166)
            ' List 157 is the third option of every input block. It is also used by single rows
            ' further down, such as rows 97, 132 and 165.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(33, 0), 157)
            ' List 55 supplies the fourth option row of each input block. The block's scaled value
            ' comes right after it.
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(34, 0), 55)
            ' The last row of each input block is a scaled value, computed the same way as the
            ' other column 5 divisions.
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Parameter_array_GC2X_R1(35, 0) / Parameter_array_GC2X_R1(35, 5)

            ' Second input block. Its first row is 38 and its parameter is 36, so the gap is now
            ' two. The skipped row 33 is the reason.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(36, 0), 11)
            ' Row 40 reads parameter 37. Skipping name row 39 raises the gap between row and
            ' parameter to three.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(37, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(38, 0), 157)
            ' The fourth option of the second block uses list 55, just like row 36 in the first
            ' block.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(39, 0), 55)
            ' Scaled closing row of the second block. For example, raw 80 with scale 10 shows 8.
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = Parameter_array_GC2X_R1(40, 0) / Parameter_array_GC2X_R1(40, 5)
            ' Blocks repeat every six rows and five parameters. Block k, counting the block at row
            ' 32 as k = 0, starts at row 32 + 6k with parameter 31 + 5k. For k = 2 this gives row
            ' 44 and parameter 41.
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(41, 0), 11)
            ' Row 46 reads parameter 42. The name row 45 between them belongs to
            ' Aux_Inputs_Strings(2).
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(42, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(43, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(44, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Parameter_array_GC2X_R1(45, 0) / Parameter_array_GC2X_R1(45, 5)
            ' Fourth block, k = 3. The formula gives row 50 and parameter 46, and its name row 51
            ' takes Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(46, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(47, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(48, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(49, 0), 55)
            ' Row 55 closes the fourth block with parameter 50. The gap is now five, one for row 0
            ' and one for each of the four name rows skipped so far.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Parameter_array_GC2X_R1(50, 0) / Parameter_array_GC2X_R1(50, 5)
            ' Fifth block, k = 4. It starts at row 56 with parameter 51.
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(51, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(52, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(53, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(54, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Parameter_array_GC2X_R1(55, 0) / Parameter_array_GC2X_R1(55, 5)
            ' Sixth block, k = 5. It starts at row 62 with parameter 56, and its name row 63 takes
            ' Aux_Inputs_Strings(5).
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(56, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(57, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(58, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(59, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Parameter_array_GC2X_R1(60, 0) / Parameter_array_GC2X_R1(60, 5)
            ' Seventh block, k = 6. It starts at row 68 with parameter 61.
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(61, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(62, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(63, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(64, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Parameter_array_GC2X_R1(65, 0) / Parameter_array_GC2X_R1(65, 5)
            ' Eighth block, k = 7. It starts at row 74 with parameter 66, and its name row is 75.
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(66, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(67, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(68, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(69, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Parameter_array_GC2X_R1(70, 0) / Parameter_array_GC2X_R1(70, 5)
            ' Ninth block, k = 8. It starts at row 80 with parameter 71, and its name row 81 takes
            ' Aux_Inputs_Strings(8).
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(71, 0), 11)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(72, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(73, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(74, 0), 55)
            ' Row 85 with parameter 75 ends the run of six-row blocks. The formula would put a
            ' tenth block at row 86, but row 86 is an option row instead.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Parameter_array_GC2X_R1(75, 0) / Parameter_array_GC2X_R1(75, 5)
            ' Row 86 adds one extra row before the next block. This shifts the six-row pattern, so
            ' the next name row is 88 rather than 87.
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(76, 0), 65)
            ' Tenth block. It starts at row 87 with parameter 77 and option list 11, and its name
            ' row 88 takes Aux_Inputs_Strings(9).
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(77, 0), 11)
            ' Row 89 reads parameter 78. The gap grows to eleven once row 88 is skipped.
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(78, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(79, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(80, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Parameter_array_GC2X_R1(81, 0) / Parameter_array_GC2X_R1(81, 5)
            ' After the block come two option and value pairs, rows 93/94 and 95/96. Each pair is
            ' a list 151 option followed by a scaled value.
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(82, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Parameter_array_GC2X_R1(83, 0) / Parameter_array_GC2X_R1(83, 5)
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(84, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Parameter_array_GC2X_R1(85, 0) / Parameter_array_GC2X_R1(85, 5)
            ' Row 97 is a single option from list 157, read from parameter 86. Scaled rows start
            ' right after it.
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(86, 0), 157)
            ' Rows 98 to 117 are twenty scaled values from parameters 87 to 106. Each row index is
            ' eleven above its parameter.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Parameter_array_GC2X_R1(87, 0) / Parameter_array_GC2X_R1(87, 5)
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Parameter_array_GC2X_R1(88, 0) / Parameter_array_GC2X_R1(88, 5)
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Parameter_array_GC2X_R1(89, 0) / Parameter_array_GC2X_R1(89, 5)
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Parameter_array_GC2X_R1(90, 0) / Parameter_array_GC2X_R1(90, 5)
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Parameter_array_GC2X_R1(91, 0) / Parameter_array_GC2X_R1(91, 5)
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Parameter_array_GC2X_R1(92, 0) / Parameter_array_GC2X_R1(92, 5)
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Parameter_array_GC2X_R1(93, 0) / Parameter_array_GC2X_R1(93, 5)
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Parameter_array_GC2X_R1(94, 0) / Parameter_array_GC2X_R1(94, 5)
            ' Row 105 reads parameter 94. It shows the gap of eleven that holds for this whole
            ' run.
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Parameter_array_GC2X_R1(95, 0) / Parameter_array_GC2X_R1(95, 5)
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Parameter_array_GC2X_R1(96, 0) / Parameter_array_GC2X_R1(96, 5)
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Parameter_array_GC2X_R1(97, 0) / Parameter_array_GC2X_R1(97, 5)
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Parameter_array_GC2X_R1(98, 0) / Parameter_array_GC2X_R1(98, 5)
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Parameter_array_GC2X_R1(99, 0) / Parameter_array_GC2X_R1(99, 5)
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Parameter_array_GC2X_R1(100, 0) / Parameter_array_GC2X_R1(100, 5)
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Parameter_array_GC2X_R1(101, 0) / Parameter_array_GC2X_R1(101, 5)
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Parameter_array_GC2X_R1(102, 0) / Parameter_array_GC2X_R1(102, 5)
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Parameter_array_GC2X_R1(103, 0) / Parameter_array_GC2X_R1(103, 5)
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Parameter_array_GC2X_R1(104, 0) / Parameter_array_GC2X_R1(104, 5)
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Parameter_array_GC2X_R1(105, 0) / Parameter_array_GC2X_R1(105, 5)
            ' Row 117 with parameter 106 is the last of the twenty scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Parameter_array_GC2X_R1(106, 0) / Parameter_array_GC2X_R1(106, 5)
            ' Row 118 is a single option row ahead of the next input block, so that block's name
            ' row is 120.
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(107, 0), 67)
            ' This block starts at row 119 with parameter 108. The name row 120 takes
            ' Aux_Inputs_Strings(10).
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(108, 0), 11)
            ' Row 121 reads parameter 109, and the gap is now twelve.
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(109, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(110, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(111, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Parameter_array_GC2X_R1(112, 0) / Parameter_array_GC2X_R1(112, 5)
            ' The same 151 option and scaled value pattern follows this block as followed the
            ' tenth block. Here it runs over rows 125 to 131.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(113, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Parameter_array_GC2X_R1(114, 0) / Parameter_array_GC2X_R1(114, 5)
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(115, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Parameter_array_GC2X_R1(116, 0) / Parameter_array_GC2X_R1(116, 5)
            ' Rows 128 and 129 are two scaled values in a row, from parameters 116 and 117. Row
            ' 130 then returns to list 151.
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Parameter_array_GC2X_R1(117, 0) / Parameter_array_GC2X_R1(117, 5)
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(118, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Parameter_array_GC2X_R1(119, 0) / Parameter_array_GC2X_R1(119, 5)
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(120, 0), 157)
            ' List 204 is used by row 133 alone.
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(121, 0), 204)
            ' Rows 134 to 153 are twenty scaled values from parameters 122 to 141. The gap stays
            ' at twelve.
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Parameter_array_GC2X_R1(122, 0) / Parameter_array_GC2X_R1(122, 5)
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Parameter_array_GC2X_R1(123, 0) / Parameter_array_GC2X_R1(123, 5)
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Parameter_array_GC2X_R1(124, 0) / Parameter_array_GC2X_R1(124, 5)
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Parameter_array_GC2X_R1(125, 0) / Parameter_array_GC2X_R1(125, 5)
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Parameter_array_GC2X_R1(126, 0) / Parameter_array_GC2X_R1(126, 5)
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Parameter_array_GC2X_R1(127, 0) / Parameter_array_GC2X_R1(127, 5)
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Parameter_array_GC2X_R1(128, 0) / Parameter_array_GC2X_R1(128, 5)
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Parameter_array_GC2X_R1(129, 0) / Parameter_array_GC2X_R1(129, 5)
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Parameter_array_GC2X_R1(130, 0) / Parameter_array_GC2X_R1(130, 5)
            ' Row 143 reads parameter 131. For example, raw 600 with scale 100 shows 6.
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Parameter_array_GC2X_R1(131, 0) / Parameter_array_GC2X_R1(131, 5)
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Parameter_array_GC2X_R1(132, 0) / Parameter_array_GC2X_R1(132, 5)
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Parameter_array_GC2X_R1(133, 0) / Parameter_array_GC2X_R1(133, 5)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Parameter_array_GC2X_R1(134, 0) / Parameter_array_GC2X_R1(134, 5)
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Parameter_array_GC2X_R1(135, 0) / Parameter_array_GC2X_R1(135, 5)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Parameter_array_GC2X_R1(136, 0) / Parameter_array_GC2X_R1(136, 5)
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Parameter_array_GC2X_R1(137, 0) / Parameter_array_GC2X_R1(137, 5)
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Parameter_array_GC2X_R1(138, 0) / Parameter_array_GC2X_R1(138, 5)
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Parameter_array_GC2X_R1(139, 0) / Parameter_array_GC2X_R1(139, 5)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Parameter_array_GC2X_R1(140, 0) / Parameter_array_GC2X_R1(140, 5)
            ' Row 153 with parameter 141 is the last scaled row before the option row at 154.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Parameter_array_GC2X_R1(141, 0) / Parameter_array_GC2X_R1(141, 5)
            ' Row 154 is a single option row ahead of the next input block, so that block's name
            ' row is 156.
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(142, 0), 68)
            ' This block starts at row 155 with parameter 143. The name row 156 takes
            ' Aux_Inputs_Strings(11).
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(143, 0), 11)
            ' Row 157 reads parameter 144, and the gap grows to thirteen.
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(144, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(145, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(146, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Parameter_array_GC2X_R1(147, 0) / Parameter_array_GC2X_R1(147, 5)
            ' Rows 161 to 166 follow the block: 151 option, scaled, 151 option, scaled, 157
            ' option, scaled.
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(148, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Parameter_array_GC2X_R1(149, 0) / Parameter_array_GC2X_R1(149, 5)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(150, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Parameter_array_GC2X_R1(151, 0) / Parameter_array_GC2X_R1(151, 5)
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(152, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Parameter_array_GC2X_R1(153, 0) / Parameter_array_GC2X_R1(153, 5)
            ' Temperatures are stored raw in kelvin, and subtracting a whole 273 gives Celsius.
            ' For example, raw 358 shows 85. The odd rows from 167 to 185 are temperatures, and
            ' the even rows between them are ordinary scaled values.
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(154, 0) - 273)
            ' The even rows between the temperatures divide by column 5, while the temperature
            ' rows never read column 5. Row 168 reads parameter 155.
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Parameter_array_GC2X_R1(155, 0) / Parameter_array_GC2X_R1(155, 5)
            ' The subtraction happens before the conversion to Double and can go below zero. For
            ' example, raw 233 shows -40.
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(156, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Parameter_array_GC2X_R1(157, 0) / Parameter_array_GC2X_R1(157, 5)
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(158, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Parameter_array_GC2X_R1(159, 0) / Parameter_array_GC2X_R1(159, 5)
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(160, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Parameter_array_GC2X_R1(161, 0) / Parameter_array_GC2X_R1(161, 5)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(162, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Parameter_array_GC2X_R1(163, 0) / Parameter_array_GC2X_R1(163, 5)
            ' Row 177 is the sixth of the ten temperature rows, 167, 169 and so on up to 185. They
            ' come from the even parameters 154 to 172.
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(164, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Parameter_array_GC2X_R1(165, 0) / Parameter_array_GC2X_R1(165, 5)
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(166, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Parameter_array_GC2X_R1(167, 0) / Parameter_array_GC2X_R1(167, 5)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(168, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Parameter_array_GC2X_R1(169, 0) / Parameter_array_GC2X_R1(169, 5)
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(170, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Parameter_array_GC2X_R1(171, 0) / Parameter_array_GC2X_R1(171, 5)
            ' Row 185 with parameter 172 is the last temperature. Nine scaled rows lie between the
            ' ten temperatures.
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(172, 0) - 273)
            ' The text written to row 186 here selects which of the three curve layouts fills rows
            ' 204 to 223 below. This write must therefore stay ahead of that test.
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(173, 0), 76)
            ' This block starts at row 187 with parameter 174. The name row 188 takes
            ' Aux_Inputs_Strings(12).
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(174, 0), 11)
            ' Row 189 reads parameter 175, and the gap grows to fourteen.
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(175, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(176, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(177, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Parameter_array_GC2X_R1(178, 0) / Parameter_array_GC2X_R1(178, 5)
            ' List 203 is the first row after the closing scaled value of this block and of the
            ' three blocks that follow, at rows 193, 231, 265 and 299.
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(179, 0), 203)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(180, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Parameter_array_GC2X_R1(181, 0) / Parameter_array_GC2X_R1(181, 5)
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(182, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Parameter_array_GC2X_R1(183, 0) / Parameter_array_GC2X_R1(183, 5)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(184, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Parameter_array_GC2X_R1(185, 0) / Parameter_array_GC2X_R1(185, 5)
            ' Rows 200 to 202 are scaled values from parameters 186 to 188. Row 203 is skipped, so
            ' the curve starts at row 204 with parameter 189.
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Parameter_array_GC2X_R1(186, 0) / Parameter_array_GC2X_R1(186, 5)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Parameter_array_GC2X_R1(187, 0) / Parameter_array_GC2X_R1(187, 5)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Parameter_array_GC2X_R1(188, 0) / Parameter_array_GC2X_R1(188, 5)
            ' The test reads back row 186, written a few statements above from parameter 173
            ' through list 76. The cell must hold exactly this text for the S1 layout to be
            ' chosen.
            If frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = "S1 Sensor" Then
                ' S1 curve: ten points in rows 204 to 223. The first row of each pair is the raw
                ' value with no scaling, and the second is always divided by a fixed 10 rather
                ' than by column 5. For example, raw 45 shows 4.5.
                frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(189, 0))
                ' Column 5 of parameters 189 to 208 is never read in this branch. The second value
                ' of each pair always uses the fixed 10.
                frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Parameter_array_GC2X_R1(190, 0) / 10
                ' Second pair: row 206 takes parameter 191 as it stands, so raw 120 shows 120.0.
                frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(191, 0))
                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Parameter_array_GC2X_R1(192, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(193, 0))
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Parameter_array_GC2X_R1(194, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(195, 0))
                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Parameter_array_GC2X_R1(196, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(197, 0))
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Parameter_array_GC2X_R1(198, 0) / 10
                ' Sixth pair: rows 214 and 215 read parameters 199 and 200. Raw 30 in the second
                ' row shows 3.
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(199, 0))
                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Parameter_array_GC2X_R1(200, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(201, 0))
                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Parameter_array_GC2X_R1(202, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(203, 0))
                frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Parameter_array_GC2X_R1(204, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(205, 0))
                frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Parameter_array_GC2X_R1(206, 0) / 10
                ' Last pair: row 222 is parameter 207 unscaled, and row 223 is parameter 208
                ' divided by 10. For example, raw 1000 shows 100.
                frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(207, 0))
                frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Parameter_array_GC2X_R1(208, 0) / 10
            ElseIf frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = "Shelter Temperature Sensor" Then
                ' Shelter curve: the same ten point rows as the S1 curve, with the roles changed.
                ' The first row of each pair is scaled by column 5, and the second is converted
                ' from kelvin by subtracting 273. For example, raw 298 shows 25.
                frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Parameter_array_GC2X_R1(189, 0) / Parameter_array_GC2X_R1(189, 5)
                ' Second row of the first pair. Because of the 273 subtraction, raw 273 shows 0.
                frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(190, 0) - 273)
                ' The first value of each pair uses its own divisor. For example, parameter 191
                ' with raw 50 and scale 10 shows 5.
                frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Parameter_array_GC2X_R1(191, 0) / Parameter_array_GC2X_R1(191, 5)
                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(192, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Parameter_array_GC2X_R1(193, 0) / Parameter_array_GC2X_R1(193, 5)
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(194, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Parameter_array_GC2X_R1(195, 0) / Parameter_array_GC2X_R1(195, 5)
                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(196, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Parameter_array_GC2X_R1(197, 0) / Parameter_array_GC2X_R1(197, 5)
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(198, 0) - 273)
                ' Fifth pair, rows 212 and 213, from parameters 197 and 198. Raw 373 in the
                ' temperature row shows 100.
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Parameter_array_GC2X_R1(199, 0) / Parameter_array_GC2X_R1(199, 5)
                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(200, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Parameter_array_GC2X_R1(201, 0) / Parameter_array_GC2X_R1(201, 5)
                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(202, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Parameter_array_GC2X_R1(203, 0) / Parameter_array_GC2X_R1(203, 5)
                frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(204, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Parameter_array_GC2X_R1(205, 0) / Parameter_array_GC2X_R1(205, 5)
                frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(206, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Parameter_array_GC2X_R1(207, 0) / Parameter_array_GC2X_R1(207, 5)
                ' Row 223 takes parameter 208 minus 273, which closes the shelter curve.
                frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(208, 0) - 273)
            Else
                ' For any other sensor text, raw parameters 189 to 208 are not read, and all
                ' twenty curve rows are set to 0.
                frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = 0
                ' The zeros go into the same twenty rows as in the other two branches. The layout
                ' of rows 204 to 223 does not depend on the sensor text.
                frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = 0
                frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = 0
                ' In every branch the next statement reads parameter 209. Parameters 189 to 208
                ' keep their places even when this branch skips them.
                frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = 0
            End If
            ' Row 224 is a single option row ahead of the next input block, so that block's name
            ' row is 226.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(209, 0), 63)
            ' This block starts at row 225 with parameter 210. The name row 226 takes
            ' Aux_Inputs_Strings(13).
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(210, 0), 11)
            ' Row 227 reads parameter 211, and the gap grows to sixteen.
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(211, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(212, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(213, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Parameter_array_GC2X_R1(214, 0) / Parameter_array_GC2X_R1(214, 5)
            ' Rows 231 to 236 follow the block: list 203, 151 option, scaled, 151 option, scaled,
            ' list 157.
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(215, 0), 203)
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(216, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Parameter_array_GC2X_R1(217, 0) / Parameter_array_GC2X_R1(217, 5)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(218, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Parameter_array_GC2X_R1(219, 0) / Parameter_array_GC2X_R1(219, 5)
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(220, 0), 157)
            ' Row 237 is skipped. It receives Aux_Inputs_Strings(17) near the end, just before
            ' this curve-type block.
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Parameter_array_GC2X_R1(221, 0) / Parameter_array_GC2X_R1(221, 5)
            ' Rows 238 to 257 are twenty scaled values from parameters 221 to 240. The gap is
            ' seventeen here.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Parameter_array_GC2X_R1(222, 0) / Parameter_array_GC2X_R1(222, 5)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Parameter_array_GC2X_R1(223, 0) / Parameter_array_GC2X_R1(223, 5)
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Parameter_array_GC2X_R1(224, 0) / Parameter_array_GC2X_R1(224, 5)
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Parameter_array_GC2X_R1(225, 0) / Parameter_array_GC2X_R1(225, 5)
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Parameter_array_GC2X_R1(226, 0) / Parameter_array_GC2X_R1(226, 5)
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Parameter_array_GC2X_R1(227, 0) / Parameter_array_GC2X_R1(227, 5)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Parameter_array_GC2X_R1(228, 0) / Parameter_array_GC2X_R1(228, 5)
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Parameter_array_GC2X_R1(229, 0) / Parameter_array_GC2X_R1(229, 5)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Parameter_array_GC2X_R1(230, 0) / Parameter_array_GC2X_R1(230, 5)
            ' Row 248 reads parameter 231. For example, raw 2500 with scale 1000 shows 2.5.
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Parameter_array_GC2X_R1(231, 0) / Parameter_array_GC2X_R1(231, 5)
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Parameter_array_GC2X_R1(232, 0) / Parameter_array_GC2X_R1(232, 5)
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Parameter_array_GC2X_R1(233, 0) / Parameter_array_GC2X_R1(233, 5)
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Parameter_array_GC2X_R1(234, 0) / Parameter_array_GC2X_R1(234, 5)
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Parameter_array_GC2X_R1(235, 0) / Parameter_array_GC2X_R1(235, 5)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Parameter_array_GC2X_R1(236, 0) / Parameter_array_GC2X_R1(236, 5)
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Parameter_array_GC2X_R1(237, 0) / Parameter_array_GC2X_R1(237, 5)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Parameter_array_GC2X_R1(238, 0) / Parameter_array_GC2X_R1(238, 5)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Parameter_array_GC2X_R1(239, 0) / Parameter_array_GC2X_R1(239, 5)
            ' Row 257 with parameter 240 is the last scaled row before the option row at 258.
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Parameter_array_GC2X_R1(240, 0) / Parameter_array_GC2X_R1(240, 5)

            ' The text written to row 258 here decides which layout fills the curve rows 272 to
            ' 291 below. It is read from parameter 241 through list 73.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(241, 0), 73)
            ' This block starts at row 259 with parameter 242. The name row 260 takes
            ' Aux_Inputs_Strings(14).
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(242, 0), 11)
            ' Row 261 reads parameter 243, and the gap grows to eighteen.
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(243, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(244, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(245, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Parameter_array_GC2X_R1(246, 0) / Parameter_array_GC2X_R1(246, 5)
            ' Rows 265 to 270 repeat the pattern that follows the previous block: list 203, 151
            ' option, scaled, 151 option, scaled, 157 option.
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(247, 0), 203)
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(248, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Parameter_array_GC2X_R1(249, 0) / Parameter_array_GC2X_R1(249, 5)
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(250, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Parameter_array_GC2X_R1(251, 0) / Parameter_array_GC2X_R1(251, 5)
            ' Row 271 is skipped. It receives Aux_Inputs_Strings(18) near the end, just before the
            ' curve rows that begin at 272.
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(252, 0), 157)

            ' Or evaluates both comparisons. Either text leads to the same layout, and both read
            ' row 258, written from parameter 241.
            If frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = "S3 Sensor" Or frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = "Lube Oil Pressure" Then
                ' S3 and lube oil pressure curve: ten points in rows 272 to 291. The first row of
                ' each pair is the raw value unscaled, and the second is scaled by its own column
                ' 5 divisor.
                frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(253, 0))
                ' The second row of each pair reads column 5 of its own parameter. For example,
                ' parameter 254 with raw 350 and scale 100 shows 3.5.
                frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Parameter_array_GC2X_R1(254, 0) / Parameter_array_GC2X_R1(254, 5)
                ' Row 274 takes parameter 255 unscaled. The gap between row and parameter in this
                ' curve is nineteen.
                frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(255, 0))
                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Parameter_array_GC2X_R1(256, 0) / Parameter_array_GC2X_R1(256, 5)
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(257, 0))
                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Parameter_array_GC2X_R1(258, 0) / Parameter_array_GC2X_R1(258, 5)
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(259, 0))
                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Parameter_array_GC2X_R1(260, 0) / Parameter_array_GC2X_R1(260, 5)
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(261, 0))
                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Parameter_array_GC2X_R1(262, 0) / Parameter_array_GC2X_R1(262, 5)
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(263, 0))
                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Parameter_array_GC2X_R1(264, 0) / Parameter_array_GC2X_R1(264, 5)
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(265, 0))
                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Parameter_array_GC2X_R1(266, 0) / Parameter_array_GC2X_R1(266, 5)
                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(267, 0))
                frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Parameter_array_GC2X_R1(268, 0) / Parameter_array_GC2X_R1(268, 5)
                frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(269, 0))
                frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Parameter_array_GC2X_R1(270, 0) / Parameter_array_GC2X_R1(270, 5)
                ' Last pair: row 290 is parameter 271 unscaled, and row 291 is parameter 272
                ' scaled.
                frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(271, 0))
                frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Parameter_array_GC2X_R1(272, 0) / Parameter_array_GC2X_R1(272, 5)
            ElseIf frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = "0-5V Sensor" Then
                ' For a 0-5V sensor, the first row of each pair is divided by a fixed 10. For
                ' example, raw 25 shows 2.5. The second row is still scaled by column 5.
                frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Parameter_array_GC2X_R1(253, 0) / 10
                ' In this branch column 5 is read only for the even parameters 254 to 272. The odd
                ' ones use the fixed 10 instead.
                frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Parameter_array_GC2X_R1(254, 0) / Parameter_array_GC2X_R1(254, 5)
                frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Parameter_array_GC2X_R1(255, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Parameter_array_GC2X_R1(256, 0) / Parameter_array_GC2X_R1(256, 5)
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Parameter_array_GC2X_R1(257, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Parameter_array_GC2X_R1(258, 0) / Parameter_array_GC2X_R1(258, 5)
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Parameter_array_GC2X_R1(259, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Parameter_array_GC2X_R1(260, 0) / Parameter_array_GC2X_R1(260, 5)
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Parameter_array_GC2X_R1(261, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Parameter_array_GC2X_R1(262, 0) / Parameter_array_GC2X_R1(262, 5)
                ' Sixth pair, rows 282 and 283, from parameters 263 and 264. For example, raw 50
                ' in the first row shows 5.
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Parameter_array_GC2X_R1(263, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Parameter_array_GC2X_R1(264, 0) / Parameter_array_GC2X_R1(264, 5)
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Parameter_array_GC2X_R1(265, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Parameter_array_GC2X_R1(266, 0) / Parameter_array_GC2X_R1(266, 5)
                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Parameter_array_GC2X_R1(267, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Parameter_array_GC2X_R1(268, 0) / Parameter_array_GC2X_R1(268, 5)
                frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Parameter_array_GC2X_R1(269, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Parameter_array_GC2X_R1(270, 0) / Parameter_array_GC2X_R1(270, 5)
                frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Parameter_array_GC2X_R1(271, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Parameter_array_GC2X_R1(272, 0) / Parameter_array_GC2X_R1(272, 5)
            Else
                ' With no matching sensor, raw parameters 253 to 272 are ignored. Every pair shows
                ' the same fixed 4 and 40, whatever the controller holds.
                frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = 4
                ' The fixed 40 in the second row of each pair takes no account of the raw
                ' parameter or its divisor.
                frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = 4
                ' The next statement reads parameter 273 whichever branch ran. The sensor text
                ' changes only how rows 272 to 291 are filled.
                frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = 40
            End If

            ' The text written to row 292 here decides which layout fills the curve rows 306 to
            ' 325 below. It is read from parameter 273 through list 74.
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(273, 0), 74)
            ' This block starts at row 293 with parameter 274. The name row 294 takes
            ' Aux_Inputs_Strings(15).
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(274, 0), 11)
            ' Row 295 reads parameter 275, and the gap grows to twenty.
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(275, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(276, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(277, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Parameter_array_GC2X_R1(278, 0) / Parameter_array_GC2X_R1(278, 5)
            ' List 203 again opens the rows after the block, from parameter 279. Rows 300 to 304
            ' follow the same 151 option and scaled value pattern.
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(279, 0), 203)
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(280, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Parameter_array_GC2X_R1(281, 0) / Parameter_array_GC2X_R1(281, 5)
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(282, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Parameter_array_GC2X_R1(283, 0) / Parameter_array_GC2X_R1(283, 5)
            ' Row 305 is skipped. It receives Aux_Inputs_Strings(19) near the end, just before the
            ' curve rows that begin at 306.
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(284, 0), 157)

            ' This test looks only at row 292 and is separate from the test on row 258. The two
            ' curves can therefore take different branches in one call.
            If frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = "S4 Sensor" Then
                ' S4 curve: ten points in rows 306 to 325, laid out the same way as the S3 curve.
                ' The first row of each pair is unscaled, and the second is scaled by column 5.
                frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(285, 0))
                ' Second row of the first pair. For example, parameter 286 with raw 800 and scale
                ' 10 shows 80.
                frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Parameter_array_GC2X_R1(286, 0) / Parameter_array_GC2X_R1(286, 5)
                frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(287, 0))
                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Parameter_array_GC2X_R1(288, 0) / Parameter_array_GC2X_R1(288, 5)
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(289, 0))
                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Parameter_array_GC2X_R1(290, 0) / Parameter_array_GC2X_R1(290, 5)
                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(291, 0))
                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Parameter_array_GC2X_R1(292, 0) / Parameter_array_GC2X_R1(292, 5)
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(293, 0))
                ' Row 315 is parameter 294 scaled by its own column 5 entry.
                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Parameter_array_GC2X_R1(294, 0) / Parameter_array_GC2X_R1(294, 5)
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(295, 0))
                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Parameter_array_GC2X_R1(296, 0) / Parameter_array_GC2X_R1(296, 5)
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(297, 0))
                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Parameter_array_GC2X_R1(298, 0) / Parameter_array_GC2X_R1(298, 5)
                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(299, 0))
                frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Parameter_array_GC2X_R1(300, 0) / Parameter_array_GC2X_R1(300, 5)
                frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(301, 0))
                frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Parameter_array_GC2X_R1(302, 0) / Parameter_array_GC2X_R1(302, 5)
                frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(303, 0))
                ' Row 325 with parameter 304 closes the S4 curve. The gap here is twenty-one.
                frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Parameter_array_GC2X_R1(304, 0) / Parameter_array_GC2X_R1(304, 5)
            ElseIf frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = "0-5V Sensor" Then
                ' For a 0-5V sensor, the first row of each pair is divided by a fixed 10, and the
                ' second is scaled by column 5.
                frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Parameter_array_GC2X_R1(285, 0) / 10
                ' Row 307 keeps the column 5 scaling for parameter 286 even in the 0-5V layout.
                frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Parameter_array_GC2X_R1(286, 0) / Parameter_array_GC2X_R1(286, 5)
                frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Parameter_array_GC2X_R1(287, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Parameter_array_GC2X_R1(288, 0) / Parameter_array_GC2X_R1(288, 5)
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Parameter_array_GC2X_R1(289, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Parameter_array_GC2X_R1(290, 0) / Parameter_array_GC2X_R1(290, 5)
                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Parameter_array_GC2X_R1(291, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Parameter_array_GC2X_R1(292, 0) / Parameter_array_GC2X_R1(292, 5)
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Parameter_array_GC2X_R1(293, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Parameter_array_GC2X_R1(294, 0) / Parameter_array_GC2X_R1(294, 5)
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Parameter_array_GC2X_R1(295, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Parameter_array_GC2X_R1(296, 0) / Parameter_array_GC2X_R1(296, 5)
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Parameter_array_GC2X_R1(297, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Parameter_array_GC2X_R1(298, 0) / Parameter_array_GC2X_R1(298, 5)
                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Parameter_array_GC2X_R1(299, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Parameter_array_GC2X_R1(300, 0) / Parameter_array_GC2X_R1(300, 5)
                frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Parameter_array_GC2X_R1(301, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Parameter_array_GC2X_R1(302, 0) / Parameter_array_GC2X_R1(302, 5)
                ' Row 324 is parameter 303 divided by 10, so raw 45 shows 4.5.
                frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Parameter_array_GC2X_R1(303, 0) / 10
                frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Parameter_array_GC2X_R1(304, 0) / Parameter_array_GC2X_R1(304, 5)
            Else
                ' With no matching sensor, raw parameters 285 to 304 are ignored, and every pair
                ' shows the fixed 4 and 40.
                frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = 4
                ' As in the other fallback, every value in these twenty rows is a literal and no
                ' parameter is read.
                frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = 4
                ' The next statement reads parameter 305 whichever branch ran, so the parameter
                ' indexes of the later rows stay fixed.
                frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = 40
            End If
            ' Rows 326 to 343 alternate between option list 100 and option list 167, giving nine
            ' pairs from parameters 305 to 322.
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(305, 0), 100)
            ' Pair n, from 0 to 8, fills rows 326 + 2n and 327 + 2n from parameters 305 + 2n and
            ' 306 + 2n. For n = 8 that gives rows 342 and 343 with parameters 321 and 322.
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(306, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(307, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(308, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(309, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(310, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(311, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(312, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(313, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(314, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(315, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(316, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(317, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(318, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(319, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(320, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(321, 0), 100)
            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(322, 0), 167)
            ' Rows 344 to 362 are nineteen scaled values from parameters 323 to 341. The gap stays
            ' at twenty-one from here to the last row.
            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = Parameter_array_GC2X_R1(323, 0) / Parameter_array_GC2X_R1(323, 5)
            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = Parameter_array_GC2X_R1(324, 0) / Parameter_array_GC2X_R1(324, 5)
            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = Parameter_array_GC2X_R1(325, 0) / Parameter_array_GC2X_R1(325, 5)
            frmMain.DataSet_string.Tables(0).Rows(347).Item(3) = Parameter_array_GC2X_R1(326, 0) / Parameter_array_GC2X_R1(326, 5)
            frmMain.DataSet_string.Tables(0).Rows(348).Item(3) = Parameter_array_GC2X_R1(327, 0) / Parameter_array_GC2X_R1(327, 5)
            frmMain.DataSet_string.Tables(0).Rows(349).Item(3) = Parameter_array_GC2X_R1(328, 0) / Parameter_array_GC2X_R1(328, 5)
            frmMain.DataSet_string.Tables(0).Rows(350).Item(3) = Parameter_array_GC2X_R1(329, 0) / Parameter_array_GC2X_R1(329, 5)
            frmMain.DataSet_string.Tables(0).Rows(351).Item(3) = Parameter_array_GC2X_R1(330, 0) / Parameter_array_GC2X_R1(330, 5)
            frmMain.DataSet_string.Tables(0).Rows(352).Item(3) = Parameter_array_GC2X_R1(331, 0) / Parameter_array_GC2X_R1(331, 5)
            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = Parameter_array_GC2X_R1(332, 0) / Parameter_array_GC2X_R1(332, 5)
            frmMain.DataSet_string.Tables(0).Rows(354).Item(3) = Parameter_array_GC2X_R1(333, 0) / Parameter_array_GC2X_R1(333, 5)
            frmMain.DataSet_string.Tables(0).Rows(355).Item(3) = Parameter_array_GC2X_R1(334, 0) / Parameter_array_GC2X_R1(334, 5)
            frmMain.DataSet_string.Tables(0).Rows(356).Item(3) = Parameter_array_GC2X_R1(335, 0) / Parameter_array_GC2X_R1(335, 5)
            frmMain.DataSet_string.Tables(0).Rows(357).Item(3) = Parameter_array_GC2X_R1(336, 0) / Parameter_array_GC2X_R1(336, 5)
            frmMain.DataSet_string.Tables(0).Rows(358).Item(3) = Parameter_array_GC2X_R1(337, 0) / Parameter_array_GC2X_R1(337, 5)
            frmMain.DataSet_string.Tables(0).Rows(359).Item(3) = Parameter_array_GC2X_R1(338, 0) / Parameter_array_GC2X_R1(338, 5)
            frmMain.DataSet_string.Tables(0).Rows(360).Item(3) = Parameter_array_GC2X_R1(339, 0) / Parameter_array_GC2X_R1(339, 5)
            frmMain.DataSet_string.Tables(0).Rows(361).Item(3) = Parameter_array_GC2X_R1(340, 0) / Parameter_array_GC2X_R1(340, 5)
            frmMain.DataSet_string.Tables(0).Rows(362).Item(3) = Parameter_array_GC2X_R1(341, 0) / Parameter_array_GC2X_R1(341, 5)

            ' Lists 168, 172 and 194 fill rows 363 to 365. List 172 is used here only, while 168
            ' comes back in rows 371 to 385.
            frmMain.DataSet_string.Tables(0).Rows(363).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(342, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(364).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(343, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(365).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(344, 0), 194)
            ' Row 366 is parameter 345 scaled. The next row holds the same kind of quotient, but
            ' converted to text.
            frmMain.DataSet_string.Tables(0).Rows(366).Item(3) = Parameter_array_GC2X_R1(345, 0) / Parameter_array_GC2X_R1(345, 5)
            ' This cell is stored as text rather than as a number, unlike the scaled rows around
            ' it. Code reading it back as a number has to convert it first.
            frmMain.DataSet_string.Tables(0).Rows(367).Item(3) = Convert.ToString(Parameter_array_GC2X_R1(346, 0) / Parameter_array_GC2X_R1(346, 5))
            frmMain.DataSet_string.Tables(0).Rows(368).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(347, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(369).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(348, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(370).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(349, 0), 151)
            ' Rows 371 to 386 are eight pairs, each a list 168 option followed by a scaled value,
            ' from parameters 350 to 365.
            frmMain.DataSet_string.Tables(0).Rows(371).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(350, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(372).Item(3) = Parameter_array_GC2X_R1(351, 0) / Parameter_array_GC2X_R1(351, 5)
            frmMain.DataSet_string.Tables(0).Rows(373).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(352, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(374).Item(3) = Parameter_array_GC2X_R1(353, 0) / Parameter_array_GC2X_R1(353, 5)
            frmMain.DataSet_string.Tables(0).Rows(375).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(354, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(376).Item(3) = Parameter_array_GC2X_R1(355, 0) / Parameter_array_GC2X_R1(355, 5)
            frmMain.DataSet_string.Tables(0).Rows(377).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(356, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(378).Item(3) = Parameter_array_GC2X_R1(357, 0) / Parameter_array_GC2X_R1(357, 5)
            frmMain.DataSet_string.Tables(0).Rows(379).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(358, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(380).Item(3) = Parameter_array_GC2X_R1(359, 0) / Parameter_array_GC2X_R1(359, 5)
            frmMain.DataSet_string.Tables(0).Rows(381).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(360, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(382).Item(3) = Parameter_array_GC2X_R1(361, 0) / Parameter_array_GC2X_R1(361, 5)
            frmMain.DataSet_string.Tables(0).Rows(383).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(362, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(384).Item(3) = Parameter_array_GC2X_R1(363, 0) / Parameter_array_GC2X_R1(363, 5)
            frmMain.DataSet_string.Tables(0).Rows(385).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(364, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(386).Item(3) = Parameter_array_GC2X_R1(365, 0) / Parameter_array_GC2X_R1(365, 5)
            ' Row 387 is a second scaled value right after the last pair, from parameter 366. Row
            ' 388 then switches to list 157.
            frmMain.DataSet_string.Tables(0).Rows(387).Item(3) = Parameter_array_GC2X_R1(366, 0) / Parameter_array_GC2X_R1(366, 5)
            frmMain.DataSet_string.Tables(0).Rows(388).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(367, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(389).Item(3) = Parameter_array_GC2X_R1(368, 0) / Parameter_array_GC2X_R1(368, 5)
            frmMain.DataSet_string.Tables(0).Rows(390).Item(3) = Parameter_array_GC2X_R1(369, 0) / Parameter_array_GC2X_R1(369, 5)
            ' List 169 is used by row 391 alone. It is read from parameter 370.
            frmMain.DataSet_string.Tables(0).Rows(391).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(370, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(392).Item(3) = Parameter_array_GC2X_R1(371, 0) / Parameter_array_GC2X_R1(371, 5)
            frmMain.DataSet_string.Tables(0).Rows(393).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(372, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(394).Item(3) = Parameter_array_GC2X_R1(373, 0) / Parameter_array_GC2X_R1(373, 5)
            frmMain.DataSet_string.Tables(0).Rows(395).Item(3) = Parameter_array_GC2X_R1(374, 0) / Parameter_array_GC2X_R1(374, 5)
            frmMain.DataSet_string.Tables(0).Rows(396).Item(3) = Parameter_array_GC2X_R1(375, 0) / Parameter_array_GC2X_R1(375, 5)
            ' Rows 397 to 402 repeat a three-row group twice: a 157 option, then two scaled
            ' values.
            frmMain.DataSet_string.Tables(0).Rows(397).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(376, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(398).Item(3) = Parameter_array_GC2X_R1(377, 0) / Parameter_array_GC2X_R1(377, 5)
            frmMain.DataSet_string.Tables(0).Rows(399).Item(3) = Parameter_array_GC2X_R1(378, 0) / Parameter_array_GC2X_R1(378, 5)
            frmMain.DataSet_string.Tables(0).Rows(400).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(379, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(401).Item(3) = Parameter_array_GC2X_R1(380, 0) / Parameter_array_GC2X_R1(380, 5)
            frmMain.DataSet_string.Tables(0).Rows(402).Item(3) = Parameter_array_GC2X_R1(381, 0) / Parameter_array_GC2X_R1(381, 5)
            frmMain.DataSet_string.Tables(0).Rows(403).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(382, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(404).Item(3) = Parameter_array_GC2X_R1(383, 0) / Parameter_array_GC2X_R1(383, 5)
            frmMain.DataSet_string.Tables(0).Rows(405).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(384, 0), 151)
            ' List 194 is used here and in row 365. A change to that list affects both cells.
            frmMain.DataSet_string.Tables(0).Rows(406).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(385, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(407).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(386, 0), 151)
            ' List 156 is used by row 408 alone.
            frmMain.DataSet_string.Tables(0).Rows(408).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(387, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(409).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(388, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(410).Item(3) = Parameter_array_GC2X_R1(389, 0) / Parameter_array_GC2X_R1(389, 5)
            frmMain.DataSet_string.Tables(0).Rows(411).Item(3) = Parameter_array_GC2X_R1(390, 0) / Parameter_array_GC2X_R1(390, 5)
            frmMain.DataSet_string.Tables(0).Rows(412).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(391, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(413).Item(3) = Parameter_array_GC2X_R1(392, 0) / Parameter_array_GC2X_R1(392, 5)
            frmMain.DataSet_string.Tables(0).Rows(414).Item(3) = Parameter_array_GC2X_R1(393, 0) / Parameter_array_GC2X_R1(393, 5)
            ' Rows 415 to 420 repeat a group twice: a 151 option, then two scaled values. The
            ' parameters run from 394 to 399.
            frmMain.DataSet_string.Tables(0).Rows(415).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(394, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(416).Item(3) = Parameter_array_GC2X_R1(395, 0) / Parameter_array_GC2X_R1(395, 5)
            frmMain.DataSet_string.Tables(0).Rows(417).Item(3) = Parameter_array_GC2X_R1(396, 0) / Parameter_array_GC2X_R1(396, 5)
            frmMain.DataSet_string.Tables(0).Rows(418).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(397, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(419).Item(3) = Parameter_array_GC2X_R1(398, 0) / Parameter_array_GC2X_R1(398, 5)
            frmMain.DataSet_string.Tables(0).Rows(420).Item(3) = Parameter_array_GC2X_R1(399, 0) / Parameter_array_GC2X_R1(399, 5)
            ' Raw value stored as text, with no scaling.
            frmMain.DataSet_string.Tables(0).Rows(421).Item(3) = Convert.ToString(Parameter_array_GC2X_R1(400, 0))
            ' Row 422 reads parameter 401 as a 151 option. The numeric rows around it go back to
            ' Double values.
            frmMain.DataSet_string.Tables(0).Rows(422).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(401, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(423).Item(3) = Parameter_array_GC2X_R1(402, 0) / Parameter_array_GC2X_R1(402, 5)
            frmMain.DataSet_string.Tables(0).Rows(424).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(403, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(425).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(404, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(426).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(405, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(427).Item(3) = Parameter_array_GC2X_R1(406, 0) / Parameter_array_GC2X_R1(406, 5)
            ' Rows 427 to 429 are three scaled values from parameters 406 to 408.
            frmMain.DataSet_string.Tables(0).Rows(428).Item(3) = Parameter_array_GC2X_R1(407, 0) / Parameter_array_GC2X_R1(407, 5)
            frmMain.DataSet_string.Tables(0).Rows(429).Item(3) = Parameter_array_GC2X_R1(408, 0) / Parameter_array_GC2X_R1(408, 5)
            frmMain.DataSet_string.Tables(0).Rows(430).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(409, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(431).Item(3) = Parameter_array_GC2X_R1(410, 0) / Parameter_array_GC2X_R1(410, 5)
            ' List 178 is used by row 432 alone, from parameter 411.
            frmMain.DataSet_string.Tables(0).Rows(432).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(411, 0), 178)
            frmMain.DataSet_string.Tables(0).Rows(433).Item(3) = Parameter_array_GC2X_R1(412, 0) / Parameter_array_GC2X_R1(412, 5)
            frmMain.DataSet_string.Tables(0).Rows(434).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(413, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(435).Item(3) = Parameter_array_GC2X_R1(414, 0) / Parameter_array_GC2X_R1(414, 5)
            frmMain.DataSet_string.Tables(0).Rows(436).Item(3) = Parameter_array_GC2X_R1(415, 0) / Parameter_array_GC2X_R1(415, 5)
            ' Rows 435 to 439 are five scaled values from parameters 414 to 418.
            frmMain.DataSet_string.Tables(0).Rows(437).Item(3) = Parameter_array_GC2X_R1(416, 0) / Parameter_array_GC2X_R1(416, 5)
            frmMain.DataSet_string.Tables(0).Rows(438).Item(3) = Parameter_array_GC2X_R1(417, 0) / Parameter_array_GC2X_R1(417, 5)
            frmMain.DataSet_string.Tables(0).Rows(439).Item(3) = Parameter_array_GC2X_R1(418, 0) / Parameter_array_GC2X_R1(418, 5)
            frmMain.DataSet_string.Tables(0).Rows(440).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(419, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(441).Item(3) = Parameter_array_GC2X_R1(420, 0) / Parameter_array_GC2X_R1(420, 5)
            frmMain.DataSet_string.Tables(0).Rows(442).Item(3) = Parameter_array_GC2X_R1(421, 0) / Parameter_array_GC2X_R1(421, 5)
            frmMain.DataSet_string.Tables(0).Rows(443).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(422, 0), 157)
            ' Rows 443 to 445 are a 157 option and two scaled values. The same shape appears at
            ' rows 440 to 442.
            frmMain.DataSet_string.Tables(0).Rows(444).Item(3) = Parameter_array_GC2X_R1(423, 0) / Parameter_array_GC2X_R1(423, 5)
            frmMain.DataSet_string.Tables(0).Rows(445).Item(3) = Parameter_array_GC2X_R1(424, 0) / Parameter_array_GC2X_R1(424, 5)
            frmMain.DataSet_string.Tables(0).Rows(446).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(425, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(447).Item(3) = Parameter_array_GC2X_R1(426, 0) / Parameter_array_GC2X_R1(426, 5)
            frmMain.DataSet_string.Tables(0).Rows(448).Item(3) = Parameter_array_GC2X_R1(427, 0) / Parameter_array_GC2X_R1(427, 5)
            frmMain.DataSet_string.Tables(0).Rows(449).Item(3) = Parameter_array_GC2X_R1(428, 0) / Parameter_array_GC2X_R1(428, 5)
            frmMain.DataSet_string.Tables(0).Rows(450).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(429, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(451).Item(3) = Parameter_array_GC2X_R1(430, 0) / Parameter_array_GC2X_R1(430, 5)
            ' List 155 is used by row 452 alone, from parameter 431.
            frmMain.DataSet_string.Tables(0).Rows(452).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(431, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(453).Item(3) = Parameter_array_GC2X_R1(432, 0) / Parameter_array_GC2X_R1(432, 5)
            frmMain.DataSet_string.Tables(0).Rows(454).Item(3) = Parameter_array_GC2X_R1(433, 0) / Parameter_array_GC2X_R1(433, 5)
            frmMain.DataSet_string.Tables(0).Rows(455).Item(3) = Parameter_array_GC2X_R1(434, 0) / Parameter_array_GC2X_R1(434, 5)
            frmMain.DataSet_string.Tables(0).Rows(456).Item(3) = Parameter_array_GC2X_R1(435, 0) / Parameter_array_GC2X_R1(435, 5)
            ' List 201 is used by row 457 alone. The next row is an unscaled raw value.
            frmMain.DataSet_string.Tables(0).Rows(457).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(436, 0), 201)
            ' Shown as the raw value with no scaling, unlike the column 5 rows around it.
            frmMain.DataSet_string.Tables(0).Rows(458).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(437, 0))
            ' Lists 171 and 187 each fill a single row, 459 and 460.
            frmMain.DataSet_string.Tables(0).Rows(459).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(438, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(460).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(439, 0), 187)
            ' Rows 461 to 490 are thirty scaled values from parameters 440 to 469.
            frmMain.DataSet_string.Tables(0).Rows(461).Item(3) = Parameter_array_GC2X_R1(440, 0) / Parameter_array_GC2X_R1(440, 5)
            frmMain.DataSet_string.Tables(0).Rows(462).Item(3) = Parameter_array_GC2X_R1(441, 0) / Parameter_array_GC2X_R1(441, 5)
            frmMain.DataSet_string.Tables(0).Rows(463).Item(3) = Parameter_array_GC2X_R1(442, 0) / Parameter_array_GC2X_R1(442, 5)
            frmMain.DataSet_string.Tables(0).Rows(464).Item(3) = Parameter_array_GC2X_R1(443, 0) / Parameter_array_GC2X_R1(443, 5)
            frmMain.DataSet_string.Tables(0).Rows(465).Item(3) = Parameter_array_GC2X_R1(444, 0) / Parameter_array_GC2X_R1(444, 5)
            frmMain.DataSet_string.Tables(0).Rows(466).Item(3) = Parameter_array_GC2X_R1(445, 0) / Parameter_array_GC2X_R1(445, 5)
            frmMain.DataSet_string.Tables(0).Rows(467).Item(3) = Parameter_array_GC2X_R1(446, 0) / Parameter_array_GC2X_R1(446, 5)
            frmMain.DataSet_string.Tables(0).Rows(468).Item(3) = Parameter_array_GC2X_R1(447, 0) / Parameter_array_GC2X_R1(447, 5)
            frmMain.DataSet_string.Tables(0).Rows(469).Item(3) = Parameter_array_GC2X_R1(448, 0) / Parameter_array_GC2X_R1(448, 5)
            frmMain.DataSet_string.Tables(0).Rows(470).Item(3) = Parameter_array_GC2X_R1(449, 0) / Parameter_array_GC2X_R1(449, 5)
            frmMain.DataSet_string.Tables(0).Rows(471).Item(3) = Parameter_array_GC2X_R1(450, 0) / Parameter_array_GC2X_R1(450, 5)
            frmMain.DataSet_string.Tables(0).Rows(472).Item(3) = Parameter_array_GC2X_R1(451, 0) / Parameter_array_GC2X_R1(451, 5)
            frmMain.DataSet_string.Tables(0).Rows(473).Item(3) = Parameter_array_GC2X_R1(452, 0) / Parameter_array_GC2X_R1(452, 5)
            frmMain.DataSet_string.Tables(0).Rows(474).Item(3) = Parameter_array_GC2X_R1(453, 0) / Parameter_array_GC2X_R1(453, 5)
            frmMain.DataSet_string.Tables(0).Rows(475).Item(3) = Parameter_array_GC2X_R1(454, 0) / Parameter_array_GC2X_R1(454, 5)
            frmMain.DataSet_string.Tables(0).Rows(476).Item(3) = Parameter_array_GC2X_R1(455, 0) / Parameter_array_GC2X_R1(455, 5)
            frmMain.DataSet_string.Tables(0).Rows(477).Item(3) = Parameter_array_GC2X_R1(456, 0) / Parameter_array_GC2X_R1(456, 5)
            ' Row 478 reads parameter 457. For example, raw 12 with scale 4 shows 3.
            frmMain.DataSet_string.Tables(0).Rows(478).Item(3) = Parameter_array_GC2X_R1(457, 0) / Parameter_array_GC2X_R1(457, 5)
            frmMain.DataSet_string.Tables(0).Rows(479).Item(3) = Parameter_array_GC2X_R1(458, 0) / Parameter_array_GC2X_R1(458, 5)
            frmMain.DataSet_string.Tables(0).Rows(480).Item(3) = Parameter_array_GC2X_R1(459, 0) / Parameter_array_GC2X_R1(459, 5)
            frmMain.DataSet_string.Tables(0).Rows(481).Item(3) = Parameter_array_GC2X_R1(460, 0) / Parameter_array_GC2X_R1(460, 5)
            frmMain.DataSet_string.Tables(0).Rows(482).Item(3) = Parameter_array_GC2X_R1(461, 0) / Parameter_array_GC2X_R1(461, 5)
            frmMain.DataSet_string.Tables(0).Rows(483).Item(3) = Parameter_array_GC2X_R1(462, 0) / Parameter_array_GC2X_R1(462, 5)
            frmMain.DataSet_string.Tables(0).Rows(484).Item(3) = Parameter_array_GC2X_R1(463, 0) / Parameter_array_GC2X_R1(463, 5)
            frmMain.DataSet_string.Tables(0).Rows(485).Item(3) = Parameter_array_GC2X_R1(464, 0) / Parameter_array_GC2X_R1(464, 5)
            frmMain.DataSet_string.Tables(0).Rows(486).Item(3) = Parameter_array_GC2X_R1(465, 0) / Parameter_array_GC2X_R1(465, 5)
            frmMain.DataSet_string.Tables(0).Rows(487).Item(3) = Parameter_array_GC2X_R1(466, 0) / Parameter_array_GC2X_R1(466, 5)
            frmMain.DataSet_string.Tables(0).Rows(488).Item(3) = Parameter_array_GC2X_R1(467, 0) / Parameter_array_GC2X_R1(467, 5)
            frmMain.DataSet_string.Tables(0).Rows(489).Item(3) = Parameter_array_GC2X_R1(468, 0) / Parameter_array_GC2X_R1(468, 5)
            frmMain.DataSet_string.Tables(0).Rows(490).Item(3) = Parameter_array_GC2X_R1(469, 0) / Parameter_array_GC2X_R1(469, 5)
            ' List 202 is used by row 491 alone, from parameter 470.
            frmMain.DataSet_string.Tables(0).Rows(491).Item(3) = GetStringFromInteger(Parameter_array_GC2X_R1(470, 0), 202)
            ' Raw value with no scaling.
            frmMain.DataSet_string.Tables(0).Rows(492).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(471, 0))
            ' Rows 493 to 500 are eight scaled values from parameters 472 to 479.
            frmMain.DataSet_string.Tables(0).Rows(493).Item(3) = Parameter_array_GC2X_R1(472, 0) / Parameter_array_GC2X_R1(472, 5)
            frmMain.DataSet_string.Tables(0).Rows(494).Item(3) = Parameter_array_GC2X_R1(473, 0) / Parameter_array_GC2X_R1(473, 5)
            frmMain.DataSet_string.Tables(0).Rows(495).Item(3) = Parameter_array_GC2X_R1(474, 0) / Parameter_array_GC2X_R1(474, 5)
            frmMain.DataSet_string.Tables(0).Rows(496).Item(3) = Parameter_array_GC2X_R1(475, 0) / Parameter_array_GC2X_R1(475, 5)
            frmMain.DataSet_string.Tables(0).Rows(497).Item(3) = Parameter_array_GC2X_R1(476, 0) / Parameter_array_GC2X_R1(476, 5)
            frmMain.DataSet_string.Tables(0).Rows(498).Item(3) = Parameter_array_GC2X_R1(477, 0) / Parameter_array_GC2X_R1(477, 5)
            frmMain.DataSet_string.Tables(0).Rows(499).Item(3) = Parameter_array_GC2X_R1(478, 0) / Parameter_array_GC2X_R1(478, 5)
            frmMain.DataSet_string.Tables(0).Rows(500).Item(3) = Parameter_array_GC2X_R1(479, 0) / Parameter_array_GC2X_R1(479, 5)
            ' Raw value with no scaling.
            frmMain.DataSet_string.Tables(0).Rows(501).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(480, 0))
            ' Rows 502 to 508 are seven scaled values from parameters 481 to 487.
            frmMain.DataSet_string.Tables(0).Rows(502).Item(3) = Parameter_array_GC2X_R1(481, 0) / Parameter_array_GC2X_R1(481, 5)
            frmMain.DataSet_string.Tables(0).Rows(503).Item(3) = Parameter_array_GC2X_R1(482, 0) / Parameter_array_GC2X_R1(482, 5)
            frmMain.DataSet_string.Tables(0).Rows(504).Item(3) = Parameter_array_GC2X_R1(483, 0) / Parameter_array_GC2X_R1(483, 5)
            frmMain.DataSet_string.Tables(0).Rows(505).Item(3) = Parameter_array_GC2X_R1(484, 0) / Parameter_array_GC2X_R1(484, 5)
            frmMain.DataSet_string.Tables(0).Rows(506).Item(3) = Parameter_array_GC2X_R1(485, 0) / Parameter_array_GC2X_R1(485, 5)
            frmMain.DataSet_string.Tables(0).Rows(507).Item(3) = Parameter_array_GC2X_R1(486, 0) / Parameter_array_GC2X_R1(486, 5)
            frmMain.DataSet_string.Tables(0).Rows(508).Item(3) = Parameter_array_GC2X_R1(487, 0) / Parameter_array_GC2X_R1(487, 5)
            ' Rows 509 to 514 show parameters 488 to 493 as raw values with no scaling. Row 514 is
            ' the last row this method writes.
            frmMain.DataSet_string.Tables(0).Rows(509).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(488, 0))
            frmMain.DataSet_string.Tables(0).Rows(510).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(489, 0))
            frmMain.DataSet_string.Tables(0).Rows(511).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(490, 0))
            frmMain.DataSet_string.Tables(0).Rows(512).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(491, 0))
            frmMain.DataSet_string.Tables(0).Rows(513).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(492, 0))
            frmMain.DataSet_string.Tables(0).Rows(514).Item(3) = Convert.ToDouble(Parameter_array_GC2X_R1(493, 0))


            '******************* auxiliaryInputs
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Aux_Inputs_Strings(0)
            ' Entries 0 to 8 follow the six-row step: entry k goes to row 33 + 6k. For k = 6 that
            ' is row 69.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Aux_Inputs_Strings(8)
            ' Entry 9 goes to row 88, not 87, because the extra option row at 86 moved that block
            ' down one row.
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Aux_Inputs_Strings(9)
            ' Entries 10 to 15 go to rows 120, 156, 188, 226, 260 and 294. Each of these is the
            ' row right after its block's list 11 option.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Aux_Inputs_Strings(10)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Aux_Inputs_Strings(11)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Aux_Inputs_Strings(12)
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Aux_Inputs_Strings(13)
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Aux_Inputs_Strings(14)
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Aux_Inputs_Strings(15)
            ' Entries 16 to 19 go to the rows directly before each sensor block or curve: rows
            ' 203, 237, 271 and 305.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Aux_Inputs_Strings(16)
            ' Row 237 lies between the 157 option at 236 and the scaled run that begins at 238.
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Aux_Inputs_Strings(17)
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Aux_Inputs_Strings(18)
            ' Row 305 comes just before the S4 curve rows, so the curve reads from row 306 onward.
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Aux_Inputs_Strings(19)

            ' Row 0 takes the last entry, 20. Rows 1 onward take their values from parameters.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(20)

            ' Binding comes last, so a failure anywhere above leaves the grid with whatever
            ' DataSource it had before this call.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception

            ' The exception is not reported or rethrown, so the caller sees only False. Cells
            ' written before the failure keep their new values. DataGridView1 is not rebound.
            Return False

        End Try

        ' This is reached only when every statement in the Try block finished, the grid binding
        ' included.
        Return True

    End Function

End Module
