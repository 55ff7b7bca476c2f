' Copies a device's settings from the two-dimensional Parameter_array_1_8 into column 3 of the
' first table of frmMain.DataSet_string, then binds that table to the grid on frmFinalise. Most
' rows take one parameter in one of a few ways: the raw value in array column 0 goes through
' GetStringFromInteger with a fixed second number, is divided by the value in column 5 of the same
' array row, is divided by 100, or is converted as it stands. Three rows are assembled from 13
' single-character parameters each, and nine rows are copied from Aux_Inputs_Strings. The array
' and Aux_Inputs_Strings must be filled, and the table must have at least 298 rows, before the
' call. Any exception is reported in a message box and the function returns False.
Partial Module M_GC1100_R1

    ''' <summary>
    ''' Returns True once every cell has been written and the grid rebound, and False if any step
    ''' throws. Writes are not rolled back. On failure, the cells filled before the exception keep
    ''' their new values and the grid keeps its old data source. A second call with the same array
    ''' overwrites the same cells with the same values.
    ''' </summary>
    Friend Function PrepareDatatable_1_8() As Boolean

        ' One handler covers the whole body. An out-of-range row or array index, a failed
        ' conversion or a failed string edit all end in the same message and a False result.
        Try
            ' Holds one character at a time while the three 13-character strings are built. It is
            ' used only inside those loops.
            Dim aux_char As Char
            ' Working buffer for the three 13-character strings. Only its length matters. Remove
            ' and Insert at positions 0 to 12 need at least 13 characters, and each loop
            ' overwrites every position, so these zeros never reach a row.
            Dim phoneNumber As String = "0000000000000"

            ' The table is renamed in place. The grid bound at the end shows this same table
            ' object, so it carries this name.
            frmMain.DataSet_string.Tables(0).TableName = "GC 1100"
            ' Row 1 is always set to 1, stored as a Double, whatever the array holds.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Convert.ToDouble(1)
            ' Column 0 of the array holds each parameter's raw value. Here that value is passed to
            ' GetStringFromInteger with a fixed second number, and the result is stored unchanged.
            ' Rows pass different second numbers, so a copied line must keep its own number.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_8(1, 0), 193)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_1_8(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_8(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_1_8(4, 0), 151)
            ' Column 5 of the same array row is used as a divisor on the raw value. For example,
            ' raw 2305 with divisor 10 stores 230.5, and a divisor of 1 stores the raw value
            ' unchanged. Many rows below use this rule.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Convert.ToDouble(Parameter_array_1_8(5, 0) / Parameter_array_1_8(5, 5))
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_1_8(6, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_1_8(7, 0), 182)
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = Convert.ToDouble(Parameter_array_1_8(8, 0) / Parameter_array_1_8(8, 5))
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = GetStringFromInteger(Parameter_array_1_8(9, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_1_8(10, 0), 198)

            ' Builds the first string from parameters 286 to 298. At step i the character at
            ' position i is replaced, so the length stays 13 throughout. For example, if parameter
            ' 286 is 4, position 0 becomes '4'.
            For i_local As Integer = 0 To 12
                ' The raw value is turned into text and assigned to a Char, which keeps only the
                ' first character of that text. A value of 7 gives '7', while a value of 12 would
                ' give '1'. The expression (285 + 1) + i_local maps step 0 to parameter 286 and
                ' step 12 to parameter 298.
                aux_char = Convert.ToString(Parameter_array_1_8((285 + 1) + i_local, 0))
                ' Remove must run before Insert. Inserting first would push the old character to
                ' position i + 1 and grow the string beyond 13 characters.
                phoneNumber = phoneNumber.Remove(i_local, 1)
                phoneNumber = phoneNumber.Insert(i_local, aux_char)
            Next
            ' The row keeps this string even though phoneNumber is rebuilt below. Remove and Insert
            ' return new strings and never change the one already stored.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = phoneNumber

            ' Reuses phoneNumber for row 13 from parameters 299 to 311. Every position is
            ' overwritten, so nothing from row 12 carries over.
            For i_local As Integer = 0 To 12
                aux_char = Convert.ToString(Parameter_array_1_8((298 + 1) + i_local, 0))
                phoneNumber = phoneNumber.Remove(i_local, 1)
                phoneNumber = phoneNumber.Insert(i_local, aux_char)
            Next
            ' Row 13 is written before the buffer is reused, so it keeps the second string.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = phoneNumber

            ' The third pass reads parameters 312 to 324. It again overwrites all 13 positions of
            ' the buffer left over from row 13.
            For i_local As Integer = 0 To 12
                aux_char = Convert.ToString(Parameter_array_1_8((311 + 1) + i_local, 0))
                phoneNumber = phoneNumber.Remove(i_local, 1)
                phoneNumber = phoneNumber.Insert(i_local, aux_char)
            Next
            ' These strings take parameters 286 and up, after the last single-value parameter,
            ' 285, which goes to row 297. The code now returns to the lower parameter indexes.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = phoneNumber

            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_1_8(11, 0), 151)
            ' Row 16 must be written before the next test, because the test reads this cell back
            ' instead of the array.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(Parameter_array_1_8(12, 0), 200)

            ' How row 17 is stored depends on what row 16 now holds. If the text is exactly
            ' "Weekly", parameter 13 goes through GetStringFromInteger with 199. Any other result
            ' stores the raw number, so raw 15 stores 15.0. The same parameter therefore becomes
            ' text in one case and a Double in the other.
            If frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_1_8(13, 0), 199)
            Else
                frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_1_8(13, 0))
            End If
            ' Divides by a fixed 100.0 instead of the column-5 divisor, so raw 1250 stores 12.5.
            ' Row 19 uses the same rule.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Convert.ToDouble(Parameter_array_1_8(14, 0)) / 100.0
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(Parameter_array_1_8(15, 0)) / 100.0
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_1_8(16, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_1_8(17, 0), 151)
            ' Repeats the layout of rows 16 to 19, six rows and six parameters later. Row 22
            ' decides how row 23 is stored, and rows 24 and 25 are divided by 100.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(Parameter_array_1_8(18, 0), 200)

            ' The test again reads the cell written just above, so the row 22 assignment must stay
            ' before it.
            If frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_1_8(19, 0), 199)
            Else
                frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_1_8(19, 0))
            End If
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_1_8(20, 0)) / 100.0
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(Parameter_array_1_8(21, 0)) / 100.0
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_1_8(22, 0), 151)

            ' Both indexes jump here. Row 64 takes parameter 54, while rows 27 to 63 are filled
            ' further down. Fill order does not change the table, because each line writes its own
            ' cell and only the two "Weekly" tests read a cell back.
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_1_8(54, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_1_8(55, 0) / Parameter_array_1_8(55, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = GetStringFromInteger(Parameter_array_1_8(56, 0), 151)

            ' In this group the row index is the parameter index plus 11, so row 94 takes
            ' parameter 83.
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_1_8(83, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_1_8(84, 0) / Parameter_array_1_8(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = GetStringFromInteger(Parameter_array_1_8(85, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_1_8(86, 0) / Parameter_array_1_8(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = GetStringFromInteger(Parameter_array_1_8(87, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_1_8(88, 0) / Parameter_array_1_8(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = GetStringFromInteger(Parameter_array_1_8(89, 0), 151)

            ' In this group the offset is 12, so row 128 takes parameter 116. Each row left for an
            ' Aux_Inputs_Strings value raises the row-minus-parameter offset by one from that
            ' point on.
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(Parameter_array_1_8(116, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_1_8(117, 0) / Parameter_array_1_8(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_1_8(118, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_1_8(119, 0) / Parameter_array_1_8(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array_1_8(120, 0), 151)

            'aux inputs
            'AuxInput 1
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_1_8(23, 0), 7)
            ' Each aux block has the same layout. A parameter goes through GetStringFromInteger
            ' with 7, and the next row is skipped. Three more lines use 166, 157 and 55, and the
            ' last line is a scaled value. Here row 28 is the skipped row; it is filled from
            ' Aux_Inputs_Strings(0) near the end of the method.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_1_8(24, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_1_8(25, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_1_8(26, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = Convert.ToDouble(Parameter_array_1_8(27, 0) / Parameter_array_1_8(27, 5))
            'AuxInput 2
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_1_8(28, 0), 7)
            ' Row 34 is skipped here and filled later from Aux_Inputs_Strings(1).
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_1_8(29, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_1_8(30, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_1_8(31, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = Convert.ToDouble(Parameter_array_1_8(32, 0) / Parameter_array_1_8(32, 5))
            'AuxInput 3
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_1_8(33, 0), 7)
            ' Row 40 is skipped here and filled later from Aux_Inputs_Strings(2).
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_1_8(34, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_1_8(35, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_1_8(36, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Convert.ToDouble(Parameter_array_1_8(37, 0) / Parameter_array_1_8(37, 5))
            'AuxInput 4
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_1_8(38, 0), 7)
            ' Row 46 is skipped here and filled later from Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_1_8(39, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_1_8(40, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_1_8(41, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = Convert.ToDouble(Parameter_array_1_8(42, 0) / Parameter_array_1_8(42, 5))
            'AuxInput 5
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_1_8(43, 0), 7)
            ' Row 52 is skipped here and filled later from Aux_Inputs_Strings(4).
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_1_8(44, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_1_8(45, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_1_8(46, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(Parameter_array_1_8(47, 0) / Parameter_array_1_8(47, 5))
            ' This block has one extra line. Row 57 takes parameter 48 with 70, so the next block
            ' starts at row 58 and parameter 49.
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_1_8(48, 0), 70)
            'AuxInput 6
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_1_8(49, 0), 7)
            ' Row 59 is skipped here and filled later from Aux_Inputs_Strings(6), not index 5.
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_1_8(50, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_1_8(51, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_1_8(52, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_1_8(53, 0) / Parameter_array_1_8(53, 5))

            ' Row 87 takes parameter 77 with 71, just before the next aux block, which starts at
            ' row 88 and parameter 78.
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_1_8(77, 0), 71)
            'AuxInput 8
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = GetStringFromInteger(Parameter_array_1_8(78, 0), 7)
            ' Row 89 is skipped here and filled later from Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_1_8(79, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_1_8(80, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = GetStringFromInteger(Parameter_array_1_8(81, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_1_8(82, 0) / Parameter_array_1_8(82, 5))

            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_1_8(110, 0), 72)
            'AuxInput 9
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_1_8(111, 0), 7)
            ' Row 123 is skipped here and filled later from Aux_Inputs_Strings(5). Index 5 belongs
            ' to this block and index 6 to the block starting at row 58, so the array order and
            ' the block order differ.
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = GetStringFromInteger(Parameter_array_1_8(112, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_1_8(113, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_1_8(114, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_1_8(115, 0) / Parameter_array_1_8(115, 5))
            'remote outputs on Relays
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_1_8(57, 0) / Parameter_array_1_8(57, 5))
            ' From row 67 to row 86, every line uses the raw-over-divisor rule, and the row index
            ' is always the parameter index plus 10.
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_1_8(58, 0) / Parameter_array_1_8(58, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_1_8(59, 0) / Parameter_array_1_8(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_1_8(60, 0) / Parameter_array_1_8(60, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_1_8(61, 0) / Parameter_array_1_8(61, 5))
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_1_8(62, 0) / Parameter_array_1_8(62, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_1_8(63, 0) / Parameter_array_1_8(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_1_8(64, 0) / Parameter_array_1_8(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_1_8(65, 0) / Parameter_array_1_8(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_1_8(66, 0) / Parameter_array_1_8(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_1_8(67, 0) / Parameter_array_1_8(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_1_8(68, 0) / Parameter_array_1_8(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_1_8(69, 0) / Parameter_array_1_8(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_1_8(70, 0) / Parameter_array_1_8(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_1_8(71, 0) / Parameter_array_1_8(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_1_8(72, 0) / Parameter_array_1_8(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_1_8(73, 0) / Parameter_array_1_8(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_1_8(74, 0) / Parameter_array_1_8(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_1_8(75, 0) / Parameter_array_1_8(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_1_8(76, 0) / Parameter_array_1_8(76, 5))
            'remote outputs
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_1_8(90, 0) / Parameter_array_1_8(90, 5))
            ' Rows 101 to 120 use the same rule, and the row index is always the parameter index
            ' plus 11.
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_1_8(91, 0) / Parameter_array_1_8(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_1_8(92, 0) / Parameter_array_1_8(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_1_8(93, 0) / Parameter_array_1_8(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_1_8(94, 0) / Parameter_array_1_8(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_1_8(95, 0) / Parameter_array_1_8(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_1_8(96, 0) / Parameter_array_1_8(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_1_8(97, 0) / Parameter_array_1_8(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_1_8(98, 0) / Parameter_array_1_8(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_1_8(99, 0) / Parameter_array_1_8(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_1_8(100, 0) / Parameter_array_1_8(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_1_8(101, 0) / Parameter_array_1_8(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_1_8(102, 0) / Parameter_array_1_8(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_1_8(103, 0) / Parameter_array_1_8(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_1_8(104, 0) / Parameter_array_1_8(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_1_8(105, 0) / Parameter_array_1_8(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_1_8(106, 0) / Parameter_array_1_8(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_1_8(107, 0) / Parameter_array_1_8(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_1_8(108, 0) / Parameter_array_1_8(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_1_8(109, 0) / Parameter_array_1_8(109, 5))

            'virtual leds
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_1_8(121, 0) / Parameter_array_1_8(121, 5)) 'hop
            ' From row 133 on, the offset stays at 12 through the last single-value parameter, so
            ' row 297 takes parameter 285.
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_1_8(122, 0) / Parameter_array_1_8(122, 5)) 'gop
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_1_8(123, 0) / Parameter_array_1_8(123, 5)) 'max p
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_1_8(124, 0) / Parameter_array_1_8(124, 5)) 'min p
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_1_8(125, 0) / Parameter_array_1_8(125, 5)) 'max i
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_1_8(126, 0) / Parameter_array_1_8(126, 5)) 'min i
            'expansion relays
            'expansion1
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_1_8(127, 0) / Parameter_array_1_8(127, 5)) 'relay 1
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_1_8(128, 0) / Parameter_array_1_8(128, 5)) 'relay 2
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_1_8(129, 0) / Parameter_array_1_8(129, 5)) 'relay 3
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_1_8(130, 0) / Parameter_array_1_8(130, 5)) 'relay 4
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_1_8(131, 0) / Parameter_array_1_8(131, 5)) 'relay 5
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_1_8(132, 0) / Parameter_array_1_8(132, 5)) 'relay 6
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_1_8(133, 0) / Parameter_array_1_8(133, 5)) 'relay 7
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_1_8(134, 0) / Parameter_array_1_8(134, 5)) 'relay 8
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_1_8(135, 0) / Parameter_array_1_8(135, 5)) 'relay 9
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_1_8(136, 0) / Parameter_array_1_8(136, 5)) 'relay 10
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_1_8(137, 0) / Parameter_array_1_8(137, 5)) 'relay 11
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_1_8(138, 0) / Parameter_array_1_8(138, 5)) 'relay 12
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_1_8(139, 0) / Parameter_array_1_8(139, 5)) 'relay 13
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_1_8(140, 0) / Parameter_array_1_8(140, 5)) 'relay 14

            'external leds
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_1_8(141, 0), 92) 'ext led 1
            ' Rows 153 to 164 form six pairs. The first row of each pair uses 92 for one
            ' parameter, and the second uses 167 for the next parameter.
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_1_8(142, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_1_8(143, 0), 92) 'ext led 2
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_1_8(144, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_1_8(145, 0), 92) 'ext led 3
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_1_8(146, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_1_8(147, 0), 92) 'ext led 4
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_1_8(148, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_1_8(149, 0), 92) 'ext led 5
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_1_8(150, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_1_8(151, 0), 92) 'ext led 6
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = GetStringFromInteger(Parameter_array_1_8(152, 0), 167)

            'expansion1, 2
            'expansion1 relay 15
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_1_8(153, 0) / Parameter_array_1_8(153, 5))
            'expansion1 relay 16
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_1_8(154, 0) / Parameter_array_1_8(154, 5))
            'expansion1 relay 17
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_1_8(155, 0) / Parameter_array_1_8(155, 5))
            'expansion1 relay 18
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_1_8(156, 0) / Parameter_array_1_8(156, 5))
            'expansion1 relay 19
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_1_8(157, 0) / Parameter_array_1_8(157, 5))
            'expansion1 relay 20
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_1_8(158, 0) / Parameter_array_1_8(158, 5))
            'expansion1 relay 21
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_1_8(159, 0) / Parameter_array_1_8(159, 5))
            'expansion1 relay 22
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_1_8(160, 0) / Parameter_array_1_8(160, 5))
            'expansion2 relay 1
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_1_8(161, 0) / Parameter_array_1_8(161, 5))
            'expansion2 relay 2
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_1_8(162, 0) / Parameter_array_1_8(162, 5))
            'expansion2 relay 3
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_1_8(163, 0) / Parameter_array_1_8(163, 5))
            'expansion2 relay 4
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_1_8(164, 0) / Parameter_array_1_8(164, 5))
            'expansion2 relay 5
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_1_8(165, 0) / Parameter_array_1_8(165, 5))
            'expansion2 relay 6
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_1_8(166, 0) / Parameter_array_1_8(166, 5))
            'expansion2 relay 7
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_1_8(167, 0) / Parameter_array_1_8(167, 5))
            'expansion2 relay 8
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_1_8(168, 0) / Parameter_array_1_8(168, 5))


            'multiline screen edit
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(Parameter_array_1_8(169, 0), 168)
            ' Stores text, not a number, computed as (raw + 1) * 2. Raw 0 gives "2" and raw 3
            ' gives "8". The arithmetic runs on the raw value before Convert.ToString.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToString((Parameter_array_1_8(170, 0) + 1) * 2)
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(Parameter_array_1_8(171, 0), 194) 'circuit type
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_1_8(172, 0) / Parameter_array_1_8(172, 5)) 'voltage prim1
            ' Unlike its neighbours, this row stores the quotient as text through
            ' Convert.ToString, so the cell holds a String instead of a Double. For example, raw
            ' 4000 with divisor 10 stores "400".
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToString(Parameter_array_1_8(173, 0) / Parameter_array_1_8(173, 5)) 'voltage sec1
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_1_8(174, 0), 151) 'volatge ratio scale
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_1_8(175, 0), 157) 'nominal frequency
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_1_8(176, 0), 151) 'voltage protection format
            ' From row 189 to row 204, rows alternate between a GetStringFromInteger value with
            ' 168 and a scaled value, eight pairs in all.
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_1_8(177, 0), 168) 'under voltage alarm1
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(Parameter_array_1_8(178, 0) / Parameter_array_1_8(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_1_8(179, 0), 168) 'over voltage alarm1
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_1_8(180, 0) / Parameter_array_1_8(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_1_8(181, 0), 168) 'under voltage alarm2
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array_1_8(182, 0) / Parameter_array_1_8(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = GetStringFromInteger(Parameter_array_1_8(183, 0), 168) 'over voltage alarm2
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_1_8(184, 0) / Parameter_array_1_8(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array_1_8(185, 0), 168) 'under voltage alarm3
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_1_8(186, 0) / Parameter_array_1_8(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_1_8(187, 0), 168) 'over voltage alarm3
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_1_8(188, 0) / Parameter_array_1_8(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_1_8(189, 0), 168) 'under voltage alarm4
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_1_8(190, 0) / Parameter_array_1_8(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = GetStringFromInteger(Parameter_array_1_8(191, 0), 168) 'over voltage alarm4
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_1_8(192, 0) / Parameter_array_1_8(192, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_1_8(193, 0) / Parameter_array_1_8(193, 5)) 'voltage offset
            'cas enable
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_1_8(195, 0) / Parameter_array_1_8(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_1_8(196, 0) / Parameter_array_1_8(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(Parameter_array_1_8(194, 0), 154)
            'earth current
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_1_8(197, 0) / Parameter_array_1_8(197, 5))
            'voltage unbalance
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_1_8(198, 0) / Parameter_array_1_8(198, 5))
            'phase rotation
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_1_8(200, 0) / Parameter_array_1_8(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_1_8(201, 0) / Parameter_array_1_8(201, 5))
            ' Row 211 is written after rows 212 and 213, again with no effect on the result.
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array_1_8(199, 0), 154)

            'frequency prot.
            ''under frequency lamp num 
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(Parameter_array_1_8(202, 0), 157)
            'under frequency alarm 
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_1_8(203, 0) / Parameter_array_1_8(203, 5))
            'under frequency trip
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_1_8(204, 0) / Parameter_array_1_8(204, 5))

            'over frequency lamp number
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_1_8(205, 0), 151)
            'over frequency alarm
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_1_8(206, 0) / Parameter_array_1_8(206, 5))
            'over frequency trip
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = GetStringFromInteger(Parameter_array_1_8(207, 0), 151)

            'overspeed frequency protection
            'overspeed prot alarm enable
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_1_8(208, 0), 194) 'cio enable
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_1_8(209, 0), 151) 'over speed prot lamp number
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_1_8(210, 0), 156) 'reverse power lamp num
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_1_8(211, 0), 151) 'reverse power relay num
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_1_8(212, 0) / Parameter_array_1_8(212, 5)) 'over speed prot limit
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_1_8(213, 0) / Parameter_array_1_8(213, 5)) 'rever power limit
            'cio event
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_1_8(214, 0), 151) 'cio enable
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_1_8(215, 0) / Parameter_array_1_8(215, 5)) 'cio event value
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_1_8(216, 0) / Parameter_array_1_8(216, 5)) 'cio clear value
            'communication ports
            'serial 1
            'com enable
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_1_8(217, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_1_8(218, 0) / Parameter_array_1_8(218, 5)) 'date rate
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_1_8(219, 0) / Parameter_array_1_8(219, 5)) 'slave address
            'serial 2
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_1_8(220, 0), 151)
            ' The second serial block repeats the three-line layout of rows 229 to 231, three rows
            ' and three parameters later.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_1_8(221, 0) / Parameter_array_1_8(221, 5)) 'data rate
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_1_8(222, 0) / Parameter_array_1_8(222, 5)) 'slave address
            'self diagnostic stat
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToString(Parameter_array_1_8(223, 0))
            'mains contactor and times
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_1_8(224, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_1_8(225, 0) / Parameter_array_1_8(225, 5))
            'close time
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_1_8(226, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(Parameter_array_1_8(227, 0), 151)
            'open time 
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(Parameter_array_1_8(228, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_1_8(229, 0) / Parameter_array_1_8(229, 5))
            'i/p % for closure/opening
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_1_8(230, 0) / Parameter_array_1_8(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_1_8(231, 0) / Parameter_array_1_8(231, 5))
            'digital relay feed back 
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_1_8(232, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_1_8(233, 0) / Parameter_array_1_8(233, 5))
            'retry no
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_1_8(234, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_1_8(235, 0) / Parameter_array_1_8(235, 5)) 'retry interval
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = GetStringFromInteger(Parameter_array_1_8(236, 0), 151) 'voltage switching 
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_1_8(237, 0) / Parameter_array_1_8(237, 5))
            'phase synch line loss etc
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_1_8(238, 0) / Parameter_array_1_8(238, 5)) 'phase
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_1_8(239, 0) / Parameter_array_1_8(239, 5)) 'freq
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_1_8(240, 0) / Parameter_array_1_8(240, 5)) 'generator volatge
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_1_8(241, 0) / Parameter_array_1_8(241, 5)) 'voltage differential
            'synch raise lower
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_1_8(242, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_1_8(243, 0) / Parameter_array_1_8(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_1_8(244, 0) / Parameter_array_1_8(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_1_8(245, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_1_8(246, 0) / Parameter_array_1_8(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_1_8(247, 0) / Parameter_array_1_8(247, 5))
            'tie breaker setup
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_1_8(248, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_1_8(249, 0) / Parameter_array_1_8(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_1_8(250, 0) / Parameter_array_1_8(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_1_8(251, 0) / Parameter_array_1_8(251, 5))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_1_8(252, 0), 151)
            'ramp rate
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_1_8(253, 0) / Parameter_array_1_8(253, 5))
            'island mode
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_1_8(254, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_1_8(255, 0) / Parameter_array_1_8(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_1_8(256, 0) / Parameter_array_1_8(256, 5))
            'act i/o
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_1_8(257, 0) / Parameter_array_1_8(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_1_8(258, 0) / Parameter_array_1_8(258, 5))
            'MCB Mode 
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(Parameter_array_1_8(259, 0), 201) 'MCB Mode 
            ' Rows 272, 274 to 278, 280 and 281 store the raw value as a Double with no divisor,
            ' so raw 630 stays 630.0. Row 273 and row 279 go through GetStringFromInteger instead.
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_1_8(260, 0)) 'MCB trip alarm
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_1_8(261, 0), 171) 'MCB Sensitivity
            'MCB amp rating
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_1_8(262, 0))
            'MCB breaking capacity 
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_1_8(263, 0)) 'kA
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_1_8(264, 0)) 'kV
            'Thermal Overload
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_1_8(265, 0)) 'I op 
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_1_8(266, 0)) 'IB op
            'Overload protection 
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(Parameter_array_1_8(267, 0), 202) 'CB clsoed
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_1_8(268, 0)) 'overload timer
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_1_8(269, 0)) 'trip and stop timer 
            'mains Reconnection 
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_1_8(270, 0) / Parameter_array_1_8(270, 5))
            'freq High 
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_1_8(271, 0) / Parameter_array_1_8(271, 5))
            'freq Low 
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_1_8(272, 0) / Parameter_array_1_8(272, 5))
            'volt Low 
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_1_8(273, 0) / Parameter_array_1_8(273, 5))
            'volt High 
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_1_8(274, 0) / Parameter_array_1_8(274, 5))
            'Grid Measurement Blocking 
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_1_8(275, 0) / Parameter_array_1_8(275, 5))
            'Undervoltage Limit 
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_1_8(276, 0) / Parameter_array_1_8(276, 5))
            'Overfrequency limit 
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_1_8(277, 0))
            'Underfrequency limit 
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_1_8(278, 0) / Parameter_array_1_8(278, 5))
            'V1-V6, V0 trip
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_1_8(279, 0) / Parameter_array_1_8(279, 5))
            'V1-V6, V0 time 
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_1_8(280, 0) / Parameter_array_1_8(280, 5))
            'V1-V6, A0 trip
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_1_8(281, 0) / Parameter_array_1_8(281, 5))
            'V1-V6, A0 time 
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_1_8(282, 0) / Parameter_array_1_8(282, 5))
            'V7-V10, A0 trip
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_1_8(283, 0) / Parameter_array_1_8(283, 5))
            'V7-V10, A0 trip
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_1_8(284, 0) / Parameter_array_1_8(284, 5))
            'Grid phase loss confirm Time (ms)
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_1_8(285, 0))

            '--------------------------------

            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Aux_Inputs_Strings(0)
            ' These lines fill the rows left empty in the aux blocks. Aux_Inputs_Strings must have
            ' at least nine entries, or indexing throws and the function returns False. The
            ' mapping is not in index order: index 5 goes to row 123 and index 6 to row 59.
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Aux_Inputs_Strings(7)

            ' Row 0 takes entry 8 of Aux_Inputs_Strings, copied as it stands when this line runs.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(8)
            ' Binding runs last, so the grid is attached only after every cell is set. If an
            ' earlier line throws, this binding is skipped and the grid keeps its previous source.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)


        Catch ex As Exception
            ' The same text is shown for every exception, whatever the cause; ex is not read.
            MsgBox("Error in reading some files. Please reinstall the software.")
            ' Cells written before the exception keep their new values when False is returned.
            Return False
        End Try

        ' Reached only when the whole Try block finished without an exception.
        Return True
    End Function

End Module
