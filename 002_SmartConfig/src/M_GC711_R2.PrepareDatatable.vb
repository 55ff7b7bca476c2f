Partial Module M_GC711_R2

    ''' <summary>
    ''' Fills column 3 of the first table in frmMain.DataSet_string from Parameter_array_GC711_R2,
    ''' then shows that table in the grid on frmFinalise. It returns True only when every step has
    ''' run. Any exception returns False with no message, such as a row index past the end of the
    ''' table or a failed conversion. Rows written before the failure keep their new values, and the
    ''' grid's data source is not set. The table needs rows 0 to 283. The array needs entries 0 to
    ''' 284 in its first dimension, with the raw value in column 0 and the multiplier in column 5.
    ''' </summary>
    Function PrepareDatatable_GC711_R2() As Boolean

        ' Because the table name, every cell write and the grid binding sit in one Try, a throw
        ' at, say, parameter 100 leaves rows 0, 9, 15, 21, 27, 33, 40, 72, 108 and 140 with
        ' whatever they held before this call, since those name rows are written near the end.
        Try

            ' Each loop pass assigns this before Insert reads it, so its starting value never
            ' reaches the serial number.
            Dim tmp_Char As Char = ""
            ' Only the length of this start string matters. The loop below replaces all 12
            ' positions, so none of its own characters reach the table.
            Dim serialNumber As String = "ABC123DE4567"

            ' The first table gets this name before any values are written. Every write below goes
            ' to column 3 of this same table.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_GC711_R2"

            ' Coded rows pass the raw code and a list number to GetStringFromInteger and store the
            ' text it returns. Rows of the same kind use the same list number in every group, so
            ' the number follows the kind of row, not the row position.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(0, 0), 193)
            ' Parameters 1 to 3 go to rows 2 to 4, one row below their index, because row 0 takes
            ' a name string written at the end. All three use list 151.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(1, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(2, 0), 151)
            ' Row 4 is the last row at offset one. The next parameter, 4, skips row 5, which holds
            ' the serial number written after the loop.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(3, 0), 151)
            ' Scaled rows divide the raw value in column 0 by the multiplier in column 5. With
            ' integer operands, the / operator gives a floating-point result, so a raw 2305 with
            ' multiplier 10 shows as 230.5, not 230. The multiplier must be non-zero for the
            ' result to mean anything.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(4, 0) / Parameter_array_GC711_R2(4, 5))
            ' Parameter 5 goes to row 7, two past its index, because rows 0 and 5 are not filled
            ' from the array. It is the fourth list-151 code so far, after rows 2 to 4.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(5, 0), 151)
            ' Parameters 273 to 284 each hold one character of the serial number. The bound of 11
            ' must match the 12-character start string, because a larger bound makes Remove throw
            ' past the end of the string.
            For Ind As Integer = 0 To 11
                ' Convert.ToChar treats the stored number as a character code. A value it cannot
                ' convert throws, which abandons the rest of the fill and returns False.
                tmp_Char = Convert.ToChar(Parameter_array_GC711_R2(273 + Ind, 0))
                ' Remove and then Insert at the same index swaps one character and keeps the
                ' length at 12, so every later index still points at the right position.
                serialNumber = serialNumber.Remove(Ind, 1)
                ' On the last pass, with Ind 11, Remove leaves 11 characters. Insert at index 11
                ' then appends at the end, which String.Insert allows because the index equals the
                ' length.
                serialNumber = serialNumber.Insert(Ind, tmp_Char)
            Next
            ' A "#" read from the controller is shown as a space. The serial number keeps its
            ' length of 12 either way.
            If (serialNumber.Contains("#")) Then
                ' Replace changes every "#" in the string, not just the first, so a serial read
                ' with three "#" characters shows three spaces in the same places.
                frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = serialNumber.Replace("#", " ")
            Else
                ' Replace returns an equal string when no "#" is present, so this branch stores
                ' the same text the other branch would. The test only chooses which line runs.
                frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = serialNumber
            End If

            ' Each auxiliary input group uses the same layout of six rows. First comes a code from
            ' list 53, then the input's name row, which is filled at the end from
            ' Aux_Inputs_Strings. Then come codes from lists 166, 158 and 55, and last a scaled
            ' value. The same layout repeats at rows 14, 20, 26, 32, 39, 71, 107 and 139.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(6, 0), 53)
            ' The row index here and the parameter index on this group's scaled line both come
            ' from NumberOfAuxiliaryStings, not a literal number, so these two cells follow that
            ' value at run time.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(7, 0), 166)
            ' Parameter 8 goes to row 11, three past its index. The extra step over the earlier
            ' rows is row 9, the first group's name row.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(8, 0), 158)
            ' List 55 fills the fifth row of every group layout. Here parameter 9 fills row 12.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(9, 0), 55)
            ' This quotient uses NumberOfAuxiliaryStings for both the raw value in column 0 and
            ' the multiplier in column 5 of the same parameter row. It writes row 13, the first
            ' group's last row.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(NumberOfAuxiliaryStings, 0) / Parameter_array_GC711_R2(NumberOfAuxiliaryStings, 5))
            ' The second group starts at row 14 with parameter 11, still at offset three. Its name
            ' row 15 gets Aux_Inputs_Strings(1) at the end.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(11, 0), 53)
            ' Row 15 is skipped here, so from parameter 12 on the offset is four: parameter 12
            ' goes to row 16.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(12, 0), 166)
            ' List 158 fills the fourth row of each group. Parameter 13 goes to row 17.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(13, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(14, 0), 55)
            ' Parameter 15, divided by its own column-5 multiplier, closes the second group at row
            ' 19.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(15, 0) / Parameter_array_GC711_R2(15, 5))
            ' Third group: parameter 16 is at row 20. Row 21 is left for Aux_Inputs_Strings(2), so
            ' parameter 17 below lands on row 22.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(16, 0), 53)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(17, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(18, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(19, 0), 55)
            ' Row 25 closes the third group. A raw 1234 with multiplier 100 shows as 12.34.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(20, 0) / Parameter_array_GC711_R2(20, 5))
            ' The fourth group opens at row 26 with parameter 21. Its name row 27 takes
            ' Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(21, 0), 53)
            ' The offset is six from here: parameter 22 fills row 28.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(22, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(23, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(24, 0), 55)
            ' The row number is the parameter index plus an offset. The offset grows by one for
            ' each row filled from somewhere other than the array: row 0, row 5 for the serial
            ' number, and the auxiliary name rows. For example, parameter 0 goes to row 1 and
            ' parameter 272 goes to row 283. Inserting a parameter shifts every later pair by
            ' hand.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(25, 0) / Parameter_array_GC711_R2(25, 5))
            ' Fifth group: parameter 26 is at row 32 and the name row 33 comes from
            ' Aux_Inputs_Strings(4). Then parameter 27 goes to row 34, at offset seven.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(26, 0), 53)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(27, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(28, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(29, 0), 55)
            ' Row 37 ends the fifth group. The five groups that start at row 8 fill rows 8 to 37
            ' back to back, six rows each.
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(30, 0) / Parameter_array_GC711_R2(30, 5))
            ' List 57 is used by this row alone. Parameter 31 goes to row 38, at offset seven,
            ' between the fifth and sixth groups.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(31, 0), 57)
            ' The sixth group starts at row 39 with parameter 32. Its name row 40 is filled from
            ' Aux_Inputs_Strings(6), not index 5.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(32, 0), 53)
            ' The offset is eight from here: parameter 33 fills row 41.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(33, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(34, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(35, 0), 55)
            ' Parameter 36, scaled, goes into row 44 and closes the sixth group.
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(36, 0) / Parameter_array_GC711_R2(36, 5))
            ' Rows 45 to 48 hold two code-and-value pairs for parameters 37 to 40. Each pair is a
            ' list-151 code followed by its scaled value.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(37, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(38, 0) / Parameter_array_GC711_R2(38, 5))
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(39, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(40, 0) / Parameter_array_GC711_R2(40, 5))
            ' Parameter 41 gives a list-158 code at row 49, just before the run of twenty scaled
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(41, 0), 158)

            ' Parameters 42 to 61 are all scaled values, in consecutive rows 50 to 69, with no
            ' coded rows between them.
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(42, 0) / Parameter_array_GC711_R2(42, 5))
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(43, 0) / Parameter_array_GC711_R2(43, 5))
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(44, 0) / Parameter_array_GC711_R2(44, 5))
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(45, 0) / Parameter_array_GC711_R2(45, 5))
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(46, 0) / Parameter_array_GC711_R2(46, 5))
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(47, 0) / Parameter_array_GC711_R2(47, 5))
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(48, 0) / Parameter_array_GC711_R2(48, 5))
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(49, 0) / Parameter_array_GC711_R2(49, 5))
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(50, 0) / Parameter_array_GC711_R2(50, 5))
            ' The offset is still eight in this run: parameter 51 goes to row 59.
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(51, 0) / Parameter_array_GC711_R2(51, 5))
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(52, 0) / Parameter_array_GC711_R2(52, 5))
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(53, 0) / Parameter_array_GC711_R2(53, 5))
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(54, 0) / Parameter_array_GC711_R2(54, 5))
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(55, 0) / Parameter_array_GC711_R2(55, 5))
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(56, 0) / Parameter_array_GC711_R2(56, 5))
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(57, 0) / Parameter_array_GC711_R2(57, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(58, 0) / Parameter_array_GC711_R2(58, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(59, 0) / Parameter_array_GC711_R2(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(60, 0) / Parameter_array_GC711_R2(60, 5))
            ' Parameter 61 in row 69 ends the run. The next row, 70, goes back to a coded value.
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(61, 0) / Parameter_array_GC711_R2(61, 5))

            ' List 58 appears only in this row. Parameter 62 goes to row 70, just ahead of the
            ' seventh group.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(62, 0), 58)
            ' Seventh group: parameter 63 is at row 71. Row 72 is left for Aux_Inputs_Strings(7),
            ' so the offset becomes nine for parameter 64 below.
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(63, 0), 53)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(64, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(65, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(66, 0), 55)
            ' Row 76 closes the seventh group with parameter 67 divided by its multiplier.
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(67, 0) / Parameter_array_GC711_R2(67, 5))
            ' From here the rows alternate a code from list 151 with the scaled value that goes
            ' with it.
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(68, 0), 151)
            ' Parameter 69 is the value paired with the list-151 code in row 77.
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(69, 0) / Parameter_array_GC711_R2(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(70, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(71, 0) / Parameter_array_GC711_R2(71, 5))
            ' The alternation breaks here. Row 81 is a second scaled value in a row, parameter 72,
            ' so the next list-151 code falls on row 82.
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(72, 0) / Parameter_array_GC711_R2(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(73, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(74, 0) / Parameter_array_GC711_R2(74, 5))
            ' After the pairs, parameter 75 gives a list-158 code in row 84.
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(75, 0), 158)
            ' List 204 is used by this row alone. Parameter 76 fills row 85, at offset nine.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(76, 0), 204)

            ' Parameters 77 to 96 are scaled values in consecutive rows 86 to 105.
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(77, 0) / Parameter_array_GC711_R2(77, 5))
            ' Offset nine still applies in this run: parameter 78 fills row 87.
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(78, 0) / Parameter_array_GC711_R2(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(79, 0) / Parameter_array_GC711_R2(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(80, 0) / Parameter_array_GC711_R2(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(81, 0) / Parameter_array_GC711_R2(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(82, 0) / Parameter_array_GC711_R2(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(83, 0) / Parameter_array_GC711_R2(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(84, 0) / Parameter_array_GC711_R2(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(85, 0) / Parameter_array_GC711_R2(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(86, 0) / Parameter_array_GC711_R2(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(87, 0) / Parameter_array_GC711_R2(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(88, 0) / Parameter_array_GC711_R2(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(89, 0) / Parameter_array_GC711_R2(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(90, 0) / Parameter_array_GC711_R2(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(91, 0) / Parameter_array_GC711_R2(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(92, 0) / Parameter_array_GC711_R2(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(93, 0) / Parameter_array_GC711_R2(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(94, 0) / Parameter_array_GC711_R2(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(95, 0) / Parameter_array_GC711_R2(95, 5))
            ' Row 105 holds parameter 96, the last of the twenty scaled rows that began at row 86.
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(96, 0) / Parameter_array_GC711_R2(96, 5))

            ' List 56 is used only here. Parameter 97 goes to row 106, just before the eighth
            ' group.
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(97, 0), 56)
            ' The eighth group starts at row 107 with parameter 98. Row 108 gets
            ' Aux_Inputs_Strings(5) at the end, which raises the offset to ten for parameter 99.
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(98, 0), 53)
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(99, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(100, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(101, 0), 55)
            ' Parameter 102, scaled, goes into row 112 and closes the eighth group.
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(102, 0) / Parameter_array_GC711_R2(102, 5))
            ' Rows 113 to 116 repeat the shape of rows 45 to 48 for parameters 103 to 106: two
            ' list-151 codes, each followed by a scaled value.
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(103, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(104, 0) / Parameter_array_GC711_R2(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(105, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(106, 0) / Parameter_array_GC711_R2(106, 5))
            ' A list-158 code for parameter 107 in row 117 comes before twenty scaled rows. It has
            ' the same shape as row 49 before rows 50 to 69.
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(107, 0), 158)

            ' Parameters 108 to 127 are scaled values in consecutive rows 118 to 137.
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(108, 0) / Parameter_array_GC711_R2(108, 5))
            ' The offset is ten here: parameter 109 fills row 119.
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(109, 0) / Parameter_array_GC711_R2(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(110, 0) / Parameter_array_GC711_R2(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(111, 0) / Parameter_array_GC711_R2(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(112, 0) / Parameter_array_GC711_R2(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(113, 0) / Parameter_array_GC711_R2(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(114, 0) / Parameter_array_GC711_R2(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(115, 0) / Parameter_array_GC711_R2(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(116, 0) / Parameter_array_GC711_R2(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(117, 0) / Parameter_array_GC711_R2(117, 5))
            ' Midway through this run, parameter 118 goes to row 128, still at offset ten.
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(118, 0) / Parameter_array_GC711_R2(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(119, 0) / Parameter_array_GC711_R2(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(120, 0) / Parameter_array_GC711_R2(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(121, 0) / Parameter_array_GC711_R2(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(122, 0) / Parameter_array_GC711_R2(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(123, 0) / Parameter_array_GC711_R2(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(124, 0) / Parameter_array_GC711_R2(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(125, 0) / Parameter_array_GC711_R2(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(126, 0) / Parameter_array_GC711_R2(126, 5))
            ' Parameter 127 in row 137 ends the run, right before the row that the sensor-type
            ' test reads.
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(127, 0) / Parameter_array_GC711_R2(127, 5))

            ' The text stored in row 138 is read back by the sensor-type test below, so this line
            ' has to stay ahead of that test.
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(128, 0), 77)
            ' Ninth group: parameter 129 is at row 139. Its name row 140 takes
            ' Aux_Inputs_Strings(8), the last name row, so offset eleven holds from parameter 130
            ' to the end.
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(129, 0), 53)
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(130, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(131, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(132, 0), 55)
            ' Parameter 133 closes the ninth group in row 144.
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(133, 0) / Parameter_array_GC711_R2(133, 5))
            ' Rows 145 to 148 again pair two list-151 codes with scaled values, for parameters 134
            ' to 137.
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(134, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(135, 0) / Parameter_array_GC711_R2(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(136, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(137, 0) / Parameter_array_GC711_R2(137, 5))
            ' Row 149 gets a list-158 code from parameter 138. The branch below reads row 138, not
            ' this row.
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(138, 0), 158)

            ' The branch tests the looked-up text in row 138, not the raw code. It only works
            ' because row 138 is written above, and only when GetStringFromInteger returns exactly
            ' "0-5V Sensor" or "Lube Oil Pressure". Any other text, including a different
            ' spelling, sends all ten pairs to the fixed values in the Else part.
            If frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = "0-5V Sensor" Or frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = "Lube Oil Pressure" Then
                ' For these two sensor types, each pair is a value divided by a fixed 10, then a
                ' value divided by its own multiplier in column 5. For example, a raw 45 in
                ' parameter 139 shows as 4.5. Rows 150 to 169 take parameters 139 to 158 in order.
                frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(139, 0) / 10)
                ' Odd rows 151 to 169 keep each parameter's own multiplier. For example, a raw 150
                ' with multiplier 100 shows as 1.5, while the even row above divides by 10
                ' whatever column 5 holds.
                frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(140, 0) / Parameter_array_GC711_R2(140, 5))
                ' Even rows divide by a literal 10, so a raw 7 in parameter 141 shows as 0.7
                ' whatever its column 5 holds.
                frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(141, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(142, 0) / Parameter_array_GC711_R2(142, 5))
                frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(143, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(144, 0) / Parameter_array_GC711_R2(144, 5))
                frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(145, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(146, 0) / Parameter_array_GC711_R2(146, 5))
                frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(147, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(148, 0) / Parameter_array_GC711_R2(148, 5))
                frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(149, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(150, 0) / Parameter_array_GC711_R2(150, 5))
                frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(151, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(152, 0) / Parameter_array_GC711_R2(152, 5))
                frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(153, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(154, 0) / Parameter_array_GC711_R2(154, 5))
                frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(155, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(156, 0) / Parameter_array_GC711_R2(156, 5))
                frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(157, 0) / 10)
                ' Row 169 takes parameter 158, the last of the twenty read in this branch. The
                ' Else part writes the same twenty rows, so each of rows 150 to 169 gets a value
                ' on either path.
                frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(158, 0) / Parameter_array_GC711_R2(158, 5))
            Else
                ' For any other sensor type, the ten pairs are not read from the controller at
                ' all. Every even row from 150 to 168 gets 4 and every odd row gets 40, as whole
                ' numbers, whatever parameters 139 to 158 hold.
                frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = 4
                ' The literals 4 and 40 are Integer values, while the other branch stores Double
                ' results such as 4.5.
                frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = 4
                ' On this path, row 150 shows 4 and row 151 shows 40 even if parameter 139 holds
                ' 45, which the other branch would show as 4.5.
                frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = 40
            End If

            ' Six pairs alternate a code from list 116 with a code from list 167. Parameters 159
            ' to 170 go into rows 170 to 181.
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(159, 0), 116)
            ' List 116 fills even rows 170 to 180 and list 167 fills odd rows 171 to 181.
            ' Parameter 160 here, an even index, therefore takes the list-167 code.
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(160, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(161, 0), 116)
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(162, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(163, 0), 116)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(164, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(165, 0), 116)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(166, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(167, 0), 116)
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(168, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(169, 0), 116)
            ' Parameter 170 in row 181 closes the six pairs, at offset eleven.
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(170, 0), 167)

            ' Parameters 171 to 184 are scaled values in consecutive rows 182 to 195.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(171, 0) / Parameter_array_GC711_R2(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(172, 0) / Parameter_array_GC711_R2(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(173, 0) / Parameter_array_GC711_R2(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(174, 0) / Parameter_array_GC711_R2(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(175, 0) / Parameter_array_GC711_R2(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(176, 0) / Parameter_array_GC711_R2(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(177, 0) / Parameter_array_GC711_R2(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(178, 0) / Parameter_array_GC711_R2(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(179, 0) / Parameter_array_GC711_R2(179, 5))
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(180, 0) / Parameter_array_GC711_R2(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(181, 0) / Parameter_array_GC711_R2(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(182, 0) / Parameter_array_GC711_R2(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(183, 0) / Parameter_array_GC711_R2(183, 5))
            ' Row 195 holds parameter 184, the last of the fourteen scaled rows that start at row
            ' 182.
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(184, 0) / Parameter_array_GC711_R2(184, 5))

            ' Parameter 185 gives a list-168 code in row 196. List 168 comes back below on every
            ' odd row from 203 to 217.
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(185, 0), 168)
            GetStringFromInteger(Parameter_array_GC711_R2(187, 0), 194)
            ' Parameter 186 gives a list-172 code in row 197, the only use of list 172.
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(186, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(187, 0), 194)
            ' Row 199 holds parameter 188 divided by its multiplier as a Double, while the next
            ' row stores its quotient as text.
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(188, 0) / Parameter_array_GC711_R2(188, 5))
            ' This quotient is stored as text, not as a Double, so its decimal separator follows
            ' the current culture.
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToString(Parameter_array_GC711_R2(189, 0) / Parameter_array_GC711_R2(189, 5))
            ' After the text row, parameter 190 gives a list-151 code in row 201 and parameter 191
            ' gives a list-158 code in row 202.
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(190, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(191, 0), 158)
            ' Rows 203 to 218 are eight pairs, filled in order from parameters 192 to 207. Each
            ' odd row holds a list-168 code and the even row after it holds a scaled value.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(192, 0), 168)
            ' A raw 600 with multiplier 60 gives 10 here, stored as a Double.
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(193, 0) / Parameter_array_GC711_R2(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(194, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(195, 0) / Parameter_array_GC711_R2(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(196, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(197, 0) / Parameter_array_GC711_R2(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(198, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(199, 0) / Parameter_array_GC711_R2(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(200, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(201, 0) / Parameter_array_GC711_R2(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(202, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(203, 0) / Parameter_array_GC711_R2(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(204, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(205, 0) / Parameter_array_GC711_R2(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(206, 0), 168)
            ' Parameter 207 in row 218 closes the eight list-168 pairs.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(207, 0) / Parameter_array_GC711_R2(207, 5))
            ' The raw value is stored as text, with no scaling.
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToString(Parameter_array_GC711_R2(208, 0))
            ' Parameter 209 in row 220 is the first of several list-151 codes up to row 233. Rows
            ' 222 to 224 hold three such codes in a row.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(209, 0), 151)
            ' Parameter 210, scaled, pairs with the list-151 code in row 220 above.
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(210, 0) / Parameter_array_GC711_R2(210, 5))
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(211, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(212, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(213, 0), 151)
            ' Rows 225 to 227 are three scaled values in a row, from parameters 214 to 216.
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(214, 0) / Parameter_array_GC711_R2(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(215, 0) / Parameter_array_GC711_R2(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(216, 0) / Parameter_array_GC711_R2(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(217, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(218, 0) / Parameter_array_GC711_R2(218, 5))
            ' List 174 appears only in this row, with parameter 219 in row 230.
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(219, 0), 174)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(220, 0) / Parameter_array_GC711_R2(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(221, 0) / Parameter_array_GC711_R2(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(222, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(223, 0) / Parameter_array_GC711_R2(223, 5))
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(224, 0) / Parameter_array_GC711_R2(224, 5))
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(225, 0) / Parameter_array_GC711_R2(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(226, 0) / Parameter_array_GC711_R2(226, 5))
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(227, 0) / Parameter_array_GC711_R2(227, 5))
            ' From row 239, list-158 codes at rows 239, 242 and 245 are each followed by two or
            ' three scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(228, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(229, 0) / Parameter_array_GC711_R2(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(230, 0) / Parameter_array_GC711_R2(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(231, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(232, 0) / Parameter_array_GC711_R2(232, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(233, 0) / Parameter_array_GC711_R2(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(234, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(235, 0) / Parameter_array_GC711_R2(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(236, 0) / Parameter_array_GC711_R2(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(237, 0) / Parameter_array_GC711_R2(237, 5))
            ' Parameter 238 gives a list-151 code at row 249. Then rows 250 to 256 alternate
            ' scaled values with list-155 codes at rows 251, 253 and 255.
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(238, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(239, 0) / Parameter_array_GC711_R2(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(240, 0), 155)
            ' Each list-155 code is followed by its scaled value. Here parameter 241 fills row
            ' 252.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(241, 0) / Parameter_array_GC711_R2(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(242, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(243, 0) / Parameter_array_GC711_R2(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(244, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(245, 0) / Parameter_array_GC711_R2(245, 5))
            ' List 201 is used by this row alone, with parameter 246 in row 257.
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(246, 0), 201)
            ' Some rows from here on store the raw value unscaled and ignore column 5. For
            ' example, a raw 7 shows as 7.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(247, 0))
            ' List 171 appears only here, with parameter 248 in row 259, between two unscaled
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(248, 0), 171)
            ' Rows 260 to 265 take parameters 249 to 254 unscaled, and column 5 of those
            ' parameters is never read here.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(249, 0))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(250, 0))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(251, 0))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(252, 0))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(253, 0))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(254, 0))
            ' List 202 is used only by row 266, with parameter 255.
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_GC711_R2(255, 0), 202)
            ' Row 267 is unscaled, while rows 268 to 274 below go back to dividing by column 5.
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(256, 0))
            ' Parameter 257 is divided by its column-5 multiplier, unlike parameter 256 in row
            ' 267.
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(257, 0) / Parameter_array_GC711_R2(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(258, 0) / Parameter_array_GC711_R2(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(259, 0) / Parameter_array_GC711_R2(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(260, 0) / Parameter_array_GC711_R2(260, 5))
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(261, 0) / Parameter_array_GC711_R2(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(262, 0) / Parameter_array_GC711_R2(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(263, 0) / Parameter_array_GC711_R2(263, 5))
            ' Row 275 breaks the scaled run. Parameter 264 is stored as it is, so a raw 250 shows
            ' as 250 even if its multiplier is 10.
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(264, 0))
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(265, 0) / Parameter_array_GC711_R2(265, 5))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(266, 0) / Parameter_array_GC711_R2(266, 5))
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(267, 0) / Parameter_array_GC711_R2(267, 5))
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(268, 0) / Parameter_array_GC711_R2(268, 5))
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(269, 0) / Parameter_array_GC711_R2(269, 5))
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(270, 0) / Parameter_array_GC711_R2(270, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(271, 0) / Parameter_array_GC711_R2(271, 5))
            ' Row 283 takes parameter 272 unscaled. It is the last array parameter read outside
            ' the serial loop, which covers parameters 273 to 284.
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC711_R2(272, 0))

            ' These rows take fixed text from myDefinitions.Aux_Inputs_Strings, not from the
            ' controller. The string index does not follow row order: index 5 goes to row 108,
            ' index 6 to row 40, index 7 to row 72, and index 9 to row 0. Moving a row means
            ' checking both the row number and the string index.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' Row 15 is the name row of the second group, which starts at row 14.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            ' Row 21 is the name row of the third group, which starts at row 20.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            ' Row 27 belongs to the fourth group, rows 26 to 31.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            ' Row 33 belongs to the fifth group, rows 32 to 37.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            ' Index 5 goes to row 108, in the group that starts at row 107, so this line is out of
            ' row order with the next two.
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            ' Index 6 fills row 40, in the group that starts at row 39.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            ' Row 72 belongs to the group that starts at row 71.
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            ' Index 8 fills row 140, the name row of the last group, rows 139 to 144.
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = myDefinitions.Aux_Inputs_Strings(8)
            ' Row 0 is the one name row outside any group. Index 9 is the highest index read here,
            ' so Aux_Inputs_Strings needs entries 0 to 9. A shorter array throws here and skips
            ' the binding.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(9)
            ' The binding comes last, so the grid only gets the table after every row above has
            ' been written. An exception anywhere earlier skips the binding.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' The caller only sees the Boolean; the exception itself is not kept.
            Return False
        End Try

        ' This line sits after End Try, so it runs only when no exception leaves the Try early,
        ' because the Catch returns before reaching it.
        Return True
    End Function
End Module
