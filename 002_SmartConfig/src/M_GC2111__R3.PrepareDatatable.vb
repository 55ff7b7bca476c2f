Partial Module M_GC2111__R3

#Region "read data"
    ''' <summary>
    ''' Copies every parameter read from the controller into column 3 of the first table in
    ''' frmMain.DataSet_string, then binds that table to the grid on frmFinalise. It returns True
    ''' only when every assignment ran. Any exception returns False and skips the binding.
    ''' </summary>
    Public Function PrepareDatatable_GC2111_R3() As Boolean

        ' Nothing is rolled back. If an assignment throws, rows written before it keep their new
        ' values and rows after it keep whatever they held, so a False result can leave the table
        ' partly refreshed. The table needs at least 409 rows and 4 columns.
        ' ParameterArray_GC2111_R3 needs rows up to index 390 and at least 6 columns.
        ' Aux_Inputs_Strings needs at least 18 entries. A shortfall in any of them ends the method
        ' with False.
        Try

            ' Only these two exact device names rename the table. For any other name the table
            ' keeps its current name, but the rows are still filled in the same way.
            If frmMain.ProductProperties.DeviceName = "GC2111_(R3.0)" Then
                ' Renaming changes only TableName; the rows, the columns and the position of the
                ' table in Tables stay as they were, so Tables(0) below still refers to the same
                ' table. Code that later looks this table up by name in the DataSet must use the
                ' new name, because the old name no longer matches.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC2111_R3"
            ElseIf frmMain.ProductProperties.DeviceName = "GC2112_(R3.0)" Then
                ' A GC2112 device gets exactly the same row layout, selectors and conversions as a
                ' GC2111 device. The table name set on this line is the only difference this
                ' method makes between the two device names.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC2112_R3"
            End If

            ' Row 0 always gets the constant 1, whatever was read from the controller.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = CDbl(1)
            ' Every cell uses one of two conversions. GetStringFromInteger takes the raw column 0
            ' value plus a second number chosen per parameter; parameters that repeat in the
            ' blocks below reuse the same number. The scaled form divides column 0 by the divisor
            ' in column 5, so a raw 2305 with a divisor of 10 shows as 230.5. Up to row 21, the
            ' row index is the array index plus 1.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(1, 0), 193)
            ' If column 3 has a DataType other than Object, the DataTable converts each assigned
            ' value to that type. A value it cannot convert throws an ArgumentException, which
            ' lands in the Catch and ends the method with False. Array 2 lands on row 3.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(2, 0), 151)
            ' Rows 3 and 4 both pass 151, so they share whatever GetStringFromInteger does with
            ' that number. Only the raw column 0 values of array 2 and array 3 differ. 151 is the
            ' selector passed most often in this method, so it also governs many rows far down the
            ' table.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(3, 0), 151)
            ' Scaled cells hold a Double, while GetStringFromInteger cells hold text. Column 3
            ' therefore carries mixed value types, and anything reading it back has to handle
            ' both.
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = CDbl(ParameterArray_GC2111_R3(4, 0) / ParameterArray_GC2111_R3(4, 5))
            ' Assigning Item on a row whose RowState is Unchanged marks that row as Modified, so
            ' after this method the table reports changes for these rows. Array 5 lands on row 6,
            ' and because only column 0 is read, column 5 of array 5 has no effect on this cell.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(5, 0), 151)
            ' Selector 182 is passed nowhere else in the method. The same holds for 193 on row 2,
            ' 184 on row 9 and 198 on row 10, so each of those conversions belongs to a single
            ' row.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(6, 0), 182)
            ' Row 8 reads columns 0 and 5 of the same array row, index 7, and both indexes must
            ' stay in step when a line is edited. If the array holds numeric values, / yields a
            ' Double, so a zero divisor stores Infinity or NaN instead of throwing, and the method
            ' can still return True.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = CDbl(ParameterArray_GC2111_R3(7, 0) / ParameterArray_GC2111_R3(7, 5))
            ' Array 8 lands on row 9 with selector 184. From row 2 through row 17, the source for
            ' any row r is array r minus 1, so a row found in the grid can be traced straight back
            ' to its array entry.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(8, 0), 184)

            ' Row 10 reads array 9 with selector 198. From here to row 17, selector 151 and scaled
            ' values follow each other in an irregular mix, so a moved line has to be checked
            ' against its own row and array index rather than a pattern.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(9, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(10, 0), 151)
            ' Rows 12, 13 and 14 are three scaled values in a row, from arrays 11, 12 and 13. Each
            ' divides by its own column 5, so they may use different divisors: a raw 500 over 10
            ' gives 50, while the same raw over 100 gives 5.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = CDbl(ParameterArray_GC2111_R3(11, 0) / ParameterArray_GC2111_R3(11, 5))
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = CDbl(ParameterArray_GC2111_R3(12, 0) / ParameterArray_GC2111_R3(12, 5))
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = CDbl(ParameterArray_GC2111_R3(13, 0) / ParameterArray_GC2111_R3(13, 5))
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(14, 0), 151)
            ' Rows 16 and 17 are scaled from arrays 15 and 16. CDbl around the quotient makes the
            ' cell a Double even when the division yields another numeric type, for example
            ' Decimal when both operands are Decimal.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = CDbl(ParameterArray_GC2111_R3(15, 0) / ParameterArray_GC2111_R3(15, 5))
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = CDbl(ParameterArray_GC2111_R3(16, 0) / ParameterArray_GC2111_R3(16, 5))

            ' Both the row index on this line and the array index on the next line come from
            ' NumberOfAuxiliaryStings rather than a literal. The cells these two lines touch
            ' therefore move with that value, while every neighbouring line stays fixed.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(17, 0), 151)
            ' Row 19 itself is fixed, but its raw value and its divisor both come from the array
            ' row named by NumberOfAuxiliaryStings, so both columns follow that value together.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = CDbl(ParameterArray_GC2111_R3(NumberOfAuxiliaryStings, 0) / ParameterArray_GC2111_R3(NumberOfAuxiliaryStings, 5))
            ' Array 19 to row 20 is the last cell of the opening run. The next line starts the
            ' six-row blocks at row 21, where the first row left for Aux_Inputs_Strings appears.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = CDbl(ParameterArray_GC2111_R3(19, 0) / ParameterArray_GC2111_R3(19, 5))

            ' From here the rows follow a repeating block of six rows for five array entries. The
            ' block is selector 26, then a row left for Aux_Inputs_Strings, then 166, 159, 55 and
            ' one scaled value. For example, array 20 goes to row 21, row 22 is left open, and
            ' array 21 goes to row 23. Each open row raises the row-minus-array offset by one.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(20, 0), 26)
            ' Counting blocks from 0, block k starts at row 21 plus 6k with array 20 plus 5k. For
            ' k equal to 3 that gives row 39 and array 35, which is the 26 entry on the block 3
            ' line further down. The 166 entry is always two rows after the 26 entry.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(21, 0), 166)
            ' The 159 entry of block k reads array 22 plus 5k into row 24 plus 6k. Here array 22
            ' goes to row 24, and in block 7 array 57 goes to row 66.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(22, 0), 159)
            ' Selector 55 closes the text entries of each block, reading array 23 plus 5k into row
            ' 25 plus 6k. For block 0 that is array 23 to row 25, and for block 8 it is array 63
            ' to row 73.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(23, 0), 55)
            ' The sixth slot of each plain block is its only scaled value, reading array 24 plus
            ' 5k into row 26 plus 6k. Here it takes columns 0 and 5 of array 24 for row 26.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = CDbl(ParameterArray_GC2111_R3(24, 0) / ParameterArray_GC2111_R3(24, 5))
            ' Second block: array 25 to row 27, open row 28, array 26 to row 29. The row offset is
            ' now 2.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(25, 0), 26)
            ' Equal positions in each block share a selector. Rows 23, 29, 35, 41, 47, 53, 59, 65
            ' and 71 all pass 166, so changing one block's selector breaks the match with the
            ' other eight.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(26, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(27, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(28, 0), 55)
            ' Row 32 is the scaled slot of block 1, from array 29. With a divisor of 1 the raw
            ' value passes through unchanged, so a raw 40 is stored as 40.0.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = CDbl(ParameterArray_GC2111_R3(29, 0) / ParameterArray_GC2111_R3(29, 5))
            ' Block 2 starts here: row 33 reads array 30 with selector 26, and row 34 is left for
            ' Aux_Inputs_Strings(2), which is written near the end.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(30, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(31, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(32, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(33, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = CDbl(ParameterArray_GC2111_R3(34, 0) / ParameterArray_GC2111_R3(34, 5))
            ' Block 3 starts at row 39 with array 35, which matches the block formula for k equal
            ' to 3. Its open row 40 takes Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(35, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(36, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(37, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(38, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = CDbl(ParameterArray_GC2111_R3(39, 0) / ParameterArray_GC2111_R3(39, 5))
            ' Block 4: row 45 is filled from array 40, open row 46 is left for
            ' Aux_Inputs_Strings(4), and arrays 41 to 44 then fill rows 47 to 50.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(40, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(41, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(42, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(43, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = CDbl(ParameterArray_GC2111_R3(44, 0) / ParameterArray_GC2111_R3(44, 5))
            ' Block 5: row 51 is filled from array 45, open row 52 is left for
            ' Aux_Inputs_Strings(5), and arrays 46 to 49 then fill rows 53 to 56.
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(45, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(46, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(47, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(48, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = CDbl(ParameterArray_GC2111_R3(49, 0) / ParameterArray_GC2111_R3(49, 5))
            ' Block 6: row 57 is filled from array 50, open row 58 is left for
            ' Aux_Inputs_Strings(6), and arrays 51 to 54 then fill rows 59 to 62.
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(50, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(51, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(52, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(53, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = CDbl(ParameterArray_GC2111_R3(54, 0) / ParameterArray_GC2111_R3(54, 5))
            ' Block 7: row 63 is filled from array 55, open row 64 is left for
            ' Aux_Inputs_Strings(7), and arrays 56 to 59 then fill rows 65 to 68.
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(55, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(56, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(57, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(58, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = CDbl(ParameterArray_GC2111_R3(59, 0) / ParameterArray_GC2111_R3(59, 5))
            ' Block 8 is the last plain block. Row 69 comes from array 60, open row 70 is left for
            ' Aux_Inputs_Strings(8), and arrays 61 to 64 fill rows 71 to 74. Nine open rows have
            ' been passed by then, so array 64 sits on row 74, an offset of 10.
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(60, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(61, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(62, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(63, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = CDbl(ParameterArray_GC2111_R3(64, 0) / ParameterArray_GC2111_R3(64, 5))
            ' This block has one extra entry ahead of the usual pattern. Array 65 lands on row 75
            ' with selector 65, array 66 on row 76, and the open row of this block is 77.
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(65, 0), 65)
            ' Each later block puts its own selector first, ahead of the 26 entry, so the 26 entry
            ' and the open row each sit one row further on than in a plain block. Here row 76
            ' takes array 66, and the open row is 77.
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(66, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(67, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(68, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(69, 0), 55)
            ' Row 81, the scaled slot of this block, reads array 70. Array 67 to 69 fill rows 78
            ' to 80 with 166, 159 and 55, in the same order as in the plain blocks.
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = CDbl(ParameterArray_GC2111_R3(70, 0) / ParameterArray_GC2111_R3(70, 5))
            ' After the open row 77 the row index is the array index plus 11, e.g. array 71 to row
            ' 82. That offset carries into the run that fills rows 87 to 106 further down.
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(71, 0), 151)
            ' Rows 82 to 86 alternate selector 151 and scaled values, starting and ending with
            ' 151. Here array 72 gives the scaled row 83.
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = CDbl(ParameterArray_GC2111_R3(72, 0) / ParameterArray_GC2111_R3(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(73, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = CDbl(ParameterArray_GC2111_R3(74, 0) / ParameterArray_GC2111_R3(74, 5))
            ' Row 86, from array 75, is the last row written before the gap. Array 76 continues on
            ' row 87 in the run further down, so the offset of 11 carries across the gap
            ' unchanged.
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(75, 0), 151)

            ' Rows 87 to 106 (array 76 to 95) are not written here; they are filled further down.
            ' Array 96 therefore lands on row 107, row 109 is left for Aux_Inputs_Strings(10), and
            ' from array 98 the offset becomes 12.
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(96, 0), 67)
            ' The lead selectors of blocks 9 to 15 are 65, 67, 68, 75, 63, 64 and 74. They differ
            ' from block to block, while 26, 166, 159 and 55 repeat in every block. Row 108 is
            ' this block's 26 entry, one row after selector 67 on row 107.
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(97, 0), 26)
            ' Array 98 with selector 166 lands on row 110. The stretch ends with array 110 on row
            ' 122, still at offset 12, directly before the gap filled later from array 111.
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(98, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(99, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(100, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = CDbl(ParameterArray_GC2111_R3(101, 0) / ParameterArray_GC2111_R3(101, 5))
            ' From row 114 to row 122, selector 151 is used on rows 114, 116, 119 and 122. The
            ' other rows in that range, 115, 117, 118, 120 and 121, hold scaled values.
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(102, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = CDbl(ParameterArray_GC2111_R3(103, 0) / ParameterArray_GC2111_R3(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(104, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = CDbl(ParameterArray_GC2111_R3(105, 0) / ParameterArray_GC2111_R3(105, 5))
            ' Rows 117 and 118 are consecutive scaled values from arrays 105 and 106. This breaks
            ' the strict alternation seen on rows 82 to 86.
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = CDbl(ParameterArray_GC2111_R3(106, 0) / ParameterArray_GC2111_R3(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(107, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = CDbl(ParameterArray_GC2111_R3(108, 0) / ParameterArray_GC2111_R3(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = CDbl(ParameterArray_GC2111_R3(109, 0) / ParameterArray_GC2111_R3(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(110, 0), 151)

            ' Rows 123 to 142 (array 111 to 130) are filled further down. Array 131 lands on row
            ' 143 and row 145 is left for Aux_Inputs_Strings(11). From array 133 the offset is 13.
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(131, 0), 68)
            ' Block 11 repeats the lead-in of block 10: its own selector 68 on row 143, this 26
            ' entry on row 144 from array 132, open row 145, then 166, 159 and 55 on rows 146 to
            ' 148.
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(132, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(133, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(134, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(135, 0), 55)
            ' Array 136 lands on row 149 at offset 13. The tail of this block runs only to row 152
            ' before the 20-row gap of rows 153 to 172.
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = CDbl(ParameterArray_GC2111_R3(136, 0) / ParameterArray_GC2111_R3(136, 5))
            ' This slot uses selector 153, where the neighbouring blocks use 151 in the same
            ' position.
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(137, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = CDbl(ParameterArray_GC2111_R3(138, 0) / ParameterArray_GC2111_R3(138, 5))
            ' Row 152 takes array 139 with selector 151. Array 140 continues in the later run at
            ' row 153, still at offset 13.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(139, 0), 151)

            ' Rows 153 to 172 (array 140 to 159) are filled further down. Array 160 lands on row
            ' 173 and row 175 is left for Aux_Inputs_Strings(12). From array 162 the offset is 14.
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(160, 0), 75)
            Dim tempt As String = GetStringFromInteger(ParameterArray_GC2111_R3(160, 0), 75)
            Dim test As Object = frmMain.DataSet_string.Tables(0).Rows(173).Item(3)
            ' Array 161 lands on row 174 with selector 26. Open row 175 follows, so array 162
            ' lands on row 176 and the offset rises to 14.
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(161, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(162, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(163, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(164, 0), 55)
            ' Five scaled values in a row close this block, before the selector 151 entry on row
            ' 184.
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = CDbl(ParameterArray_GC2111_R3(165, 0) / ParameterArray_GC2111_R3(165, 5))
            ' Arrays 165 to 169 fill rows 179 to 183. For example, a raw 1500 with a divisor of
            ' 100 in any of them is stored as 15.
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = CDbl(ParameterArray_GC2111_R3(166, 0) / ParameterArray_GC2111_R3(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = CDbl(ParameterArray_GC2111_R3(167, 0) / ParameterArray_GC2111_R3(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = CDbl(ParameterArray_GC2111_R3(168, 0) / ParameterArray_GC2111_R3(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = CDbl(ParameterArray_GC2111_R3(169, 0) / ParameterArray_GC2111_R3(169, 5))
            ' Row 184, from array 170, is the last row before the gap. That gap is filled later
            ' from array 171 onward, starting at row 185.
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(170, 0), 151)

            ' Rows 185 to 204 (array 171 to 190) are filled further down. Array 191 lands on row
            ' 205 and row 207 is left for Aux_Inputs_Strings(13). From array 193 the offset is 15.
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(191, 0), 63)
            ' Block 13 opens with selector 63 on row 205 from array 191, then this 26 entry from
            ' array 192. Its open row 207 and the extra open row 216 further on make this block
            ' raise the offset twice, from 14 to 16.
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(192, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(193, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(194, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(195, 0), 55)
            ' Array 196 lands on row 211, the scaled slot of this block, at offset 15.
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = CDbl(ParameterArray_GC2111_R3(196, 0) / ParameterArray_GC2111_R3(196, 5))
            ' Selector 154 first appears here, for array 197. It recurs on rows 318, 338, 351 and
            ' 354 in the tail.
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(197, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = CDbl(ParameterArray_GC2111_R3(198, 0) / ParameterArray_GC2111_R3(198, 5))
            ' Selector 203 is passed only on row 214, for array 199.
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(199, 0), 203)
            ' Row 216 follows this entry and is filled from Aux_Inputs_Strings(16), not from the
            ' array. That raises the offset to 16 for rows 217 onward.
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(200, 0), 151)

            ' Rows 217 to 236 (array 201 to 220) are filled further down. Array 221 lands on row
            ' 237 and row 239 is left for Aux_Inputs_Strings(14). From array 223 the offset is 17.
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(221, 0), 64)
            ' Block 14 has the same lead-in: selector 64 on row 237, this 26 entry on row 238 from
            ' array 222, then open row 239 for Aux_Inputs_Strings(14).
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(222, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(223, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(224, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(225, 0), 55)
            ' Array 226 lands on row 243 at offset 17. Rows 244 to 248 then alternate 151 and
            ' scaled values, ending with 151 on row 248 from array 231.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = CDbl(ParameterArray_GC2111_R3(226, 0) / ParameterArray_GC2111_R3(226, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(227, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = CDbl(ParameterArray_GC2111_R3(228, 0) / ParameterArray_GC2111_R3(228, 5))
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(229, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = CDbl(ParameterArray_GC2111_R3(230, 0) / ParameterArray_GC2111_R3(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(231, 0), 151)

            ' Rows 249 to 268 (array 232 to 251) are filled further down. Array 252 lands on row
            ' 269 and row 271 is left for Aux_Inputs_Strings(15). From array 254 the offset is 18,
            ' which holds to the last row, 408.
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(252, 0), 74)
            ' Array 253 lands on row 270 with selector 26. Row 271 after it is the highest row
            ' index that Aux_Inputs_Strings fills.
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(253, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(254, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(255, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(256, 0), 55)
            ' Row 275, from array 257, ends the last block. No row above 271 is left for
            ' Aux_Inputs_Strings, so nothing further shifts the array-to-row mapping.
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = CDbl(ParameterArray_GC2111_R3(257, 0) / ParameterArray_GC2111_R3(257, 5))

            ' These runs fill the gaps left between the blocks above. Each run keeps the offset of
            ' the block just before its gap; here it is 11, so array 76 goes to row 87 and array
            ' 95 to row 106.
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = CDbl(ParameterArray_GC2111_R3(76, 0) / ParameterArray_GC2111_R3(76, 5))
            ' All twenty lines of this run, array 76 to 95, use the scaled form. Each of these
            ' array rows therefore needs a usable divisor in column 5, and none of them goes
            ' through GetStringFromInteger.
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = CDbl(ParameterArray_GC2111_R3(77, 0) / ParameterArray_GC2111_R3(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = CDbl(ParameterArray_GC2111_R3(78, 0) / ParameterArray_GC2111_R3(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = CDbl(ParameterArray_GC2111_R3(79, 0) / ParameterArray_GC2111_R3(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = CDbl(ParameterArray_GC2111_R3(80, 0) / ParameterArray_GC2111_R3(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = CDbl(ParameterArray_GC2111_R3(81, 0) / ParameterArray_GC2111_R3(81, 5))
            ' Array 82 lands on row 93. With a raw 455 and a divisor of 10, the cell holds 45.5.
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = CDbl(ParameterArray_GC2111_R3(82, 0) / ParameterArray_GC2111_R3(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = CDbl(ParameterArray_GC2111_R3(83, 0) / ParameterArray_GC2111_R3(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = CDbl(ParameterArray_GC2111_R3(84, 0) / ParameterArray_GC2111_R3(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = CDbl(ParameterArray_GC2111_R3(85, 0) / ParameterArray_GC2111_R3(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = CDbl(ParameterArray_GC2111_R3(86, 0) / ParameterArray_GC2111_R3(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = CDbl(ParameterArray_GC2111_R3(87, 0) / ParameterArray_GC2111_R3(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = CDbl(ParameterArray_GC2111_R3(88, 0) / ParameterArray_GC2111_R3(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = CDbl(ParameterArray_GC2111_R3(89, 0) / ParameterArray_GC2111_R3(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = CDbl(ParameterArray_GC2111_R3(90, 0) / ParameterArray_GC2111_R3(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = CDbl(ParameterArray_GC2111_R3(91, 0) / ParameterArray_GC2111_R3(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = CDbl(ParameterArray_GC2111_R3(92, 0) / ParameterArray_GC2111_R3(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = CDbl(ParameterArray_GC2111_R3(93, 0) / ParameterArray_GC2111_R3(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = CDbl(ParameterArray_GC2111_R3(94, 0) / ParameterArray_GC2111_R3(94, 5))
            ' Row 106 closes this run. Row 107 was already written earlier from array 96, so the
            ' two passes meet without writing the same row twice.
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = CDbl(ParameterArray_GC2111_R3(95, 0) / ParameterArray_GC2111_R3(95, 5))
            ' Fills rows 123 to 142 from array 111 to 130 at offset 12.
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = CDbl(ParameterArray_GC2111_R3(111, 0) / ParameterArray_GC2111_R3(111, 5))
            ' Like the run before it, this run is scaled only and sits at offset 12. For example,
            ' array 120 lands on row 132.
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = CDbl(ParameterArray_GC2111_R3(112, 0) / ParameterArray_GC2111_R3(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = CDbl(ParameterArray_GC2111_R3(113, 0) / ParameterArray_GC2111_R3(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = CDbl(ParameterArray_GC2111_R3(114, 0) / ParameterArray_GC2111_R3(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = CDbl(ParameterArray_GC2111_R3(115, 0) / ParameterArray_GC2111_R3(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = CDbl(ParameterArray_GC2111_R3(116, 0) / ParameterArray_GC2111_R3(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = CDbl(ParameterArray_GC2111_R3(117, 0) / ParameterArray_GC2111_R3(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = CDbl(ParameterArray_GC2111_R3(118, 0) / ParameterArray_GC2111_R3(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = CDbl(ParameterArray_GC2111_R3(119, 0) / ParameterArray_GC2111_R3(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = CDbl(ParameterArray_GC2111_R3(120, 0) / ParameterArray_GC2111_R3(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = CDbl(ParameterArray_GC2111_R3(121, 0) / ParameterArray_GC2111_R3(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = CDbl(ParameterArray_GC2111_R3(122, 0) / ParameterArray_GC2111_R3(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = CDbl(ParameterArray_GC2111_R3(123, 0) / ParameterArray_GC2111_R3(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = CDbl(ParameterArray_GC2111_R3(124, 0) / ParameterArray_GC2111_R3(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = CDbl(ParameterArray_GC2111_R3(125, 0) / ParameterArray_GC2111_R3(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = CDbl(ParameterArray_GC2111_R3(126, 0) / ParameterArray_GC2111_R3(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = CDbl(ParameterArray_GC2111_R3(127, 0) / ParameterArray_GC2111_R3(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = CDbl(ParameterArray_GC2111_R3(128, 0) / ParameterArray_GC2111_R3(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = CDbl(ParameterArray_GC2111_R3(129, 0) / ParameterArray_GC2111_R3(129, 5))
            ' Array 130 lands on row 142, which ends this run directly before row 143, written
            ' earlier from array 131.
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = CDbl(ParameterArray_GC2111_R3(130, 0) / ParameterArray_GC2111_R3(130, 5))
            ' Fills rows 153 to 172 from array 140 to 159 at offset 13. The pairs here alternate
            ' between a scaled value and an offset value.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = CDbl(ParameterArray_GC2111_R3(140, 0) / ParameterArray_GC2111_R3(140, 5))
            ' This row and every second row through 172, and likewise through 204, store the raw
            ' value minus 273 instead of dividing by column 5. Column 5 is not read for these
            ' rows, so a raw 298 shows as 25.
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = CDbl(ParameterArray_GC2111_R3(141, 0) - 273)
            ' Within this run the scaled rows sit on odd row numbers and read even array indexes,
            ' for example array 142 to row 155. The minus 273 rows sit on even rows with odd array
            ' indexes.
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = CDbl(ParameterArray_GC2111_R3(142, 0) / ParameterArray_GC2111_R3(142, 5))
            ' Array 143 lands on row 156. No lower bound is applied before storing, so a raw 273
            ' gives 0 and a raw 250 gives minus 23.
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = CDbl(ParameterArray_GC2111_R3(143, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = CDbl(ParameterArray_GC2111_R3(144, 0) / ParameterArray_GC2111_R3(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = CDbl(ParameterArray_GC2111_R3(145, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = CDbl(ParameterArray_GC2111_R3(146, 0) / ParameterArray_GC2111_R3(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = CDbl(ParameterArray_GC2111_R3(147, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = CDbl(ParameterArray_GC2111_R3(148, 0) / ParameterArray_GC2111_R3(148, 5))
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = CDbl(ParameterArray_GC2111_R3(149, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = CDbl(ParameterArray_GC2111_R3(150, 0) / ParameterArray_GC2111_R3(150, 5))
            ' Array 151 lands on row 164. The subtraction is done before CDbl, so the cell holds
            ' the difference converted to a Double.
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = CDbl(ParameterArray_GC2111_R3(151, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = CDbl(ParameterArray_GC2111_R3(152, 0) / ParameterArray_GC2111_R3(152, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = CDbl(ParameterArray_GC2111_R3(153, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = CDbl(ParameterArray_GC2111_R3(154, 0) / ParameterArray_GC2111_R3(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = CDbl(ParameterArray_GC2111_R3(155, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = CDbl(ParameterArray_GC2111_R3(156, 0) / ParameterArray_GC2111_R3(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = CDbl(ParameterArray_GC2111_R3(157, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = CDbl(ParameterArray_GC2111_R3(158, 0) / ParameterArray_GC2111_R3(158, 5))
            ' Row 172, from array 159, ends this run with an offset value. Row 173 was written
            ' earlier from array 160.
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = CDbl(ParameterArray_GC2111_R3(159, 0) - 273)
            ' Fills rows 185 to 204 from array 171 to 190 at offset 14, with the same scaled and
            ' offset pairs as rows 153 to 172.
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = CDbl(ParameterArray_GC2111_R3(171, 0) / ParameterArray_GC2111_R3(171, 5))
            ' The parity flips compared with the run above. This run starts with scaled array 171,
            ' which is odd, so the minus 273 form falls on even array indexes with even rows, for
            ' example array 172 to row 186.
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = CDbl(ParameterArray_GC2111_R3(172, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = CDbl(ParameterArray_GC2111_R3(173, 0) / ParameterArray_GC2111_R3(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = CDbl(ParameterArray_GC2111_R3(174, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = CDbl(ParameterArray_GC2111_R3(175, 0) / ParameterArray_GC2111_R3(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = CDbl(ParameterArray_GC2111_R3(176, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = CDbl(ParameterArray_GC2111_R3(177, 0) / ParameterArray_GC2111_R3(177, 5))
            ' Array 178 lands on row 192 and uses the minus 273 form, so a raw 300 is stored as
            ' 27.
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = CDbl(ParameterArray_GC2111_R3(178, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = CDbl(ParameterArray_GC2111_R3(179, 0) / ParameterArray_GC2111_R3(179, 5))
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = CDbl(ParameterArray_GC2111_R3(180, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = CDbl(ParameterArray_GC2111_R3(181, 0) / ParameterArray_GC2111_R3(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = CDbl(ParameterArray_GC2111_R3(182, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = CDbl(ParameterArray_GC2111_R3(183, 0) / ParameterArray_GC2111_R3(183, 5))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = CDbl(ParameterArray_GC2111_R3(184, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = CDbl(ParameterArray_GC2111_R3(185, 0) / ParameterArray_GC2111_R3(185, 5))
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = CDbl(ParameterArray_GC2111_R3(186, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = CDbl(ParameterArray_GC2111_R3(187, 0) / ParameterArray_GC2111_R3(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = CDbl(ParameterArray_GC2111_R3(188, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = CDbl(ParameterArray_GC2111_R3(189, 0) / ParameterArray_GC2111_R3(189, 5))
            ' Row 204, from array 190, ends this run. Row 205 was written earlier from array 191.
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = CDbl(ParameterArray_GC2111_R3(190, 0) - 273)
            ' Fills rows 217 to 236 from array 201 to 220 at offset 16. The extra step over the
            ' previous run comes from row 216, which holds Aux_Inputs_Strings(16).
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = CDbl(ParameterArray_GC2111_R3(201, 0) / ParameterArray_GC2111_R3(201, 5))
            ' This run is again scaled only, with no minus 273 rows. For example, array 202 lands
            ' on row 218, offset 16.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = CDbl(ParameterArray_GC2111_R3(202, 0) / ParameterArray_GC2111_R3(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = CDbl(ParameterArray_GC2111_R3(203, 0) / ParameterArray_GC2111_R3(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = CDbl(ParameterArray_GC2111_R3(204, 0) / ParameterArray_GC2111_R3(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = CDbl(ParameterArray_GC2111_R3(205, 0) / ParameterArray_GC2111_R3(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = CDbl(ParameterArray_GC2111_R3(206, 0) / ParameterArray_GC2111_R3(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = CDbl(ParameterArray_GC2111_R3(207, 0) / ParameterArray_GC2111_R3(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = CDbl(ParameterArray_GC2111_R3(208, 0) / ParameterArray_GC2111_R3(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = CDbl(ParameterArray_GC2111_R3(209, 0) / ParameterArray_GC2111_R3(209, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = CDbl(ParameterArray_GC2111_R3(210, 0) / ParameterArray_GC2111_R3(210, 5))
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = CDbl(ParameterArray_GC2111_R3(211, 0) / ParameterArray_GC2111_R3(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = CDbl(ParameterArray_GC2111_R3(212, 0) / ParameterArray_GC2111_R3(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = CDbl(ParameterArray_GC2111_R3(213, 0) / ParameterArray_GC2111_R3(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = CDbl(ParameterArray_GC2111_R3(214, 0) / ParameterArray_GC2111_R3(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = CDbl(ParameterArray_GC2111_R3(215, 0) / ParameterArray_GC2111_R3(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = CDbl(ParameterArray_GC2111_R3(216, 0) / ParameterArray_GC2111_R3(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = CDbl(ParameterArray_GC2111_R3(217, 0) / ParameterArray_GC2111_R3(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = CDbl(ParameterArray_GC2111_R3(218, 0) / ParameterArray_GC2111_R3(218, 5))
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = CDbl(ParameterArray_GC2111_R3(219, 0) / ParameterArray_GC2111_R3(219, 5))
            ' Row 236, from array 220, ends this run. Row 237 holds array 221 from the earlier
            ' pass.
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = CDbl(ParameterArray_GC2111_R3(220, 0) / ParameterArray_GC2111_R3(220, 5))
            ' Fills rows 249 to 268 from array 232 to 251 at offset 17.
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = CDbl(ParameterArray_GC2111_R3(232, 0) / ParameterArray_GC2111_R3(232, 5))
            ' This run is also scaled only, at offset 17. For example, array 233 lands on row 250.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = CDbl(ParameterArray_GC2111_R3(233, 0) / ParameterArray_GC2111_R3(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = CDbl(ParameterArray_GC2111_R3(234, 0) / ParameterArray_GC2111_R3(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = CDbl(ParameterArray_GC2111_R3(235, 0) / ParameterArray_GC2111_R3(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = CDbl(ParameterArray_GC2111_R3(236, 0) / ParameterArray_GC2111_R3(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = CDbl(ParameterArray_GC2111_R3(237, 0) / ParameterArray_GC2111_R3(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = CDbl(ParameterArray_GC2111_R3(238, 0) / ParameterArray_GC2111_R3(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = CDbl(ParameterArray_GC2111_R3(239, 0) / ParameterArray_GC2111_R3(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = CDbl(ParameterArray_GC2111_R3(240, 0) / ParameterArray_GC2111_R3(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = CDbl(ParameterArray_GC2111_R3(241, 0) / ParameterArray_GC2111_R3(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = CDbl(ParameterArray_GC2111_R3(242, 0) / ParameterArray_GC2111_R3(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = CDbl(ParameterArray_GC2111_R3(243, 0) / ParameterArray_GC2111_R3(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = CDbl(ParameterArray_GC2111_R3(244, 0) / ParameterArray_GC2111_R3(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = CDbl(ParameterArray_GC2111_R3(245, 0) / ParameterArray_GC2111_R3(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = CDbl(ParameterArray_GC2111_R3(246, 0) / ParameterArray_GC2111_R3(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = CDbl(ParameterArray_GC2111_R3(247, 0) / ParameterArray_GC2111_R3(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = CDbl(ParameterArray_GC2111_R3(248, 0) / ParameterArray_GC2111_R3(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = CDbl(ParameterArray_GC2111_R3(249, 0) / ParameterArray_GC2111_R3(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = CDbl(ParameterArray_GC2111_R3(250, 0) / ParameterArray_GC2111_R3(250, 5))
            ' Row 268, from array 251, is the last gap row. Together the six gap runs fill 120
            ' rows, and none of those rows is written anywhere else in the method.
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = CDbl(ParameterArray_GC2111_R3(251, 0) / ParameterArray_GC2111_R3(251, 5))
            ' From here to the end the row index is the array index plus 18, e.g. array 258 to row
            ' 276 and array 390 to row 408. Selectors 122 and 167 alternate over array 258 to 275,
            ' which gives nine pairs in rows 276 to 293.
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(258, 0), 122)
            ' Array 259 lands on row 277 with selector 167. In this stretch even array indexes
            ' pass 122 and odd ones pass 167.
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(259, 0), 167)


            ' Array 260 to row 278 starts the next pair. The stretch ends with 167 on row 293,
            ' from array 275.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(260, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(261, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(262, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(263, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(264, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(265, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(266, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(267, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(268, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(269, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(270, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(271, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(272, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(273, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(274, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(275, 0), 167)
            ' Eighteen consecutive scaled values follow, for array 276 to 293 into rows 294 to
            ' 311.
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = CDbl(ParameterArray_GC2111_R3(276, 0) / ParameterArray_GC2111_R3(276, 5))
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = CDbl(ParameterArray_GC2111_R3(277, 0) / ParameterArray_GC2111_R3(277, 5))
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = CDbl(ParameterArray_GC2111_R3(278, 0) / ParameterArray_GC2111_R3(278, 5))
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = CDbl(ParameterArray_GC2111_R3(279, 0) / ParameterArray_GC2111_R3(279, 5))
            ' Array 280 lands on row 298. A raw 75 with a divisor of 5 is stored as 15.
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = CDbl(ParameterArray_GC2111_R3(280, 0) / ParameterArray_GC2111_R3(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = CDbl(ParameterArray_GC2111_R3(281, 0) / ParameterArray_GC2111_R3(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = CDbl(ParameterArray_GC2111_R3(282, 0) / ParameterArray_GC2111_R3(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = CDbl(ParameterArray_GC2111_R3(283, 0) / ParameterArray_GC2111_R3(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = CDbl(ParameterArray_GC2111_R3(284, 0) / ParameterArray_GC2111_R3(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = CDbl(ParameterArray_GC2111_R3(285, 0) / ParameterArray_GC2111_R3(285, 5))
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = CDbl(ParameterArray_GC2111_R3(286, 0) / ParameterArray_GC2111_R3(286, 5))
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = CDbl(ParameterArray_GC2111_R3(287, 0) / ParameterArray_GC2111_R3(287, 5))
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = CDbl(ParameterArray_GC2111_R3(288, 0) / ParameterArray_GC2111_R3(288, 5))
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = CDbl(ParameterArray_GC2111_R3(289, 0) / ParameterArray_GC2111_R3(289, 5))
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = CDbl(ParameterArray_GC2111_R3(290, 0) / ParameterArray_GC2111_R3(290, 5))
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = CDbl(ParameterArray_GC2111_R3(291, 0) / ParameterArray_GC2111_R3(291, 5))
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = CDbl(ParameterArray_GC2111_R3(292, 0) / ParameterArray_GC2111_R3(292, 5))
            ' Row 311, from array 293, closes the scaled run. The next line returns to selector
            ' entries.
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = CDbl(ParameterArray_GC2111_R3(293, 0) / ParameterArray_GC2111_R3(293, 5))

            ' Selector 168 starts here, on row 312 from array 294. Eight more lines pass it
            ' further down, on rows 321 to 335.
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(294, 0), 168)
            ' Selector 172 is passed only on row 313, for array 295.
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(295, 0), 172)
            ' Selector 194 is used here for array 296, and once more on row 358 for array 340.
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(296, 0), 194)
            ' Row 315, from array 297, is stored as a Double. The next row, 316, gets its quotient
            ' through CStr, which formats with the current culture, so the decimal separator in
            ' that cell can differ between machines, for example 2.5 or 2,5.
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = CDbl(ParameterArray_GC2111_R3(297, 0) / ParameterArray_GC2111_R3(297, 5))
            ' This cell receives the quotient as text, not as a Double like the other scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = CStr(ParameterArray_GC2111_R3(298, 0) / ParameterArray_GC2111_R3(298, 5))
            ' Rows 317 to 320 are all selector entries for arrays 299 to 302, passing 151, 154,
            ' 151 and 151 in that order.
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(299, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(300, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(301, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(302, 0), 151)
            ' Row 321, from array 303, starts the 168 and scaled pairs. The odd array index
            ' carries the selector and the even one the value divided by column 5.
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(303, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = CDbl(ParameterArray_GC2111_R3(304, 0) / ParameterArray_GC2111_R3(304, 5))
            ' Over rows 321 to 336, selector 168 alternates with a scaled value. There are eight
            ' pairs, from array 303 to 318.
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(305, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = CDbl(ParameterArray_GC2111_R3(306, 0) / ParameterArray_GC2111_R3(306, 5))
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(307, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = CDbl(ParameterArray_GC2111_R3(308, 0) / ParameterArray_GC2111_R3(308, 5))
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(309, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = CDbl(ParameterArray_GC2111_R3(310, 0) / ParameterArray_GC2111_R3(310, 5))
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(311, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = CDbl(ParameterArray_GC2111_R3(312, 0) / ParameterArray_GC2111_R3(312, 5))
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(313, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = CDbl(ParameterArray_GC2111_R3(314, 0) / ParameterArray_GC2111_R3(314, 5))
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(315, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = CDbl(ParameterArray_GC2111_R3(316, 0) / ParameterArray_GC2111_R3(316, 5))
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(317, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = CDbl(ParameterArray_GC2111_R3(318, 0) / ParameterArray_GC2111_R3(318, 5))
            ' Row 337, from array 319, is scaled and comes right after the scaled row 336, so two
            ' scaled rows sit together here.
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = CDbl(ParameterArray_GC2111_R3(319, 0) / ParameterArray_GC2111_R3(319, 5))
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(320, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = CDbl(ParameterArray_GC2111_R3(321, 0) / ParameterArray_GC2111_R3(321, 5))
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = CDbl(ParameterArray_GC2111_R3(322, 0) / ParameterArray_GC2111_R3(322, 5))
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = CDbl(ParameterArray_GC2111_R3(323, 0) / ParameterArray_GC2111_R3(323, 5))
            ' Selector 169 is passed only on this row, for array 324 on row 342.
            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(324, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(325, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = CDbl(ParameterArray_GC2111_R3(326, 0) / ParameterArray_GC2111_R3(326, 5))
            ' Rows 345 to 348 are assigned out of order. Each assignment targets its own row, so
            ' the order has no effect on the result.
            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(328, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = CDbl(ParameterArray_GC2111_R3(327, 0) / ParameterArray_GC2111_R3(327, 5))
            ' Array 330 with selector 159 lands on row 348. Row minus array is 18, as for array
            ' 328 on row 346 two lines above.
            frmMain.DataSet_string.Tables(0).Rows(348).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(330, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(347).Item(3) = CDbl(ParameterArray_GC2111_R3(329, 0) / ParameterArray_GC2111_R3(329, 5))
            ' Rows 349 and 350 are scaled from arrays 331 and 332. Row 351 then passes selector
            ' 154 again.
            frmMain.DataSet_string.Tables(0).Rows(349).Item(3) = CDbl(ParameterArray_GC2111_R3(331, 0) / ParameterArray_GC2111_R3(331, 5))
            frmMain.DataSet_string.Tables(0).Rows(350).Item(3) = CDbl(ParameterArray_GC2111_R3(332, 0) / ParameterArray_GC2111_R3(332, 5))
            frmMain.DataSet_string.Tables(0).Rows(351).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(333, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(352).Item(3) = CDbl(ParameterArray_GC2111_R3(334, 0) / ParameterArray_GC2111_R3(334, 5))
            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = CDbl(ParameterArray_GC2111_R3(335, 0) / ParameterArray_GC2111_R3(335, 5))
            ' Rows 351 and 354 both pass 154, each followed by two scaled rows, covering arrays
            ' 333 to 338.
            frmMain.DataSet_string.Tables(0).Rows(354).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(336, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(355).Item(3) = CDbl(ParameterArray_GC2111_R3(337, 0) / ParameterArray_GC2111_R3(337, 5))
            frmMain.DataSet_string.Tables(0).Rows(356).Item(3) = CDbl(ParameterArray_GC2111_R3(338, 0) / ParameterArray_GC2111_R3(338, 5))
            ' Row 357, from array 339, passes 151 and starts a stretch through row 361 in which
            ' 151 alternates with 194 and 156.
            frmMain.DataSet_string.Tables(0).Rows(357).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(339, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(358).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(340, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(359).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(341, 0), 151)
            ' Selector 156 is passed only on row 360, for array 342.
            frmMain.DataSet_string.Tables(0).Rows(360).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(342, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(361).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(343, 0), 151)
            ' From row 362, two scaled rows followed by one 151 row repeat three times, through
            ' row 370 from array 352.
            frmMain.DataSet_string.Tables(0).Rows(362).Item(3) = CDbl(ParameterArray_GC2111_R3(344, 0) / ParameterArray_GC2111_R3(344, 5))
            frmMain.DataSet_string.Tables(0).Rows(363).Item(3) = CDbl(ParameterArray_GC2111_R3(345, 0) / ParameterArray_GC2111_R3(345, 5))
            frmMain.DataSet_string.Tables(0).Rows(364).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(346, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(365).Item(3) = CDbl(ParameterArray_GC2111_R3(347, 0) / ParameterArray_GC2111_R3(347, 5))
            frmMain.DataSet_string.Tables(0).Rows(366).Item(3) = CDbl(ParameterArray_GC2111_R3(348, 0) / ParameterArray_GC2111_R3(348, 5))
            frmMain.DataSet_string.Tables(0).Rows(367).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(349, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(368).Item(3) = CDbl(ParameterArray_GC2111_R3(350, 0) / ParameterArray_GC2111_R3(350, 5))
            frmMain.DataSet_string.Tables(0).Rows(369).Item(3) = CDbl(ParameterArray_GC2111_R3(351, 0) / ParameterArray_GC2111_R3(351, 5))
            frmMain.DataSet_string.Tables(0).Rows(370).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(352, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(371).Item(3) = CDbl(ParameterArray_GC2111_R3(353, 0) / ParameterArray_GC2111_R3(353, 5))
            ' Rows 371 and 372 are scaled from arrays 353 and 354. In the slot after them the CStr
            ' of the raw value fills row 373; for a whole number the text has no decimal part, so
            ' 42 becomes 42.
            frmMain.DataSet_string.Tables(0).Rows(372).Item(3) = CDbl(ParameterArray_GC2111_R3(354, 0) / ParameterArray_GC2111_R3(354, 5))
            ' This row holds the raw column 0 value as text. Column 5 is not read for it, so no
            ' scaling is applied.
            frmMain.DataSet_string.Tables(0).Rows(373).Item(3) = CStr(ParameterArray_GC2111_R3(355, 0))
            frmMain.DataSet_string.Tables(0).Rows(374).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(356, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(375).Item(3) = CDbl(ParameterArray_GC2111_R3(357, 0) / ParameterArray_GC2111_R3(357, 5))
            ' Rows 376 to 378 pass 151 for arrays 358 to 360, three selector rows in a row.
            frmMain.DataSet_string.Tables(0).Rows(376).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(358, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(377).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(359, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(378).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(360, 0), 151)
            ' Arrays 361 to 363 give three consecutive scaled rows, 379 to 381.
            frmMain.DataSet_string.Tables(0).Rows(379).Item(3) = CDbl(ParameterArray_GC2111_R3(361, 0) / ParameterArray_GC2111_R3(361, 5))
            frmMain.DataSet_string.Tables(0).Rows(380).Item(3) = CDbl(ParameterArray_GC2111_R3(362, 0) / ParameterArray_GC2111_R3(362, 5))
            frmMain.DataSet_string.Tables(0).Rows(381).Item(3) = CDbl(ParameterArray_GC2111_R3(363, 0) / ParameterArray_GC2111_R3(363, 5))
            frmMain.DataSet_string.Tables(0).Rows(382).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(364, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(383).Item(3) = CDbl(ParameterArray_GC2111_R3(365, 0) / ParameterArray_GC2111_R3(365, 5))
            ' Selector 175 appears only on this row.
            frmMain.DataSet_string.Tables(0).Rows(384).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(366, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(385).Item(3) = CDbl(ParameterArray_GC2111_R3(367, 0) / ParameterArray_GC2111_R3(367, 5))
            ' Row 386, from array 368, passes 151. It is followed by five scaled rows, from arrays
            ' 369 to 373, in rows 387 to 391.
            frmMain.DataSet_string.Tables(0).Rows(386).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(368, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(387).Item(3) = CDbl(ParameterArray_GC2111_R3(369, 0) / ParameterArray_GC2111_R3(369, 5))
            frmMain.DataSet_string.Tables(0).Rows(388).Item(3) = CDbl(ParameterArray_GC2111_R3(370, 0) / ParameterArray_GC2111_R3(370, 5))
            frmMain.DataSet_string.Tables(0).Rows(389).Item(3) = CDbl(ParameterArray_GC2111_R3(371, 0) / ParameterArray_GC2111_R3(371, 5))
            frmMain.DataSet_string.Tables(0).Rows(390).Item(3) = CDbl(ParameterArray_GC2111_R3(372, 0) / ParameterArray_GC2111_R3(372, 5))
            frmMain.DataSet_string.Tables(0).Rows(391).Item(3) = CDbl(ParameterArray_GC2111_R3(373, 0) / ParameterArray_GC2111_R3(373, 5))
            ' From row 392, selector 159 followed by two scaled rows repeats three times, on rows
            ' 392, 395 and 398 for arrays 374, 377 and 380.
            frmMain.DataSet_string.Tables(0).Rows(392).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(374, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(393).Item(3) = CDbl(ParameterArray_GC2111_R3(375, 0) / ParameterArray_GC2111_R3(375, 5))
            frmMain.DataSet_string.Tables(0).Rows(394).Item(3) = CDbl(ParameterArray_GC2111_R3(376, 0) / ParameterArray_GC2111_R3(376, 5))
            frmMain.DataSet_string.Tables(0).Rows(395).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(377, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(396).Item(3) = CDbl(ParameterArray_GC2111_R3(378, 0) / ParameterArray_GC2111_R3(378, 5))
            frmMain.DataSet_string.Tables(0).Rows(397).Item(3) = CDbl(ParameterArray_GC2111_R3(379, 0) / ParameterArray_GC2111_R3(379, 5))
            frmMain.DataSet_string.Tables(0).Rows(398).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(380, 0), 159)
            ' Rows 399 to 401 are three scaled rows, from arrays 381 to 383, and they end the 159
            ' pattern.
            frmMain.DataSet_string.Tables(0).Rows(399).Item(3) = CDbl(ParameterArray_GC2111_R3(381, 0) / ParameterArray_GC2111_R3(381, 5))
            frmMain.DataSet_string.Tables(0).Rows(400).Item(3) = CDbl(ParameterArray_GC2111_R3(382, 0) / ParameterArray_GC2111_R3(382, 5))
            frmMain.DataSet_string.Tables(0).Rows(401).Item(3) = CDbl(ParameterArray_GC2111_R3(383, 0) / ParameterArray_GC2111_R3(383, 5))
            frmMain.DataSet_string.Tables(0).Rows(402).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(384, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(403).Item(3) = CDbl(ParameterArray_GC2111_R3(385, 0) / ParameterArray_GC2111_R3(385, 5))
            ' Selector 155 is passed only on row 404, for array 386. Row 402 just before it, from
            ' array 384, passes 151.
            frmMain.DataSet_string.Tables(0).Rows(404).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R3(386, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(405).Item(3) = CDbl(ParameterArray_GC2111_R3(387, 0) / ParameterArray_GC2111_R3(387, 5))
            frmMain.DataSet_string.Tables(0).Rows(406).Item(3) = CDbl(ParameterArray_GC2111_R3(388, 0) / ParameterArray_GC2111_R3(388, 5))
            frmMain.DataSet_string.Tables(0).Rows(407).Item(3) = CDbl(ParameterArray_GC2111_R3(389, 0) / ParameterArray_GC2111_R3(389, 5))
            ' Row 408, from array 390, is the highest row and the highest array index the method
            ' touches, which is what sets the minimum sizes stated at the top.
            frmMain.DataSet_string.Tables(0).Rows(408).Item(3) = CDbl(ParameterArray_GC2111_R3(390, 0) / ParameterArray_GC2111_R3(390, 5))
            Dim lastValue As Double = CDbl(ParameterArray_GC2111_R3(390, 0) / ParameterArray_GC2111_R3(390, 5))

            ' Aux_Inputs_Strings fills the rows left open above. Indexes 0 to 8 go to rows 22 to
            ' 70 in steps of 6. Indexes 9 to 15 go to the open row of each later block (77, 109,
            ' 145, 175, 207, 239, 271). Index 16 goes to row 216 and index 17 to row 1. These
            ' lines run after every array-based write, so they set the final content of those
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Aux_Inputs_Strings(0)
            ' Index k from 0 to 8 goes to row 22 plus 6k. Here index 1 goes to row 28, and index 5
            ' would go to row 52.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Aux_Inputs_Strings(7)
            ' Index 8 to row 70 is the last of the evenly spaced rows. The later indexes follow
            ' the later blocks, whose spacing is irregular.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Aux_Inputs_Strings(8)
            ' Indexes 9 to 15 go to rows 77, 109, 145, 175, 207, 239 and 271, and each of these is
            ' the third row of its block, after the block's own selector and the 26 entry. That is
            ' why row 77 is not at 76, where a six-row step from 70 would land.
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Aux_Inputs_Strings(9)
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Aux_Inputs_Strings(10)
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Aux_Inputs_Strings(11)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Aux_Inputs_Strings(12)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Aux_Inputs_Strings(13)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Aux_Inputs_Strings(14)
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Aux_Inputs_Strings(15)
            ' Index 16 is written after index 15 even though its row, 216, is lower than 271. Row
            ' 216 sits right after array 200 on row 215 rather than in a block lead-in.
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Aux_Inputs_Strings(16)
            ' Row 1 is the last row written, taken from the final entry, index 17.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Aux_Inputs_Strings(17)
            ' This line is reached only when no assignment threw. On the False path the grid's
            ' DataSource is left as it was.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
            ' True only means that every assignment above completed without an exception. It says
            ' nothing about whether the stored values lie in any particular range.
            Return True

        Catch ex As Exception
            ' The exception is discarded. The caller sees only False, with no message and no
            ' indication of which row failed.
            Return False
        End Try


    End Function

#End Region

End Module
