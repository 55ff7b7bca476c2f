' Copies one decoded parameter set from the two-dimensional Parameter_array_1_92 into column 3 of
' the first table of frmMain.DataSet_string, then binds that table to the grid on frmFinalise. For
' each array slot, column 0 holds the raw value. Where a cell is scaled, column 5 of the same slot
' holds the divisor. A cell receives one of four things: a quotient as a Double, a raw value
' divided by a fixed 100, the result of GetStringFromInteger for a raw value and a selector
' number, or an entry of myDefinitions.Aux_Inputs_Strings. Slots and rows run in the same order,
' except that nine rows are held back for the auxiliary-input strings, so the array must be filled
' and the table must already hold its rows before the call.
Partial Module M_GC_1141_R2
    ''' <summary>
    ''' Returns True only when every assignment and the final grid binding complete. Any exception
    ''' is caught and returns False, for example a row or slot index past the end, a throwing
    ''' GetStringFromInteger call, or a value the column's type cannot take. Cells written before
    ''' the failure keep their new values and the table keeps its new name. A False result therefore
    ''' leaves a partly updated table, and the grid on frmFinalise is not rebound to it.
    ''' </summary>
    Public Function PrepareDatatable_1_92() As Boolean
        Try
            ' The rename happens first, so it stays in place even when a later step fails. Every
            ' later line addresses rows by fixed position, up to Rows(276), and column 3 by
            ' position. The table must therefore hold at least 277 rows and four columns, or the
            ' indexer throws and the function returns False.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_92"

            ' Row 1 does not read the array. It always receives the constant 1.0, whatever the
            ' parameter set contains.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Convert.ToDouble(1)           ''nominal frequency = 50
            ' From here to row 28, row n reads slot n − 1. Past that point the gap grows by one
            ' after each reserved row (0, 29, 35, 41, 47, 53, 60, 92, 127), so slot = row − number
            ' of reserved rows below it. For example, row 100 has eight reserved rows below it, so
            ' it reads slot 92, which is what the cooling block does. Keep this mapping when
            ' inserting rows.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_92(1, 0), 193)            ''nominal freq_Ref pos 50/60Hz
            ' GetStringFromInteger receives the raw value from column 0 and a selector as its
            ' second argument. The cell gets whatever it returns. When copying a line to a new
            ' row, check the selector as well as the slot, because neighbouring rows here pass
            ' different selectors (193, 151, 182, 184, 198, 200).
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_1_92(2, 0), 151)            '''nominal voltage 400
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_92(3, 0), 151)            '''nominal voltage G 400
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_1_92(4, 0), 151)            '''nominal voltage Ux 400
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_1_92(5, 0), 151)            '''nominal voltage Aux 400
            ' Scaled cells divide column 0 by column 5 of the same slot before converting. For
            ' example, a raw 2300 with divisor 100 gives 23.0. VB's / operator gives a
            ' floating-point result for numeric operands, so 7 / 2 gives 3.5, not 3. If the array
            ' holds integral or Double values, a zero divisor produces Infinity or NaN instead of
            ' an exception, so the Catch does not see that case.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_1_92(6, 0) / Parameter_array_1_92(6, 5))       ''nominal current (in)
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_1_92(7, 0), 151)         ' "nominal primary
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_1_92(8, 0), 182)                       ' Nominal power  kW
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Convert.ToDouble(Parameter_array_1_92(9, 0) / Parameter_array_1_92(9, 5))       'lag below PF
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_1_92(10, 0), 184)       'Governor droop
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_1_92(11, 0), 198)       'current transformer type

            '*****tab  protect
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_1_92(12, 0), 151)                       'Relay ratio
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_1_92(13, 0), 200)       ''AMP supervision

            ' Compares the cell just written with the exact text "Weekly". Item returns Object, so
            ' this is a late-bound comparison that depends on Option Strict being off. On a match,
            ' row 15 receives the selector-199 result for slot 14.
            If frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_1_92(14, 0), 199) 'Amp/VArmeter scale range
            Else
                ' Without the match, slot 14 is stored unscaled: column 5 is not used, so a raw 30
                ' becomes 30.0.
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_1_92(14, 0))     'Amp/VArmeter scale range
            End If

            ' Slots 15, 16, 21 and 22 are the only ones scaled by a fixed 100 rather than column
            ' 5. The raw value is converted first and then divided, so a raw 5050 becomes 50.5.
            ' Changing column 5 for these slots has no effect on what is shown.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_1_92(15, 0)) / 100     'ROC 50/60Hz
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_1_92(16, 0)) / 100   'restore relay ratio

            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_1_92(17, 0), 151)    'Relay ratio U
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_1_92(18, 0), 151)     'relay ratio Ux
            ' Repeats the row 14 and 15 pattern one block later. Row 20 is filled from slot 19
            ' with selector 200 before its text is tested, so the same ordering rule applies.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_1_92(19, 0), 200)   'AMP supervision
            '  store amp scale range
            If frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_1_92(20, 0), 199)      'Amp/VArmeter scale range store
            Else
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_1_92(20, 0))      'Amp/VArmeter scale range store
            End If
            ' Fixed division by 100 for slots 21 and 22, the same as rows 16 and 17. For example,
            ' a raw 125 gives 1.25.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_1_92(21, 0)) / 100      'ROC 50/60Hz
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_1_92(22, 0)) / 100      'restore relay ratio

            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_1_92(23, 0), 151)      'relay ratio UxU
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_1_92(24, 0), 151)      'relay ratio UxUx
            ' Rows 26 and 27 read slots 25 and 26 with the usual column-5 divisor. This ends the
            ' run of rows that sit one position after their slot.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Convert.ToDouble(Parameter_array_1_92(25, 0) / Parameter_array_1_92(25, 5))      'I prim restore 
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array_1_92(26, 0) / Parameter_array_1_92(26, 5))      'I prim EC

            '  shutdown load voltage relay
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_1_92(58, 0), 151)       ' function selection
            ' Rows 65 to 69 read slots 58 to 62, a gap of seven. Rows 29, 35, 41, 47, 53 and 60
            ' are reserved below them, and so is row 0. The block alternates: selector-151 string,
            ' scaled value, selector-151 string, scaled value, selector-151 string. The cooling
            ' block and the fault differential ground block repeat this exact shape.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_1_92(59, 0) / Parameter_array_1_92(59, 5))       ' setting val
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_1_92(60, 0), 151)      ' time_setting delay
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_1_92(61, 0) / Parameter_array_1_92(61, 5))       ' recovery val
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_1_92(62, 0), 151)      ' recovery delay time

            '  cooling relay
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_1_92(89, 0), 151)       ' function selection
            ' Rows 97 to 101 read slots 89 to 93. The gap is eight here because row 92 is also
            ' reserved.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_1_92(90, 0) / Parameter_array_1_92(90, 5))       ' setting val
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_1_92(91, 0), 151)      ' time_setting delay
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_1_92(92, 0) / Parameter_array_1_92(92, 5))       ' recovery val
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = GetStringFromInteger(Parameter_array_1_92(93, 0), 151)      ' recovery delay time

            '  IDLE RUN RUN
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_1_92(94, 0) / Parameter_array_1_92(94, 5))       ' setting val
            ' Rows 102 to 104 have a different shape from the blocks around them. The scaled value
            ' comes first (slot 94), then a selector-151 string, then a selector-204 string.
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = GetStringFromInteger(Parameter_array_1_92(95, 0), 151)      ' time_setting delay
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(Parameter_array_1_92(96, 0), 204)       ' funtion selection

            '  fault differential ground
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array_1_92(123, 0), 151)      ' function selection
            ' Rows 132 to 136 read slots 123 to 127. Row 127 is reserved, so the gap is now nine,
            ' and it stays nine for every row up to 276.
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_1_92(124, 0) / Parameter_array_1_92(124, 5))       ' setting val
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = GetStringFromInteger(Parameter_array_1_92(125, 0), 151)      ' time_setting delay
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_1_92(126, 0) / Parameter_array_1_92(126, 5))       ' recovery val
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = GetStringFromInteger(Parameter_array_1_92(127, 0), 151)      ' recovery delay time


            '*****tab  CT function
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_1_92(27, 0), 7)                       'u_over function selection
            ' Each group here has the same layout. A selector-7 string comes first, then a
            ' reserved row filled at the end from Aux_Inputs_Strings, then selectors 166, 157 and
            ' 55, then a scaled value. Row numbers jump by two across the reserved row while slots
            ' go up by one: row 28 reads slot 27 and row 30 reads slot 28.
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_1_92(28, 0), 166)      'U overvoltage_out
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_1_92(29, 0), 157)      'U overvoltage_type
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_1_92(30, 0), 55)      'U overvoltage_function
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Convert.ToDouble(Parameter_array_1_92(31, 0) / Parameter_array_1_92(31, 5))       ' U overvoltage_val
            ' The second group covers rows 34 to 39 and slots 32 to 36, skipping reserved row 35.
            ' Later groups start at rows 40, 46 and 52, and each skips its second row.
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_1_92(32, 0), 7)       'Uover function selection
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_1_92(33, 0), 166)      'Uover overvoltage_out
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_1_92(34, 0), 157)      'Uover overvoltage_type
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_1_92(35, 0), 55)      'Uover overvoltage_function
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Convert.ToDouble(Parameter_array_1_92(36, 0) / Parameter_array_1_92(36, 5))       ' U underhz_val
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_1_92(37, 0), 7)       'Uover function selection
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_1_92(38, 0), 166)      'Uover overvoltage_out
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_1_92(39, 0), 157)      'Uover overvoltage_type
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_1_92(40, 0), 55)      'Uover overvoltage_function
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Convert.ToDouble(Parameter_array_1_92(41, 0) / Parameter_array_1_92(41, 5))       ' U underhz_val
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_1_92(42, 0), 7)       'Uover function selection
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_1_92(43, 0), 166)      'Uover overvoltage_out
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_1_92(44, 0), 157)      'Uover overvoltage_type
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_1_92(45, 0), 55)      'Uover overvoltage_function
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Convert.ToDouble(Parameter_array_1_92(46, 0) / Parameter_array_1_92(46, 5))       ' U underhz_val
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_1_92(47, 0), 7)       'Uover function selection
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_1_92(48, 0), 166)      'Uover overvoltage_out
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_1_92(49, 0), 157)      'Uover overvoltage_type
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_1_92(50, 0), 55)      'Uover overvoltage_function
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(Parameter_array_1_92(51, 0) / Parameter_array_1_92(51, 5))       ' U underhz_val
            ' The frequency groups add a leading selector row (70 here, 71 and 72 in the later
            ' groups) in front of the selector-7 row. Otherwise they follow the same layout, with
            ' reserved rows 60, 92 and 127.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_1_92(52, 0), 70)       'f_under hz function selection
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_1_92(53, 0), 7)       'f_underhz function selection
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_1_92(54, 0), 166)      'f_underhz overvoltage_out
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_1_92(55, 0), 157)      'f_underhz overvoltage_type
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_1_92(56, 0), 55)      'f_underhz overvoltage_function
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_1_92(57, 0) / Parameter_array_1_92(57, 5))       ' f_underhz_val
            ' These lines are not in row order, but each writes a separate cell and reads nothing
            ' back. Their order does not change the result. Only the two "Weekly" checks depend on
            ' order.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_1_92(83, 0), 71)       'f_over hz function selection
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_1_92(84, 0), 7)       'f_overhz function selection
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_1_92(85, 0), 166)      'f_overhz overvoltage_out
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_1_92(86, 0), 157)      'f_overhz overvoltage_type
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_1_92(87, 0), 55)      'f_overhz overvoltage_function
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_1_92(88, 0) / Parameter_array_1_92(88, 5))       ' f_overhz_val
            ' Rows 125 to 131 read slots 117 to 122. Reserved row 127 lies inside this group and
            ' is what raises the gap from eight to nine.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_1_92(117, 0), 72)       'losc_overhz function selection
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_1_92(118, 0), 7)       'losc_overhz function selection
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(Parameter_array_1_92(119, 0), 166)      'losc_overhz overvoltage_out
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_1_92(120, 0), 157)      'losc_overhz overvoltage_type
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_1_92(121, 0), 55)      'losc_overhz overvoltage_function
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_1_92(122, 0) / Parameter_array_1_92(122, 5))       ' losc_overhz_val


            ' Rows 70 to 89 read the consecutive slots 63 to 82, all scaled by their column-5
            ' divisor with no lookups. A zero divisor in any of them affects only that cell, as
            ' described above for scaled cells.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_1_92(63, 0) / Parameter_array_1_92(63, 5))       ' underhz_val
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_1_92(64, 0) / Parameter_array_1_92(64, 5))       ' times val
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_1_92(65, 0) / Parameter_array_1_92(65, 5))       ' recove val
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_1_92(66, 0) / Parameter_array_1_92(66, 5))       ' re_times val
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_1_92(67, 0) / Parameter_array_1_92(67, 5))       ' Id_under_val
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_1_92(68, 0) / Parameter_array_1_92(68, 5))       ' Id_under__times val
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_1_92(69, 0) / Parameter_array_1_92(69, 5))       ' Zi_under_val
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_1_92(70, 0) / Parameter_array_1_92(70, 5))       ' Zi_under__times val
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_1_92(71, 0) / Parameter_array_1_92(71, 5))       ' Idr_over_val
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_1_92(72, 0) / Parameter_array_1_92(72, 5))       ' Idr_over__times val
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_1_92(73, 0) / Parameter_array_1_92(73, 5))       ' It0_over_val
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_1_92(74, 0) / Parameter_array_1_92(74, 5))       ' It0_over__times val
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_1_92(75, 0) / Parameter_array_1_92(75, 5))       ' It1_over_val
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_1_92(76, 0) / Parameter_array_1_92(76, 5))       ' It1_over__times val
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_1_92(77, 0) / Parameter_array_1_92(77, 5))       ' It2_over_val
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_1_92(78, 0) / Parameter_array_1_92(78, 5))       ' It2_over__times val
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_1_92(79, 0) / Parameter_array_1_92(79, 5))       'It3_under_val
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_1_92(80, 0) / Parameter_array_1_92(80, 5))        'It3_under_val
            ' Rows 88 and 89 use the same column-0-over-column-5 form as the rows above.
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_1_92(81, 0) / Parameter_array_1_92(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_1_92(82, 0) / Parameter_array_1_92(82, 5))

            '****  Gen protect
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_1_92(97, 0) / Parameter_array_1_92(97, 5))      'overloadP>
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_1_92(98, 0) / Parameter_array_1_92(98, 5))      'reversepowerP>>
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_1_92(99, 0) / Parameter_array_1_92(99, 5))      'Undercurrent_overvoltage P<
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_1_92(100, 0) / Parameter_array_1_92(100, 5))      'I<   underhz_val
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_1_92(101, 0) / Parameter_array_1_92(101, 5))      'U<  times val
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_1_92(102, 0) / Parameter_array_1_92(102, 5))      'U<< recove val
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_1_92(103, 0) / Parameter_array_1_92(103, 5))      'EJP_P> re_times val
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_1_92(104, 0) / Parameter_array_1_92(104, 5))      ' EJP_P>> val
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_1_92(105, 0) / Parameter_array_1_92(105, 5))      ' EJP_P3 _val
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_1_92(106, 0) / Parameter_array_1_92(106, 5))      ' imbalancecurrent id> _val
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_1_92(107, 0) / Parameter_array_1_92(107, 5))      ' I2> _times val
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_1_92(108, 0) / Parameter_array_1_92(108, 5))      ' I2>> recove val
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_1_92(109, 0) / Parameter_array_1_92(109, 5))      ' I2>>> re_times val
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_1_92(110, 0) / Parameter_array_1_92(110, 5))      ' OPP res_val
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_1_92(111, 0) / Parameter_array_1_92(111, 5))      'pole inversed val
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_1_92(112, 0) / Parameter_array_1_92(112, 5))      ' EJP_neg_res val
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_1_92(113, 0) / Parameter_array_1_92(113, 5))      ' EJP_neg>> _val
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_1_92(114, 0) / Parameter_array_1_92(114, 5))      ' EJP_neg>  _val
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_1_92(115, 0) / Parameter_array_1_92(115, 5))      ' EJP_neg_res>  _val
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_1_92(116, 0) / Parameter_array_1_92(116, 5))      ' EJP_neg_res pik _val

            ' Rows 137 to 150 read slots 128 to 141, all scaled. They follow the fault
            ' differential ground block, so the gap is nine.
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_1_92(128, 0) / Parameter_array_1_92(128, 5))      ' neg_I2>> _val
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_1_92(129, 0) / Parameter_array_1_92(129, 5))      ' neg_I2>  _val
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_1_92(130, 0) / Parameter_array_1_92(130, 5))      ' neg_I2 _val
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_1_92(131, 0) / Parameter_array_1_92(131, 5))      ' neg_I2>  _val
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_1_92(132, 0) / Parameter_array_1_92(132, 5))      ' EJP_neg_res pik _val
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_1_92(133, 0) / Parameter_array_1_92(133, 5))      ' EJP_neg>> _val
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_1_92(134, 0) / Parameter_array_1_92(134, 5))      ' EJP_neg>  _val
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_1_92(135, 0) / Parameter_array_1_92(135, 5))      ' EJP_neg_res>  _val
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_1_92(136, 0) / Parameter_array_1_92(136, 5))      ' EJP_neg_res pik _val
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_1_92(137, 0) / Parameter_array_1_92(137, 5))      ' neg_I2>> _val
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_1_92(138, 0) / Parameter_array_1_92(138, 5))      ' neg_I2>  _val
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_1_92(139, 0) / Parameter_array_1_92(139, 5))      ' neg_I2 _val
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_1_92(140, 0) / Parameter_array_1_92(140, 5))      ' neg_I2>  _val
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_1_92(141, 0) / Parameter_array_1_92(141, 5))      ' EJP_neg_res pik _val


            ' Rows 151 to 156 read slots 142 to 147 with the same scaling.
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_1_92(142, 0) / Parameter_array_1_92(142, 5))      ' NEG890 _val
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_1_92(143, 0) / Parameter_array_1_92(143, 5))      ' NEG90 delay time _val
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_1_92(144, 0) / Parameter_array_1_92(144, 5))      ' NEG_V2_res _val
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_1_92(145, 0) / Parameter_array_1_92(145, 5))      ' NEG_V2_trip _val
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_1_92(146, 0) / Parameter_array_1_92(146, 5))      ' NEG_IE _val
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_1_92(147, 0) / Parameter_array_1_92(147, 5))      ' EJP_neg_neu pik _val


            '  Doubledirect setting
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_1_92(148, 0), 93)   'overcurrent selection
            ' Rows 157 to 168 come in six pairs. A selector-93 string at the even slot is followed
            ' by a selector-167 string at the next slot, for example row 157 from slot 148 and row
            ' 158 from slot 149.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_1_92(149, 0), 167)   'overcurrent direction
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_1_92(150, 0), 93)   'overcurrent selection
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_1_92(151, 0), 167)   'overcurrent direction
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_1_92(152, 0), 93)   'overcurrent selection
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_1_92(153, 0), 167)   'overcurrent direction
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_1_92(154, 0), 93)   'overcurrent selection
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = GetStringFromInteger(Parameter_array_1_92(155, 0), 167)   'overcurrent direction
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_1_92(156, 0), 93)   'overcurrent selection
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = GetStringFromInteger(Parameter_array_1_92(157, 0), 167)   'overcurrent direction
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = GetStringFromInteger(Parameter_array_1_92(158, 0), 93)   'overcurrent selection
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = GetStringFromInteger(Parameter_array_1_92(159, 0), 167)   'overcurrent direction
            ' Rows 169 to 185 read slots 160 to 176 as scaled values. No lookups occur until row
            ' 186.
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_1_92(160, 0) / Parameter_array_1_92(160, 5))      ' IDir>> _val
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_1_92(161, 0) / Parameter_array_1_92(161, 5))      ' IDir>  _val
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_1_92(162, 0) / Parameter_array_1_92(162, 5))      ' IDir _val
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_1_92(163, 0) / Parameter_array_1_92(163, 5))      ' IDir>  _val
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_1_92(164, 0) / Parameter_array_1_92(164, 5))      ' IDir_res pik _val
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_1_92(165, 0) / Parameter_array_1_92(165, 5))      ' IDir0>> _val
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_1_92(166, 0) / Parameter_array_1_92(166, 5))      ' IDir0>  _val
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_1_92(167, 0) / Parameter_array_1_92(167, 5))      ' IDir0 _val
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_1_92(168, 0) / Parameter_array_1_92(168, 5))      ' IDir0>  _val
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_1_92(169, 0) / Parameter_array_1_92(169, 5))      ' IDir0_res pik _val
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_1_92(170, 0) / Parameter_array_1_92(170, 5))      ' IDnon_dir> _val
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_1_92(171, 0) / Parameter_array_1_92(171, 5))      ' IDnon_dir>>  _val
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_1_92(172, 0) / Parameter_array_1_92(172, 5))      ' IDnon dir _val
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_1_92(173, 0) / Parameter_array_1_92(173, 5))      ' IDnon dir _val
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_1_92(174, 0) / Parameter_array_1_92(174, 5))      ' IDnon_dir_res pik _val
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_1_92(175, 0) / Parameter_array_1_92(175, 5))      ' IDnon_dir>> _val
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_1_92(176, 0) / Parameter_array_1_92(176, 5))      ' IDnon_dir>  _val
            ' Selector 168 recurs on many rows from here to row 208. Each time it is paired with a
            ' different slot.
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_1_92(177, 0), 168)      ' overload method
            ' Stores text rather than a number: twice the raw value plus one, so a raw 0 gives "2"
            ' and a raw 3 gives "8". Column 5 is not used for this slot.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToString((Parameter_array_1_92(178, 0) + 1) * 2)      ' crank attempts
            ' Selector 194 appears here and again at row 226.
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_1_92(179, 0), 194)          ' alphanumeric_string
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_1_92(180, 0) / Parameter_array_1_92(180, 5))      ' current transer ratio inverter
            ' Computes the same quotient as the scaled rows, but Convert.ToString turns the Double
            ' into text using the current culture's number format. For example, 4000 / 10 gives
            ' "400", and 5 / 2 may appear as "2.5" or "2,5" depending on culture.
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToString(Parameter_array_1_92(181, 0) / Parameter_array_1_92(181, 5))      ' voltage transfer ratio inverter
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_1_92(182, 0), 151)      ' nominal U10 primär
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_1_92(183, 0), 157)      ' Uo ratio
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_1_92(184, 0), 151)      ' resistance
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_1_92(185, 0), 168)      ' capacitance
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_1_92(186, 0) / Parameter_array_1_92(186, 5))       ' f_overload_val
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_1_92(187, 0), 168)       ' f_overload function selection
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_1_92(188, 0) / Parameter_array_1_92(188, 5))       ' f_overload val
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_1_92(189, 0), 168)       ' U_Iphase>> function selection
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_1_92(190, 0) / Parameter_array_1_92(190, 5))       ' U_Iphase>>  val
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_1_92(191, 0), 168)       ' U_Iphase> function selection
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_1_92(192, 0) / Parameter_array_1_92(192, 5))       ' U_Iphase>  val
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = GetStringFromInteger(Parameter_array_1_92(193, 0), 168)       ' U_Iphase< function selection
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_1_92(194, 0) / Parameter_array_1_92(194, 5))       ' U_Iphase<  val
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = GetStringFromInteger(Parameter_array_1_92(195, 0), 168)      ' id> function selection
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_1_92(196, 0) / Parameter_array_1_92(196, 5))       ' id>  val
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(Parameter_array_1_92(197, 0), 168)      ' id>> function selection
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_1_92(198, 0) / Parameter_array_1_92(198, 5))       ' id>>  val
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(Parameter_array_1_92(199, 0), 168)      ' id>>> function selection
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_1_92(200, 0) / Parameter_array_1_92(200, 5))       ' id>>>  val
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_1_92(201, 0) / Parameter_array_1_92(201, 5))       ' I4 val
            ' Row 211 (slot 202) is skipped here and filled further down with selector 154. Rows
            ' 212 and 213 read slots 203 and 204 directly.
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_1_92(203, 0) / Parameter_array_1_92(203, 5))      'ib_of_val
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_1_92(204, 0) / Parameter_array_1_92(204, 5))      ' Y_k_c val

            '  Y_k_c func selection string
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array_1_92(202, 0), 154)


            ' Row 214 continues from slot 205 once rows 211 to 213 are covered. Row 215 uses
            ' selector 169.
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_1_92(205, 0) / Parameter_array_1_92(205, 5))      'ib_U_prim_val
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_1_92(206, 0), 169)     ' ib_U_prim_val str
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_1_92(207, 0) / Parameter_array_1_92(207, 5))     ' It5 val 

            ' Row 217 (slot 208) is skipped again and filled after rows 218 and 219. Because no
            ' later line reads these cells, the order changes nothing.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_1_92(209, 0) / Parameter_array_1_92(209, 5))     ' t5 val
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_1_92(210, 0) / Parameter_array_1_92(210, 5))      'ib_of_val
            ' Fills the skipped row 217 from slot 208 with selector 154, the same selector as row
            ' 211.
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_1_92(208, 0), 154)

            ' Row 220 uses selector 157. Row 221 is scaled by its column-5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_1_92(211, 0), 157)      'reduce_curve 
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_1_92(212, 0) / Parameter_array_1_92(212, 5))  'MT dw thres  

            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_1_92(213, 0) / Parameter_array_1_92(213, 5))      ' MT dw delay t
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_1_92(214, 0), 151)      ' MT dw Unom fault

            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_1_92(215, 0) / Parameter_array_1_92(215, 5))      'MT dw In_fault
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_1_92(216, 0), 151)      'MT dw weak fault

            ' Rows 226 to 235 mix lookups (selectors 194, 151 and 156) with scaled values. Slots
            ' continue nine below rows throughout.
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_1_92(217, 0), 194)      ' MT_bk_ring
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_1_92(218, 0), 151)      ' MT_Y>
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_1_92(219, 0), 156)      'mt_ring_tap
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_1_92(220, 0), 151)      'mt_ring func
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_1_92(221, 0) / Parameter_array_1_92(221, 5))      'mt_ring_p
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_1_92(222, 0) / Parameter_array_1_92(222, 5))      'dv/dt
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_1_92(223, 0), 151)      'vector jump
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_1_92(224, 0) / Parameter_array_1_92(224, 5))      'i_fault_mt_line_out
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_1_92(225, 0) / Parameter_array_1_92(225, 5))      'i_prefaurt_mt_line_out
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(Parameter_array_1_92(226, 0), 151)      ''mt_fault_clear_super.Diab
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_1_92(227, 0) / Parameter_array_1_92(227, 5))      ''IP-int Pick-up 
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_1_92(228, 0) / Parameter_array_1_92(228, 5))      ''tIP-Int Time
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_1_92(229, 0), 151)      ''mt_fault_clear_super.Diab
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_1_92(230, 0) / Parameter_array_1_92(230, 5))      ''ND> Pick-up 
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_1_92(231, 0) / Parameter_array_1_92(231, 5))      ''tND> Time
            ' Row 241 stores slot 232's raw value as text, with no divisor. A raw 12 becomes "12".
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToString(Parameter_array_1_92(232, 0))      ''INV-bkt
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_1_92(233, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_1_92(234, 0) / Parameter_array_1_92(234, 5))      ''a
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_1_92(235, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_1_92(236, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_1_92(237, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_1_92(238, 0) / Parameter_array_1_92(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_1_92(239, 0) / Parameter_array_1_92(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_1_92(240, 0) / Parameter_array_1_92(240, 5))
            ' Row 250 uses selector 151 and row 252 uses selector 175. The scaled rows around them
            ' read their own slots' divisors.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(Parameter_array_1_92(241, 0), 151)      ''t6 of
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_1_92(242, 0) / Parameter_array_1_92(242, 5))      ''It6
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(Parameter_array_1_92(243, 0), 175)      ''t6_on
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_1_92(244, 0) / Parameter_array_1_92(244, 5))      ''in
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_1_92(245, 0), 151)      ''MOB
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_1_92(246, 0) / Parameter_array_1_92(246, 5))      ''tbk
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_1_92(247, 0) / Parameter_array_1_92(247, 5))      ''dv/dt
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(Parameter_array_1_92(248, 0) / Parameter_array_1_92(248, 5))      ''In_ov
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_1_92(249, 0) / Parameter_array_1_92(249, 5))      ''IP-stage
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_1_92(250, 0) / Parameter_array_1_92(250, 5))      ''t-Ip
            ' Three groups follow, each a selector string then two scaled values. The selectors
            ' are 157, 157 and 153, covering rows 260 to 268 and slots 251 to 259.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_1_92(251, 0), 157)      ''mt_fault_clear_super.Diab
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_1_92(252, 0) / Parameter_array_1_92(252, 5))      ''Threshold value>
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_1_92(253, 0) / Parameter_array_1_92(253, 5))      ''Delay time td>
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_1_92(254, 0), 157)      ''mt_fault_clear_super.Diab
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_1_92(255, 0) / Parameter_array_1_92(255, 5))      ''Threshold value>
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_1_92(256, 0) / Parameter_array_1_92(256, 5))      ''Delay time td<
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_1_92(257, 0), 153)      ''mt_fault_clear_super.Diab
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_1_92(258, 0) / Parameter_array_1_92(258, 5))      ''Threshold value>
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_1_92(259, 0) / Parameter_array_1_92(259, 5))      ''Delay time td<
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_1_92(260, 0) / Parameter_array_1_92(260, 5))      ''IN pick-up
            ' The last rows, 269 to 276, read slots 260 to 267. Slot 267 is the highest index
            ' read, so the first array dimension must reach at least 268 entries.
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_1_92(261, 0), 151)      ''STt0
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_1_92(262, 0) / Parameter_array_1_92(262, 5))      ''t0>
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(Parameter_array_1_92(263, 0), 155)      ''STt1
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_1_92(264, 0) / Parameter_array_1_92(264, 5))      ''t1>
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_1_92(265, 0) / Parameter_array_1_92(265, 5))      ''IN pick-up
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_1_92(266, 0) / Parameter_array_1_92(266, 5))       ''tn> of
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_1_92(267, 0) / Parameter_array_1_92(267, 5))       ''t3 of
            '  mt_oc
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' The reserved rows receive Aux_Inputs_Strings entries 0 to 8, so that array needs at
            ' least nine entries. The index order does not follow row order: entry 5 goes to row
            ' 127 and entry 6 to row 60.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = myDefinitions.Aux_Inputs_Strings(7)

            ' Row 0 receives the last entry, index 8. It is the only reserved row that comes
            ' before any parameter row.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)

            ' Reached only after every cell has been written. The grid then shows this table
            ' object directly, and edits made in the grid go back into the same DataTable. On any
            ' earlier failure, this line is skipped and the grid keeps its previous source.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is discarded without a message. The caller only sees False and cannot
            ' tell which row failed.
            Return False
        End Try

        ' Returned only when no exception occurred, after the grid has been bound.
        Return True

    End Function

End Module
