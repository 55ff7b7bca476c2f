' Fills column 3 of frmMain.DataSet_string.Tables(0), the shared parameter table, from the
' two-dimensional ParameterArrayGC811_R1 and then shows that table in frmFinalise.DataGridView1.
' Each assignment reads column 0 of one array row and does one of four things with it: passes it
' to MyFunctions.GetStringFromInteger with a fixed second argument, divides it by the same array
' row's column 5, subtracts 273, or stores it unchanged. Twelve array entries starting at index
' 314 are turned into characters to build one text row, and ten rows are copied from
' Aux_Inputs_Strings instead of the array. The array, Aux_Inputs_Strings, temp_string_engine and
' the table's rows must already be populated before the call, and the grid is bound only after the
' cells are written.
Partial Module M_GC811__R1

    ''' <summary>
    ''' Returns True after the cells are written and the grid is bound. If any step throws, the
    ''' empty Catch swallows the exception and execution falls off the end of the function without a
    ''' Return, so the caller gets False, the Boolean default. Cells written before the failure keep
    ''' their new values, and the grid keeps whatever DataSource it had before.
    ''' </summary>
    Function PrepareDatatable_GC811_R1() As Boolean
        ' A single Try covers the whole body, so one bad cell stops all the cells after it. The
        ' table can be left partly refreshed, with old values below the failing row and new values
        ' above it.
        Try
            'Kodelinier til datagridview1

            Dim temp_char As Char = Nothing


            'Linier til ParameterSet_GC811_R1
            frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC811_R1"
            ' The table must already hold at least 325 rows, because indices up to 324 are used,
            ' and at least four columns so that Item(3) exists. A shorter table throws on Rows(n)
            ' or Item(3), and the function then returns False. Rows 1 to 4 take array indices 0 to
            ' 3, so row = index + 1 here. That offset grows by one each time a row is skipped and
            ' left for the Aux_Inputs_Strings copies or the text built from index 314 onward,
            ' reaching row = index + 11 by the end.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(0, 0), 193)

            ' Indices 1, 2 and 3 all use the same second argument, 151. Only the raw value in
            ' column 0 is passed in; the divisor in column 5 is ignored for rows filled through
            ' GetStringFromInteger.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = _
               MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(1, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = _
               MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(2, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = _
               MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(3, 0), 151)

            ' Builds the text for row 5 one character at a time from array indices 314 through
            ' 325, twelve entries in all. Index 314 lands at position 0 and index 325 at position
            ' 11.
            For g = 0 To 11
                ' Convert.ToChar treats the integer as a UTF-16 code, so a stored 65 becomes "A".
                ' A negative value or one above 65535 throws OverflowException, which ends the
                ' function with False. temp_char is overwritten on every pass and only carries the
                ' current character.
                temp_char = Convert.ToChar(ParameterArrayGC811_R1(314 + g, 0))
                ' Remove followed by Insert at the same position swaps one character and keeps the
                ' length fixed. temp_string_engine must already be at least 12 characters long, or
                ' Remove throws once g reaches its length. It is not declared in this function, so
                ' any characters after position 11 keep whatever they held before the call.
                temp_string_engine = temp_string_engine.Remove(g, 1)
                temp_string_engine = temp_string_engine.Insert(g, CType(temp_char, String))
            Next
            ' '#' is treated as padding and shown as a space. For example, the characters
            ' "AB1#########" are stored in the cell as "AB1" followed by nine spaces.
            If temp_string_engine.Contains("#") Then
                ' Replace returns a new string, so temp_string_engine itself still holds the '#'
                ' characters after this line. The cell receives only the replaced copy.
                frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = temp_string_engine.Replace("#", " ")
            Else
                ' When no '#' is present the text goes into the cell exactly as built. This gives
                ' the same result the Replace branch would have produced.
                frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = temp_string_engine
            End If

            ' First scaled value. Column 0 holds the raw number and column 5 of the same array row
            ' holds its divisor, so a stored 125 with divisor 10 shows as 12.5. Row 6 takes index
            ' 4, so the offset is now 2 because row 5 took the built text instead of an array
            ' entry.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(4, 0) / ParameterArrayGC811_R1(4, 5))

            ' Row 7 takes index 5, keeping the row = index + 2 pairing that started at row 6.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = _
               MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(5, 0), 151)

            ' Index 6 is the only entry in this function converted with second argument 182.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = _
               MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(6, 0), 182)

            ' Same quotient scheme as row 6. A divisor of 1 in column 5 shows the raw value
            ' unchanged, for example 40 / 1 shows 40.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(7, 0) / ParameterArrayGC811_R1(7, 5))

            '' Auxillary inputs
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(8, 0), 184)

            ' Row 11 takes index 9. This is the only place second argument 198 is used.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(9, 0), 198)

            ' Both the array index here and the row index two assignments earlier are the symbol
            ' NumberOfAuxiliaryStings rather than a literal. Changing its value moves both the row
            ' written there and the entry read here, and can make either assignment overlap a
            ' neighbouring literal row or index.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(NumberOfAuxiliaryStings, 0), 32)

            ' Row 14 takes index 11, so the offset is 3; row 13 is left for Aux_Inputs_Strings(0)
            ' near the end. From here a five-row pattern repeats for rows 14–18, 20–24, 26–30 and
            ' 32–36: second arguments 166, 157 and 55, then a scaled quotient, then second
            ' argument 32. Each block is followed by one row taken from Aux_Inputs_Strings.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(11, 0), 166)

            ' Second row of the block, using 157, one of the most common second arguments in this
            ' function. The same value appears in every input and contactor group.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(12, 0), 157)

            ' Third row of the block, using 55. The equivalent rows in the later blocks also use
            ' 55, so a change meant for all blocks must be repeated in each one.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(13, 0), 55)

            ' Fourth row of the block, the only scaled value in it. For example, a stored 30 with
            ' divisor 10 shows 3.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(14, 0) / ParameterArrayGC811_R1(14, 5))

            ' Last row of the first block. Row 19, which follows, is not taken from the array; it
            ' is filled from Aux_Inputs_Strings(1) near the end.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(15, 0), 32)

            ' Row 20 takes index 16, so the offset is now 4 after the skipped row 19. The block
            ' repeats the 166/157/55/scaled/32 layout exactly.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(16, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(17, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(18, 0), 55)

            ' Scaled value for the second block, read from index 19, the fourth entry of the block
            ' starting at index 16.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(19, 0) / ParameterArrayGC811_R1(19, 5))

            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(20, 0), 32)

            ' Row 26 takes index 21, offset 5, after skipping row 25, which is later filled with
            ' Aux_Inputs_Strings(2).
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(21, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(22, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(23, 0), 55)

            ' Scaled value for the third block, from index 24.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(24, 0) / ParameterArrayGC811_R1(24, 5))

            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(25, 0), 32)

            ' Row 32 takes index 26, offset 6, after skipping row 31, which is later filled with
            ' Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(26, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(27, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(28, 0), 55)

            ' Scaled value for the fourth block, from index 29.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(29, 0) / ParameterArrayGC811_R1(29, 5))

            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(30, 0), 32)

            '' end auxillary inputs

            '' Auxillary outputs
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(31, 0), 166)

            ' The output group begins at row 38 with index 31, offset 7, because row 37 is left
            ' for Aux_Inputs_Strings(4). This row continues the same 166/157/55 opening seen in
            ' the input blocks.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(32, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(33, 0), 55)

            ' Scaled value for the first output block, from index 34.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(34, 0) / ParameterArrayGC811_R1(34, 5))

            ' Here the block departs from the input layout. Row 42 uses second argument 56 before
            ' the usual 32 row, which makes this block six rows long and pushes the next skipped
            ' row to 44.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(35, 0), 56)

            ' Closing row of the first output block, using second argument 32. The row after it,
            ' row 44, is filled from Aux_Inputs_Strings(5).
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(36, 0), 32)

            ' Row 45 takes index 37, offset 8, which stays in force through row 75. The second
            ' output block opens with the same 166/157/55 sequence.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(37, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(38, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(39, 0), 55)

            ' From here rows 48 to 52 alternate between a scaled quotient and a 151 conversion,
            ' taking indices 40 to 44 in order.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(40, 0) / ParameterArrayGC811_R1(40, 5))

            ' Second argument 151 on an odd row, paired with the scaled value on the row above it.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(41, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(42, 0) / ParameterArrayGC811_R1(42, 5))

            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(43, 0), 151)

            ' Last scaled value of the alternating run, from index 44.
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(44, 0) / ParameterArrayGC811_R1(44, 5))

            ' The output section ends at row 53. Rows 54 to 73 are filled further down from
            ' indices 46 to 65, still with offset 8.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(45, 0), 157)
            '' End auxillary outputs

            '' Maskinkontaktorer 1
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(66, 0), 57)

            ' The contactor group starts at row 74 with index 66 and second argument 57. Row 75
            ' takes index 67 with 32, still at offset 8.
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(67, 0), 32)

            ' Row 77 takes index 68, so the offset moves to 9. Row 76 is skipped here and filled
            ' later from Aux_Inputs_Strings(6).
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(68, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(69, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(70, 0), 55)

            ' Scaled value at row 80, from index 71. Rows 80 to 85 then alternate scaled quotients
            ' and 151 conversions, ending with 157.
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(71, 0) / ParameterArrayGC811_R1(71, 5))

            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(72, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(73, 0) / ParameterArrayGC811_R1(73, 5))

            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(74, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(75, 0) / ParameterArrayGC811_R1(75, 5))

            ' The first contactor block ends at row 85. Rows 86 to 105 come from indices 77 to 96
            ' in a later run of scaled values.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(76, 0), 157)
            '' end maskinkontaktor 1

            '' Maskinkontaktor 2
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(97, 0), 58)

            ' The second contactor group opens at row 106 with index 97 and second argument 58.
            ' Row 107 takes index 98, with offset 9 still holding.
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(98, 0), 32)

            ' Row 109 takes index 99, so the offset is now 10. Row 108 is left for
            ' Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(99, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(100, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(101, 0), 55)

            ' Rows 112 to 119 mix scaled values and 151 conversions. Unlike the first contactor
            ' block, rows 116 and 117 are two scaled values in a row.
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(102, 0) / ParameterArrayGC811_R1(102, 5))

            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(103, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(104, 0) / ParameterArrayGC811_R1(104, 5))

            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(105, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(106, 0) / ParameterArrayGC811_R1(106, 5))

            ' Second of the two back-to-back scaled rows, from index 107.
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = _
             Convert.ToDouble(ParameterArrayGC811_R1(107, 0) / ParameterArrayGC811_R1(107, 5))

            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(108, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = _
                 Convert.ToDouble(ParameterArrayGC811_R1(109, 0) / ParameterArrayGC811_R1(109, 5))

            ' Second argument 157 at row 120, from index 110, matching the closing 157 row of the
            ' first contactor block.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(110, 0), 157)

            ' Index 111 is the only entry converted with 204; this row has no equivalent in the
            ' first contactor block. Rows 122 to 141 then come from indices 112 to 131, written
            ' later.
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(111, 0), 204)

            '' end maskinkontaktor 2

            '' Bus kontaktor
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(132, 0), 79)

            ' The next group opens at row 142 with index 132 and second argument 79. Row 143 takes
            ' index 133, with offset 10 still holding.
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(133, 0), 32)

            ' Row 145 takes index 134, so the offset reaches 11 and keeps that value for every
            ' remaining array-fed row, through row 324 at index 313. Row 144 is filled later from
            ' Aux_Inputs_Strings(8).
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(134, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(135, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(136, 0), 55)

            ' Rows 148 to 154 alternate scaled quotients with 151 and 157 conversions, using
            ' indices 137 to 143.
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(137, 0) / ParameterArrayGC811_R1(137, 5))

            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(138, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(139, 0) / ParameterArrayGC811_R1(139, 5))

            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(140, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(141, 0) / ParameterArrayGC811_R1(141, 5))

            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(142, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = _
                 Convert.ToDouble(ParameterArrayGC811_R1(143, 0) / ParameterArrayGC811_R1(143, 5))

            ' This value is not scaled by column 5; 273 is subtracted from the raw value instead.
            ' For example, a stored 300 shows as 27, and a stored 0 shows as -273.
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(144, 0) - 273)

            ' From row 154 to row 173, even rows hold scaled quotients and odd rows hold the raw
            ' value minus 273. The array indices alternate the same way, from 143 to 162, giving
            ' ten pairs.
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(145, 0) / ParameterArrayGC811_R1(145, 5))

            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(146, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(147, 0) / ParameterArrayGC811_R1(147, 5))

            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(148, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(149, 0) / ParameterArrayGC811_R1(149, 5))

            ' Row 161 is another minus-273 row, from index 150. The subtraction applies only to
            ' column 0 and never consults the divisor in column 5.
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(150, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(151, 0) / ParameterArrayGC811_R1(151, 5))

            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(152, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(153, 0) / ParameterArrayGC811_R1(153, 5))

            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(154, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(155, 0) / ParameterArrayGC811_R1(155, 5))

            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(156, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(157, 0) / ParameterArrayGC811_R1(157, 5))

            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(158, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(159, 0) / ParameterArrayGC811_R1(159, 5))

            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(160, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(161, 0) / ParameterArrayGC811_R1(161, 5))

            ' The last minus-273 row, from index 162. It closes the alternating run before the
            ' function goes back to fill lower rows.
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(162, 0) - 273)

            ''start timers after kontaktor closed

            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(77, 0) / ParameterArrayGC811_R1(77, 5))

            ' Rows 86 to 105 take indices 77 to 96, all scaled. They are written after
            ' higher-numbered rows, which is harmless because each statement targets its own fixed
            ' row. What matters when editing is the row-to-index pairing, not the order of the
            ' statements.
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(78, 0) / ParameterArrayGC811_R1(78, 5))

            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(79, 0) / ParameterArrayGC811_R1(79, 5))

            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(80, 0) / ParameterArrayGC811_R1(80, 5))

            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(81, 0) / ParameterArrayGC811_R1(81, 5))

            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(82, 0) / ParameterArrayGC811_R1(82, 5))

            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(83, 0) / ParameterArrayGC811_R1(83, 5))

            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(84, 0) / ParameterArrayGC811_R1(84, 5))

            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(85, 0) / ParameterArrayGC811_R1(85, 5))

            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(86, 0) / ParameterArrayGC811_R1(86, 5))

            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(87, 0) / ParameterArrayGC811_R1(87, 5))

            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(88, 0) / ParameterArrayGC811_R1(88, 5))

            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(89, 0) / ParameterArrayGC811_R1(89, 5))

            ' Same pairing with offset 9: row 99 takes index 90. A stored 50 with divisor 10 shows
            ' 5.
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(90, 0) / ParameterArrayGC811_R1(90, 5))

            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(91, 0) / ParameterArrayGC811_R1(91, 5))

            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(92, 0) / ParameterArrayGC811_R1(92, 5))

            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(93, 0) / ParameterArrayGC811_R1(93, 5))

            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(94, 0) / ParameterArrayGC811_R1(94, 5))

            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(95, 0) / ParameterArrayGC811_R1(95, 5))

            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(96, 0) / ParameterArrayGC811_R1(96, 5))

            ''start timers after kontaktor  open

            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(112, 0) / ParameterArrayGC811_R1(112, 5))

            ' Rows 122 to 141 take indices 112 to 131, all scaled, with offset 10. They fill the
            ' rows left after the second contactor group.
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(113, 0) / ParameterArrayGC811_R1(113, 5))

            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(114, 0) / ParameterArrayGC811_R1(114, 5))

            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(115, 0) / ParameterArrayGC811_R1(115, 5))

            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(116, 0) / ParameterArrayGC811_R1(116, 5))

            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(117, 0) / ParameterArrayGC811_R1(117, 5))

            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(118, 0) / ParameterArrayGC811_R1(118, 5))

            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(119, 0) / ParameterArrayGC811_R1(119, 5))

            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(120, 0) / ParameterArrayGC811_R1(120, 5))

            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(121, 0) / ParameterArrayGC811_R1(121, 5))

            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(122, 0) / ParameterArrayGC811_R1(122, 5))

            ' The indices continue one per row up to 131, so inserting a parameter in this run
            ' would shift every later pairing.
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(123, 0) / ParameterArrayGC811_R1(123, 5))

            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(124, 0) / ParameterArrayGC811_R1(124, 5))

            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(125, 0) / ParameterArrayGC811_R1(125, 5))

            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(126, 0) / ParameterArrayGC811_R1(126, 5))

            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(127, 0) / ParameterArrayGC811_R1(127, 5))

            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(128, 0) / ParameterArrayGC811_R1(128, 5))

            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(129, 0) / ParameterArrayGC811_R1(129, 5))

            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = _
             Convert.ToDouble(ParameterArrayGC811_R1(130, 0) / ParameterArrayGC811_R1(130, 5))

            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(131, 0) / ParameterArrayGC811_R1(131, 5))

            ' Rows 54 to 73 take indices 46 to 65, all scaled, with offset 8. No section comment
            ' precedes them, but they fill the rows left between the output section and the first
            ' contactor group.
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(46, 0) / ParameterArrayGC811_R1(46, 5))

            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(47, 0) / ParameterArrayGC811_R1(47, 5))

            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(48, 0) / ParameterArrayGC811_R1(48, 5))

            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(49, 0) / ParameterArrayGC811_R1(49, 5))

            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(50, 0) / ParameterArrayGC811_R1(50, 5))

            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(51, 0) / ParameterArrayGC811_R1(51, 5))

            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(52, 0) / ParameterArrayGC811_R1(52, 5))

            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(53, 0) / ParameterArrayGC811_R1(53, 5))

            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(54, 0) / ParameterArrayGC811_R1(54, 5))

            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = _
             Convert.ToDouble(ParameterArrayGC811_R1(55, 0) / ParameterArrayGC811_R1(55, 5))

            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(56, 0) / ParameterArrayGC811_R1(56, 5))

            ' Row 65 takes index 57. The divisor comes from the same array row as the value, so
            ' each parameter can have its own scale.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(57, 0) / ParameterArrayGC811_R1(57, 5))

            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(58, 0) / ParameterArrayGC811_R1(58, 5))

            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(59, 0) / ParameterArrayGC811_R1(59, 5))

            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(60, 0) / ParameterArrayGC811_R1(60, 5))

            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(61, 0) / ParameterArrayGC811_R1(61, 5))

            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(62, 0) / ParameterArrayGC811_R1(62, 5))

            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(63, 0) / ParameterArrayGC811_R1(63, 5))

            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(64, 0) / ParameterArrayGC811_R1(64, 5))

            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(65, 0) / ParameterArrayGC811_R1(65, 5))
            '' end bus kontaktor

            '' MCB
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(163, 0), 128)

            ' Rows 174 to 185 take indices 163 to 174 and alternate between second arguments 128
            ' and 167. Even rows use 128 and odd rows use 167, six pairs in all.
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(164, 0), 167)

            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(165, 0), 128)

            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(166, 0), 167)

            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(167, 0), 128)

            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(168, 0), 167)

            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(169, 0), 128)

            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(170, 0), 167)

            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(171, 0), 128)

            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(172, 0), 167)

            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(173, 0), 128)

            ' Last row of the 128/167 run, from index 174. The next array entry, 175, starts the
            ' scaled run that follows.
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(174, 0), 167)
            '' end MCB

            '' fuel pump
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(175, 0) / ParameterArrayGC811_R1(175, 5))

            ' Rows 186 to 204 take indices 175 to 193, all scaled by their own column-5 divisors.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(176, 0) / ParameterArrayGC811_R1(176, 5))

            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(177, 0) / ParameterArrayGC811_R1(177, 5))

            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(178, 0) / ParameterArrayGC811_R1(178, 5))

            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(179, 0) / ParameterArrayGC811_R1(179, 5))

            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(180, 0) / ParameterArrayGC811_R1(180, 5))

            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(181, 0) / ParameterArrayGC811_R1(181, 5))

            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(182, 0) / ParameterArrayGC811_R1(182, 5))

            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(183, 0) / ParameterArrayGC811_R1(183, 5))

            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(184, 0) / ParameterArrayGC811_R1(184, 5))

            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(185, 0) / ParameterArrayGC811_R1(185, 5))

            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(186, 0) / ParameterArrayGC811_R1(186, 5))

            ' Same pairing: row 198 takes index 187, so a stored 1500 with divisor 100 shows 15.
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(187, 0) / ParameterArrayGC811_R1(187, 5))

            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(188, 0) / ParameterArrayGC811_R1(188, 5))

            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(189, 0) / ParameterArrayGC811_R1(189, 5))

            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(190, 0) / ParameterArrayGC811_R1(190, 5))

            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(191, 0) / ParameterArrayGC811_R1(191, 5))

            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(192, 0) / ParameterArrayGC811_R1(192, 5))

            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = _
                       Convert.ToDouble(ParameterArrayGC811_R1(193, 0) / ParameterArrayGC811_R1(193, 5))
            '' end fuel pump

            '' ip paras
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = _
               MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(194, 0), 168)

            ' Rows 205 to 207 use three different second arguments, 168, 172 and 194. 172 appears
            ' nowhere else in this function.
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = _
               MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(195, 0), 172)

            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = _
               MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(196, 0), 194)

            ' Row 208 takes index 197 as a scaled quotient, stored as a Double like the other
            ' scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(197, 0) / ParameterArrayGC811_R1(197, 5))

            ' Unlike the neighbouring rows, the quotient is stored as text through
            ' Convert.ToString, which formats it in the current culture. For example, 125 / 10 is
            ' stored as "12.5", or as "12,5" where the decimal separator is a comma.
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = _
              Convert.ToString(ParameterArrayGC811_R1(198, 0) / ParameterArrayGC811_R1(198, 5))

            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = _
                       MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(199, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = _
                       MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(200, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = _
                       MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(201, 0), 151)

            ' Rows 213 to 228 form eight pairs. Each pair is a 168 conversion followed by a scaled
            ' value, on indices 202 to 217.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = _
                       MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(202, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = _
                       Convert.ToDouble(ParameterArrayGC811_R1(203, 0) / ParameterArrayGC811_R1(203, 5))

            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = _
                       MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(204, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = _
                       Convert.ToDouble(ParameterArrayGC811_R1(205, 0) / ParameterArrayGC811_R1(205, 5))

            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = _
                                  MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(206, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = _
                                          Convert.ToDouble(ParameterArrayGC811_R1(207, 0) / ParameterArrayGC811_R1(207, 5))

            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = _
                                                  MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(208, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = _
                                              Convert.ToDouble(ParameterArrayGC811_R1(209, 0) / ParameterArrayGC811_R1(209, 5))

            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = _
                                             MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(210, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = _
                                              Convert.ToDouble(ParameterArrayGC811_R1(211, 0) / ParameterArrayGC811_R1(211, 5))

            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = _
                                             MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(212, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = _
                                              Convert.ToDouble(ParameterArrayGC811_R1(213, 0) / ParameterArrayGC811_R1(213, 5))

            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = _
                                             MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(214, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = _
                                              Convert.ToDouble(ParameterArrayGC811_R1(215, 0) / ParameterArrayGC811_R1(215, 5))

            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = _
                                             MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(216, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = _
                                              Convert.ToDouble(ParameterArrayGC811_R1(217, 0) / ParameterArrayGC811_R1(217, 5))

            ' Row 229 takes index 218 as a plain scaled value, outside the 168 pairs.
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(218, 0) / ParameterArrayGC811_R1(218, 5))

            ' Rows 231 and 232 are written before row 230, which gets index 219 with 157 a few
            ' lines down. Each row is still paired with index = row - 11.
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = _
                  Convert.ToDouble(ParameterArrayGC811_R1(220, 0) / ParameterArrayGC811_R1(220, 5))

            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = _
                  Convert.ToDouble(ParameterArrayGC811_R1(221, 0) / ParameterArrayGC811_R1(221, 5))

            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = _
                      MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(219, 0), 157)

            ' Row 233 uses 169 with index 222; this is the only use of that second argument.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = _
                     MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(222, 0), 169)

            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = _
                     Convert.ToDouble(ParameterArrayGC811_R1(223, 0) / ParameterArrayGC811_R1(223, 5))
            '' end engine protection set A

            '' genset behavior
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(225, 0) / ParameterArrayGC811_R1(225, 5))

            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(226, 0) / ParameterArrayGC811_R1(226, 5))

            ' Row 235 gets index 224 after rows 236 and 237 have already been filled. The offset
            ' of 11 is unchanged by this ordering.
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(224, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = _
                 MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(227, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = _
                        Convert.ToDouble(ParameterArrayGC811_R1(228, 0) / ParameterArrayGC811_R1(228, 5))

            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = _
                        Convert.ToDouble(ParameterArrayGC811_R1(229, 0) / ParameterArrayGC811_R1(229, 5))

            ' Rows 241 to 258 repeat a loose pattern. 151 conversions separate one or two scaled
            ' quotients, with 194 and 156 breaking the run at rows 244 and 246.
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = _
                      MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(230, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = _
                        Convert.ToDouble(ParameterArrayGC811_R1(231, 0) / ParameterArrayGC811_R1(231, 5))

            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = _
                      MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(232, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = _
                    MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(233, 0), 194)

            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = _
                    MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(234, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = _
                    MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(235, 0), 156)

            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = _
                    MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(236, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = _
                    Convert.ToDouble(ParameterArrayGC811_R1(237, 0) / ParameterArrayGC811_R1(237, 5))

            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = _
                    Convert.ToDouble(ParameterArrayGC811_R1(238, 0) / ParameterArrayGC811_R1(238, 5))

            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = _
                  MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(239, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = _
                    Convert.ToDouble(ParameterArrayGC811_R1(240, 0) / ParameterArrayGC811_R1(240, 5))

            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = _
                    Convert.ToDouble(ParameterArrayGC811_R1(241, 0) / ParameterArrayGC811_R1(241, 5))

            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = _
                  MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(242, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = _
                    Convert.ToDouble(ParameterArrayGC811_R1(243, 0) / ParameterArrayGC811_R1(243, 5))

            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = _
                    Convert.ToDouble(ParameterArrayGC811_R1(244, 0) / ParameterArrayGC811_R1(244, 5))

            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = _
                  MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(245, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = _
                    Convert.ToDouble(ParameterArrayGC811_R1(246, 0) / ParameterArrayGC811_R1(246, 5))

            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = _
                    Convert.ToDouble(ParameterArrayGC811_R1(247, 0) / ParameterArrayGC811_R1(247, 5))

            ' Row 259 stores the raw value of index 248 as text, with neither a divisor nor a
            ' conversion number applied.
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = _
                    Convert.ToString(ParameterArrayGC811_R1(248, 0))

            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = _
                    MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(249, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = _
                    Convert.ToDouble(ParameterArrayGC811_R1(250, 0) / ParameterArrayGC811_R1(250, 5))

            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(251, 0), 151)

            ' Rows 262 to 264 are three 151 conversions in a row, from indices 251 to 253.
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(252, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(253, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(254, 0) / ParameterArrayGC811_R1(254, 5))

            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(255, 0) / ParameterArrayGC811_R1(255, 5))

            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(256, 0) / ParameterArrayGC811_R1(256, 5))

            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(257, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(258, 0) / ParameterArrayGC811_R1(258, 5))

            ' Row 270 uses 174 with index 259, the only place that second argument appears.
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = _
               MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(259, 0), 174)

            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = _
                         Convert.ToDouble(ParameterArrayGC811_R1(260, 0) / ParameterArrayGC811_R1(260, 5))

            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = _
                      Convert.ToDouble(ParameterArrayGC811_R1(261, 0) / ParameterArrayGC811_R1(261, 5))

            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = _
                        MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(262, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = _
                        Convert.ToDouble(ParameterArrayGC811_R1(263, 0) / ParameterArrayGC811_R1(263, 5))

            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = _
                            Convert.ToDouble(ParameterArrayGC811_R1(264, 0) / ParameterArrayGC811_R1(264, 5))

            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = _
                            Convert.ToDouble(ParameterArrayGC811_R1(265, 0) / ParameterArrayGC811_R1(265, 5))

            ' Rows 274 to 278 are five consecutive scaled values, from indices 263 to 267.
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = _
                            Convert.ToDouble(ParameterArrayGC811_R1(266, 0) / ParameterArrayGC811_R1(266, 5))

            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = _
                            Convert.ToDouble(ParameterArrayGC811_R1(267, 0) / ParameterArrayGC811_R1(267, 5))

            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = _
                        MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(268, 0), 157)

            '' ip paras page 2
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(269, 0) / ParameterArrayGC811_R1(269, 5))

            ' Rows 280 to 296 continue with offset 11, mixing scaled values with 157, 151 and 155
            ' conversions.
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(270, 0) / ParameterArrayGC811_R1(270, 5))

            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = _
                        MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(271, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(272, 0) / ParameterArrayGC811_R1(272, 5))

            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(273, 0) / ParameterArrayGC811_R1(273, 5))

            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = _
                     MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(274, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(275, 0) / ParameterArrayGC811_R1(275, 5))

            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(276, 0) / ParameterArrayGC811_R1(276, 5))

            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = _
            Convert.ToDouble(ParameterArrayGC811_R1(277, 0) / ParameterArrayGC811_R1(277, 5))

            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = _
              MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(278, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = _
            Convert.ToDouble(ParameterArrayGC811_R1(279, 0) / ParameterArrayGC811_R1(279, 5))

            ' Second argument 155 appears on rows 291, 293 and 295, each followed by a scaled
            ' value on the next row.
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = _
                     MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(280, 0), 155)

            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = _
                  Convert.ToDouble(ParameterArrayGC811_R1(281, 0) / ParameterArrayGC811_R1(281, 5))

            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = _
                     MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(282, 0), 155)

            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = _
                  Convert.ToDouble(ParameterArrayGC811_R1(283, 0) / ParameterArrayGC811_R1(283, 5))

            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = _
                     MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(284, 0), 155)

            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = _
          Convert.ToDouble(ParameterArrayGC811_R1(285, 0) / ParameterArrayGC811_R1(285, 5))

            ' Row 297 uses 201 with index 286, the only use of that second argument.
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(286, 0), 201)

            ' From here several rows store the raw value as a Double with no divisor: rows 298,
            ' 300 to 305, 307 and 308. Changing the divisor in column 5 for these entries has no
            ' effect on what is shown.
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = _
                Convert.ToDouble(ParameterArrayGC811_R1(287, 0))

            ' Row 299 uses 171 with index 288. Row 306 below uses 202 with index 295; both are
            ' single uses.
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = _
                MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(288, 0), 171)

            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = _
          Convert.ToDouble(ParameterArrayGC811_R1(289, 0))

            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = _
                     Convert.ToDouble(ParameterArrayGC811_R1(290, 0))

            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(291, 0))

            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(292, 0))

            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = _
              Convert.ToDouble(ParameterArrayGC811_R1(293, 0))

            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = _
             Convert.ToDouble(ParameterArrayGC811_R1(294, 0))

            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = _
                        MyFunctions.GetStringFromInteger(ParameterArrayGC811_R1(295, 0), 202)

            ' Rows 307 and 308 take indices 296 and 297 unscaled, so a stored 12 shows as 12.
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = _
                       Convert.ToDouble(ParameterArrayGC811_R1(296, 0))
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = _
                     Convert.ToDouble(ParameterArrayGC811_R1(297, 0))

            '' end genset behavior
            '' engine protections set B

            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = _
               Convert.ToDouble(ParameterArrayGC811_R1(298, 0) / ParameterArrayGC811_R1(298, 5))

            ' Rows 309 to 315 take indices 298 to 304, all scaled. Row 316 takes index 305
            ' unscaled.
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = _
                       Convert.ToDouble(ParameterArrayGC811_R1(299, 0) / ParameterArrayGC811_R1(299, 5))

            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = _
                     Convert.ToDouble(ParameterArrayGC811_R1(300, 0) / ParameterArrayGC811_R1(300, 5))

            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = _
                     Convert.ToDouble(ParameterArrayGC811_R1(301, 0) / ParameterArrayGC811_R1(301, 5))

            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = _
                                  Convert.ToDouble(ParameterArrayGC811_R1(302, 0) / ParameterArrayGC811_R1(302, 5))

            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = _
                                  Convert.ToDouble(ParameterArrayGC811_R1(303, 0) / ParameterArrayGC811_R1(303, 5))

            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = _
                                  Convert.ToDouble(ParameterArrayGC811_R1(304, 0) / ParameterArrayGC811_R1(304, 5))

            ' Raw value, like the unscaled rows above, so column 5 of index 305 is not read.
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = _
                                  Convert.ToDouble(ParameterArrayGC811_R1(305, 0))

            '' end engine protections set B

            ''Maintenance

            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = _
                                                     Convert.ToDouble(ParameterArrayGC811_R1(306, 0) / ParameterArrayGC811_R1(306, 5))

            ' Rows 317 to 323 take indices 306 to 312, all scaled. Row 324, from index 313, is the
            ' highest row written and the last array-fed one.
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = _
                                                    Convert.ToDouble(ParameterArrayGC811_R1(307, 0) / ParameterArrayGC811_R1(307, 5))

            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = _
                                                                Convert.ToDouble(ParameterArrayGC811_R1(308, 0) / ParameterArrayGC811_R1(308, 5))

            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = _
                                                                Convert.ToDouble(ParameterArrayGC811_R1(309, 0) / ParameterArrayGC811_R1(309, 5))


            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = _
                                                                Convert.ToDouble(ParameterArrayGC811_R1(310, 0) / ParameterArrayGC811_R1(310, 5))

            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = _
                                                                                    Convert.ToDouble(ParameterArrayGC811_R1(311, 0) / ParameterArrayGC811_R1(311, 5))

            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = _
                                                                                    Convert.ToDouble(ParameterArrayGC811_R1(312, 0) / ParameterArrayGC811_R1(312, 5))

            ' Index 313 is the last array entry read before the twelve character entries that
            ' start at 314. It is stored unscaled.
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = _
                                                                 Convert.ToDouble(ParameterArrayGC811_R1(313, 0))
            '' end maintenance

            'Linier til dataset Aux_Input
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Aux_Inputs_Strings(0)

            ' These copies fill the rows the offset skipped. Aux_Inputs_Strings(0) through (5) go
            ' to rows 13, 19, 25, 31, 37 and 44, and (6), (7) and (8) go to rows 76, 108 and 144.
            ' Aux_Inputs_Strings must therefore hold at least ten entries, because index 9 is used
            ' for row 0.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Aux_Inputs_Strings(1)

            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Aux_Inputs_Strings(2)

            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Aux_Inputs_Strings(3)

            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Aux_Inputs_Strings(4)

            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Aux_Inputs_Strings(5)

            ''Linier til dataset Aux_Output
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Aux_Inputs_Strings(6)

            ''Linier til dataset Aux_Output
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Aux_Inputs_Strings(7)

            ' Row 144 is the skipped row between the bus group's header rows and its first
            ' array-fed row, 145.
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Aux_Inputs_Strings(8)

            ''Linier til dataset Genset Behavior
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(9)

            ' The grid is bound only after all the cells above are written, so it shows the
            ' refreshed table. If any earlier line throws, this binding is skipped.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

            ' Reached only when every assignment and the binding succeed. Every failure path ends
            ' in the empty Catch and returns False.
            Return True
        Catch

        End Try
    End Function

End Module
