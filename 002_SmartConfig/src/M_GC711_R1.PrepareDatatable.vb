Partial Module M_GC711_R1

    ''' <summary>
    ''' Fills column 3 (the display value) of table 0 in frmMain.DataSet_string from
    ''' Parameter_array_GC711_R1, then binds that table to the grid on frmFinalise. The table needs
    ''' at least 280 rows (0 to 279) and at least four columns. The array needs first-dimension
    ''' indices 0 to 280 and second-dimension index 5. Returns True only when every write and the
    ''' binding succeed. Any exception, including an index out of range, returns False. Rows already
    ''' written keep their new values, because nothing is rolled back.
    ''' </summary>
    Function PrepareDatatable_GC711_R1() As Boolean
        ' A single Try covers everything from the first write to the binding. A failure at any
        ' point jumps straight to the Catch, for example when Tables(0) does not exist, a row
        ' index is past the last row, or an array index is past its bound. Rows written before the
        ' failure keep their new values. Rows after it keep whatever column 3 held from an earlier
        ' call, so after a False result the table can hold a mix of new and old values.
        Try
            ' DecString is local and ends with the call. It is assigned once further down, from
            ' array entry 187 through list 194.
            Dim DecString As String
            ' Only the length of this seed matters. The loop below overwrites all 12 positions, so
            ' none of its characters reach the table. It must be exactly 12 characters. A shorter
            ' seed makes Remove throw at the last position. A longer one leaves its extra
            ' characters at the end of the name.
            Dim FinalString As String = "ABC123DE4567"
            ' On each pass of the name loop, t carries one converted character from the array to
            ' FinalString. After the loop it holds the last name character, the one taken from
            ' entry 280.
            Dim t As Char

            ' The name is set on every call, so the table carries it regardless of its previous
            ' name.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_GC711_R1"

            ' Rows do not follow array indices one to one. Row 0, row 5 and the row after each
            ' list-53 row are filled later, from the name characters and the auxiliary names. As a
            ' result, the array index falls further behind the row index as the table goes on. A
            ' new parameter needs both its row and its array index chosen by hand. Rows of the
            ' same kind pass the same second argument to GetStringFromInteger.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(0, 0), 193)
            ' Rows 2 to 4 read entries 1 to 3 through list 151, so each entry index is one less
            ' than its row. Row 0 has no entry yet and row 1 used entry 0. Row 1 is the only row
            ' that goes through list 193.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(1, 0), 151)
            ' Same list and same gap of one as the row above. Row 3 reads entry 2.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(2, 0), 151)
            ' Row 4 reads entry 3. The next row to be written is 6, not 5, because row 5 is filled
            ' later from the name loop.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(3, 0), 151)
            ' Scaled value: column 0 holds the raw reading and column 5 its divisor. For example,
            ' raw 4150 with divisor 100 shows 41.5. With Integer or Double operands, VB's /
            ' divides in floating point, so a 0 in column 5 gives Infinity or NaN instead of
            ' throwing.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(4, 0) / Parameter_array_GC711_R1(4, 5))
            ' Row 7 reads entry 5. Skipping row 5 for the name has widened the gap between row and
            ' entry from 1 to 2, and it stays 2 until the next skipped row.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(5, 0), 151)

            ' Name text: array entries 269 to 280 each hold one character code. They are written
            ' into positions 0 to 11 in order and shown in row 5.
            For i As Integer = 0 To 11
                ' A value that Convert.ToChar rejects throws here. The Catch then ends the whole
                ' fill with False.
                t = Convert.ToChar(Parameter_array_GC711_R1(i + 269, 0))
                ' Remove followed by Insert at the same index replaces one character and keeps the
                ' length at 12. Position i therefore always lines up with array entry 269 + i.
                FinalString = FinalString.Remove(i, 1)
                ' Insert takes a String, so the Char in t is widened to a one-character string
                ' here. For example, if entry 269 holds 65, Convert.ToChar gives 'A', and Remove
                ' plus Insert turn position 0 into 'A' while the other eleven positions are
                ' untouched.
                FinalString = FinalString.Insert(i, t)
            Next
            ' Every '#' in the name is shown as a space, not only trailing ones.
            If FinalString.Contains("#") = True Then
                ' Replace returns a new string and leaves FinalString itself unchanged. A
                ' 12-character name such as "GEN1########" is stored as "GEN1" followed by eight
                ' spaces, and the stored text still has length 12.
                frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = FinalString.Replace("#", " ")
            Else
                ' When there is no '#', Replace would return the same text anyway. This branch
                ' therefore stores exactly what the other branch would, and the Contains check
                ' only avoids the call.
                frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = FinalString
            End If
            ' Each input block uses six rows in the same order: a list-53 value, a row left for
            ' the auxiliary name, lists 166, 158 and 55, and then a scaled value. The blocks
            ' starting at rows 38, 70, 106 and 138 add one leading row with their own list (57,
            ' 58, 56 and 77) before the list-53 row.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(6, 0), 53)
            ' The row index here is NumberOfAuxiliaryStings, not a literal, so the row that
            ' receives this list-166 text follows that variable's value at call time. The array
            ' index beside it is the literal 7. If the variable points past the last row, Rows
            ' throws and the fill ends with False.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(7, 0), 166)
            ' Between row 8 (entry 6) and this row (entry 8), only entry 7 is read. The gap
            ' between row and entry therefore grows from 2 to 3 here, and row 9 is left for
            ' Aux_Inputs_Strings(0).
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(8, 0), 158)
            ' This is the list-55 slot of the first block. It reads entry 9, one entry after the
            ' list-158 row.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(9, 0), 55)
            ' Both the reading and its divisor come from the array row whose index is
            ' NumberOfAuxiliaryStings, so row 13 shows whatever that variable selects rather than
            ' a fixed entry. An index beyond the array's first-dimension bound throws, and the
            ' Catch returns False.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(NumberOfAuxiliaryStings, 0) / Parameter_array_GC711_R1(NumberOfAuxiliaryStings, 5))
            ' The second block starts here. Row 14 reads entry 11, still a gap of 3. Each full
            ' block advances six rows but only five entries, because its auxiliary-name row takes
            ' no entry. That is why row 20 reads entry 16 and row 26 reads entry 21.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(11, 0), 53)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(12, 0), 166)
            ' Row 17 reads entry 13. Row 15 was passed over for Aux_Inputs_Strings(1), which is
            ' why row 16 reads entry 12.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(13, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(14, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(15, 0) / Parameter_array_GC711_R1(15, 5))
            ' The third block covers rows 20 to 25 and reads entries 16 to 20. Row 21 is left for
            ' Aux_Inputs_Strings(2) and is written near the end of the method.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(16, 0), 53)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(17, 0), 166)
            ' This is the list-158 slot of the third block, on entry 18, with the gap now at 5.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(18, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(19, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(20, 0) / Parameter_array_GC711_R1(20, 5))
            ' The fourth block covers rows 26 to 31 and reads entries 21 to 25. Row 27 receives
            ' Aux_Inputs_Strings(3) at the end of the method.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(21, 0), 53)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(22, 0), 166)
            ' Row 29 reads entry 23 through list 158, two rows after the skipped auxiliary row 27.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(23, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(24, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(25, 0) / Parameter_array_GC711_R1(25, 5))
            ' The fifth block covers rows 32 to 37 and reads entries 26 to 30, with row 33 taking
            ' Aux_Inputs_Strings(4). After this block the gap between row and entry is 7.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(26, 0), 53)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(27, 0), 166)
            ' Row 35 reads entry 28, following the same list order as the earlier blocks.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(28, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(29, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(30, 0) / Parameter_array_GC711_R1(30, 5))
            ' Row 38 is the extra leading row of the sixth block and reads entry 31 through list
            ' 57. The block's list-53 row follows at 39. Row 40 is filled last from
            ' Aux_Inputs_Strings(6), not from index 5 as the block order might suggest.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(31, 0), 57)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(32, 0), 53)
            ' Row 41 reads entry 33, so skipping row 40 raises the gap to 8. It holds at 8 from
            ' here through row 71.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(33, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(34, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(35, 0), 55)
            ' Row 44 closes the sixth block with entry 36 divided by its own column-5 value.
            ' Blocks differ from the plain layout only in their optional leading row.
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(36, 0) / Parameter_array_GC711_R1(36, 5))
            ' From row 45 on, the six-row block pattern stops. List 151 or 158 settings alternate
            ' with scaled values, followed by a run of scaled values up to row 69.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(37, 0), 151)
            ' Rows 45 to 50 alternate between settings and scaled values. Entries 37, 39 and 41 go
            ' through lists 151, 151 and 158. Entries 38, 40 and 42 are divided by their own
            ' column-5 divisors.
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(38, 0) / Parameter_array_GC711_R1(38, 5))
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(39, 0), 151)
            ' Row 48 reads entry 40. A zero divisor in entry 40's column 5 stores Infinity or NaN
            ' here without stopping the fill.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(40, 0) / Parameter_array_GC711_R1(40, 5))
            ' This is the list-158 setting of the rows 45 to 50 run. It reads entry 41, so the gap
            ' is still 8.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(41, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(42, 0) / Parameter_array_GC711_R1(42, 5))
            ' Rows 51 to 69 read entries 43 to 61 as scaled values, nineteen rows in a row. Each
            ' entry divides by its own column 5, so the divisor can differ from row to row. For
            ' example, row 60 reads entry 52 and uses entry 52's divisor.
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(43, 0) / Parameter_array_GC711_R1(43, 5))
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(44, 0) / Parameter_array_GC711_R1(44, 5))
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(45, 0) / Parameter_array_GC711_R1(45, 5))
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(46, 0) / Parameter_array_GC711_R1(46, 5))
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(47, 0) / Parameter_array_GC711_R1(47, 5))
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(48, 0) / Parameter_array_GC711_R1(48, 5))
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(49, 0) / Parameter_array_GC711_R1(49, 5))
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(50, 0) / Parameter_array_GC711_R1(50, 5))
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(51, 0) / Parameter_array_GC711_R1(51, 5))
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(52, 0) / Parameter_array_GC711_R1(52, 5))
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(53, 0) / Parameter_array_GC711_R1(53, 5))
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(54, 0) / Parameter_array_GC711_R1(54, 5))
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(55, 0) / Parameter_array_GC711_R1(55, 5))
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(56, 0) / Parameter_array_GC711_R1(56, 5))
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(57, 0) / Parameter_array_GC711_R1(57, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(58, 0) / Parameter_array_GC711_R1(58, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(59, 0) / Parameter_array_GC711_R1(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(60, 0) / Parameter_array_GC711_R1(60, 5))
            ' Row 69 reads entry 61 and ends the scaled run that began at row 51.
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(61, 0) / Parameter_array_GC711_R1(61, 5))
            ' Row 70 opens the seventh block with list 58 on entry 62. The gap is still 8, because
            ' no row between 41 and 70 was skipped.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(62, 0), 58)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(63, 0), 53)
            ' Row 72 is skipped for Aux_Inputs_Strings(7), so row 73 reads entry 64 and the gap
            ' becomes 9.
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(64, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(65, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(66, 0), 55)
            ' Row 76 reads entry 67 and closes the seventh block's six-row pattern. From the next
            ' row on, settings and scaled values mix without a block shape.
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(67, 0) / Parameter_array_GC711_R1(67, 5))
            ' Rows 77 to 84 mix list-151 settings and scaled values. Rows 80 and 81 are two scaled
            ' values in a row, which breaks the alternation, and row 84 uses list 158.
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(68, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(69, 0) / Parameter_array_GC711_R1(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(70, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(71, 0) / Parameter_array_GC711_R1(71, 5))
            ' This is a second scaled row right after row 80. Entry 72 follows entry 71 with no
            ' setting between them.
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(72, 0) / Parameter_array_GC711_R1(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(73, 0), 151)
            ' Row 83 reads entry 74. Its setting neighbours are row 82 (list 151) and row 84 (list
            ' 158).
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(74, 0) / Parameter_array_GC711_R1(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(75, 0), 158)
            ' Row 85 is the only row that uses list 204. Rows 86 to 105 then read entries 77 to 96
            ' as scaled values.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(76, 0), 204)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(77, 0) / Parameter_array_GC711_R1(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(78, 0) / Parameter_array_GC711_R1(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(79, 0) / Parameter_array_GC711_R1(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(80, 0) / Parameter_array_GC711_R1(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(81, 0) / Parameter_array_GC711_R1(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(82, 0) / Parameter_array_GC711_R1(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(83, 0) / Parameter_array_GC711_R1(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(84, 0) / Parameter_array_GC711_R1(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(85, 0) / Parameter_array_GC711_R1(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(86, 0) / Parameter_array_GC711_R1(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(87, 0) / Parameter_array_GC711_R1(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(88, 0) / Parameter_array_GC711_R1(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(89, 0) / Parameter_array_GC711_R1(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(90, 0) / Parameter_array_GC711_R1(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(91, 0) / Parameter_array_GC711_R1(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(92, 0) / Parameter_array_GC711_R1(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(93, 0) / Parameter_array_GC711_R1(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(94, 0) / Parameter_array_GC711_R1(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(95, 0) / Parameter_array_GC711_R1(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(96, 0) / Parameter_array_GC711_R1(96, 5))
            ' Row 106 opens the eighth block with list 56 on entry 97. Row 108 is later filled
            ' from Aux_Inputs_Strings(5).
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(97, 0), 56)
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(98, 0), 53)
            ' Skipping row 108 raises the gap to 10, so row 109 reads entry 99.
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(99, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(100, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(101, 0), 55)
            ' Row 112 closes the eighth block with entry 102 over its column-5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(102, 0) / Parameter_array_GC711_R1(102, 5))
            ' Rows 113 to 117 repeat the layout of rows 45 to 49 and 145 to 149: list 151, value,
            ' list 151, value, list 158. A change to one of these runs does not carry over to the
            ' others, because each run is written out separately.
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(103, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(104, 0) / Parameter_array_GC711_R1(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(105, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(106, 0) / Parameter_array_GC711_R1(106, 5))
            ' This is the list-158 setting of the rows 113 to 117 run, reading entry 107.
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(107, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(108, 0) / Parameter_array_GC711_R1(108, 5))
            ' Rows 118 to 137 read entries 108 to 127 as scaled values, twenty rows in a row, each
            ' divided by its own entry's column 5.
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(109, 0) / Parameter_array_GC711_R1(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(110, 0) / Parameter_array_GC711_R1(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(111, 0) / Parameter_array_GC711_R1(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(112, 0) / Parameter_array_GC711_R1(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(113, 0) / Parameter_array_GC711_R1(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(114, 0) / Parameter_array_GC711_R1(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(115, 0) / Parameter_array_GC711_R1(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(116, 0) / Parameter_array_GC711_R1(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(117, 0) / Parameter_array_GC711_R1(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(118, 0) / Parameter_array_GC711_R1(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(119, 0) / Parameter_array_GC711_R1(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(120, 0) / Parameter_array_GC711_R1(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(121, 0) / Parameter_array_GC711_R1(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(122, 0) / Parameter_array_GC711_R1(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(123, 0) / Parameter_array_GC711_R1(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(124, 0) / Parameter_array_GC711_R1(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(125, 0) / Parameter_array_GC711_R1(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(126, 0) / Parameter_array_GC711_R1(126, 5))
            ' Row 137 reads entry 127, the last scaled value before the ninth block.
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(127, 0) / Parameter_array_GC711_R1(127, 5))
            ' This row's text decides how rows 150 to 169 are filled, so it must be written before
            ' the check that follows.
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(128, 0), 77)
            ' Row 139 holds this block's list-53 setting. Row 140 is filled from
            ' Aux_Inputs_Strings(8), so row 141 reads entry 130 and the gap reaches its final
            ' value of 11.
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(129, 0), 53)
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(130, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(131, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(132, 0), 55)
            ' Row 144 closes the ninth block's six-row pattern with entry 133.
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(133, 0) / Parameter_array_GC711_R1(133, 5))
            ' Rows 145 to 149 follow with the same list 151, value, list 151, value, list 158
            ' order used at rows 113 to 117.
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(134, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(135, 0) / Parameter_array_GC711_R1(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(136, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(137, 0) / Parameter_array_GC711_R1(137, 5))
            ' Row 149 is the last write before the branch. From here, the branch alone decides how
            ' rows 150 to 169 are filled.
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(138, 0), 158)
            ' The test compares exact text from list 77. Any other text, including a reworded
            ' entry for the same code, takes the default branch without raising an error.
            If (frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = "0-5V Sensor") Or (frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = "Lube Oil Pressure") Then
                ' These are ten row pairs. Even rows divide the raw value by a fixed 10 rather
                ' than by column 5, so raw 45 shows 4.5. Odd rows use the column-5 divisor, like
                ' the other scaled rows.
                frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(139, 0) / 10)
                ' The array index advances by one per row in both halves of each pair. Rows 150 to
                ' 169 therefore read entries 139 to 158 in order, keeping the gap of 11.
                frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(140, 0) / Parameter_array_GC711_R1(140, 5))
                frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(141, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(142, 0) / Parameter_array_GC711_R1(142, 5))
                frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(143, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(144, 0) / Parameter_array_GC711_R1(144, 5))
                frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(145, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(146, 0) / Parameter_array_GC711_R1(146, 5))
                frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(147, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(148, 0) / Parameter_array_GC711_R1(148, 5))
                frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(149, 0) / 10)
                ' Row 161 reads entry 150 and divides it by entry 150's column 5, like the other
                ' odd rows of this branch.
                frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(150, 0) / Parameter_array_GC711_R1(150, 5))
                frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(151, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(152, 0) / Parameter_array_GC711_R1(152, 5))
                frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(153, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(154, 0) / Parameter_array_GC711_R1(154, 5))
                frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(155, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(156, 0) / Parameter_array_GC711_R1(156, 5))
                frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(157, 0) / 10)
                ' Row 169 closes the pairs with entry 158. The next entry read, 159, is the same
                ' whichever branch ran, so the rows after the branch do not shift.
                frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(158, 0) / Parameter_array_GC711_R1(158, 5))
            Else
                ' For any other text in row 138, array entries 139 to 158 are not read. Every pair
                ' is set to 4 and 40 (4 * 10), so these rows do not show what the array holds.
                frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = 4
                ' Both 4 and 4 * 10 are Integer expressions, the latter evaluated to 40. This
                ' branch therefore stores Integers where the other branch stores Doubles, and how
                ' the cell keeps them depends on column 3's type.
                frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = 4 * 10
                frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = 4 * 10
                frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = 4 * 10
                frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = 4 * 10
                frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = 4 * 10
                frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = 4 * 10
                frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = 4 * 10
                frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = 4 * 10
                frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = 4
                frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = 4 * 10
                frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = 4
                ' Row 169 gets 40 in this branch, matching the last odd row of the other branch,
                ' which reads entry 158.
                frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = 4 * 10
            End If
            ' Lists 115 and 167 alternate over rows 170 to 181. Each pair of rows takes one pair
            ' of array entries, from 159/160 up to 169/170.
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(159, 0), 115)
            ' In this run, even rows use list 115 and odd rows use list 167, with entry = row - 11
            ' throughout. For example, row 171 reads entry 160 and row 180 reads entry 169.
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(160, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(161, 0), 115)
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(162, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(163, 0), 115)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(164, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(165, 0), 115)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(166, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(167, 0), 115)
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(168, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(169, 0), 115)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(170, 0), 167)
            ' Rows 182 to 195 read entries 171 to 184 as scaled values, fourteen rows in a row.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(171, 0) / Parameter_array_GC711_R1(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(172, 0) / Parameter_array_GC711_R1(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(173, 0) / Parameter_array_GC711_R1(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(174, 0) / Parameter_array_GC711_R1(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(175, 0) / Parameter_array_GC711_R1(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(176, 0) / Parameter_array_GC711_R1(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(177, 0) / Parameter_array_GC711_R1(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(178, 0) / Parameter_array_GC711_R1(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(179, 0) / Parameter_array_GC711_R1(179, 5))
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(180, 0) / Parameter_array_GC711_R1(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(181, 0) / Parameter_array_GC711_R1(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(182, 0) / Parameter_array_GC711_R1(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(183, 0) / Parameter_array_GC711_R1(183, 5))
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(184, 0) / Parameter_array_GC711_R1(184, 5))
            ' Row 196 is a list-168 setting on entry 185. The list-168 pattern resumes at row 203.
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(185, 0), 168)
            ' DecString gets the list-194 text of entry 187. Row 198 makes the same call two lines
            ' below, so GetStringFromInteger runs twice for that entry.
            DecString = GetStringFromInteger(Parameter_array_GC711_R1(187, 0), 194)
            ' Rows 197 and 198 read entries 186 and 187 in order. The DecString assignment just
            ' above sits between rows 196 and 197 without moving any index.
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(186, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(187, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(188, 0) / Parameter_array_GC711_R1(188, 5))
            ' Row 200 receives the quotient as text rather than a Double. Convert.ToString formats
            ' with the current culture, so raw 4150 over divisor 100 becomes "41.5" or "41,5"
            ' depending on the machine's settings. A zero divisor yields the text form of Infinity
            ' or NaN.
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToString(Parameter_array_GC711_R1(189, 0) / Parameter_array_GC711_R1(189, 5))
            ' Rows 201 and 202 read entries 190 and 191 through lists 151 and 158.
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(190, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(191, 0), 158)
            ' Rows 203 to 218 pair a list-168 setting with the scaled value in the row after it.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(192, 0), 168)
            ' The pairs advance two rows and two entries at a time. Row 204 reads entry 193, and
            ' the last pair, rows 217 and 218, reads entries 206 and 207.
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(193, 0) / Parameter_array_GC711_R1(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(194, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(195, 0) / Parameter_array_GC711_R1(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(196, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(197, 0) / Parameter_array_GC711_R1(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(198, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(199, 0) / Parameter_array_GC711_R1(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(200, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(201, 0) / Parameter_array_GC711_R1(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(202, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(203, 0) / Parameter_array_GC711_R1(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(204, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(205, 0) / Parameter_array_GC711_R1(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(206, 0), 168)
            ' Row 218 ends the list-168 pairs with entry 207 over its column-5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(207, 0) / Parameter_array_GC711_R1(207, 5))
            ' This row gets the raw value converted to text, with no divisor applied.
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToString(Parameter_array_GC711_R1(208, 0))
            ' Rows 220 to 229 mix list-151 settings with scaled values in no fixed rhythm. Rows
            ' 222 to 224 are three list-151 rows in a row, and rows 225 to 227 are three scaled
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(209, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(210, 0) / Parameter_array_GC711_R1(210, 5))
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(211, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(212, 0), 151)
            ' Row 224 is the third list-151 setting in a row, reading entry 213.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(213, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(214, 0) / Parameter_array_GC711_R1(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(215, 0) / Parameter_array_GC711_R1(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(216, 0) / Parameter_array_GC711_R1(216, 5))
            ' Row 228 reads entry 217 through list 151. It sits between scaled rows 227 and 229.
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(217, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(218, 0) / Parameter_array_GC711_R1(218, 5))
            ' Row 230 is the only row that uses list 174. The rows around it keep reading entries
            ' at row - 11.
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(219, 0), 174)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(220, 0) / Parameter_array_GC711_R1(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(221, 0) / Parameter_array_GC711_R1(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(222, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(223, 0) / Parameter_array_GC711_R1(223, 5))
            ' Rows 234 to 238 read entries 223 to 227 as scaled values.
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(224, 0) / Parameter_array_GC711_R1(224, 5))
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(225, 0) / Parameter_array_GC711_R1(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(226, 0) / Parameter_array_GC711_R1(226, 5))
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(227, 0) / Parameter_array_GC711_R1(227, 5))
            ' Rows 239 to 247 repeat the pattern setting, value, value three times with list 158,
            ' and row 248 adds one more scaled row.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(228, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(229, 0) / Parameter_array_GC711_R1(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(230, 0) / Parameter_array_GC711_R1(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(231, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(232, 0) / Parameter_array_GC711_R1(232, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(233, 0) / Parameter_array_GC711_R1(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(234, 0), 158)
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(235, 0) / Parameter_array_GC711_R1(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(236, 0) / Parameter_array_GC711_R1(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(237, 0) / Parameter_array_GC711_R1(237, 5))
            ' Row 249 reads entry 238 through list 151. Row 250, which follows it, is a scaled
            ' value.
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(238, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(239, 0) / Parameter_array_GC711_R1(239, 5))
            ' Rows 251, 253, 255 and 262 each use a list that appears nowhere else in this method:
            ' 155, 201, 171 and 202.
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(240, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(241, 0) / Parameter_array_GC711_R1(241, 5))
            ' Row 253 reads entry 242. The raw-value rows begin right after it.
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(242, 0), 201)
            ' Entries 243, 245 to 250, 252, 260 and 268 are shown raw as Doubles. Column 5 is not
            ' read for them, so whatever divisor it holds has no effect on these rows.
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(243, 0))
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(244, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(245, 0))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(246, 0))
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(247, 0))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(248, 0))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(249, 0))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(250, 0))
            ' Row 262 reads entry 251 through list 202. It sits between two raw-value rows.
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_GC711_R1(251, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(252, 0))
            ' Rows 264 to 270 go back to dividing by column 5, using entries 253 to 259. Row 271
            ' then reads entry 260 raw.
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(253, 0) / Parameter_array_GC711_R1(253, 5))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(254, 0) / Parameter_array_GC711_R1(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(255, 0) / Parameter_array_GC711_R1(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(256, 0) / Parameter_array_GC711_R1(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(257, 0) / Parameter_array_GC711_R1(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(258, 0) / Parameter_array_GC711_R1(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(259, 0) / Parameter_array_GC711_R1(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(260, 0))
            ' Rows 272 to 278 read entries 261 to 267 as scaled values.
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(261, 0) / Parameter_array_GC711_R1(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(262, 0) / Parameter_array_GC711_R1(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(263, 0) / Parameter_array_GC711_R1(263, 5))
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(264, 0) / Parameter_array_GC711_R1(264, 5))
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(265, 0) / Parameter_array_GC711_R1(265, 5))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(266, 0) / Parameter_array_GC711_R1(266, 5))
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(267, 0) / Parameter_array_GC711_R1(267, 5))
            ' Row 279 reads entry 268, the last entry before 269 to 280, which the name loop
            ' already consumed. No entry between 268 and 280 is free for another row.
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC711_R1(268, 0))

            ' Auxiliary names are written last, into the rows left empty above. The string index
            ' does not follow row order: index 5 goes to row 108, index 6 to row 40, and index 9
            ' to row 0. Aux_Inputs_Strings therefore needs at least 10 entries, in exactly this
            ' order.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = Aux_Inputs_Strings(0)
            ' Rows 9, 15, 21, 27 and 33 are the auxiliary rows of the first five blocks. Each
            ' comes one row after a list-53 row, and they take indices 0 to 4 in block order.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Aux_Inputs_Strings(4)
            ' Index 5 goes to row 108 in the eighth block. Index 6 goes to row 40 in the sixth
            ' block and index 7 to row 72 in the seventh.
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Aux_Inputs_Strings(8)
            ' Row 0 holds index 9 and is written last. It sits above every parameter row, and
            ' index 8 went to row 140 just before it.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(9)

            ' Binding happens only after every row is written. An exception above skips it and
            ' leaves the grid's data source as it was.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
            ' True is reached only after every write and the binding have run without an
            ' exception. Values that became Infinity or NaN do not count as failures.
            Return True
        Catch ex As Exception
            ' The exception is not logged or rethrown. The caller sees only False and cannot tell
            ' a bad row index from a bad character code or a missing table.
            Return False
        End Try
    End Function
End Module
