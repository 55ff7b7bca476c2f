Partial Module M_GC1031__R1
    ''' <summary>
    ''' Fills column 3 of table 0 from Parameter_array_GC1031_R1 and Aux_Inputs_Strings, then binds
    ''' the table to the review grid. Returns True only if every write succeeds. Any exception
    ''' returns False with some rows already changed.
    ''' </summary>
    Public Function PrepareDatatable_GC1031_R1() As Boolean
        ' Everything from the table rename to the grid binding sits in this one Try, so the first
        ' line that throws stops every later write. Table 0 must have at least 340 rows and four
        ' columns, Parameter_array_GC1031_R1 at least 330 rows and six columns, and
        ' Aux_Inputs_Strings at least ten entries, because indices reach 339, 329, 5 and 9 below.
        ' A shorter table or array ends the run at the first index past its end.
        Try
            ' The table is renamed before any row is filled, so the new name stays even if a later
            ' line fails.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            ' Each row's parameter index is the row index minus 1 minus the number of rows above
            ' it that take Aux_Inputs_Strings instead. Those rows are 0, 29, 35, 41, 47, 53, 60,
            ' 92, 128 and 160. Example: row 161 reads parameter 151, because 161 - 1 - 9 = 151.
            ' Keep this offset when adding or moving rows.
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(0, 0), 193)
            ' For each parameter row, the parameter index is the row minus the number of
            ' Aux_Inputs_Strings rows above it, counting row 0. Rows 1 to 9 and 12 to 28 have only
            ' row 0 above them, so they read the row minus 1; this row 2 reads parameter 1. Row
            ' 161 has ten such rows above it (0, 29, 35, 41, 47, 53, 60, 92, 128 and 160), so it
            ' reads parameter 151.
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(1, 0), 151)
            ' The second argument 151 recurs on many unrelated rows across this method. Any change
            ' to how GetStringFromInteger treats 151 alters every one of those cells at once, not
            ' just this row.
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(2, 0), 151)
            ' Row 4 reads parameter 3, keeping the offset of 1 from row 1.
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(3, 0), 151)
            ' Row 5 reads parameter 4, still at offset 1.
            frmMain.DataSet_string.Tables(0).Rows(5)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(4, 0), 151)
            ' Row 6 passes 149 and row 1 passes 193, and neither argument appears anywhere else in
            ' this method. Within rows 1 to 9, only rows 2 to 5 and 8 share 151.
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(5, 0), 149)
            ' Column 0 holds the raw value and column 5 its divisor. Example: raw 2305 with
            ' divisor 100 gives 23.05. The division happens before the conversion. If both
            ' operands are integral, VB's / still gives a fractional result (7 / 2 = 3.5). A zero
            ' divisor must not be relied on to give a usable value.
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(6, 0) / Parameter_array_GC1031_R1(6, 5))
            ' Decoded rows pass only column 0 of their parameter row to GetStringFromInteger.
            ' Column 5 is read only by rows that divide, such as row 7 above.
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(7, 0), 151)
            ' Row 9 reads parameter 8 and passes 182, which is used on no other row. After it come
            ' the two lines indexed by NumberOfAuxiliaryStings1X. No fixed-index line in this
            ' method reads parameter 10, so that parameter appears only when
            ' NumberOfAuxiliaryStings1X equals 10.
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(8, 0), 182)
            ' The target row is whatever NumberOfAuxiliaryStings1X holds when this runs, not a
            ' fixed number. If it is not a valid row index, the Try ends here and False is
            ' returned.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(9, 0) / Parameter_array_GC1031_R1(9, 5))
            ' The parameter index is taken from NumberOfAuxiliaryStings1X, so that value decides
            ' which parameter this row shows.
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(NumberOfAuxiliaryStings1X, 0), 184)
            ' The offset of 1 resumes here: row 12 reads parameter 11. Its argument 198 appears on
            ' no other row.
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(11, 0), 198)
            ' Row 13 reads parameter 12 with the shared argument 151.
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(12, 0), 151)
            ' Whatever GetStringFromInteger returns for parameter 13 with 200 becomes the text
            ' that the Weekly test below compares. This argument therefore also decides which
            ' branch row 15 takes. Changing 200 here changes two rows, not one.
            frmMain.DataSet_string.Tables(0).Rows(14)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(13, 0), 200)
            ' This reads back the text written by the line above, so that line must run first.
            ' Only the exact text "Weekly" switches row 15 to a decoded value. Any other text
            ' leaves it a plain number.
            If frmMain.DataSet_string.Tables(0).Rows(14)(3) = "Weekly" Then
                ' In the Weekly case row 15 holds the result of GetStringFromInteger with 199.
                ' Otherwise it holds a Double. The kind of value in this cell can therefore differ
                ' from one run to the next, and code that reads row 15 must handle both.
                frmMain.DataSet_string.Tables(0).Rows(15)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(14, 0), 199)
            Else
                ' When not "Weekly", the raw value is shown unscaled. Example: raw 3 shows as 3.
                frmMain.DataSet_string.Tables(0).Rows(15)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(14, 0))
            End If

            ' These two rows use a fixed divisor of 100 instead of the divisor in column 5.
            ' Example: raw 1250 shows as 12.5.
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(15, 0)) / 100
            ' As in row 16, the value is converted to Double first and then divided by the literal
            ' 100. Column 5 of parameter 16 is never read. Example: raw 5 gives 0.05.
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(16, 0)) / 100
            ' Rows 18 and 19 read parameters 17 and 18 with 151, at offset 1.
            frmMain.DataSet_string.Tables(0).Rows(18)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(17, 0), 151)
            ' Row 19 reads parameter 18.
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(18, 0), 151)
            ' Row 20 passes 200, the same argument as row 14. Its result feeds the second Weekly
            ' test in the same way that row 14 feeds the first.
            frmMain.DataSet_string.Tables(0).Rows(20)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(19, 0), 200)
            ' Same rule as row 14: row 21 depends on the text just written to row 20, so these two
            ' lines must stay in this order.
            If frmMain.DataSet_string.Tables(0).Rows(20)(3) = "Weekly" Then
                ' This mirrors row 15: in the Weekly case it decodes with 199, and otherwise it
                ' stores a Double. Row 21 reads parameter 20.
                frmMain.DataSet_string.Tables(0).Rows(21)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(20, 0), 199)
            Else
                ' Unscaled raw value, as for row 15.
                frmMain.DataSet_string.Tables(0).Rows(21)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(20, 0))
            End If

            ' Fixed divisor of 100, as for rows 16 and 17. Example: raw 75 shows as 0.75.
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(21, 0)) / 100
            ' Row 23 reads parameter 22 and divides by the literal 100. Example: raw 1999 gives
            ' 19.99.
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(22, 0)) / 100
            ' Rows 24 and 25 read parameters 23 and 24, both decoded with 151.
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(23, 0), 151)
            ' Row 25 is decoded with 151, like row 24.
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(24, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(25, 0) / Parameter_array_GC1031_R1(25, 5))
            ' Row 27, reading parameter 26, closes the opening run. The next writes jump to row
            ' 65, and rows 28 to 64 are filled further down.
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(26, 0) / Parameter_array_GC1031_R1(26, 5))
            ' Rows are addressed by explicit index, so these blocks may be written out of row
            ' order. Only the "Weekly" checks above depend on write order. This block shape
            ' (decoded, scaled, decoded, scaled, decoded) repeats at rows 97, 133 and 165 with the
            ' same offset rule.
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(58, 0), 151)
            ' Row 66 reads parameter 59, at offset 7: seven Aux_Inputs_Strings rows (0, 29, 35,
            ' 41, 47, 53 and 60) lie above it.
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(59, 0) / Parameter_array_GC1031_R1(59, 5))
            ' Row 67 reads parameter 60 with 151.
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(60, 0), 151)
            ' Row 68 divides parameter 61 by its own column 5.
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(61, 0) / Parameter_array_GC1031_R1(61, 5))
            ' Row 69 passes 157 instead of 151, closing the five-row block. The same 151, scaled,
            ' 151, scaled, 157 shape appears at rows 133 and 165.
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(62, 0), 157)
            ' Row 97 reads parameter 89. The offset is now 8 because row 92 also takes an
            ' Aux_Inputs_Strings value.
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(89, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(90, 0) / Parameter_array_GC1031_R1(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(91, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(92, 0) / Parameter_array_GC1031_R1(92, 5))
            ' Rows 100 and 101 are both scaled, so this block does not alternate the way the
            ' five-row blocks at 65, 133 and 165 do. It runs nine rows, from 97 to 105.
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(93, 0) / Parameter_array_GC1031_R1(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(94, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(95, 0) / Parameter_array_GC1031_R1(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(96, 0), 157)
            ' Row 105 passes 204, which is used on no other row. It reads parameter 97 at offset
            ' 8.
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(97, 0), 204)
            ' Row 133 reads parameter 124. The offset is 9 because row 128 is the ninth
            ' Aux_Inputs_Strings row above it.
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(124, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(125, 0) / Parameter_array_GC1031_R1(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(126, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(127, 0) / Parameter_array_GC1031_R1(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(128, 0), 157)
            ' Row 165 reads parameter 155. The offset reaches 10 here and stays 10 for every
            ' parameter-filled row down to row 339.
            frmMain.DataSet_string.Tables(0).Rows(165)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(155, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(166)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(156, 0) / Parameter_array_GC1031_R1(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(167)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(157, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(168)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(158, 0) / Parameter_array_GC1031_R1(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(169)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(159, 0), 157)
            ' Six blocks follow, each of five written rows. Each row before the 166-list row in a
            ' block is skipped here and takes an Aux_Inputs_Strings value at the end. Example: row
            ' 29 sits between rows 28 and 30.
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(27, 0), 19)
            ' Row 30 reads parameter 28 at offset 2, since row 29 is left for Aux_Inputs_Strings.
            ' The offset rises by one per group: row 36 reads 33, row 42 reads 38, row 48 reads 43
            ' and row 54 reads 48.
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(28, 0), 166)
            ' Each group decodes its third written row with 157, like row 31 here.
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(29, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(30, 0), 55)
            ' The sixth row of each group is scaled by its own column 5. Row 33 reads parameter
            ' 31.
            frmMain.DataSet_string.Tables(0).Rows(33)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(31, 0) / Parameter_array_GC1031_R1(31, 5))
            ' Row 34 starts the next six-row group: decoded with 19, an Aux_Inputs_Strings row,
            ' 166, 157, 55, then scaled. Row 34 reads parameter 32.
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(32, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(33, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(34, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(38)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(35, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(36, 0) / Parameter_array_GC1031_R1(36, 5))
            ' Row 40 reads parameter 37 at offset 3, and row 41 after it is left for
            ' Aux_Inputs_Strings.
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(37, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(38, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(43)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(39, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(40, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(41, 0) / Parameter_array_GC1031_R1(41, 5))
            ' Row 46 reads parameter 42 at offset 4.
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(42, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(43, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(44, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(45, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(46, 0) / Parameter_array_GC1031_R1(46, 5))
            ' Row 52 reads parameter 47 at offset 5. Row 53, left for Aux_Inputs_Strings, moves
            ' row 54 to offset 6.
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(47, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(54)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(48, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(49, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(50, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(51, 0) / Parameter_array_GC1031_R1(51, 5))
            ' Rows 58, 90, 126 and 158 each take an extra decoded value just before their block.
            ' Each uses its own second argument: 57, 58, 56 and 78.
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(52, 0), 57)
            ' Row 59 reads parameter 53 at offset 6. Row 60 takes Aux_Inputs_Strings, so row 61
            ' reads parameter 54 at offset 7.
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(53, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(54, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(55, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(56, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(57, 0) / Parameter_array_GC1031_R1(57, 5))
            ' Row 90 reads parameter 83 at offset 7. The 19, 166, 157, 55, scaled pattern follows,
            ' with row 92 left for Aux_Inputs_Strings so that row 93 reads parameter 85.
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(83, 0), 58)
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(84, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(85, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(86, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(87, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(88, 0) / Parameter_array_GC1031_R1(88, 5))
            ' Row 158 reads parameter 149 at offset 9. Row 160 is left for Aux_Inputs_Strings, so
            ' row 161 reads parameter 151 at offset 10.
            frmMain.DataSet_string.Tables(0).Rows(158)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(149, 0), 78)
            frmMain.DataSet_string.Tables(0).Rows(159)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(150, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(161)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(151, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(162)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(152, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(163)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(153, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(164)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(154, 0) / Parameter_array_GC1031_R1(154, 5))
            ' This group is written after the group at row 158, though its rows come earlier in
            ' the table. Order has no effect because each line names its row. Row 126 reads
            ' parameter 118 at offset 8, and row 128 is the Aux_Inputs_Strings row in this group.
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(118, 0), 56)
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(119, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(120, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(121, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(122, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(123, 0) / Parameter_array_GC1031_R1(123, 5))
            ' These runs of scaled values fill consecutive rows, with the parameter index kept at
            ' row minus 10. Example: row 180 reads parameter 170.
            frmMain.DataSet_string.Tables(0).Rows(170)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(160, 0) / Parameter_array_GC1031_R1(160, 5))
            ' Row 171 reads parameter 161. Every row in this run divides by its own column 5, so a
            ' zero divisor on any one of them affects only that row's quotient.
            frmMain.DataSet_string.Tables(0).Rows(171)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(161, 0) / Parameter_array_GC1031_R1(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(172)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(162, 0) / Parameter_array_GC1031_R1(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(163, 0) / Parameter_array_GC1031_R1(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(174)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(164, 0) / Parameter_array_GC1031_R1(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(165, 0) / Parameter_array_GC1031_R1(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(176)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(166, 0) / Parameter_array_GC1031_R1(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(167, 0) / Parameter_array_GC1031_R1(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(168, 0) / Parameter_array_GC1031_R1(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(169, 0) / Parameter_array_GC1031_R1(169, 5))
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(170, 0) / Parameter_array_GC1031_R1(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(171, 0) / Parameter_array_GC1031_R1(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(172, 0) / Parameter_array_GC1031_R1(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(173, 0) / Parameter_array_GC1031_R1(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(174, 0) / Parameter_array_GC1031_R1(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(175, 0) / Parameter_array_GC1031_R1(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(176, 0) / Parameter_array_GC1031_R1(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(177, 0) / Parameter_array_GC1031_R1(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(178, 0) / Parameter_array_GC1031_R1(178, 5))
            ' Row 189 reads parameter 179. This ends the run, and rows 190 onward continue at the
            ' same offset of 10.
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(179, 0) / Parameter_array_GC1031_R1(179, 5))
            ' This run sits earlier in the table, where the offset is 7. Example: row 70 reads
            ' parameter 63.
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(63, 0) / Parameter_array_GC1031_R1(63, 5))
            ' Row 71 reads parameter 64. The whole run from row 70 to row 89 stays at offset 7.
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(64, 0) / Parameter_array_GC1031_R1(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(65, 0) / Parameter_array_GC1031_R1(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(66, 0) / Parameter_array_GC1031_R1(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(67, 0) / Parameter_array_GC1031_R1(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(68, 0) / Parameter_array_GC1031_R1(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(69, 0) / Parameter_array_GC1031_R1(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(70, 0) / Parameter_array_GC1031_R1(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(71, 0) / Parameter_array_GC1031_R1(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(72, 0) / Parameter_array_GC1031_R1(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(73, 0) / Parameter_array_GC1031_R1(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(74, 0) / Parameter_array_GC1031_R1(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(75, 0) / Parameter_array_GC1031_R1(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(76, 0) / Parameter_array_GC1031_R1(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(77, 0) / Parameter_array_GC1031_R1(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(78, 0) / Parameter_array_GC1031_R1(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(79, 0) / Parameter_array_GC1031_R1(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(80, 0) / Parameter_array_GC1031_R1(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(81, 0) / Parameter_array_GC1031_R1(81, 5))
            ' Row 89 reads parameter 82. Row 90, written earlier, reads parameter 83, so this run
            ' joins that group without a gap.
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(82, 0) / Parameter_array_GC1031_R1(82, 5))
            ' Offset 8 in this run. Example: row 106 reads parameter 98.
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(98, 0) / Parameter_array_GC1031_R1(98, 5))
            ' Row 107 reads parameter 99 at offset 8.
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(99, 0) / Parameter_array_GC1031_R1(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(100, 0) / Parameter_array_GC1031_R1(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(101, 0) / Parameter_array_GC1031_R1(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(102, 0) / Parameter_array_GC1031_R1(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(103, 0) / Parameter_array_GC1031_R1(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(104, 0) / Parameter_array_GC1031_R1(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(105, 0) / Parameter_array_GC1031_R1(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(106, 0) / Parameter_array_GC1031_R1(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(107, 0) / Parameter_array_GC1031_R1(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(108, 0) / Parameter_array_GC1031_R1(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(109, 0) / Parameter_array_GC1031_R1(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(110, 0) / Parameter_array_GC1031_R1(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(111, 0) / Parameter_array_GC1031_R1(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(112, 0) / Parameter_array_GC1031_R1(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(113, 0) / Parameter_array_GC1031_R1(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(114, 0) / Parameter_array_GC1031_R1(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(115, 0) / Parameter_array_GC1031_R1(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(116, 0) / Parameter_array_GC1031_R1(116, 5))
            ' Row 125 reads parameter 117. Row 126, written earlier, reads parameter 118 and
            ' continues the same offset.
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(117, 0) / Parameter_array_GC1031_R1(117, 5))
            ' Offset 9 in this run. Example: row 138 reads parameter 129.
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(129, 0) / Parameter_array_GC1031_R1(129, 5))
            ' Row 139 reads parameter 130 at offset 9.
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(130, 0) / Parameter_array_GC1031_R1(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(131, 0) / Parameter_array_GC1031_R1(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(132, 0) / Parameter_array_GC1031_R1(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(133, 0) / Parameter_array_GC1031_R1(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(134, 0) / Parameter_array_GC1031_R1(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(135, 0) / Parameter_array_GC1031_R1(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(136, 0) / Parameter_array_GC1031_R1(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(137, 0) / Parameter_array_GC1031_R1(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(138, 0) / Parameter_array_GC1031_R1(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(139, 0) / Parameter_array_GC1031_R1(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(140, 0) / Parameter_array_GC1031_R1(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(150)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(141, 0) / Parameter_array_GC1031_R1(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(151)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(142, 0) / Parameter_array_GC1031_R1(142, 5))
            frmMain.DataSet_string.Tables(0).Rows(152)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(143, 0) / Parameter_array_GC1031_R1(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(153)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(144, 0) / Parameter_array_GC1031_R1(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(154)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(145, 0) / Parameter_array_GC1031_R1(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(155)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(146, 0) / Parameter_array_GC1031_R1(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(156)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(147, 0) / Parameter_array_GC1031_R1(147, 5))
            ' Row 157 reads parameter 148. Row 158, written earlier, reads parameter 149 at the
            ' same offset of 9.
            frmMain.DataSet_string.Tables(0).Rows(157)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(148, 0) / Parameter_array_GC1031_R1(148, 5))
            ' Six consecutive pairs, each decoded first with 103 and then with 167.
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(180, 0), 103)
            ' In each pair the first row passes 103 and the second passes 167. Row 190 reads
            ' parameter 180 and row 191 reads parameter 181, at offset 10.
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(181, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(182, 0), 103)
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(183, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(184, 0), 103)
            frmMain.DataSet_string.Tables(0).Rows(195)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(185, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(186, 0), 103)
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(187, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(198)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(188, 0), 103)
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(189, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(200)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(190, 0), 103)
            ' Row 201 reads parameter 191 with 167, the last of the six pairs.
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(191, 0), 167)
            ' From here on, every parameter-filled row keeps an offset of 10.
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(192, 0) / Parameter_array_GC1031_R1(192, 5))
            ' Row 203 reads parameter 193.
            frmMain.DataSet_string.Tables(0).Rows(203)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(193, 0) / Parameter_array_GC1031_R1(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(194, 0) / Parameter_array_GC1031_R1(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(195, 0) / Parameter_array_GC1031_R1(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(196, 0) / Parameter_array_GC1031_R1(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(197, 0) / Parameter_array_GC1031_R1(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(208)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(198, 0) / Parameter_array_GC1031_R1(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(199, 0) / Parameter_array_GC1031_R1(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(200, 0) / Parameter_array_GC1031_R1(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(201, 0) / Parameter_array_GC1031_R1(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(202, 0) / Parameter_array_GC1031_R1(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(203, 0) / Parameter_array_GC1031_R1(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(204, 0) / Parameter_array_GC1031_R1(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(205, 0) / Parameter_array_GC1031_R1(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(206, 0) / Parameter_array_GC1031_R1(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(217)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(207, 0) / Parameter_array_GC1031_R1(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(208, 0) / Parameter_array_GC1031_R1(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(209, 0) / Parameter_array_GC1031_R1(209, 5))
            ' Row 220 passes 168. The same argument recurs at every even row from 230 to 244, each
            ' followed by a scaled row.
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(210, 0), 168)
            ' Row 221 passes 172, which is used on no other row.
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(211, 0), 172)
            ' Row 222 passes 195, which is used again only at row 261.
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(212, 0), 195)
            ' Row 223 is scaled and stored as a Double, unlike row 224 just after it.
            frmMain.DataSet_string.Tables(0).Rows(223)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(213, 0) / Parameter_array_GC1031_R1(213, 5))
            ' This row stores the quotient as text rather than as a Double. Any code reading the
            ' cell back gets a string here.
            frmMain.DataSet_string.Tables(0).Rows(224)(3) = Convert.ToString(Parameter_array_GC1031_R1(214, 0) / Parameter_array_GC1031_R1(214, 5))
            ' Row 225 reads parameter 215 and returns to decoding with 151.
            frmMain.DataSet_string.Tables(0).Rows(225)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(215, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(226)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(216, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(227)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(217, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(228)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(218, 0) / Parameter_array_GC1031_R1(218, 5))
            ' Stored as text, as for row 224.
            frmMain.DataSet_string.Tables(0).Rows(229)(3) = Convert.ToString(Parameter_array_GC1031_R1(219, 0) / Parameter_array_GC1031_R1(219, 5))
            ' Rows 224 and 229 just above store their quotients through Convert.ToString. For a
            ' numeric value this formats with the current culture, so the decimal separator
            ' follows the machine's regional settings: 12.5 may be stored as "12,5". From row 230,
            ' eight pairs follow: decoded with 168, then scaled.
            frmMain.DataSet_string.Tables(0).Rows(230)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(220, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(231)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(221, 0) / Parameter_array_GC1031_R1(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(232)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(222, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(223, 0) / Parameter_array_GC1031_R1(223, 5))
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(224, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(225, 0) / Parameter_array_GC1031_R1(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(226, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(227, 0) / Parameter_array_GC1031_R1(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(228, 0), 168)
            ' Row 239 reads parameter 229.
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(229, 0) / Parameter_array_GC1031_R1(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(240)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(230, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(231, 0) / Parameter_array_GC1031_R1(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(232, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(243)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(233, 0) / Parameter_array_GC1031_R1(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(234, 0), 168)
            ' Row 245 reads parameter 235, the last scaled row of the eight pairs.
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(235, 0) / Parameter_array_GC1031_R1(235, 5))
            ' Rows 246 to 249 are written out of order. This has no effect, since each line names
            ' its row.
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(236, 0) / Parameter_array_GC1031_R1(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(238, 0) / Parameter_array_GC1031_R1(238, 5))
            ' Row 249 reads parameter 239.
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(239, 0) / Parameter_array_GC1031_R1(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(247)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(237, 0), 157)
            ' Row 250 passes 169, which is used on no other row. It reads parameter 240.
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(240, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(241, 0) / Parameter_array_GC1031_R1(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(243, 0) / Parameter_array_GC1031_R1(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(254)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(244, 0) / Parameter_array_GC1031_R1(244, 5))
            ' Row 252 is written after rows 253 and 254, just as row 247 is written after rows 248
            ' and 249. The final contents are unaffected.
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(242, 0), 157)
            ' Row 255 reads parameter 245 with 157.
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(245, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(246, 0) / Parameter_array_GC1031_R1(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(247, 0) / Parameter_array_GC1031_R1(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(258)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(248, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(259)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(249, 0) / Parameter_array_GC1031_R1(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(260)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(250, 0), 151)
            ' Row 261 passes 195, the same argument as row 222.
            frmMain.DataSet_string.Tables(0).Rows(261)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(251, 0), 195)
            frmMain.DataSet_string.Tables(0).Rows(262)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(252, 0), 151)
            ' Row 263 passes 156, which is used on no other row.
            frmMain.DataSet_string.Tables(0).Rows(263)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(253, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(264)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(254, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(265)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(255, 0) / Parameter_array_GC1031_R1(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(266)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(256, 0) / Parameter_array_GC1031_R1(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(267)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(257, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(268)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(258, 0) / Parameter_array_GC1031_R1(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(269)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(259, 0) / Parameter_array_GC1031_R1(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(270)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(260, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(271)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(261, 0) / Parameter_array_GC1031_R1(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(272)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(262, 0) / Parameter_array_GC1031_R1(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(273)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(263, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(274)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(264, 0) / Parameter_array_GC1031_R1(264, 5))
            frmMain.DataSet_string.Tables(0).Rows(275)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(265, 0) / Parameter_array_GC1031_R1(265, 5))
            ' Raw value stored as text, with no divisor applied.
            frmMain.DataSet_string.Tables(0).Rows(276)(3) = Convert.ToString(Parameter_array_GC1031_R1(266, 0))
            ' Row 277 reads parameter 267. It returns to decoding right after the raw text row.
            frmMain.DataSet_string.Tables(0).Rows(277)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(267, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(278)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(268, 0) / Parameter_array_GC1031_R1(268, 5))
            frmMain.DataSet_string.Tables(0).Rows(279)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(269, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(280)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(270, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(281)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(271, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(282)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(272, 0) / Parameter_array_GC1031_R1(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(283)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(273, 0) / Parameter_array_GC1031_R1(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(284)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(274, 0) / Parameter_array_GC1031_R1(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(285)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(275, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(286)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(276, 0) / Parameter_array_GC1031_R1(276, 5))
            ' Row 287 passes 177, which is used on no other row.
            frmMain.DataSet_string.Tables(0).Rows(287)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(277, 0), 177)
            frmMain.DataSet_string.Tables(0).Rows(288)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(278, 0) / Parameter_array_GC1031_R1(278, 5))
            frmMain.DataSet_string.Tables(0).Rows(289)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(279, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(290)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(280, 0) / Parameter_array_GC1031_R1(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(291)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(281, 0) / Parameter_array_GC1031_R1(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(292)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(282, 0) / Parameter_array_GC1031_R1(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(293)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(283, 0) / Parameter_array_GC1031_R1(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(294)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(284, 0) / Parameter_array_GC1031_R1(284, 5))
            ' Rows 295, 298 and 301 pass 157, each followed by two scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(295)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(285, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(296)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(286, 0) / Parameter_array_GC1031_R1(286, 5))
            frmMain.DataSet_string.Tables(0).Rows(297)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(287, 0) / Parameter_array_GC1031_R1(287, 5))
            frmMain.DataSet_string.Tables(0).Rows(298)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(288, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(299)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(289, 0) / Parameter_array_GC1031_R1(289, 5))
            frmMain.DataSet_string.Tables(0).Rows(300)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(290, 0) / Parameter_array_GC1031_R1(290, 5))
            frmMain.DataSet_string.Tables(0).Rows(301)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(291, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(302)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(292, 0) / Parameter_array_GC1031_R1(292, 5))
            frmMain.DataSet_string.Tables(0).Rows(303)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(293, 0) / Parameter_array_GC1031_R1(293, 5))
            frmMain.DataSet_string.Tables(0).Rows(304)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(294, 0) / Parameter_array_GC1031_R1(294, 5))
            frmMain.DataSet_string.Tables(0).Rows(305)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(295, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(306)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(296, 0) / Parameter_array_GC1031_R1(296, 5))
            ' Row 307 passes 165, which is used on no other row.
            frmMain.DataSet_string.Tables(0).Rows(307)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(297, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(308)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(298, 0) / Parameter_array_GC1031_R1(298, 5))
            frmMain.DataSet_string.Tables(0).Rows(309)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(299, 0) / Parameter_array_GC1031_R1(299, 5))
            frmMain.DataSet_string.Tables(0).Rows(310)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(300, 0) / Parameter_array_GC1031_R1(300, 5))
            frmMain.DataSet_string.Tables(0).Rows(311)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(301, 0) / Parameter_array_GC1031_R1(301, 5))
            ' Row 312 passes 201, which is used on no other row.
            frmMain.DataSet_string.Tables(0).Rows(312)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(302, 0), 201)
            ' These rows show the raw value with no divisor applied. Example: raw 15 shows as 15.
            frmMain.DataSet_string.Tables(0).Rows(313)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(303, 0))
            ' Row 314 passes 171, which is used on no other row. It sits between raw, undivided
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(314)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(304, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(315)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(305, 0))
            frmMain.DataSet_string.Tables(0).Rows(316)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(306, 0))
            frmMain.DataSet_string.Tables(0).Rows(317)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(307, 0))
            frmMain.DataSet_string.Tables(0).Rows(318)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(308, 0))
            frmMain.DataSet_string.Tables(0).Rows(319)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(309, 0))
            frmMain.DataSet_string.Tables(0).Rows(320)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(310, 0))
            ' Row 321 passes 202, which is used on no other row. From row 313 to row 323 nothing
            ' is divided by column 5: each row is either decoded or raw.
            frmMain.DataSet_string.Tables(0).Rows(321)(3) = GetStringFromInteger(Parameter_array_GC1031_R1(311, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(322)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(312, 0))
            frmMain.DataSet_string.Tables(0).Rows(323)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(313, 0))
            ' Division by column 5 resumes at row 324. Example: raw 480 with divisor 4 gives 120.
            frmMain.DataSet_string.Tables(0).Rows(324)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(314, 0) / Parameter_array_GC1031_R1(314, 5))
            frmMain.DataSet_string.Tables(0).Rows(325)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(315, 0) / Parameter_array_GC1031_R1(315, 5))
            frmMain.DataSet_string.Tables(0).Rows(326)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(316, 0) / Parameter_array_GC1031_R1(316, 5))
            frmMain.DataSet_string.Tables(0).Rows(327)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(317, 0) / Parameter_array_GC1031_R1(317, 5))
            frmMain.DataSet_string.Tables(0).Rows(328)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(318, 0) / Parameter_array_GC1031_R1(318, 5))
            frmMain.DataSet_string.Tables(0).Rows(329)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(319, 0) / Parameter_array_GC1031_R1(319, 5))
            frmMain.DataSet_string.Tables(0).Rows(330)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(320, 0) / Parameter_array_GC1031_R1(320, 5))
            ' Unlike its neighbours, this row is not divided by column 5.
            frmMain.DataSet_string.Tables(0).Rows(331)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(321, 0))
            ' Row 332 divides again after the undivided row 331.
            frmMain.DataSet_string.Tables(0).Rows(332)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(322, 0) / Parameter_array_GC1031_R1(322, 5))
            frmMain.DataSet_string.Tables(0).Rows(333)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(323, 0) / Parameter_array_GC1031_R1(323, 5))
            frmMain.DataSet_string.Tables(0).Rows(334)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(324, 0) / Parameter_array_GC1031_R1(324, 5))
            frmMain.DataSet_string.Tables(0).Rows(335)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(325, 0) / Parameter_array_GC1031_R1(325, 5))
            frmMain.DataSet_string.Tables(0).Rows(336)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(326, 0) / Parameter_array_GC1031_R1(326, 5))
            frmMain.DataSet_string.Tables(0).Rows(337)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(327, 0) / Parameter_array_GC1031_R1(327, 5))
            ' Row 338 reads parameter 328, the last scaled row.
            frmMain.DataSet_string.Tables(0).Rows(338)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(328, 0) / Parameter_array_GC1031_R1(328, 5))
            ' Last parameter-filled row. Row 339 reads parameter 329.
            frmMain.DataSet_string.Tables(0).Rows(339)(3) = Convert.ToDouble(Parameter_array_GC1031_R1(329, 0))

            'cell 3 for all auxilary string
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = Aux_Inputs_Strings(0)
            ' The Aux_Inputs_Strings rows are written only after every parameter row. An exception
            ' anywhere above therefore leaves all ten of them with their old contents. Entries 0
            ' to 4 go to rows 29, 35, 41, 47 and 53, in row order.
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = Aux_Inputs_Strings(3)
            ' Rows 29, 35, 41, 47 and 53 lie six apart, each in the second slot of a six-row
            ' group: decoded with 19, this row, then 166, 157, 55 and scaled.
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = Aux_Inputs_Strings(4)
            ' The Aux_Inputs_Strings order does not follow row order. Entry 5 goes to row 128,
            ' after entry 6 goes to row 60 on the next line.
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = Aux_Inputs_Strings(5)
            ' Row 60 is the second slot of the group at rows 59 to 64.
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = Aux_Inputs_Strings(6)
            ' Row 92 is the second slot of the group that starts at row 91.
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = Aux_Inputs_Strings(7)
            ' Row 160 is the second slot of the group that starts at row 159. Row 128 plays the
            ' same part in the group that starts at row 127.
            frmMain.DataSet_string.Tables(0).Rows(160)(3) = Aux_Inputs_Strings(8)
            ' Row 0 is filled from the last entry, 9, rather than from the parameter array.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = Aux_Inputs_Strings(9)

            ' Binding happens only after all rows are written. A failure earlier leaves the grid
            ' on whatever data source it had before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is discarded, so the caller only learns that something failed. The
            ' table keeps its new name and every row written before the failing line. Rows after
            ' it keep their old values, and the grid is not rebound.
            Return False
        End Try

        ' True is reached only when every assignment and the grid binding have run. It says
        ' nothing about what kind of value each cell holds: depending on the row, cells hold
        ' Doubles, text or GetStringFromInteger results.
        Return True

    End Function
End Module
