Partial Module M_GC500__R2

#Region "Prepare Datatable"

    ''' <summary>
    ''' Fills column 3 of the summary table from Parameter_array_GC500_R2, then binds that table to
    ''' the grid on frmFinalise. Returns True only when every cell was written and the grid was
    ''' bound. Any exception returns False instead.
    ''' </summary>
    Public Function PrepareDatatable_GC500_R2() As Boolean
        ' The indexes below need Tables(0) to have at least 341 rows (up to row 340) with a column
        ' 3, and Parameter_array_GC500_R2 to reach index 330 in its first dimension and index 5 in
        ' its second. Aux_Inputs_Strings must hold at least 10 entries. A shorter table or array
        ' throws and ends in the Catch below.
        Try
            'Main- Dataset Name based on BOTH Product Name + Version (eg: AGC200 1.2)
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            'Base
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(Parameter_array_GC500_R2(0, 0), 193)
            ' Row 1 above and rows 2 to 27 here take parameters 0 to 26, one row past their index,
            ' because row 0 is filled from Aux_Inputs_Strings(9) at the end. Throughout the
            ' function, the row is the parameter index plus one plus the number of terminal-string
            ' rows above it (29, 35, 41, 47, 53, 60, 92, 128, 160). For example, parameter 151
            ' lands on row 161 because nine such rows lie above it. Adding a parameter or a
            ' terminal row shifts every later row.
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(Parameter_array_GC500_R2(1, 0), 151)
            ' Rows 3 to 5 read parameters 2 to 4 through list 151, which many later sections also
            ' use. Only row 0 lies above these rows, so parameter 2 lands on row 2 + 1 = 3.
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(Parameter_array_GC500_R2(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(Parameter_array_GC500_R2(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5)(3) = GetStringFromInteger(Parameter_array_GC500_R2(4, 0), 151)
            ' Row 6 is the only row in the function that passes list 149. Changing that number
            ' changes the text looked up for parameter 5 but not the row it lands on.
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = GetStringFromInteger(Parameter_array_GC500_R2(5, 0), 149)
            ' Scaled values divide the raw value in column 0 by the divisor held in column 5 of
            ' the same parameter. For example, a raw 235 with a divisor of 10 shows 23.5.
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = Convert.ToDouble(Parameter_array_GC500_R2(6, 0) / Parameter_array_GC500_R2(6, 5))
            ' Row 8 goes back to list 151 for parameter 7. Row 9 below uses list 182, which no
            ' other row here passes.
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = GetStringFromInteger(Parameter_array_GC500_R2(7, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = GetStringFromInteger(Parameter_array_GC500_R2(8, 0), 182)
            ' Row 10 scales parameter 9 by its own column 5. What a zero in column 5 does depends
            ' on the array's element type. With integral or Double elements, Visual Basic's /
            ' gives Infinity or NaN and throws nothing, so the row is written and True is still
            ' returned. With Decimal elements it throws and ends in the Catch.
            frmMain.DataSet_string.Tables(0).Rows(10)(3) = Convert.ToDouble(Parameter_array_GC500_R2(9, 0) / Parameter_array_GC500_R2(9, 5))
            ' Rows 11 and 12 pass lists 184 and 198, and each of those lists appears only once in
            ' the function. Parameter 10 lands on row 11 because only row 0 lies above it.
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(Parameter_array_GC500_R2(10, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(Parameter_array_GC500_R2(11, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = GetStringFromInteger(Parameter_array_GC500_R2(12, 0), 151)
            ' List 200 is used only here and for row 20. These are the only two rows whose written
            ' text decides how a later row is written, so moving either line below its check
            ' changes rows 15 and 21.
            frmMain.DataSet_string.Tables(0).Rows(14)(3) = GetStringFromInteger(Parameter_array_GC500_R2(13, 0), 200)
            ' This check reads the text just written to row 14, so the line above must stay before
            ' it. When list 200 gives "Weekly", parameter 14 is shown as text from list 199.
            ' Otherwise it is shown as a plain number with no divisor applied. The match is on the
            ' text itself, so different wording for that list entry sends row 15 down the numeric
            ' branch.
            If frmMain.DataSet_string.Tables(0).Rows(14)(3) = "Weekly" Then
                ' In this branch the cell for row 15 holds whatever the list 199 lookup returns,
                ' while the other branch stores a Double. Code that reads row 15 back later must
                ' therefore handle both kinds of value, depending on what row 14 says.
                frmMain.DataSet_string.Tables(0).Rows(15)(3) = GetStringFromInteger(Parameter_array_GC500_R2(14, 0), 199)
            Else
                ' Only column 0 of parameter 14 is read here, so its column 5 is never used. For
                ' example, a raw 3 is stored as 3, not 0.3, even when column 5 holds 10.
                frmMain.DataSet_string.Tables(0).Rows(15)(3) = Convert.ToDouble(Parameter_array_GC500_R2(14, 0))
            End If
            ' These two rows divide by a fixed 100 rather than by column 5. For example, a raw
            ' 1530 shows 15.3. Here the conversion to Double happens before the division.
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = Convert.ToDouble(Parameter_array_GC500_R2(15, 0)) / 100
            ' Row 17 follows the same fixed-divisor rule for parameter 16, so a raw 250 shows 2.5.
            ' Column 5 of parameters 15 and 16 plays no part in these rows.
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = Convert.ToDouble(Parameter_array_GC500_R2(16, 0)) / 100
            ' Rows 18 and 19 take parameters 17 and 18 through list 151. Row 20 then takes
            ' parameter 19 through list 200, and that text decides how row 21 is written.
            frmMain.DataSet_string.Tables(0).Rows(18)(3) = GetStringFromInteger(Parameter_array_GC500_R2(17, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = GetStringFromInteger(Parameter_array_GC500_R2(18, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(20)(3) = GetStringFromInteger(Parameter_array_GC500_R2(19, 0), 200)
            ' Same rule as rows 14 and 15: row 20 must be written before this check, and row 21 is
            ' text from list 199 only when row 20 reads "Weekly".
            If frmMain.DataSet_string.Tables(0).Rows(20)(3) = "Weekly" Then
                ' Parameter 20 goes through list 199 here. It lands on row 21 because only row 0
                ' lies above it.
                frmMain.DataSet_string.Tables(0).Rows(21)(3) = GetStringFromInteger(Parameter_array_GC500_R2(20, 0), 199)
            Else
                ' As with row 15, parameter 20's column 5 is not read. A raw 7 is stored as 7.
                frmMain.DataSet_string.Tables(0).Rows(21)(3) = Convert.ToDouble(Parameter_array_GC500_R2(20, 0))
            End If
            ' Fixed divisor of 100 again, as for rows 16 and 17.
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = Convert.ToDouble(Parameter_array_GC500_R2(21, 0)) / 100
            ' Row 23 takes parameter 22 with the fixed divisor of 100. For example, a raw 5 shows
            ' 0.05.
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = Convert.ToDouble(Parameter_array_GC500_R2(22, 0)) / 100
            ' Rows 24 and 25 take parameters 23 and 24 through list 151.
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(Parameter_array_GC500_R2(23, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = GetStringFromInteger(Parameter_array_GC500_R2(24, 0), 151)
            ' Rows 26 and 27 are the last Base rows and are scaled by column 5. Row 28, the first
            ' AUX row, is written further down, after the Cos Phi section.
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = Convert.ToDouble(Parameter_array_GC500_R2(25, 0) / Parameter_array_GC500_R2(25, 5))
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = Convert.ToDouble(Parameter_array_GC500_R2(26, 0) / Parameter_array_GC500_R2(26, 5))
            'USL Autostart
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = GetStringFromInteger(Parameter_array_GC500_R2(58, 0), 151)
            ' USL Autostart rows 65 to 69 take parameters 58 to 62. The offset is 7 because row 0
            ' and the six terminal rows 29 to 60 lie above.
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = Convert.ToDouble(Parameter_array_GC500_R2(59, 0) / Parameter_array_GC500_R2(59, 5))
            ' Parameter 60 lands on row 60 + 7 = 67. The offset holds because row 0 and the six
            ' terminal rows 29, 35, 41, 47, 53 and 60 all lie above it.
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = GetStringFromInteger(Parameter_array_GC500_R2(60, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = Convert.ToDouble(Parameter_array_GC500_R2(61, 0) / Parameter_array_GC500_R2(61, 5))
            ' USL Autostart ends with a list 157 row. Sync Breaker at rows 133 to 137 and Cos Phi
            ' at rows 165 to 169 share its five-row shape: list 151, scaled, list 151, scaled,
            ' list 157.
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = GetStringFromInteger(Parameter_array_GC500_R2(62, 0), 157)
            'DSL Autostart
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = GetStringFromInteger(Parameter_array_GC500_R2(89, 0), 151)
            ' DSL Autostart rows 97 to 105 take parameters 89 to 97, with offset 8 because
            ' terminal row 92 also lies above.
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(Parameter_array_GC500_R2(90, 0) / Parameter_array_GC500_R2(90, 5))
            ' DSL Autostart has nine rows rather than five. They follow the pattern list 151,
            ' scaled, list 151, scaled, scaled, list 151, scaled, list 157, list 204.
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = GetStringFromInteger(Parameter_array_GC500_R2(91, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(Parameter_array_GC500_R2(92, 0) / Parameter_array_GC500_R2(92, 5))
            ' Parameter 93 lands on row 93 + 8 = 101. The extra step over USL Autostart comes from
            ' terminal row 92, filled from Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(Parameter_array_GC500_R2(93, 0) / Parameter_array_GC500_R2(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = GetStringFromInteger(Parameter_array_GC500_R2(94, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = Convert.ToDouble(Parameter_array_GC500_R2(95, 0) / Parameter_array_GC500_R2(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = GetStringFromInteger(Parameter_array_GC500_R2(96, 0), 157)
            ' Row 105 is the only row in the function that uses list 204, and it closes DSL
            ' Autostart. The rows that follow it, 106 to 125, are written further down.
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = GetStringFromInteger(Parameter_array_GC500_R2(97, 0), 204)
            'Sync Breaker
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = GetStringFromInteger(Parameter_array_GC500_R2(124, 0), 151)
            ' Sync Breaker rows 133 to 137 take parameters 124 to 128, with offset 9 because
            ' terminal row 128 also lies above.
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = Convert.ToDouble(Parameter_array_GC500_R2(125, 0) / Parameter_array_GC500_R2(125, 5))
            ' Sync Breaker repeats the USL Autostart shape. For example, parameter 127 lands on
            ' row 127 + 9 = 136.
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = GetStringFromInteger(Parameter_array_GC500_R2(126, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = Convert.ToDouble(Parameter_array_GC500_R2(127, 0) / Parameter_array_GC500_R2(127, 5))
            ' Row 137 takes parameter 128 through list 157 and closes Sync Breaker. Rows 138 to
            ' 157 come later in the function.
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = GetStringFromInteger(Parameter_array_GC500_R2(128, 0), 157)
            'Cos Phi
            frmMain.DataSet_string.Tables(0).Rows(165)(3) = GetStringFromInteger(Parameter_array_GC500_R2(155, 0), 151)
            ' Cos Phi rows 165 to 169 take parameters 155 to 159, with offset 10 because terminal
            ' row 160 also lies above. Every row from here to row 340 keeps offset 10.
            frmMain.DataSet_string.Tables(0).Rows(166)(3) = Convert.ToDouble(Parameter_array_GC500_R2(156, 0) / Parameter_array_GC500_R2(156, 5))
            ' Parameter 157 lands on row 157 + 10 = 167. Cos Phi has the same five-row shape as
            ' USL Autostart and Sync Breaker.
            frmMain.DataSet_string.Tables(0).Rows(167)(3) = GetStringFromInteger(Parameter_array_GC500_R2(157, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(168)(3) = Convert.ToDouble(Parameter_array_GC500_R2(158, 0) / Parameter_array_GC500_R2(158, 5))
            ' Row 169 ends Cos Phi. The scaled rows 170 to 189 that directly follow it are written
            ' after the AUX blocks.
            frmMain.DataSet_string.Tables(0).Rows(169)(3) = GetStringFromInteger(Parameter_array_GC500_R2(159, 0), 157)
            'AUX Inputs
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = GetStringFromInteger(Parameter_array_GC500_R2(27, 0), 15)
            ' Each AUX block is a list-15 row, then a terminal-string row left out here and filled
            ' from Aux_Inputs_Strings near the end, then rows from lists 166, 157 and 55 and one
            ' scaled value. That is why row 29 is skipped between rows 28 and 30, and the same gap
            ' repeats in every block.
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(Parameter_array_GC500_R2(28, 0), 166)
            ' The first AUX block covers rows 28 to 33 and parameters 27 to 31. Parameter 28 lands
            ' on row 28 + 1 + 1 = 30, because row 0 and terminal row 29 both lie above it.
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = GetStringFromInteger(Parameter_array_GC500_R2(29, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = GetStringFromInteger(Parameter_array_GC500_R2(30, 0), 55)
            ' Row 33 scales parameter 31 by its column 5 and closes the first block. Five
            ' parameters fill six rows, because one row of each block is the terminal string.
            frmMain.DataSet_string.Tables(0).Rows(33)(3) = Convert.ToDouble(Parameter_array_GC500_R2(31, 0) / Parameter_array_GC500_R2(31, 5))
            ' The second block starts at row 34 with parameter 32 (32 + 1 + 1). Its terminal row
            ' 35 then pushes parameter 33 down to row 36.
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = GetStringFromInteger(Parameter_array_GC500_R2(32, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(Parameter_array_GC500_R2(33, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = GetStringFromInteger(Parameter_array_GC500_R2(34, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(38)(3) = GetStringFromInteger(Parameter_array_GC500_R2(35, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = Convert.ToDouble(Parameter_array_GC500_R2(36, 0) / Parameter_array_GC500_R2(36, 5))
            ' The third block covers rows 40 to 45 and parameters 37 to 41, and its terminal row
            ' 41 takes Aux_Inputs_Strings(2). Parameter 38 lands on row 38 + 1 + 3 = 42.
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = GetStringFromInteger(Parameter_array_GC500_R2(37, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(Parameter_array_GC500_R2(38, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(43)(3) = GetStringFromInteger(Parameter_array_GC500_R2(39, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = GetStringFromInteger(Parameter_array_GC500_R2(40, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = Convert.ToDouble(Parameter_array_GC500_R2(41, 0) / Parameter_array_GC500_R2(41, 5))
            ' The fourth block covers rows 46 to 51 and parameters 42 to 46, with terminal row 47
            ' from Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = GetStringFromInteger(Parameter_array_GC500_R2(42, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = GetStringFromInteger(Parameter_array_GC500_R2(43, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = GetStringFromInteger(Parameter_array_GC500_R2(44, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = GetStringFromInteger(Parameter_array_GC500_R2(45, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = Convert.ToDouble(Parameter_array_GC500_R2(46, 0) / Parameter_array_GC500_R2(46, 5))
            ' The fifth block covers rows 52 to 57 and parameters 47 to 51, with terminal row 53
            ' from Aux_Inputs_Strings(4).
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = GetStringFromInteger(Parameter_array_GC500_R2(47, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(54)(3) = GetStringFromInteger(Parameter_array_GC500_R2(48, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = GetStringFromInteger(Parameter_array_GC500_R2(49, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = GetStringFromInteger(Parameter_array_GC500_R2(50, 0), 55)
            ' Row 57 closes the fifth plain block. Row 58 below is not an AUX list-15 row but the
            ' list 57 leading row of the next block.
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = Convert.ToDouble(Parameter_array_GC500_R2(51, 0) / Parameter_array_GC500_R2(51, 5))
            ' Row 58 is an extra leading row from list 57 before a standard AUX block at rows 59
            ' to 64. Rows 90, 126 and 158 play the same part for their blocks, with lists 58, 56
            ' and 78.
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = GetStringFromInteger(Parameter_array_GC500_R2(52, 0), 57)
            ' Parameter 53 lands on row 53 + 1 + 5 = 59. This block's terminal row 60 takes
            ' Aux_Inputs_Strings(6), not entry 5.
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = GetStringFromInteger(Parameter_array_GC500_R2(53, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = GetStringFromInteger(Parameter_array_GC500_R2(54, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = GetStringFromInteger(Parameter_array_GC500_R2(55, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = GetStringFromInteger(Parameter_array_GC500_R2(56, 0), 55)
            ' Parameter 57 lands on row 57 + 1 + 6 = 64. Row 65, the next row, starts USL
            ' Autostart.
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = Convert.ToDouble(Parameter_array_GC500_R2(57, 0) / Parameter_array_GC500_R2(57, 5))
            ' These AUX blocks are written here although their rows lie inside later sections (90
            ' to 96, 126 to 132, 158 to 164). Statement order does not matter, because each cell
            ' is written once and only the two Weekly checks read back a cell.
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = GetStringFromInteger(Parameter_array_GC500_R2(83, 0), 58)
            ' Parameter 84 lands on row 84 + 1 + 6 = 91. Terminal row 92 of this block is filled
            ' from Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = GetStringFromInteger(Parameter_array_GC500_R2(84, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = GetStringFromInteger(Parameter_array_GC500_R2(85, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = GetStringFromInteger(Parameter_array_GC500_R2(86, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = GetStringFromInteger(Parameter_array_GC500_R2(87, 0), 55)
            ' Parameter 88 lands on row 88 + 1 + 7 = 96. Row 97, the next row, starts DSL
            ' Autostart.
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = Convert.ToDouble(Parameter_array_GC500_R2(88, 0) / Parameter_array_GC500_R2(88, 5))
            ' Row 158 is the list 78 leading row for the block that ends at row 164. Parameter 150
            ' in the next line lands on row 150 + 1 + 8 = 159, because terminal row 160 lies below
            ' it.
            frmMain.DataSet_string.Tables(0).Rows(158)(3) = GetStringFromInteger(Parameter_array_GC500_R2(149, 0), 78)
            frmMain.DataSet_string.Tables(0).Rows(159)(3) = GetStringFromInteger(Parameter_array_GC500_R2(150, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(161)(3) = GetStringFromInteger(Parameter_array_GC500_R2(151, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(162)(3) = GetStringFromInteger(Parameter_array_GC500_R2(152, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(163)(3) = GetStringFromInteger(Parameter_array_GC500_R2(153, 0), 55)
            ' Parameter 154 lands on row 154 + 10 = 164, and row 165 starts Cos Phi. Terminal row
            ' 160 of this block takes Aux_Inputs_Strings(8).
            frmMain.DataSet_string.Tables(0).Rows(164)(3) = Convert.ToDouble(Parameter_array_GC500_R2(154, 0) / Parameter_array_GC500_R2(154, 5))
            ' Parameter 118 lands on row 118 + 1 + 7 = 126. This block's terminal row 128 is
            ' filled from Aux_Inputs_Strings(5), so entry 5 belongs to this block and not to the
            ' block at row 58.
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = GetStringFromInteger(Parameter_array_GC500_R2(118, 0), 56)
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = GetStringFromInteger(Parameter_array_GC500_R2(119, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = GetStringFromInteger(Parameter_array_GC500_R2(120, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = GetStringFromInteger(Parameter_array_GC500_R2(121, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = GetStringFromInteger(Parameter_array_GC500_R2(122, 0), 55)
            ' Parameter 123 lands on row 123 + 1 + 8 = 132. Row 133, the next row, starts Sync
            ' Breaker.
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = Convert.ToDouble(Parameter_array_GC500_R2(123, 0) / Parameter_array_GC500_R2(123, 5))
            ' Rows 170 to 189 take parameters 160 to 179, all scaled, at offset 10.
            frmMain.DataSet_string.Tables(0).Rows(170)(3) = Convert.ToDouble(Parameter_array_GC500_R2(160, 0) / Parameter_array_GC500_R2(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(171)(3) = Convert.ToDouble(Parameter_array_GC500_R2(161, 0) / Parameter_array_GC500_R2(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(172)(3) = Convert.ToDouble(Parameter_array_GC500_R2(162, 0) / Parameter_array_GC500_R2(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = Convert.ToDouble(Parameter_array_GC500_R2(163, 0) / Parameter_array_GC500_R2(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(174)(3) = Convert.ToDouble(Parameter_array_GC500_R2(164, 0) / Parameter_array_GC500_R2(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = Convert.ToDouble(Parameter_array_GC500_R2(165, 0) / Parameter_array_GC500_R2(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(176)(3) = Convert.ToDouble(Parameter_array_GC500_R2(166, 0) / Parameter_array_GC500_R2(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = Convert.ToDouble(Parameter_array_GC500_R2(167, 0) / Parameter_array_GC500_R2(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = Convert.ToDouble(Parameter_array_GC500_R2(168, 0) / Parameter_array_GC500_R2(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = Convert.ToDouble(Parameter_array_GC500_R2(169, 0) / Parameter_array_GC500_R2(169, 5))
            ' Each row in this run has its own divisor in column 5, so two neighbouring rows can
            ' scale differently. For example, parameter 170 with a raw 4000 and divisor 100 shows
            ' 40 on row 180.
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = Convert.ToDouble(Parameter_array_GC500_R2(170, 0) / Parameter_array_GC500_R2(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = Convert.ToDouble(Parameter_array_GC500_R2(171, 0) / Parameter_array_GC500_R2(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = Convert.ToDouble(Parameter_array_GC500_R2(172, 0) / Parameter_array_GC500_R2(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = Convert.ToDouble(Parameter_array_GC500_R2(173, 0) / Parameter_array_GC500_R2(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = Convert.ToDouble(Parameter_array_GC500_R2(174, 0) / Parameter_array_GC500_R2(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = Convert.ToDouble(Parameter_array_GC500_R2(175, 0) / Parameter_array_GC500_R2(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = Convert.ToDouble(Parameter_array_GC500_R2(176, 0) / Parameter_array_GC500_R2(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = Convert.ToDouble(Parameter_array_GC500_R2(177, 0) / Parameter_array_GC500_R2(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = Convert.ToDouble(Parameter_array_GC500_R2(178, 0) / Parameter_array_GC500_R2(178, 5))
            ' Row 189 is the last of this run, and row 190 starts CAN Open. Parameter 179 lands on
            ' row 179 + 10 = 189.
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = Convert.ToDouble(Parameter_array_GC500_R2(179, 0) / Parameter_array_GC500_R2(179, 5))
            ' Rows 70 to 89 take parameters 63 to 82 at offset 7, filling the span between the USL
            ' Autostart rows and the AUX block at row 90.
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = Convert.ToDouble(Parameter_array_GC500_R2(63, 0) / Parameter_array_GC500_R2(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = Convert.ToDouble(Parameter_array_GC500_R2(64, 0) / Parameter_array_GC500_R2(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = Convert.ToDouble(Parameter_array_GC500_R2(65, 0) / Parameter_array_GC500_R2(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = Convert.ToDouble(Parameter_array_GC500_R2(66, 0) / Parameter_array_GC500_R2(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = Convert.ToDouble(Parameter_array_GC500_R2(67, 0) / Parameter_array_GC500_R2(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = Convert.ToDouble(Parameter_array_GC500_R2(68, 0) / Parameter_array_GC500_R2(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = Convert.ToDouble(Parameter_array_GC500_R2(69, 0) / Parameter_array_GC500_R2(69, 5))

            ' Parameter 70 lands on row 70 + 7 = 77. No terminal row lies between rows 65 and 90,
            ' so the offset stays at 7 for the whole run.
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = Convert.ToDouble(Parameter_array_GC500_R2(70, 0) / Parameter_array_GC500_R2(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = Convert.ToDouble(Parameter_array_GC500_R2(71, 0) / Parameter_array_GC500_R2(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = Convert.ToDouble(Parameter_array_GC500_R2(72, 0) / Parameter_array_GC500_R2(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = Convert.ToDouble(Parameter_array_GC500_R2(73, 0) / Parameter_array_GC500_R2(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = Convert.ToDouble(Parameter_array_GC500_R2(74, 0) / Parameter_array_GC500_R2(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = Convert.ToDouble(Parameter_array_GC500_R2(75, 0) / Parameter_array_GC500_R2(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = Convert.ToDouble(Parameter_array_GC500_R2(76, 0) / Parameter_array_GC500_R2(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = Convert.ToDouble(Parameter_array_GC500_R2(77, 0) / Parameter_array_GC500_R2(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = Convert.ToDouble(Parameter_array_GC500_R2(78, 0) / Parameter_array_GC500_R2(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = Convert.ToDouble(Parameter_array_GC500_R2(79, 0) / Parameter_array_GC500_R2(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = Convert.ToDouble(Parameter_array_GC500_R2(80, 0) / Parameter_array_GC500_R2(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(Parameter_array_GC500_R2(81, 0) / Parameter_array_GC500_R2(81, 5))
            ' Row 89 takes parameter 82, the last before the list 58 leading row at row 90, which
            ' takes parameter 83.
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = Convert.ToDouble(Parameter_array_GC500_R2(82, 0) / Parameter_array_GC500_R2(82, 5))
            ' Rows 106 to 125 take parameters 98 to 117 at offset 8.
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = Convert.ToDouble(Parameter_array_GC500_R2(98, 0) / Parameter_array_GC500_R2(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = Convert.ToDouble(Parameter_array_GC500_R2(99, 0) / Parameter_array_GC500_R2(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = Convert.ToDouble(Parameter_array_GC500_R2(100, 0) / Parameter_array_GC500_R2(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = Convert.ToDouble(Parameter_array_GC500_R2(101, 0) / Parameter_array_GC500_R2(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = Convert.ToDouble(Parameter_array_GC500_R2(102, 0) / Parameter_array_GC500_R2(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = Convert.ToDouble(Parameter_array_GC500_R2(103, 0) / Parameter_array_GC500_R2(103, 5))
            ' Parameter 102 lands on row 102 + 8 = 110. Terminal row 92 is the only extra row
            ' added since the previous run.
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = Convert.ToDouble(Parameter_array_GC500_R2(104, 0) / Parameter_array_GC500_R2(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = Convert.ToDouble(Parameter_array_GC500_R2(105, 0) / Parameter_array_GC500_R2(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = Convert.ToDouble(Parameter_array_GC500_R2(106, 0) / Parameter_array_GC500_R2(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = Convert.ToDouble(Parameter_array_GC500_R2(107, 0) / Parameter_array_GC500_R2(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(Parameter_array_GC500_R2(108, 0) / Parameter_array_GC500_R2(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(Parameter_array_GC500_R2(109, 0) / Parameter_array_GC500_R2(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = Convert.ToDouble(Parameter_array_GC500_R2(110, 0) / Parameter_array_GC500_R2(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = Convert.ToDouble(Parameter_array_GC500_R2(111, 0) / Parameter_array_GC500_R2(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = Convert.ToDouble(Parameter_array_GC500_R2(112, 0) / Parameter_array_GC500_R2(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = Convert.ToDouble(Parameter_array_GC500_R2(113, 0) / Parameter_array_GC500_R2(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = Convert.ToDouble(Parameter_array_GC500_R2(114, 0) / Parameter_array_GC500_R2(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = Convert.ToDouble(Parameter_array_GC500_R2(115, 0) / Parameter_array_GC500_R2(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(Parameter_array_GC500_R2(116, 0) / Parameter_array_GC500_R2(116, 5))
            ' Row 125 takes parameter 117. Row 126 after it is the list 56 leading row written
            ' earlier, which takes parameter 118.
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = Convert.ToDouble(Parameter_array_GC500_R2(117, 0) / Parameter_array_GC500_R2(117, 5))
            ' Rows 138 to 157 take parameters 129 to 148 at offset 9.
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = Convert.ToDouble(Parameter_array_GC500_R2(129, 0) / Parameter_array_GC500_R2(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = Convert.ToDouble(Parameter_array_GC500_R2(130, 0) / Parameter_array_GC500_R2(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = Convert.ToDouble(Parameter_array_GC500_R2(131, 0) / Parameter_array_GC500_R2(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = Convert.ToDouble(Parameter_array_GC500_R2(132, 0) / Parameter_array_GC500_R2(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = Convert.ToDouble(Parameter_array_GC500_R2(133, 0) / Parameter_array_GC500_R2(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = Convert.ToDouble(Parameter_array_GC500_R2(134, 0) / Parameter_array_GC500_R2(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = Convert.ToDouble(Parameter_array_GC500_R2(135, 0) / Parameter_array_GC500_R2(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = Convert.ToDouble(Parameter_array_GC500_R2(136, 0) / Parameter_array_GC500_R2(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = Convert.ToDouble(Parameter_array_GC500_R2(137, 0) / Parameter_array_GC500_R2(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = Convert.ToDouble(Parameter_array_GC500_R2(138, 0) / Parameter_array_GC500_R2(138, 5))
            ' Parameter 139 lands on row 139 + 9 = 148. Terminal row 128 is the extra row added
            ' since the previous run.
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = Convert.ToDouble(Parameter_array_GC500_R2(139, 0) / Parameter_array_GC500_R2(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = Convert.ToDouble(Parameter_array_GC500_R2(140, 0) / Parameter_array_GC500_R2(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(150)(3) = Convert.ToDouble(Parameter_array_GC500_R2(141, 0) / Parameter_array_GC500_R2(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(151)(3) = Convert.ToDouble(Parameter_array_GC500_R2(142, 0) / Parameter_array_GC500_R2(142, 5))
            frmMain.DataSet_string.Tables(0).Rows(152)(3) = Convert.ToDouble(Parameter_array_GC500_R2(143, 0) / Parameter_array_GC500_R2(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(153)(3) = Convert.ToDouble(Parameter_array_GC500_R2(144, 0) / Parameter_array_GC500_R2(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(154)(3) = Convert.ToDouble(Parameter_array_GC500_R2(145, 0) / Parameter_array_GC500_R2(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(155)(3) = Convert.ToDouble(Parameter_array_GC500_R2(146, 0) / Parameter_array_GC500_R2(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(156)(3) = Convert.ToDouble(Parameter_array_GC500_R2(147, 0) / Parameter_array_GC500_R2(147, 5))
            ' Row 157 takes parameter 148. Row 158 after it is the list 78 leading row written
            ' earlier, which takes parameter 149.
            frmMain.DataSet_string.Tables(0).Rows(157)(3) = Convert.ToDouble(Parameter_array_GC500_R2(148, 0) / Parameter_array_GC500_R2(148, 5))
            'CAN Open
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = GetStringFromInteger(Parameter_array_GC500_R2(180, 0), 101)
            ' Rows 190 to 201 come in pairs for parameters 180 to 191. The first of each pair uses
            ' list 101 and the second uses list 167. Rows 202 to 219 that follow are all scaled.
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = GetStringFromInteger(Parameter_array_GC500_R2(181, 0), 167)
            ' Parameter 182 lands on row 182 + 10 = 192. The pairs go list 101 on even rows and
            ' list 167 on odd rows, so inserting one row would swap every later pair.
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = GetStringFromInteger(Parameter_array_GC500_R2(182, 0), 101)
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = GetStringFromInteger(Parameter_array_GC500_R2(183, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = GetStringFromInteger(Parameter_array_GC500_R2(184, 0), 101)
            frmMain.DataSet_string.Tables(0).Rows(195)(3) = GetStringFromInteger(Parameter_array_GC500_R2(185, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = GetStringFromInteger(Parameter_array_GC500_R2(186, 0), 101)
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = GetStringFromInteger(Parameter_array_GC500_R2(187, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(198)(3) = GetStringFromInteger(Parameter_array_GC500_R2(188, 0), 101)
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = GetStringFromInteger(Parameter_array_GC500_R2(189, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(200)(3) = GetStringFromInteger(Parameter_array_GC500_R2(190, 0), 101)
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = GetStringFromInteger(Parameter_array_GC500_R2(191, 0), 167)
            ' Rows 202 to 219 take parameters 192 to 209, and each is divided by its own column 5
            ' value.
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = Convert.ToDouble(Parameter_array_GC500_R2(192, 0) / Parameter_array_GC500_R2(192, 5))
            frmMain.DataSet_string.Tables(0).Rows(203)(3) = Convert.ToDouble(Parameter_array_GC500_R2(193, 0) / Parameter_array_GC500_R2(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = Convert.ToDouble(Parameter_array_GC500_R2(194, 0) / Parameter_array_GC500_R2(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = Convert.ToDouble(Parameter_array_GC500_R2(195, 0) / Parameter_array_GC500_R2(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = Convert.ToDouble(Parameter_array_GC500_R2(196, 0) / Parameter_array_GC500_R2(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = Convert.ToDouble(Parameter_array_GC500_R2(197, 0) / Parameter_array_GC500_R2(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(208)(3) = Convert.ToDouble(Parameter_array_GC500_R2(198, 0) / Parameter_array_GC500_R2(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = Convert.ToDouble(Parameter_array_GC500_R2(199, 0) / Parameter_array_GC500_R2(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = Convert.ToDouble(Parameter_array_GC500_R2(200, 0) / Parameter_array_GC500_R2(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = Convert.ToDouble(Parameter_array_GC500_R2(201, 0) / Parameter_array_GC500_R2(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = Convert.ToDouble(Parameter_array_GC500_R2(202, 0) / Parameter_array_GC500_R2(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = Convert.ToDouble(Parameter_array_GC500_R2(203, 0) / Parameter_array_GC500_R2(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = Convert.ToDouble(Parameter_array_GC500_R2(204, 0) / Parameter_array_GC500_R2(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = Convert.ToDouble(Parameter_array_GC500_R2(205, 0) / Parameter_array_GC500_R2(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = Convert.ToDouble(Parameter_array_GC500_R2(206, 0) / Parameter_array_GC500_R2(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(217)(3) = Convert.ToDouble(Parameter_array_GC500_R2(207, 0) / Parameter_array_GC500_R2(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = Convert.ToDouble(Parameter_array_GC500_R2(208, 0) / Parameter_array_GC500_R2(208, 5))
            ' Row 219 ends CAN Open with parameter 209. Parameter 210 then opens the next section
            ' on row 220, still at offset 10.
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(Parameter_array_GC500_R2(209, 0) / Parameter_array_GC500_R2(209, 5))
            'Parameter Protection
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = GetStringFromInteger(Parameter_array_GC500_R2(210, 0), 168)
            ' Row 221 uses list 172, and no other row here does. List 194 in the next line is used
            ' again only for row 260.
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = GetStringFromInteger(Parameter_array_GC500_R2(211, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = GetStringFromInteger(Parameter_array_GC500_R2(212, 0), 194)
            ' Row 223 stores a Double, while row 224 below stores the same kind of quotient as
            ' text. Code that reads these two cells back sees different value types.
            frmMain.DataSet_string.Tables(0).Rows(223)(3) = Convert.ToDouble(Parameter_array_GC500_R2(213, 0) / Parameter_array_GC500_R2(213, 5))
            ' This row stores the quotient as text from Convert.ToString, formatted with the
            ' current culture's number format, rather than as a Double.
            frmMain.DataSet_string.Tables(0).Rows(224)(3) = Convert.ToString(Parameter_array_GC500_R2(214, 0) / Parameter_array_GC500_R2(214, 5))
            ' Rows 225 to 227 take parameters 215 to 217 through lists 151, 157 and 151.
            frmMain.DataSet_string.Tables(0).Rows(225)(3) = GetStringFromInteger(Parameter_array_GC500_R2(215, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(226)(3) = GetStringFromInteger(Parameter_array_GC500_R2(216, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(227)(3) = GetStringFromInteger(Parameter_array_GC500_R2(217, 0), 151)
            ' Rows 228 to 243 form eight pairs for parameters 218 to 233: a list 168 row, then a
            ' scaled row. Row 220 above also uses list 168 but stands alone.
            frmMain.DataSet_string.Tables(0).Rows(228)(3) = GetStringFromInteger(Parameter_array_GC500_R2(218, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(229)(3) = Convert.ToDouble(Parameter_array_GC500_R2(219, 0) / Parameter_array_GC500_R2(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(230)(3) = GetStringFromInteger(Parameter_array_GC500_R2(220, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(231)(3) = Convert.ToDouble(Parameter_array_GC500_R2(221, 0) / Parameter_array_GC500_R2(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(232)(3) = GetStringFromInteger(Parameter_array_GC500_R2(222, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = Convert.ToDouble(Parameter_array_GC500_R2(223, 0) / Parameter_array_GC500_R2(223, 5))
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = GetStringFromInteger(Parameter_array_GC500_R2(224, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = Convert.ToDouble(Parameter_array_GC500_R2(225, 0) / Parameter_array_GC500_R2(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = GetStringFromInteger(Parameter_array_GC500_R2(226, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = Convert.ToDouble(Parameter_array_GC500_R2(227, 0) / Parameter_array_GC500_R2(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = GetStringFromInteger(Parameter_array_GC500_R2(228, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = Convert.ToDouble(Parameter_array_GC500_R2(229, 0) / Parameter_array_GC500_R2(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(240)(3) = GetStringFromInteger(Parameter_array_GC500_R2(230, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = Convert.ToDouble(Parameter_array_GC500_R2(231, 0) / Parameter_array_GC500_R2(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = GetStringFromInteger(Parameter_array_GC500_R2(232, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(243)(3) = Convert.ToDouble(Parameter_array_GC500_R2(233, 0) / Parameter_array_GC500_R2(233, 5))
            ' Row 244 scales parameter 234 and ends the pairs. The next parameter, 235, goes to
            ' row 245 and is written three lines down.
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = Convert.ToDouble(Parameter_array_GC500_R2(234, 0) / Parameter_array_GC500_R2(234, 5))
            ' Rows 246 and 247 are written before row 245, and rows 252 and 253 before row 251.
            ' Nothing here reads those cells back, so the order has no effect.
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = Convert.ToDouble(Parameter_array_GC500_R2(236, 0) / Parameter_array_GC500_R2(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(247)(3) = Convert.ToDouble(Parameter_array_GC500_R2(237, 0) / Parameter_array_GC500_R2(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = GetStringFromInteger(Parameter_array_GC500_R2(235, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = Convert.ToDouble(Parameter_array_GC500_R2(238, 0) / Parameter_array_GC500_R2(238, 5))
            ' Row 249 is the only row that uses list 169. It lands at 239 + 10.
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = GetStringFromInteger(Parameter_array_GC500_R2(239, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = Convert.ToDouble(Parameter_array_GC500_R2(240, 0) / Parameter_array_GC500_R2(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = Convert.ToDouble(Parameter_array_GC500_R2(242, 0) / Parameter_array_GC500_R2(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = Convert.ToDouble(Parameter_array_GC500_R2(243, 0) / Parameter_array_GC500_R2(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = GetStringFromInteger(Parameter_array_GC500_R2(241, 0), 157)
            ' Row 254 takes parameter 244 through list 157. It is the third list 157 row in rows
            ' 245 to 254, after rows 245 and 251.
            frmMain.DataSet_string.Tables(0).Rows(254)(3) = GetStringFromInteger(Parameter_array_GC500_R2(244, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = Convert.ToDouble(Parameter_array_GC500_R2(245, 0) / Parameter_array_GC500_R2(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = Convert.ToDouble(Parameter_array_GC500_R2(246, 0) / Parameter_array_GC500_R2(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = GetStringFromInteger(Parameter_array_GC500_R2(247, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(258)(3) = Convert.ToDouble(Parameter_array_GC500_R2(248, 0) / Parameter_array_GC500_R2(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(259)(3) = GetStringFromInteger(Parameter_array_GC500_R2(249, 0), 151)
            ' Row 260 takes parameter 250 through list 194, the same list as row 222.
            frmMain.DataSet_string.Tables(0).Rows(260)(3) = GetStringFromInteger(Parameter_array_GC500_R2(250, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(261)(3) = GetStringFromInteger(Parameter_array_GC500_R2(251, 0), 151)
            ' Row 262 is the only row that uses list 156.
            frmMain.DataSet_string.Tables(0).Rows(262)(3) = GetStringFromInteger(Parameter_array_GC500_R2(252, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(263)(3) = GetStringFromInteger(Parameter_array_GC500_R2(253, 0), 151)
            ' From row 264 to row 275 the rows come in four groups of three: a list 151 row, then
            ' two scaled rows. They cover parameters 254 to 265.
            frmMain.DataSet_string.Tables(0).Rows(264)(3) = GetStringFromInteger(Parameter_array_GC500_R2(254, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(265)(3) = Convert.ToDouble(Parameter_array_GC500_R2(255, 0) / Parameter_array_GC500_R2(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(266)(3) = Convert.ToDouble(Parameter_array_GC500_R2(256, 0) / Parameter_array_GC500_R2(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(267)(3) = GetStringFromInteger(Parameter_array_GC500_R2(257, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(268)(3) = Convert.ToDouble(Parameter_array_GC500_R2(258, 0) / Parameter_array_GC500_R2(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(269)(3) = Convert.ToDouble(Parameter_array_GC500_R2(259, 0) / Parameter_array_GC500_R2(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(270)(3) = GetStringFromInteger(Parameter_array_GC500_R2(260, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(271)(3) = Convert.ToDouble(Parameter_array_GC500_R2(261, 0) / Parameter_array_GC500_R2(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(272)(3) = Convert.ToDouble(Parameter_array_GC500_R2(262, 0) / Parameter_array_GC500_R2(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(273)(3) = GetStringFromInteger(Parameter_array_GC500_R2(263, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(274)(3) = Convert.ToDouble(Parameter_array_GC500_R2(264, 0) / Parameter_array_GC500_R2(264, 5))
            frmMain.DataSet_string.Tables(0).Rows(275)(3) = Convert.ToDouble(Parameter_array_GC500_R2(265, 0) / Parameter_array_GC500_R2(265, 5))
            ' Parameter 266 goes in as its raw value turned into text, with no divisor applied.
            frmMain.DataSet_string.Tables(0).Rows(276)(3) = Convert.ToString(Parameter_array_GC500_R2(266, 0))
            ' Row 277 takes parameter 267, right after the text-valued row 276. Each row in 277 to
            ' 281 except row 278 goes through list 151.
            frmMain.DataSet_string.Tables(0).Rows(277)(3) = GetStringFromInteger(Parameter_array_GC500_R2(267, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(278)(3) = Convert.ToDouble(Parameter_array_GC500_R2(268, 0) / Parameter_array_GC500_R2(268, 5))
            frmMain.DataSet_string.Tables(0).Rows(279)(3) = GetStringFromInteger(Parameter_array_GC500_R2(269, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(280)(3) = GetStringFromInteger(Parameter_array_GC500_R2(270, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(281)(3) = GetStringFromInteger(Parameter_array_GC500_R2(271, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(282)(3) = Convert.ToDouble(Parameter_array_GC500_R2(272, 0) / Parameter_array_GC500_R2(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(283)(3) = Convert.ToDouble(Parameter_array_GC500_R2(273, 0) / Parameter_array_GC500_R2(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(284)(3) = Convert.ToDouble(Parameter_array_GC500_R2(274, 0) / Parameter_array_GC500_R2(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(285)(3) = GetStringFromInteger(Parameter_array_GC500_R2(275, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(286)(3) = Convert.ToDouble(Parameter_array_GC500_R2(276, 0) / Parameter_array_GC500_R2(276, 5))
            ' Row 287 is the only row that uses list 175.
            frmMain.DataSet_string.Tables(0).Rows(287)(3) = GetStringFromInteger(Parameter_array_GC500_R2(277, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(288)(3) = Convert.ToDouble(Parameter_array_GC500_R2(278, 0) / Parameter_array_GC500_R2(278, 5))
            frmMain.DataSet_string.Tables(0).Rows(289)(3) = Convert.ToDouble(Parameter_array_GC500_R2(279, 0) / Parameter_array_GC500_R2(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(290)(3) = GetStringFromInteger(Parameter_array_GC500_R2(280, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(291)(3) = Convert.ToDouble(Parameter_array_GC500_R2(281, 0) / Parameter_array_GC500_R2(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(292)(3) = Convert.ToDouble(Parameter_array_GC500_R2(282, 0) / Parameter_array_GC500_R2(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(293)(3) = Convert.ToDouble(Parameter_array_GC500_R2(283, 0) / Parameter_array_GC500_R2(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(294)(3) = Convert.ToDouble(Parameter_array_GC500_R2(284, 0) / Parameter_array_GC500_R2(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(295)(3) = Convert.ToDouble(Parameter_array_GC500_R2(285, 0) / Parameter_array_GC500_R2(285, 5))
            ' Rows 296, 299 and 302 use list 157, and each is followed by two scaled rows. Row 305
            ' adds a third scaled row before list 151 returns at row 306.
            frmMain.DataSet_string.Tables(0).Rows(296)(3) = GetStringFromInteger(Parameter_array_GC500_R2(286, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(297)(3) = Convert.ToDouble(Parameter_array_GC500_R2(287, 0) / Parameter_array_GC500_R2(287, 5))
            frmMain.DataSet_string.Tables(0).Rows(298)(3) = Convert.ToDouble(Parameter_array_GC500_R2(288, 0) / Parameter_array_GC500_R2(288, 5))
            frmMain.DataSet_string.Tables(0).Rows(299)(3) = GetStringFromInteger(Parameter_array_GC500_R2(289, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(300)(3) = Convert.ToDouble(Parameter_array_GC500_R2(290, 0) / Parameter_array_GC500_R2(290, 5))
            frmMain.DataSet_string.Tables(0).Rows(301)(3) = Convert.ToDouble(Parameter_array_GC500_R2(291, 0) / Parameter_array_GC500_R2(291, 5))
            frmMain.DataSet_string.Tables(0).Rows(302)(3) = GetStringFromInteger(Parameter_array_GC500_R2(292, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(303)(3) = Convert.ToDouble(Parameter_array_GC500_R2(293, 0) / Parameter_array_GC500_R2(293, 5))
            frmMain.DataSet_string.Tables(0).Rows(304)(3) = Convert.ToDouble(Parameter_array_GC500_R2(294, 0) / Parameter_array_GC500_R2(294, 5))
            frmMain.DataSet_string.Tables(0).Rows(305)(3) = Convert.ToDouble(Parameter_array_GC500_R2(295, 0) / Parameter_array_GC500_R2(295, 5))
            frmMain.DataSet_string.Tables(0).Rows(306)(3) = GetStringFromInteger(Parameter_array_GC500_R2(296, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(307)(3) = Convert.ToDouble(Parameter_array_GC500_R2(297, 0) / Parameter_array_GC500_R2(297, 5))
            ' Row 308 is the only row that uses list 165. Row 313 below is the only one that uses
            ' list 201.
            frmMain.DataSet_string.Tables(0).Rows(308)(3) = GetStringFromInteger(Parameter_array_GC500_R2(298, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(309)(3) = Convert.ToDouble(Parameter_array_GC500_R2(299, 0) / Parameter_array_GC500_R2(299, 5))
            frmMain.DataSet_string.Tables(0).Rows(310)(3) = Convert.ToDouble(Parameter_array_GC500_R2(300, 0) / Parameter_array_GC500_R2(300, 5))
            frmMain.DataSet_string.Tables(0).Rows(311)(3) = Convert.ToDouble(Parameter_array_GC500_R2(301, 0) / Parameter_array_GC500_R2(301, 5))
            frmMain.DataSet_string.Tables(0).Rows(312)(3) = Convert.ToDouble(Parameter_array_GC500_R2(302, 0) / Parameter_array_GC500_R2(302, 5))
            frmMain.DataSet_string.Tables(0).Rows(313)(3) = GetStringFromInteger(Parameter_array_GC500_R2(303, 0), 201)
            ' From here, parameters 304, 306 to 311, 313, 314, 322 and 330 are shown raw as
            ' Double, without the column 5 divisor. Only the lines that read index 5 are scaled.
            frmMain.DataSet_string.Tables(0).Rows(314)(3) = Convert.ToDouble(Parameter_array_GC500_R2(304, 0))
            ' Row 315 takes parameter 305 through list 171, between the raw rows 314 and 316. For
            ' example, a raw 1200 on row 316 is stored as 1200, whatever column 5 holds.
            frmMain.DataSet_string.Tables(0).Rows(315)(3) = GetStringFromInteger(Parameter_array_GC500_R2(305, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(316)(3) = Convert.ToDouble(Parameter_array_GC500_R2(306, 0))
            frmMain.DataSet_string.Tables(0).Rows(317)(3) = Convert.ToDouble(Parameter_array_GC500_R2(307, 0))
            frmMain.DataSet_string.Tables(0).Rows(318)(3) = Convert.ToDouble(Parameter_array_GC500_R2(308, 0))
            frmMain.DataSet_string.Tables(0).Rows(319)(3) = Convert.ToDouble(Parameter_array_GC500_R2(309, 0))
            frmMain.DataSet_string.Tables(0).Rows(320)(3) = Convert.ToDouble(Parameter_array_GC500_R2(310, 0))
            frmMain.DataSet_string.Tables(0).Rows(321)(3) = Convert.ToDouble(Parameter_array_GC500_R2(311, 0))
            ' Row 322 is the only row that uses list 202, and it sits between the raw runs 316 to
            ' 321 and 323 to 324.
            frmMain.DataSet_string.Tables(0).Rows(322)(3) = GetStringFromInteger(Parameter_array_GC500_R2(312, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(323)(3) = Convert.ToDouble(Parameter_array_GC500_R2(313, 0))
            frmMain.DataSet_string.Tables(0).Rows(324)(3) = Convert.ToDouble(Parameter_array_GC500_R2(314, 0))
            ' Rows 325 to 331 go back to column 5 scaling for parameters 315 to 321. Parameter 315
            ' lands on row 315 + 10 = 325.
            frmMain.DataSet_string.Tables(0).Rows(325)(3) = Convert.ToDouble(Parameter_array_GC500_R2(315, 0) / Parameter_array_GC500_R2(315, 5))
            frmMain.DataSet_string.Tables(0).Rows(326)(3) = Convert.ToDouble(Parameter_array_GC500_R2(316, 0) / Parameter_array_GC500_R2(316, 5))
            frmMain.DataSet_string.Tables(0).Rows(327)(3) = Convert.ToDouble(Parameter_array_GC500_R2(317, 0) / Parameter_array_GC500_R2(317, 5))
            frmMain.DataSet_string.Tables(0).Rows(328)(3) = Convert.ToDouble(Parameter_array_GC500_R2(318, 0) / Parameter_array_GC500_R2(318, 5))
            frmMain.DataSet_string.Tables(0).Rows(329)(3) = Convert.ToDouble(Parameter_array_GC500_R2(319, 0) / Parameter_array_GC500_R2(319, 5))
            frmMain.DataSet_string.Tables(0).Rows(330)(3) = Convert.ToDouble(Parameter_array_GC500_R2(320, 0) / Parameter_array_GC500_R2(320, 5))
            frmMain.DataSet_string.Tables(0).Rows(331)(3) = Convert.ToDouble(Parameter_array_GC500_R2(321, 0) / Parameter_array_GC500_R2(321, 5))
            ' Row 332 stores parameter 322 raw, in the middle of the scaled rows 325 to 339.
            frmMain.DataSet_string.Tables(0).Rows(332)(3) = Convert.ToDouble(Parameter_array_GC500_R2(322, 0))
            frmMain.DataSet_string.Tables(0).Rows(333)(3) = Convert.ToDouble(Parameter_array_GC500_R2(323, 0) / Parameter_array_GC500_R2(323, 5))
            frmMain.DataSet_string.Tables(0).Rows(334)(3) = Convert.ToDouble(Parameter_array_GC500_R2(324, 0) / Parameter_array_GC500_R2(324, 5))
            frmMain.DataSet_string.Tables(0).Rows(335)(3) = Convert.ToDouble(Parameter_array_GC500_R2(325, 0) / Parameter_array_GC500_R2(325, 5))
            frmMain.DataSet_string.Tables(0).Rows(336)(3) = Convert.ToDouble(Parameter_array_GC500_R2(326, 0) / Parameter_array_GC500_R2(326, 5))
            frmMain.DataSet_string.Tables(0).Rows(337)(3) = Convert.ToDouble(Parameter_array_GC500_R2(327, 0) / Parameter_array_GC500_R2(327, 5))
            frmMain.DataSet_string.Tables(0).Rows(338)(3) = Convert.ToDouble(Parameter_array_GC500_R2(328, 0) / Parameter_array_GC500_R2(328, 5))
            frmMain.DataSet_string.Tables(0).Rows(339)(3) = Convert.ToDouble(Parameter_array_GC500_R2(329, 0) / Parameter_array_GC500_R2(329, 5))
            ' Parameter 330 is the highest index read. Its row, 340, is the last row written from
            ' the array.
            frmMain.DataSet_string.Tables(0).Rows(340)(3) = Convert.ToDouble(Parameter_array_GC500_R2(330, 0))

            ' AUX Inputs String Termial
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' Each terminal entry fills the terminal row of one AUX block. Entry 1 goes to row 35,
            ' inside the block of rows 34 to 39.
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = myDefinitions.Aux_Inputs_Strings(4)
            ' Entries 5 and 6 are not in row order: entry 5 fills row 128 and entry 6 fills row
            ' 60. Entries 7 and 8 then fill rows 92 and 160.
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = myDefinitions.Aux_Inputs_Strings(5)
            ' Row 60 is the terminal row of the block at rows 58 to 64, which starts with the list
            ' 57 leading row.
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = myDefinitions.Aux_Inputs_Strings(6)
            ' Row 92 is the terminal row of the block at rows 90 to 96, which starts with the list
            ' 58 leading row.
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = myDefinitions.Aux_Inputs_Strings(7)
            ' Row 160 closes the last terminal gap, in the block at rows 158 to 164. After this
            ' line every row from 0 to 340 that this function writes has column 3 set.
            frmMain.DataSet_string.Tables(0).Rows(160)(3) = myDefinitions.Aux_Inputs_Strings(8)

            ' Row 0 takes entry 9. It sits above the Base rows, which is why parameter 0 lands on
            ' row 1.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = myDefinitions.Aux_Inputs_Strings(9)

            ' Binding comes last, so this line runs only after every cell above was written. On an
            ' exception it is skipped, and the grid keeps whatever source it had before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is dropped and only False reaches the caller. Cells written before the
            ' failing line stay in the table, and so does the table name set at the top.
            Return False
        End Try
        ' This line is reached only when the whole Try ran without an exception, including the
        ' binding. Setting TableName at the top to a name another table in the same DataSet
        ' already uses also throws, and then no cell has been written when False comes back.
        Return True
    End Function

#End Region

End Module
