Imports SmartConfig.MyFunctions
Imports SmartConfig.IniFiles
Imports System.IO.Ports

Partial Module M_SGC120_R2
    ''' <summary>
    ''' Copies each parameter from Parameter_array_SGC120_R2 into column 3 of the first table of
    ''' frmMain.DataSet_string. It then binds that table to frmFinalise.DataGridView1 and returns
    ''' True. Each row gets one treatment: the raw value passed with a fixed second argument to
    ''' GetStringFromInteger, the raw value divided by the divisor in column 5 of the same array
    ''' row, a fixed /100 or -273, the raw value unchanged, culture-formatted text, or a label from
    ''' myDefinitions.Aux_Inputs_Strings32. The array must be filled before the call; this function
    ''' only reads it.
    ''' </summary>
    Function PrepareDatatable_SGC120_R2() As Boolean
        ' The rename, every cell write and the grid binding all run inside this one Try. No line
        ' checks sizes or bounds first. The first bad index or conversion jumps straight to the
        ' Catch, and no later line runs.
        Try
            ' The table is renamed only on an exact, case-sensitive match of this device name. For
            ' any other name it keeps its current name, but every cell below is still filled and
            ' bound.
            If frmMain.ProductProperties.DeviceName = "SGC120 (R2.0)" Then
                ' If another table in DataSet_string already carries this name, ADO.NET raises
                ' DuplicateNameException here. The Catch then returns False before any cell has
                ' been written. If Tables(0) already has this name, the assignment changes
                ' nothing.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_SGC120_R2"
            End If

            ' Every assignment in this function writes column 3 of one row and leaves the other
            ' columns as the table already holds them. The table must already have at least 353
            ' rows (up to index 352). Parameter_array_SGC120_R2 must have at least 343 rows and 6
            ' columns. If either is short, an exception ends the fill and the function returns
            ' False.
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(0, 0), 193)
            ' Rows 2, 3 and 4 pass the same second argument, 151, which recurs on many rows below.
            ' Each literal belongs to its own line, so changing one of them affects only that row.
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(1, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(3, 0), 151)
            ' The second argument 149 is passed only on this row, just as 193 is passed only on
            ' row 1 and 182 only on row 8.
            frmMain.DataSet_string.Tables(0).Rows(5)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(4, 0), 149)
            ' The pattern Parameter_array_SGC120_R2(i, 0) / Parameter_array_SGC120_R2(i, 5)
            ' divides the raw value by that parameter's own divisor held in column 5. The /
            ' operator does not truncate, so a raw 2305 with a divisor of 10 stores 230.5.
            ' Changing a divisor in column 5 rescales the shown value without touching this code.
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(5, 0) / Parameter_array_SGC120_R2(5, 5))
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(6, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(7, 0), 182)
            ' Each divided row reads its divisor from the same array row as its raw value, never
            ' from a neighbouring index. The divisor of index 8 therefore affects row 9 and no
            ' other row.
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(8, 0) / Parameter_array_SGC120_R2(8, 5))
            ' From here through row 24, each row number is one more than its array index. For
            ' example, array index 11 goes to row 12 and index 23 goes to row 24.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(9, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(NumberOfAuxiliaryStings1X, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(11, 0), 151)
            ' The second argument 200 is passed only here and on row 19. Those two results are the
            ' ones compared with "Daily" below, so each test depends on what GetStringFromInteger
            ' returns for this argument.
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(12, 0), 200)
            ' This test reads row 13, which the line above has just filled, so the two lines must
            ' stay in this order. When row 13 reads "Daily", row 14 gets fixed text. Otherwise row
            ' 14 gets the raw value of index 13 as a number with no divisor applied. The same cell
            ' can therefore hold text or a number.
            If frmMain.DataSet_string.Tables(0).Rows(13)(3) = "Daily" Then frmMain.DataSet_string.Tables(0).Rows(14)(3) = "Runs Everyday" Else frmMain.DataSet_string.Tables(0).Rows(14)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(13, 0))
            ' These two rows use a fixed divisor of 100, not the column-5 divisor. For example, a
            ' raw 1830 is shown as 18.3.
            frmMain.DataSet_string.Tables(0).Rows(15)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(14, 0)) / 100
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(15, 0)) / 100
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(16, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(18)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(17, 0), 151)
            ' The same order rule applies as for rows 13 and 14. Row 19 must be written before the
            ' test on the next line reads it.
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(18, 0), 200)
            If frmMain.DataSet_string.Tables(0).Rows(19)(3) = "Daily" Then frmMain.DataSet_string.Tables(0).Rows(20)(3) = "Runs Everyday" Else frmMain.DataSet_string.Tables(0).Rows(20)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(19, 0))
            ' As with rows 15 and 16, a fixed divisor of 100 is used here instead of column 5.
            frmMain.DataSet_string.Tables(0).Rows(21)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(20, 0)) / 100
            ' Rows 19 to 22 repeat the treatment of rows 13 to 16, six rows later: a "Daily" test
            ' pair followed by two fixed /100 rows.
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(21, 0)) / 100
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(22, 0), 151)
            ' Every row directly above a label row passes 45: rows 24, 30, 36, 42, 48, 55, 83, 119
            ' and 147. Every row directly below one passes 166: rows 26, 32, 38, 44, 50, 57, 85,
            ' 121 and 149. Neither argument is passed on any other row.
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(23, 0), 45)
            ' Row 25 is skipped here; the closing block fills it with a label string. From this
            ' point each row number runs two ahead of its array index, so index 24 goes to row 26.
            ' The gap grows by one after each skipped label row (31, 37, 43, 49, 56, and so on).
            ' Inserting a parameter shifts every later index-to-row pairing.
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(24, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(25, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(26, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(27, 0) / Parameter_array_SGC120_R2(27, 5))
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(28, 0), 45)
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(29, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(33)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(30, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(31, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(32, 0) / Parameter_array_SGC120_R2(32, 5))
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(33, 0), 45)
            frmMain.DataSet_string.Tables(0).Rows(38)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(34, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(35, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(36, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(37, 0) / Parameter_array_SGC120_R2(37, 5))
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(38, 0), 45)
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(39, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(40, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(41, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(42, 0) / Parameter_array_SGC120_R2(42, 5))
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(43, 0), 45)
            ' The group at rows 50 to 55 has a sixth cell, row 54, which is filled further down
            ' with index 48. The group's indices still run 44 to 49 with no gap, even though these
            ' lines skip 48.
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(44, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(45, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(46, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(47, 0) / Parameter_array_SGC120_R2(47, 5))
            ' Index 48 is not written here; it goes to row 54 further down. Row 55 takes index 49,
            ' and row 56 is left for a label.
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(49, 0), 45)
            ' Row 57 takes index 50, a gap of 7 after label row 56. Rows 57-60 begin another
            ' group, but its closing 45 row comes only at row 83, with rows 61-82 in between.
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(50, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(51, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(52, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(53, 0) / Parameter_array_SGC120_R2(53, 5))
            ' Rows 61 to 82 and the rows between these groups are filled by later blocks. Rows 84,
            ' 120 and 148 are left for label strings.
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(76, 0), 45)
            ' After label row 84 the gap becomes 8, so row 85 takes index 77. Rows 85-88 repeat
            ' the 166, 157, 55, divided pattern. Rows 89 to 118 are filled further down.
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(77, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(78, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(79, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(80, 0) / Parameter_array_SGC120_R2(80, 5))
            ' Row 119 takes index 111, still a gap of 8. The 30 rows 89-118 therefore hold indices
            ' 81-110.
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(111, 0), 45)
            ' After label row 120 the gap becomes 9, so row 121 takes index 112.
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(112, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(113, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(114, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(115, 0) / Parameter_array_SGC120_R2(115, 5))
            ' Argument 78 is passed only on row 146. Row 146 takes index 137 at a gap of 9, which
            ' leaves rows 125-145 for indices 116 to 136.
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(137, 0), 78)
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(138, 0), 45)
            ' Row 148 is the last label row, so from here the gap reaches 10 and stays there.
            ' Every later row n takes index n - 10: row 149 takes index 139, row 212 takes 202,
            ' and row 352 takes 342.
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(139, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(150)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(140, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(151)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(141, 0), 55)
            ' Row 152 is the last cell of this first pass. Every cell still blank is filled by the
            ' blocks below, in an order that does not follow row number.
            frmMain.DataSet_string.Tables(0).Rows(152)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(142, 0) / Parameter_array_SGC120_R2(142, 5))

            ' This block writes cells that no earlier line touches. The blocks can be reordered
            ' freely, except for the rows 13/14 and 19/20 pairs, which depend on order.
            frmMain.DataSet_string.Tables(0).Rows(54)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(48, 0), 88)
            ' Row 61 takes index 54 with argument 157, the same gap of 7 as row 57. It sits
            ' between row 60, written earlier, and row 62, where the divided and -273 alternation
            ' starts.
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(54, 0), 157)
            ' Argument 58 is passed only here. Row 82 takes index 75, the last index before row
            ' 83, which the first pass already wrote.
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(75, 0), 58)
            ' Rows 89 to 97 keep a gap of 8 and mix argument 151, divided values and argument 157.
            ' They end with argument 204 on row 97, which is passed nowhere else.
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(81, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(82, 0) / Parameter_array_SGC120_R2(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(83, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(84, 0) / Parameter_array_SGC120_R2(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(85, 0) / Parameter_array_SGC120_R2(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(86, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(87, 0) / Parameter_array_SGC120_R2(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(88, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(89, 0), 204)

            ' Argument 56 is passed only here. Row 118 takes index 110 and sits just after the 20
            ' divided rows 98-117 written further down.
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(110, 0), 56)
            ' Row 125 takes index 116 with argument 157, a gap of 9 like row 121. The divided rows
            ' 126-145 follow in a later block.
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(116, 0), 157)
            ' Rows 153 to 156 alternate argument 151 with a divided value, at the fixed gap of 10.
            frmMain.DataSet_string.Tables(0).Rows(153)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(143, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(154)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(144, 0) / Parameter_array_SGC120_R2(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(155)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(145, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(156)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(146, 0) / Parameter_array_SGC120_R2(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(157)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(147, 0), 157)
            ' No divisor is applied here; the raw value is stored as a number.
            frmMain.DataSet_string.Tables(0).Rows(158)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(148, 0))

            ' From here to row 177 the rows alternate. Rows fed by odd array indices are divided
            ' by their column-5 divisor. Rows fed by even indices store the raw value unscaled.
            frmMain.DataSet_string.Tables(0).Rows(159)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(149, 0) / Parameter_array_SGC120_R2(149, 5))
            ' Row 160 stores index 150 without reading column 5. A raw 55 stays 55 here, while the
            ' same raw 55 with a divisor of 10 in row 159 would show 5.5.
            frmMain.DataSet_string.Tables(0).Rows(160)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(150, 0))
            frmMain.DataSet_string.Tables(0).Rows(161)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(151, 0) / Parameter_array_SGC120_R2(151, 5))
            frmMain.DataSet_string.Tables(0).Rows(162)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(152, 0))

            frmMain.DataSet_string.Tables(0).Rows(163)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(153, 0) / Parameter_array_SGC120_R2(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(164)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(154, 0))
            frmMain.DataSet_string.Tables(0).Rows(165)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(155, 0) / Parameter_array_SGC120_R2(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(166)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(156, 0))

            frmMain.DataSet_string.Tables(0).Rows(167)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(157, 0) / Parameter_array_SGC120_R2(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(168)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(158, 0))
            frmMain.DataSet_string.Tables(0).Rows(169)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(159, 0) / Parameter_array_SGC120_R2(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(170)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(160, 0))

            frmMain.DataSet_string.Tables(0).Rows(171)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(161, 0) / Parameter_array_SGC120_R2(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(172)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(162, 0))
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(163, 0) / Parameter_array_SGC120_R2(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(174)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(164, 0))
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(165, 0) / Parameter_array_SGC120_R2(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(176)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(166, 0))
            ' The alternation ends on a divided row. The run from row 159 to row 177 therefore
            ' holds 10 divided rows (odd indices 149-167) and 9 raw rows (even indices 150-166).
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(167, 0) / Parameter_array_SGC120_R2(167, 5))

            ' Row 62 takes index 55 at a gap of 7 and starts an alternation that runs to row 81.
            ' Odd indices 55-73 are divided by their own divisor; even indices 56-74 take the
            ' fixed subtraction.
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(55, 0) / Parameter_array_SGC120_R2(55, 5))
            ' These rows subtract a fixed 273 instead of dividing. A raw 373 is shown as 100, and
            ' a raw 250 is shown as -23. Each of these rows follows a row scaled by its divisor.
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(56, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(57, 0) / Parameter_array_SGC120_R2(57, 5))
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(58, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(59, 0) / Parameter_array_SGC120_R2(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(60, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(61, 0) / Parameter_array_SGC120_R2(61, 5))
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(62, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(63, 0) / Parameter_array_SGC120_R2(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(64, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(65, 0) / Parameter_array_SGC120_R2(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(66, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(67, 0) / Parameter_array_SGC120_R2(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(68, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(69, 0) / Parameter_array_SGC120_R2(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(70, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(71, 0) / Parameter_array_SGC120_R2(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(72, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(73, 0) / Parameter_array_SGC120_R2(73, 5))
            ' Row 81 takes index 74, the last subtraction row. Together with row 82, which takes
            ' index 75, this closes the rows 61-82 left open by the first pass.
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(74, 0) - 273)

            ' Rows 98 to 117 take indices 90 to 109 at a gap of 8, and each is divided by its own
            ' divisor. For example, a raw 4875 with a divisor of 100 shows 48.75, while a divisor
            ' of 1 leaves 4875 unchanged.
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(90, 0) / Parameter_array_SGC120_R2(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(91, 0) / Parameter_array_SGC120_R2(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(92, 0) / Parameter_array_SGC120_R2(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(93, 0) / Parameter_array_SGC120_R2(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(94, 0) / Parameter_array_SGC120_R2(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(95, 0) / Parameter_array_SGC120_R2(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(96, 0) / Parameter_array_SGC120_R2(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(97, 0) / Parameter_array_SGC120_R2(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(98, 0) / Parameter_array_SGC120_R2(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(99, 0) / Parameter_array_SGC120_R2(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(100, 0) / Parameter_array_SGC120_R2(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(101, 0) / Parameter_array_SGC120_R2(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(102, 0) / Parameter_array_SGC120_R2(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(103, 0) / Parameter_array_SGC120_R2(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(104, 0) / Parameter_array_SGC120_R2(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(105, 0) / Parameter_array_SGC120_R2(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(106, 0) / Parameter_array_SGC120_R2(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(107, 0) / Parameter_array_SGC120_R2(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(108, 0) / Parameter_array_SGC120_R2(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(109, 0) / Parameter_array_SGC120_R2(109, 5))

            ' Rows 126 to 145 take indices 117 to 136 at a gap of 9, all divided. They fill the
            ' stretch between row 125 and row 146.
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(117, 0) / Parameter_array_SGC120_R2(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(118, 0) / Parameter_array_SGC120_R2(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(119, 0) / Parameter_array_SGC120_R2(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(120, 0) / Parameter_array_SGC120_R2(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(121, 0) / Parameter_array_SGC120_R2(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(122, 0) / Parameter_array_SGC120_R2(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(123, 0) / Parameter_array_SGC120_R2(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(124, 0) / Parameter_array_SGC120_R2(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(125, 0) / Parameter_array_SGC120_R2(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(126, 0) / Parameter_array_SGC120_R2(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(127, 0) / Parameter_array_SGC120_R2(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(128, 0) / Parameter_array_SGC120_R2(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(129, 0) / Parameter_array_SGC120_R2(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(130, 0) / Parameter_array_SGC120_R2(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(131, 0) / Parameter_array_SGC120_R2(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(132, 0) / Parameter_array_SGC120_R2(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(133, 0) / Parameter_array_SGC120_R2(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(134, 0) / Parameter_array_SGC120_R2(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(135, 0) / Parameter_array_SGC120_R2(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(136, 0) / Parameter_array_SGC120_R2(136, 5))

            ' The two code arguments alternate in pairs across rows 178 to 189. Each row keeps the
            ' argument of its own position in the pair.
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(168, 0), 142)
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(169, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(170, 0), 142)
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(171, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(172, 0), 142)
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(173, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(174, 0), 142)
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(175, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(176, 0), 142)
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(177, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(178, 0), 142)
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(179, 0), 167)

            ' Rows 190 to 207 take indices 180 to 197: eighteen consecutive divided rows with no
            ' other kind of cell.
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(180, 0) / Parameter_array_SGC120_R2(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(181, 0) / Parameter_array_SGC120_R2(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(182, 0) / Parameter_array_SGC120_R2(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(183, 0) / Parameter_array_SGC120_R2(183, 5))
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(184, 0) / Parameter_array_SGC120_R2(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(195)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(185, 0) / Parameter_array_SGC120_R2(185, 5))
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(186, 0) / Parameter_array_SGC120_R2(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(187, 0) / Parameter_array_SGC120_R2(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(198)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(188, 0) / Parameter_array_SGC120_R2(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(189, 0) / Parameter_array_SGC120_R2(189, 5))
            frmMain.DataSet_string.Tables(0).Rows(200)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(190, 0) / Parameter_array_SGC120_R2(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(191, 0) / Parameter_array_SGC120_R2(191, 5))
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(192, 0) / Parameter_array_SGC120_R2(192, 5))
            frmMain.DataSet_string.Tables(0).Rows(203)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(193, 0) / Parameter_array_SGC120_R2(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(194, 0) / Parameter_array_SGC120_R2(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(195, 0) / Parameter_array_SGC120_R2(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(196, 0) / Parameter_array_SGC120_R2(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(197, 0) / Parameter_array_SGC120_R2(197, 5))

            ' Argument 168 is passed here, on row 216, and on every even row from 218 to 230.
            ' Argument 172 on row 209 is passed nowhere else.
            frmMain.DataSet_string.Tables(0).Rows(208)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(198, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(199, 0), 172)
            ' Argument 194 is passed only here and on row 246.
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(200, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(201, 0) / Parameter_array_SGC120_R2(201, 5))
            ' Unlike its neighbours, this row stores text, not a number. Convert.ToString formats
            ' the quotient with the current culture, so 12.5 may appear as "12,5" on some systems.
            ' Code that reads this cell back gets a string.
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = Convert.ToString(Parameter_array_SGC120_R2(202, 0) / Parameter_array_SGC120_R2(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(203, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(204, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(205, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(206, 0), 168)

            ' From row 217 to row 231 the rows alternate between a coded row and a scaled row.
            frmMain.DataSet_string.Tables(0).Rows(217)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(207, 0) / Parameter_array_SGC120_R2(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(208, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(209, 0) / Parameter_array_SGC120_R2(209, 5))
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(210, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(211, 0) / Parameter_array_SGC120_R2(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(212, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(223)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(213, 0) / Parameter_array_SGC120_R2(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(224)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(214, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(225)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(215, 0) / Parameter_array_SGC120_R2(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(226)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(216, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(227)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(217, 0) / Parameter_array_SGC120_R2(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(228)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(218, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(229)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(219, 0) / Parameter_array_SGC120_R2(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(230)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(220, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(231)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(221, 0) / Parameter_array_SGC120_R2(221, 5))

            frmMain.DataSet_string.Tables(0).Rows(232)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(222, 0) / Parameter_array_SGC120_R2(222, 5))
            ' Row 233 is skipped here and filled a few lines later. Rows 232, 234 and 235 take
            ' indices 222, 224 and 225 at the usual gap of 10.
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(224, 0) / Parameter_array_SGC120_R2(224, 5))
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(225, 0) / Parameter_array_SGC120_R2(225, 5))


            ' Row 233 is written after rows 234 and 235. The cells are distinct, so the order does
            ' not change the result.
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(223, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(226, 0) / Parameter_array_SGC120_R2(226, 5))
            ' Argument 169 is passed only on row 237.
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(227, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(228, 0) / Parameter_array_SGC120_R2(228, 5))

            frmMain.DataSet_string.Tables(0).Rows(240)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(230, 0) / Parameter_array_SGC120_R2(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(231, 0) / Parameter_array_SGC120_R2(231, 5))
            ' Row 239 is written after rows 240 and 241. The result is the same because each line
            ' writes a different cell.
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(229, 0), 157)
            ' Rows 239 and 242 both pass argument 157, with the divided rows 240 and 241 between
            ' them.
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(232, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(243)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(233, 0) / Parameter_array_SGC120_R2(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(234, 0) / Parameter_array_SGC120_R2(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(235, 0), 151)
            ' Row 246 passes 194, the same argument as row 210.
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(236, 0), 194)

            frmMain.DataSet_string.Tables(0).Rows(247)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(237, 0), 151)
            ' Argument 156 is passed only on row 248, while its neighbours pass 151.
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(238, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(239, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(240, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(241, 0) / Parameter_array_SGC120_R2(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(242, 0) / Parameter_array_SGC120_R2(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(243, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(254)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(244, 0) / Parameter_array_SGC120_R2(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(245, 0) / Parameter_array_SGC120_R2(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(246, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(247, 0) / Parameter_array_SGC120_R2(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(258)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(248, 0) / Parameter_array_SGC120_R2(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(259)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(249, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(260)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(250, 0) / Parameter_array_SGC120_R2(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(261)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(251, 0) / Parameter_array_SGC120_R2(251, 5))

            ' This row stores the raw value as culture-formatted text, with no divisor and no code
            ' lookup.
            frmMain.DataSet_string.Tables(0).Rows(262)(3) = Convert.ToString(Parameter_array_SGC120_R2(252, 0))
            frmMain.DataSet_string.Tables(0).Rows(263)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(253, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(264)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(254, 0) / Parameter_array_SGC120_R2(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(265)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(255, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(266)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(256, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(267)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(257, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(268)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(258, 0) / Parameter_array_SGC120_R2(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(269)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(259, 0) / Parameter_array_SGC120_R2(259, 5))

            frmMain.DataSet_string.Tables(0).Rows(270)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(260, 0) / Parameter_array_SGC120_R2(260, 5))
            frmMain.DataSet_string.Tables(0).Rows(271)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(261, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(272)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(262, 0) / Parameter_array_SGC120_R2(262, 5))
            ' Argument 174 is passed only on row 273.
            frmMain.DataSet_string.Tables(0).Rows(273)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(263, 0), 174)

            frmMain.DataSet_string.Tables(0).Rows(274)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(264, 0) / Parameter_array_SGC120_R2(264, 5))
            frmMain.DataSet_string.Tables(0).Rows(275)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(265, 0) / Parameter_array_SGC120_R2(265, 5))
            frmMain.DataSet_string.Tables(0).Rows(276)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(266, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(277)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(267, 0) / Parameter_array_SGC120_R2(267, 5))
            frmMain.DataSet_string.Tables(0).Rows(278)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(268, 0) / Parameter_array_SGC120_R2(268, 5))

            frmMain.DataSet_string.Tables(0).Rows(279)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(269, 0) / Parameter_array_SGC120_R2(269, 5))
            frmMain.DataSet_string.Tables(0).Rows(280)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(270, 0) / Parameter_array_SGC120_R2(270, 5))
            frmMain.DataSet_string.Tables(0).Rows(281)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(271, 0) / Parameter_array_SGC120_R2(271, 5))

            frmMain.DataSet_string.Tables(0).Rows(282)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(272, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(283)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(273, 0) / Parameter_array_SGC120_R2(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(284)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(274, 0) / Parameter_array_SGC120_R2(274, 5))

            frmMain.DataSet_string.Tables(0).Rows(285)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(275, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(286)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(276, 0) / Parameter_array_SGC120_R2(276, 5))
            frmMain.DataSet_string.Tables(0).Rows(287)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(277, 0) / Parameter_array_SGC120_R2(277, 5))

            frmMain.DataSet_string.Tables(0).Rows(288)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(278, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(289)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(279, 0) / Parameter_array_SGC120_R2(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(290)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(280, 0) / Parameter_array_SGC120_R2(280, 5))

            frmMain.DataSet_string.Tables(0).Rows(291)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(281, 0) / Parameter_array_SGC120_R2(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(292)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(282, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(293)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(283, 0) / Parameter_array_SGC120_R2(283, 5))
            ' Argument 211 is passed only on row 294.
            frmMain.DataSet_string.Tables(0).Rows(294)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(284, 0), 211)

            frmMain.DataSet_string.Tables(0).Rows(295)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(285, 0) / Parameter_array_SGC120_R2(285, 5))
            frmMain.DataSet_string.Tables(0).Rows(296)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(286, 0) / Parameter_array_SGC120_R2(286, 5))

            ' Rows 297 to 304 pass argument 151 on eight consecutive rows, for indices 287 to 294.
            frmMain.DataSet_string.Tables(0).Rows(297)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(287, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(298)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(288, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(299)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(289, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(300)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(290, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(301)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(291, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(302)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(292, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(303)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(293, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(304)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(294, 0), 151)
            ' Rows 305 to 319 repeat one three-row group five times: argument 157, argument 55,
            ' then a divided value, for indices 295 to 309. This is the 157, 55, divided sequence
            ' from the groups near the label rows, without the leading 166 row.
            frmMain.DataSet_string.Tables(0).Rows(305)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(295, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(306)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(296, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(307)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(297, 0) / Parameter_array_SGC120_R2(297, 5))

            frmMain.DataSet_string.Tables(0).Rows(308)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(298, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(309)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(299, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(310)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(300, 0) / Parameter_array_SGC120_R2(300, 5))


            frmMain.DataSet_string.Tables(0).Rows(311)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(301, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(312)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(302, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(313)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(303, 0) / Parameter_array_SGC120_R2(303, 5))


            frmMain.DataSet_string.Tables(0).Rows(314)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(304, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(315)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(305, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(316)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(306, 0) / Parameter_array_SGC120_R2(306, 5))

            frmMain.DataSet_string.Tables(0).Rows(317)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(307, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(318)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(308, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(319)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(309, 0) / Parameter_array_SGC120_R2(309, 5))

            ' Rows 320 to 327 alternate argument 151 with a divided value, for indices 310 to 317.
            frmMain.DataSet_string.Tables(0).Rows(320)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(310, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(321)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(311, 0) / Parameter_array_SGC120_R2(311, 5))
            frmMain.DataSet_string.Tables(0).Rows(322)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(312, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(323)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(313, 0) / Parameter_array_SGC120_R2(313, 5))
            frmMain.DataSet_string.Tables(0).Rows(324)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(314, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(325)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(315, 0) / Parameter_array_SGC120_R2(315, 5))
            frmMain.DataSet_string.Tables(0).Rows(326)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(316, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(327)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(317, 0) / Parameter_array_SGC120_R2(317, 5))

            ' Argument 165 is passed only on row 328, which is followed by four divided rows.
            frmMain.DataSet_string.Tables(0).Rows(328)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(318, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(329)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(319, 0) / Parameter_array_SGC120_R2(319, 5))
            frmMain.DataSet_string.Tables(0).Rows(330)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(320, 0) / Parameter_array_SGC120_R2(320, 5))

            frmMain.DataSet_string.Tables(0).Rows(331)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(321, 0) / Parameter_array_SGC120_R2(321, 5))
            frmMain.DataSet_string.Tables(0).Rows(332)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(322, 0) / Parameter_array_SGC120_R2(322, 5))

            ' Argument 201 is passed only on row 333.
            frmMain.DataSet_string.Tables(0).Rows(333)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(323, 0), 201)
            ' The raw values of indices 324 to 331 are stored as plain numbers, with no divisor
            ' applied.
            frmMain.DataSet_string.Tables(0).Rows(334)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(324, 0))
            ' Index 325 breaks the unscaled run. It is passed with argument 171, which appears
            ' nowhere else, so row 335 holds whatever GetStringFromInteger returns rather than a
            ' raw number.
            frmMain.DataSet_string.Tables(0).Rows(335)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(325, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(336)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(326, 0))
            frmMain.DataSet_string.Tables(0).Rows(337)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(327, 0))
            frmMain.DataSet_string.Tables(0).Rows(338)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(328, 0))
            frmMain.DataSet_string.Tables(0).Rows(339)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(329, 0))
            frmMain.DataSet_string.Tables(0).Rows(340)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(330, 0))
            frmMain.DataSet_string.Tables(0).Rows(341)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(331, 0))

            ' Argument 213 is passed only on row 342, which sits between two runs of unscaled
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(342)(3) = GetStringFromInteger(Parameter_array_SGC120_R2(332, 0), 213)
            ' Indices 333 and 334 are unscaled; indices 335 to 341 use their divisors. Index 342
            ' ends the table unscaled at row 352, the highest row this function needs.
            frmMain.DataSet_string.Tables(0).Rows(343)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(333, 0))
            frmMain.DataSet_string.Tables(0).Rows(344)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(334, 0))
            frmMain.DataSet_string.Tables(0).Rows(345)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(335, 0) / Parameter_array_SGC120_R2(335, 5))
            frmMain.DataSet_string.Tables(0).Rows(346)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(336, 0) / Parameter_array_SGC120_R2(336, 5))
            frmMain.DataSet_string.Tables(0).Rows(347)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(337, 0) / Parameter_array_SGC120_R2(337, 5))
            frmMain.DataSet_string.Tables(0).Rows(348)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(338, 0) / Parameter_array_SGC120_R2(338, 5))
            frmMain.DataSet_string.Tables(0).Rows(349)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(339, 0) / Parameter_array_SGC120_R2(339, 5))
            frmMain.DataSet_string.Tables(0).Rows(350)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(340, 0) / Parameter_array_SGC120_R2(340, 5))
            frmMain.DataSet_string.Tables(0).Rows(351)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(341, 0) / Parameter_array_SGC120_R2(341, 5))
            ' If the table stops at row 351, this line fails only after every earlier cell has
            ' been written.
            frmMain.DataSet_string.Tables(0).Rows(352)(3) = Convert.ToDouble(Parameter_array_SGC120_R2(342, 0))

            ' This block fills the rows the blocks above skip: 25, 31, 37, 43, 49, 56, 84, 120 and
            ' 148, taking entries 0 to 8 of Aux_Inputs_Strings32. The entries are not in row
            ' order. Entry 5 goes to row 120, while entries 6 and 7 go to rows 56 and 84.
            ' Aux_Inputs_Strings32 must have at least 10 entries.
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = myDefinitions.Aux_Inputs_Strings32(0)
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = myDefinitions.Aux_Inputs_Strings32(1)
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = myDefinitions.Aux_Inputs_Strings32(2)
            frmMain.DataSet_string.Tables(0).Rows(43)(3) = myDefinitions.Aux_Inputs_Strings32(3)
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = myDefinitions.Aux_Inputs_Strings32(4)
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = myDefinitions.Aux_Inputs_Strings32(5)
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = myDefinitions.Aux_Inputs_Strings32(6)
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = myDefinitions.Aux_Inputs_Strings32(7)
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = myDefinitions.Aux_Inputs_Strings32(8)

            ' Row 0 takes entry 9, the last one used, rather than entry 0.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = myDefinitions.Aux_Inputs_Strings32(9)

            ' The grid is bound only after every cell has been written. If any line above fails,
            ' this binding is skipped and the grid keeps whatever source it had before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
            ' When False comes back, the caller cannot tell from the result which rows were filled
            ' before the failure.
            Return True
        Catch ex As Exception
            ' Any exception (a short table or array, a bad conversion, or a missing string entry)
            ' is swallowed and reported only as False. Cells written before the failure keep their
            ' new values; nothing is rolled back.
            Return False
        End Try
    End Function
End Module
