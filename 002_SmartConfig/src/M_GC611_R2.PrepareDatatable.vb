' Copies the values of Parameter_array_GC611_R2 into the first table of frmMain.DataSet_string and
' then binds that table to the grid on frmFinalise. Each setting's value sits in column 0 of the
' array. Some entries are divided by the divisor held in column 5 of the same entry. Others go
' through GetStringFromInteger with a per-field number that the code passes unchanged. Every
' result lands in column 3 of a fixed row. Twelve entries past the last setting are read as the
' characters of a serial number. Text from Aux_Inputs_Strings fills the rows kept free for it. The
' code only overwrites existing cells and never adds rows, so the table must already be laid out.
Partial Module M_GC611_R2

    ''' <summary>
    ''' Returns True once every cell is written and the grid is bound, and False if any step throws.
    ''' Writes happen in place, so a failure part-way leaves earlier rows updated, later rows with
    ''' their previous contents, and the grid on its old source. Table 0 needs at least 258 rows and
    ''' 4 columns. The array's first dimension must reach index 258 and its second index 5.
    ''' </summary>
    Public Function PrepareDatatable_GC611_R2() As Boolean
        Try
            ' Holds one serial-number character at a time while the loop below rebuilds Temp_code.
            Dim Display_Char As Char
            ' Only supplies a string of the right length for the loop. Each of its twelve
            ' positions is overwritten, so none of its characters reach the table.
            Dim Temp_code As String = "ABC123DE4567"
            ' Renames table 0 on every call, replacing whatever name it had. With no tables in the
            ' DataSet this line throws before any cell changes, and the function returns False.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_GC611_R2"
            'Combo Boxes
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(Parameter_array_GC611_R2(0, 0), 193) '"Synchronization with" Bus
            ' Up to row 4 each row index is the array index plus one. Row 5 is skipped for the
            ' serial number, so from row 6 the offset is two. The same rule repeats below: each
            ' row reserved for an Aux_Inputs_Strings entry pushes every later row one further from
            ' its array index. Inserting or removing a row therefore means renumbering every later
            ' pair.
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(Parameter_array_GC611_R2(1, 0), 151) 'Generator CT terminals
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(Parameter_array_GC611_R2(2, 0), 151) 'Busbar CT terminals
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(Parameter_array_GC611_R2(3, 0), 151) 'Generator VT wiring
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = Convert.ToDouble(Parameter_array_GC611_R2(4, 0) / Parameter_array_GC611_R2(4, 5)) 'Generator nominal voltage
            ' Uses the same number, 151, as rows 2 to 4, so these four rows share one lookup in
            ' GetStringFromInteger.
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = GetStringFromInteger(Parameter_array_GC611_R2(5, 0), 151) 'Generator nominal frequency
            ' The twelve serial characters come from entries 247 to 258, past the last entry
            ' written to a row (246), so the array must extend to index 258.
            For Offset = 0 To 11 ' Serial number as string
                ' For an integral value this gives the character with that code, so 65 gives 'A'.
                ' A value Convert.ToChar rejects throws, ends the function with False, and leaves
                ' the rows above already written.
                Display_Char = Convert.ToChar(Parameter_array_GC611_R2(247 + Offset, 0))
                ' Remove then Insert at the same position swaps exactly one character, so
                ' Temp_code stays twelve long. After Offset 11 every template character has been
                ' replaced.
                Temp_code = Temp_code.Remove(Offset, 1)
                Temp_code = Temp_code.Insert(Offset, Display_Char)
            Next
            ' Any '#' among the stored characters shows as a space, so the characters A, #, B
            ' become "A B". Replace leaves a string without '#' unchanged, so both branches put
            ' the same text in row 5.
            If Temp_code.Contains("#") Then
                frmMain.DataSet_string.Tables(0).Rows(5)(3) = Temp_code.Replace("#", " ")
            Else
                frmMain.DataSet_string.Tables(0).Rows(5)(3) = Temp_code
            End If
            'AUX
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = GetStringFromInteger(Parameter_array_GC611_R2(6, 0), 54) 'Aux 1 "i54"
            ' The row index here, and the array index three lines below, come from
            ' NumberOfAuxiliaryStings rather than literals, so both follow that shared value
            ' wherever it is set.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = GetStringFromInteger(Parameter_array_GC611_R2(7, 0), 166)  'Aux 1 Function "i166"
            ' Entry 8 lands in row 11 because rows 5 and 9 are kept free, which raises the offset
            ' to three.
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(Parameter_array_GC611_R2(8, 0), 157)  'Aux 1 Operation mode "i157"
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(Parameter_array_GC611_R2(9, 0), 55)  'Aux 2 "i55"
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = Convert.ToDouble(Parameter_array_GC611_R2(NumberOfAuxiliaryStings, 0) / Parameter_array_GC611_R2(NumberOfAuxiliaryStings, 5))  'Aux 2 status information time
            ' Row 15 is skipped for Aux_Inputs_Strings(1), so the next write puts entry 12 in row
            ' 16, an offset of four.
            frmMain.DataSet_string.Tables(0).Rows(14)(3) = GetStringFromInteger(Parameter_array_GC611_R2(11, 0), 54) 'Aux 2 "i54"
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = GetStringFromInteger(Parameter_array_GC611_R2(12, 0), 166)  'Aux 2 Function "i166"
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = GetStringFromInteger(Parameter_array_GC611_R2(13, 0), 157)  'Aux 2 Operation mode "i157"
            frmMain.DataSet_string.Tables(0).Rows(18)(3) = GetStringFromInteger(Parameter_array_GC611_R2(14, 0), 55)  'Aux 3 "i55"
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = Convert.ToDouble(Parameter_array_GC611_R2(15, 0) / Parameter_array_GC611_R2(15, 5)) 'Aux 3 status information time
            frmMain.DataSet_string.Tables(0).Rows(20)(3) = GetStringFromInteger(Parameter_array_GC611_R2(16, 0), 54) 'Aux 3 "i54"
            ' Row 21 is left for Aux_Inputs_Strings(2), so the offset becomes five and entry 17
            ' goes to row 22.
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = GetStringFromInteger(Parameter_array_GC611_R2(17, 0), 166) 'Aux 3 Function "i166"
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = GetStringFromInteger(Parameter_array_GC611_R2(18, 0), 157)  'Aux 3 Operation mode "i157"
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(Parameter_array_GC611_R2(19, 0), 55) 'Aux 4 "55"
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = Convert.ToDouble(Parameter_array_GC611_R2(20, 0) / Parameter_array_GC611_R2(20, 5)) 'Aux 4 status information time
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = GetStringFromInteger(Parameter_array_GC611_R2(21, 0), 54) 'Aux 4 "i54"
            ' Row 27 is kept for Aux_Inputs_Strings(3), so entry 22 lands in row 28, an offset of
            ' six.
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = GetStringFromInteger(Parameter_array_GC611_R2(22, 0), 166)  'Aux 4 Function "i166"
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = GetStringFromInteger(Parameter_array_GC611_R2(23, 0), 157) 'Aux 4 Operation mode "i157"
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(Parameter_array_GC611_R2(24, 0), 55)  'Aux 5 "i55"
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = Convert.ToDouble(Parameter_array_GC611_R2(25, 0) / Parameter_array_GC611_R2(25, 5)) 'Aux 5 status information time
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = GetStringFromInteger(Parameter_array_GC611_R2(26, 0), 54) 'Aux 5 "i54"
            ' Row 33 is reserved for Aux_Inputs_Strings(4), so from here the offset is seven and
            ' entry 27 goes to row 34.
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = GetStringFromInteger(Parameter_array_GC611_R2(27, 0), 166) 'Aux 5 Function "i166"
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = GetStringFromInteger(Parameter_array_GC611_R2(28, 0), 157) 'Aux 5 Operation mode "i157"
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(Parameter_array_GC611_R2(29, 0), 55) 'Aux 6 "i55"
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = Convert.ToDouble(Parameter_array_GC611_R2(30, 0) / Parameter_array_GC611_R2(30, 5)) 'Aux 6 status information time
            ' This block gets an extra list field with number 57 before its 54 field, which makes
            ' it one row longer than the blocks above.
            frmMain.DataSet_string.Tables(0).Rows(38)(3) = GetStringFromInteger(Parameter_array_GC611_R2(31, 0), 57) 'Aux 6 "i57"
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = GetStringFromInteger(Parameter_array_GC611_R2(32, 0), 54) 'Aux 6 "i54"
            ' Row 40 is left for Aux_Inputs_Strings(6), giving an offset of eight: entry 33 goes
            ' to row 41.
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = GetStringFromInteger(Parameter_array_GC611_R2(33, 0), 166) 'Aux 6 Function "i166"
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(Parameter_array_GC611_R2(34, 0), 157) 'Aux 6 Operation mode "i157"
            frmMain.DataSet_string.Tables(0).Rows(43)(3) = GetStringFromInteger(Parameter_array_GC611_R2(35, 0), 55) 'Aux 7 "i55"
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = Convert.ToDouble(Parameter_array_GC611_R2(36, 0) / Parameter_array_GC611_R2(36, 5)) 'Aux 7 status information time
            ' From here list fields (151, 157) and scaled values alternate less regularly, so
            ' match each cell by its row and array indices rather than by its trailing note.
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = GetStringFromInteger(Parameter_array_GC611_R2(37, 0), 151) 'Aux 7 relay
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = Convert.ToDouble(Parameter_array_GC611_R2(38, 0) / Parameter_array_GC611_R2(38, 5)) 'Aux 8 relay
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = GetStringFromInteger(Parameter_array_GC611_R2(39, 0), 151) 'Aux 8 relay
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = Convert.ToDouble(Parameter_array_GC611_R2(40, 0) / Parameter_array_GC611_R2(40, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = GetStringFromInteger(Parameter_array_GC611_R2(41, 0), 157) 'Aux 8 terminals type
            ' Rows 50 to 69 take twenty consecutive scaled values, entries 42 to 61, each divided
            ' by the column-5 divisor of its own entry.
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = Convert.ToDouble(Parameter_array_GC611_R2(42, 0) / Parameter_array_GC611_R2(42, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = Convert.ToDouble(Parameter_array_GC611_R2(43, 0) / Parameter_array_GC611_R2(43, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = Convert.ToDouble(Parameter_array_GC611_R2(44, 0) / Parameter_array_GC611_R2(44, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = Convert.ToDouble(Parameter_array_GC611_R2(45, 0) / Parameter_array_GC611_R2(45, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(54)(3) = Convert.ToDouble(Parameter_array_GC611_R2(46, 0) / Parameter_array_GC611_R2(46, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = Convert.ToDouble(Parameter_array_GC611_R2(47, 0) / Parameter_array_GC611_R2(47, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = Convert.ToDouble(Parameter_array_GC611_R2(48, 0) / Parameter_array_GC611_R2(48, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = Convert.ToDouble(Parameter_array_GC611_R2(49, 0) / Parameter_array_GC611_R2(49, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = Convert.ToDouble(Parameter_array_GC611_R2(50, 0) / Parameter_array_GC611_R2(50, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = Convert.ToDouble(Parameter_array_GC611_R2(51, 0) / Parameter_array_GC611_R2(51, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = Convert.ToDouble(Parameter_array_GC611_R2(52, 0) / Parameter_array_GC611_R2(52, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = Convert.ToDouble(Parameter_array_GC611_R2(53, 0) / Parameter_array_GC611_R2(53, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = Convert.ToDouble(Parameter_array_GC611_R2(54, 0) / Parameter_array_GC611_R2(54, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = Convert.ToDouble(Parameter_array_GC611_R2(55, 0) / Parameter_array_GC611_R2(55, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = Convert.ToDouble(Parameter_array_GC611_R2(56, 0) / Parameter_array_GC611_R2(56, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = Convert.ToDouble(Parameter_array_GC611_R2(57, 0) / Parameter_array_GC611_R2(57, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = Convert.ToDouble(Parameter_array_GC611_R2(58, 0) / Parameter_array_GC611_R2(58, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = Convert.ToDouble(Parameter_array_GC611_R2(59, 0) / Parameter_array_GC611_R2(59, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = Convert.ToDouble(Parameter_array_GC611_R2(60, 0) / Parameter_array_GC611_R2(60, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = Convert.ToDouble(Parameter_array_GC611_R2(61, 0) / Parameter_array_GC611_R2(61, 5)) 'Aux 8 terminals type
            ' Row 72 is reserved for Aux_Inputs_Strings(7), so the next write puts entry 64 in row
            ' 73 at offset nine. This block opens with number 58 instead of 55.
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = GetStringFromInteger(Parameter_array_GC611_R2(62, 0), 58) 'Aux 9 "i58"
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = GetStringFromInteger(Parameter_array_GC611_R2(63, 0), 54) 'Aux 9 "i54"
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = GetStringFromInteger(Parameter_array_GC611_R2(64, 0), 166) 'Aux 9 Function "i166"
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = GetStringFromInteger(Parameter_array_GC611_R2(65, 0), 157) 'Aux 9 Operation mode "i157"
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = GetStringFromInteger(Parameter_array_GC611_R2(66, 0), 55) 'Aux 10 "i55"
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = Convert.ToDouble(Parameter_array_GC611_R2(67, 0) / Parameter_array_GC611_R2(67, 5)) 'Aux 10 status information time
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = GetStringFromInteger(Parameter_array_GC611_R2(68, 0), 151) 'Aux 10 relay
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = Convert.ToDouble(Parameter_array_GC611_R2(69, 0) / Parameter_array_GC611_R2(69, 5)) 'Aux 11 relay
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = GetStringFromInteger(Parameter_array_GC611_R2(70, 0), 151) 'Aux 11 relay
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = Convert.ToDouble(Parameter_array_GC611_R2(71, 0) / Parameter_array_GC611_R2(71, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = Convert.ToDouble(Parameter_array_GC611_R2(72, 0) / Parameter_array_GC611_R2(72, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = GetStringFromInteger(Parameter_array_GC611_R2(73, 0), 151) 'Aux 11 relay
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = Convert.ToDouble(Parameter_array_GC611_R2(74, 0) / Parameter_array_GC611_R2(74, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = GetStringFromInteger(Parameter_array_GC611_R2(75, 0), 157) 'Aux 8 terminals type
            ' Number 204 appears only on this line in the routine.
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = GetStringFromInteger(Parameter_array_GC611_R2(76, 0), 204) 'Aux 8 terminals type
            ' Rows 86 to 105 hold twenty scaled values from entries 77 to 96, each with its own
            ' divisor.
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = Convert.ToDouble(Parameter_array_GC611_R2(77, 0) / Parameter_array_GC611_R2(77, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = Convert.ToDouble(Parameter_array_GC611_R2(78, 0) / Parameter_array_GC611_R2(78, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(Parameter_array_GC611_R2(79, 0) / Parameter_array_GC611_R2(79, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = Convert.ToDouble(Parameter_array_GC611_R2(80, 0) / Parameter_array_GC611_R2(80, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = Convert.ToDouble(Parameter_array_GC611_R2(81, 0) / Parameter_array_GC611_R2(81, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = Convert.ToDouble(Parameter_array_GC611_R2(82, 0) / Parameter_array_GC611_R2(82, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = Convert.ToDouble(Parameter_array_GC611_R2(83, 0) / Parameter_array_GC611_R2(83, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = Convert.ToDouble(Parameter_array_GC611_R2(84, 0) / Parameter_array_GC611_R2(84, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = Convert.ToDouble(Parameter_array_GC611_R2(85, 0) / Parameter_array_GC611_R2(85, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = Convert.ToDouble(Parameter_array_GC611_R2(86, 0) / Parameter_array_GC611_R2(86, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = Convert.ToDouble(Parameter_array_GC611_R2(87, 0) / Parameter_array_GC611_R2(87, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = Convert.ToDouble(Parameter_array_GC611_R2(88, 0) / Parameter_array_GC611_R2(88, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(Parameter_array_GC611_R2(89, 0) / Parameter_array_GC611_R2(89, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = Convert.ToDouble(Parameter_array_GC611_R2(90, 0) / Parameter_array_GC611_R2(90, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(Parameter_array_GC611_R2(91, 0) / Parameter_array_GC611_R2(91, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(Parameter_array_GC611_R2(92, 0) / Parameter_array_GC611_R2(92, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = Convert.ToDouble(Parameter_array_GC611_R2(93, 0) / Parameter_array_GC611_R2(93, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = Convert.ToDouble(Parameter_array_GC611_R2(94, 0) / Parameter_array_GC611_R2(94, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = Convert.ToDouble(Parameter_array_GC611_R2(95, 0) / Parameter_array_GC611_R2(95, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = Convert.ToDouble(Parameter_array_GC611_R2(96, 0) / Parameter_array_GC611_R2(96, 5)) 'Aux 8 terminals type
            ' Row 108 is left for Aux_Inputs_Strings(5), so the offset becomes ten and entry 99
            ' goes to row 109. This block opens with number 56.
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = GetStringFromInteger(Parameter_array_GC611_R2(97, 0), 56) 'Aux 12 "i56"
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = GetStringFromInteger(Parameter_array_GC611_R2(98, 0), 54) 'Aux 12 "i54"
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = GetStringFromInteger(Parameter_array_GC611_R2(99, 0), 166) 'Aux 12 Function "i166"
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = GetStringFromInteger(Parameter_array_GC611_R2(100, 0), 157) 'Aux 12 Operation mode "i157"
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = GetStringFromInteger(Parameter_array_GC611_R2(101, 0), 55) 'Aux 13 "i55"
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = Convert.ToDouble(Parameter_array_GC611_R2(102, 0) / Parameter_array_GC611_R2(102, 5)) 'Aux 13 status information time
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = GetStringFromInteger(Parameter_array_GC611_R2(103, 0), 151) 'Aux 13 relay
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = Convert.ToDouble(Parameter_array_GC611_R2(104, 0) / Parameter_array_GC611_R2(104, 5)) 'Aux 14 relay
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = GetStringFromInteger(Parameter_array_GC611_R2(105, 0), 151) 'Aux 14 relay
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(Parameter_array_GC611_R2(106, 0) / Parameter_array_GC611_R2(106, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = GetStringFromInteger(Parameter_array_GC611_R2(107, 0), 157) 'Aux 8 terminals type
            ' Rows 118 to 137 hold twenty more scaled values, entries 108 to 127.
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = Convert.ToDouble(Parameter_array_GC611_R2(108, 0) / Parameter_array_GC611_R2(108, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = Convert.ToDouble(Parameter_array_GC611_R2(109, 0) / Parameter_array_GC611_R2(109, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = Convert.ToDouble(Parameter_array_GC611_R2(110, 0) / Parameter_array_GC611_R2(110, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = Convert.ToDouble(Parameter_array_GC611_R2(111, 0) / Parameter_array_GC611_R2(111, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = Convert.ToDouble(Parameter_array_GC611_R2(112, 0) / Parameter_array_GC611_R2(112, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = Convert.ToDouble(Parameter_array_GC611_R2(113, 0) / Parameter_array_GC611_R2(113, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(Parameter_array_GC611_R2(114, 0) / Parameter_array_GC611_R2(114, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = Convert.ToDouble(Parameter_array_GC611_R2(115, 0) / Parameter_array_GC611_R2(115, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = Convert.ToDouble(Parameter_array_GC611_R2(116, 0) / Parameter_array_GC611_R2(116, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = Convert.ToDouble(Parameter_array_GC611_R2(117, 0) / Parameter_array_GC611_R2(117, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = Convert.ToDouble(Parameter_array_GC611_R2(118, 0) / Parameter_array_GC611_R2(118, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = Convert.ToDouble(Parameter_array_GC611_R2(119, 0) / Parameter_array_GC611_R2(119, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = Convert.ToDouble(Parameter_array_GC611_R2(120, 0) / Parameter_array_GC611_R2(120, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = Convert.ToDouble(Parameter_array_GC611_R2(121, 0) / Parameter_array_GC611_R2(121, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = Convert.ToDouble(Parameter_array_GC611_R2(122, 0) / Parameter_array_GC611_R2(122, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = Convert.ToDouble(Parameter_array_GC611_R2(123, 0) / Parameter_array_GC611_R2(123, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = Convert.ToDouble(Parameter_array_GC611_R2(124, 0) / Parameter_array_GC611_R2(124, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = Convert.ToDouble(Parameter_array_GC611_R2(125, 0) / Parameter_array_GC611_R2(125, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = Convert.ToDouble(Parameter_array_GC611_R2(126, 0) / Parameter_array_GC611_R2(126, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = Convert.ToDouble(Parameter_array_GC611_R2(127, 0) / Parameter_array_GC611_R2(127, 5)) 'Aux 8 terminals type
            ' Row 138 receives the text that the If below tests, so this write must stay ahead of
            ' that condition. Row 140 is then left for Aux_Inputs_Strings(8), and from row 141 the
            ' offset stays eleven to the end of the routine.
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = GetStringFromInteger(Parameter_array_GC611_R2(128, 0), 80) 'Aux 15 "i80"
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = GetStringFromInteger(Parameter_array_GC611_R2(129, 0), 54) 'Aux 15 "i54"
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = GetStringFromInteger(Parameter_array_GC611_R2(130, 0), 166) 'Aux 15 Function "i166"
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = GetStringFromInteger(Parameter_array_GC611_R2(131, 0), 157) 'Aux 15 Operation mode "i157"
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = GetStringFromInteger(Parameter_array_GC611_R2(132, 0), 55) 'Aux 16 "i55"
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = Convert.ToDouble(Parameter_array_GC611_R2(133, 0) / Parameter_array_GC611_R2(133, 5)) 'Aux 16 status information time
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = GetStringFromInteger(Parameter_array_GC611_R2(134, 0), 151) 'Aux 16 relay
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = Convert.ToDouble(Parameter_array_GC611_R2(135, 0) / Parameter_array_GC611_R2(135, 5)) 'Aux 17 relay
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = GetStringFromInteger(Parameter_array_GC611_R2(136, 0), 151) 'Aux 17 relay
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = Convert.ToDouble(Parameter_array_GC611_R2(137, 0) / Parameter_array_GC611_R2(137, 5)) 'Aux 8 terminals type
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = GetStringFromInteger(Parameter_array_GC611_R2(138, 0), 157) 'Aux 8 terminals type
            ' Chooses how rows 150 to 169 are filled, based on the text just written to row 138.
            ' Only when GetStringFromInteger returned exactly "Lube Oil Pressure" are entries 139
            ' to 158 read. Otherwise those entries are ignored and fixed values are written.
            If frmMain.DataSet_string.Tables(0).Rows(138)(3) = "Lube Oil Pressure" Then
                ' The even rows in this branch divide by a fixed 10 rather than by column 5, so a
                ' stored 35 becomes 3.5. The odd rows use their entry's own divisor.
                frmMain.DataSet_string.Tables(0).Rows(150)(3) = Convert.ToDouble(Parameter_array_GC611_R2(139, 0) / 10) 'AL
                frmMain.DataSet_string.Tables(0).Rows(151)(3) = Convert.ToDouble(Parameter_array_GC611_R2(140, 0) / Parameter_array_GC611_R2(140, 5)) 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(152)(3) = Convert.ToDouble(Parameter_array_GC611_R2(141, 0) / 10) 'AL
                frmMain.DataSet_string.Tables(0).Rows(153)(3) = Convert.ToDouble(Parameter_array_GC611_R2(142, 0) / Parameter_array_GC611_R2(142, 5)) 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(154)(3) = Convert.ToDouble(Parameter_array_GC611_R2(143, 0) / 10) 'AL
                frmMain.DataSet_string.Tables(0).Rows(155)(3) = Convert.ToDouble(Parameter_array_GC611_R2(144, 0) / Parameter_array_GC611_R2(144, 5)) 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(156)(3) = Convert.ToDouble(Parameter_array_GC611_R2(145, 0) / 10) 'AL
                frmMain.DataSet_string.Tables(0).Rows(157)(3) = Convert.ToDouble(Parameter_array_GC611_R2(146, 0) / Parameter_array_GC611_R2(146, 5)) 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(158)(3) = Convert.ToDouble(Parameter_array_GC611_R2(147, 0) / 10) 'AL
                frmMain.DataSet_string.Tables(0).Rows(159)(3) = Convert.ToDouble(Parameter_array_GC611_R2(148, 0) / Parameter_array_GC611_R2(148, 5)) 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(160)(3) = Convert.ToDouble(Parameter_array_GC611_R2(149, 0) / 10) 'AL
                frmMain.DataSet_string.Tables(0).Rows(161)(3) = Convert.ToDouble(Parameter_array_GC611_R2(150, 0) / Parameter_array_GC611_R2(150, 5)) 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(162)(3) = Convert.ToDouble(Parameter_array_GC611_R2(151, 0) / 10) 'AL
                frmMain.DataSet_string.Tables(0).Rows(163)(3) = Convert.ToDouble(Parameter_array_GC611_R2(152, 0) / Parameter_array_GC611_R2(152, 5)) 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(164)(3) = Convert.ToDouble(Parameter_array_GC611_R2(153, 0) / 10) 'AL
                frmMain.DataSet_string.Tables(0).Rows(165)(3) = Convert.ToDouble(Parameter_array_GC611_R2(154, 0) / Parameter_array_GC611_R2(154, 5)) 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(166)(3) = Convert.ToDouble(Parameter_array_GC611_R2(155, 0) / 10) 'AL
                frmMain.DataSet_string.Tables(0).Rows(167)(3) = Convert.ToDouble(Parameter_array_GC611_R2(156, 0) / Parameter_array_GC611_R2(156, 5)) 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(168)(3) = Convert.ToDouble(Parameter_array_GC611_R2(157, 0) / 10) 'AL
                frmMain.DataSet_string.Tables(0).Rows(169)(3) = Convert.ToDouble(Parameter_array_GC611_R2(158, 0) / Parameter_array_GC611_R2(158, 5)) 'AL On delay
            Else
                ' These ten row pairs receive the Integer literals 4 and 40 instead of computed
                ' quotients, whatever the array holds for entries 139 to 158.
                frmMain.DataSet_string.Tables(0).Rows(150)(3) = 4 'AL
                frmMain.DataSet_string.Tables(0).Rows(151)(3) = 40 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(152)(3) = 4 'AL
                frmMain.DataSet_string.Tables(0).Rows(153)(3) = 40 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(154)(3) = 4 'AL
                frmMain.DataSet_string.Tables(0).Rows(155)(3) = 40 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(156)(3) = 4 'AL
                frmMain.DataSet_string.Tables(0).Rows(157)(3) = 40 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(158)(3) = 4 'AL
                frmMain.DataSet_string.Tables(0).Rows(159)(3) = 40 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(160)(3) = 4 'AL
                frmMain.DataSet_string.Tables(0).Rows(161)(3) = 40 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(162)(3) = 4 'AL
                frmMain.DataSet_string.Tables(0).Rows(163)(3) = 40 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(164)(3) = 4 'AL
                frmMain.DataSet_string.Tables(0).Rows(165)(3) = 40 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(166)(3) = 4 'AL
                frmMain.DataSet_string.Tables(0).Rows(167)(3) = 40 'AL On delay
                frmMain.DataSet_string.Tables(0).Rows(168)(3) = 4 'AL
                frmMain.DataSet_string.Tables(0).Rows(169)(3) = 40 'AL On delay
            End If
            ' Six pairs alternate numbers 117 and 167 over entries 159 to 170, writing rows 170 to
            ' 181. The branch above does not affect this numbering.
            frmMain.DataSet_string.Tables(0).Rows(170)(3) = GetStringFromInteger(Parameter_array_GC611_R2(159, 0), 117) 'AL 
            frmMain.DataSet_string.Tables(0).Rows(171)(3) = GetStringFromInteger(Parameter_array_GC611_R2(160, 0), 167) 'AL
            frmMain.DataSet_string.Tables(0).Rows(172)(3) = GetStringFromInteger(Parameter_array_GC611_R2(161, 0), 117) 'AL 
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = GetStringFromInteger(Parameter_array_GC611_R2(162, 0), 167) 'AL
            frmMain.DataSet_string.Tables(0).Rows(174)(3) = GetStringFromInteger(Parameter_array_GC611_R2(163, 0), 117) 'AL
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = GetStringFromInteger(Parameter_array_GC611_R2(164, 0), 167) 'AL
            frmMain.DataSet_string.Tables(0).Rows(176)(3) = GetStringFromInteger(Parameter_array_GC611_R2(165, 0), 117) 'AL
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = GetStringFromInteger(Parameter_array_GC611_R2(166, 0), 167) 'AL
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = GetStringFromInteger(Parameter_array_GC611_R2(167, 0), 117) 'AL
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = GetStringFromInteger(Parameter_array_GC611_R2(168, 0), 167) 'AL
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = GetStringFromInteger(Parameter_array_GC611_R2(169, 0), 117) 'AL
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = GetStringFromInteger(Parameter_array_GC611_R2(170, 0), 167) 'AL
            ' Sixteen scaled values, entries 171 to 186, fill rows 182 to 197.
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = Convert.ToDouble(Parameter_array_GC611_R2(171, 0) / Parameter_array_GC611_R2(171, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = Convert.ToDouble(Parameter_array_GC611_R2(172, 0) / Parameter_array_GC611_R2(172, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = Convert.ToDouble(Parameter_array_GC611_R2(173, 0) / Parameter_array_GC611_R2(173, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = Convert.ToDouble(Parameter_array_GC611_R2(174, 0) / Parameter_array_GC611_R2(174, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = Convert.ToDouble(Parameter_array_GC611_R2(175, 0) / Parameter_array_GC611_R2(175, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = Convert.ToDouble(Parameter_array_GC611_R2(176, 0) / Parameter_array_GC611_R2(176, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = Convert.ToDouble(Parameter_array_GC611_R2(177, 0) / Parameter_array_GC611_R2(177, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = Convert.ToDouble(Parameter_array_GC611_R2(178, 0) / Parameter_array_GC611_R2(178, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = Convert.ToDouble(Parameter_array_GC611_R2(179, 0) / Parameter_array_GC611_R2(179, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = Convert.ToDouble(Parameter_array_GC611_R2(180, 0) / Parameter_array_GC611_R2(180, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = Convert.ToDouble(Parameter_array_GC611_R2(181, 0) / Parameter_array_GC611_R2(181, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = Convert.ToDouble(Parameter_array_GC611_R2(182, 0) / Parameter_array_GC611_R2(182, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = Convert.ToDouble(Parameter_array_GC611_R2(183, 0) / Parameter_array_GC611_R2(183, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(195)(3) = Convert.ToDouble(Parameter_array_GC611_R2(184, 0) / Parameter_array_GC611_R2(184, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = Convert.ToDouble(Parameter_array_GC611_R2(185, 0) / Parameter_array_GC611_R2(185, 5)) 'AL On delay
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = Convert.ToDouble(Parameter_array_GC611_R2(186, 0) / Parameter_array_GC611_R2(186, 5)) 'AL On delay
            ' Relay rows: each relay gets a list field with number 168 followed by a scaled
            ' on-delay, with pairs continuing to row 218.
            frmMain.DataSet_string.Tables(0).Rows(198)(3) = GetStringFromInteger(Parameter_array_GC611_R2(187, 0), 168) 'Relay 1
            GetStringFromInteger(Parameter_array_GC611_R2(189, 0), 194) 'Relay information
            ' Entries 188 and 189 go to rows 199 and 200 with numbers 172 and 146, keeping the
            ' offset at eleven.
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = GetStringFromInteger(Parameter_array_GC611_R2(188, 0), 172) 'SAFE
            frmMain.DataSet_string.Tables(0).Rows(200)(3) = GetStringFromInteger(Parameter_array_GC611_R2(189, 0), 146) 'Pulse
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = Convert.ToDouble(Parameter_array_GC611_R2(190, 0) / Parameter_array_GC611_R2(190, 5)) 'On delay
            ' The quotient is stored as text rather than as a Double, formatted with the current
            ' culture, so 25 over 10 becomes "2.5" where the decimal separator is a point.
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = Convert.ToString(Parameter_array_GC611_R2(191, 0) / Parameter_array_GC611_R2(191, 5)) 'Off delay
            frmMain.DataSet_string.Tables(0).Rows(203)(3) = GetStringFromInteger(Parameter_array_GC611_R2(192, 0), 168) 'Relay 2
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = Convert.ToDouble(Parameter_array_GC611_R2(193, 0) / Parameter_array_GC611_R2(193, 5)) 'On delay
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = GetStringFromInteger(Parameter_array_GC611_R2(194, 0), 168) 'Relay 3
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = Convert.ToDouble(Parameter_array_GC611_R2(195, 0) / Parameter_array_GC611_R2(195, 5)) 'On delay
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = GetStringFromInteger(Parameter_array_GC611_R2(196, 0), 168) 'Relay 4
            frmMain.DataSet_string.Tables(0).Rows(208)(3) = Convert.ToDouble(Parameter_array_GC611_R2(197, 0) / Parameter_array_GC611_R2(197, 5)) 'On delay
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = GetStringFromInteger(Parameter_array_GC611_R2(198, 0), 168) 'Relay 5
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = Convert.ToDouble(Parameter_array_GC611_R2(199, 0) / Parameter_array_GC611_R2(199, 5)) 'On delay
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = GetStringFromInteger(Parameter_array_GC611_R2(200, 0), 168) 'Relay 6
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = Convert.ToDouble(Parameter_array_GC611_R2(201, 0) / Parameter_array_GC611_R2(201, 5)) 'On delay
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = GetStringFromInteger(Parameter_array_GC611_R2(202, 0), 168) 'Relay 7
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = Convert.ToDouble(Parameter_array_GC611_R2(203, 0) / Parameter_array_GC611_R2(203, 5)) 'On delay
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = GetStringFromInteger(Parameter_array_GC611_R2(204, 0), 168) 'Relay 8
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = Convert.ToDouble(Parameter_array_GC611_R2(205, 0) / Parameter_array_GC611_R2(205, 5)) 'On delay
            frmMain.DataSet_string.Tables(0).Rows(217)(3) = GetStringFromInteger(Parameter_array_GC611_R2(206, 0), 168) 'Relay 9
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = Convert.ToDouble(Parameter_array_GC611_R2(207, 0) / Parameter_array_GC611_R2(207, 5)) 'On delay
            ' Rows 219 to 222 are four scaled values, entries 208 to 211, with no list field
            ' between them.
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(Parameter_array_GC611_R2(208, 0) / Parameter_array_GC611_R2(208, 5)) 'Off delay
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = Convert.ToDouble(Parameter_array_GC611_R2(209, 0) / Parameter_array_GC611_R2(209, 5)) 'On delay
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = Convert.ToDouble(Parameter_array_GC611_R2(210, 0) / Parameter_array_GC611_R2(210, 5)) 'Off delay
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = Convert.ToDouble(Parameter_array_GC611_R2(211, 0) / Parameter_array_GC611_R2(211, 5)) 'On delay
            ' Number 157 returns here for a list field among the relay rows, followed by three
            ' scaled values.
            frmMain.DataSet_string.Tables(0).Rows(223)(3) = GetStringFromInteger(Parameter_array_GC611_R2(212, 0), 157) 'Relay 10 operation mode
            frmMain.DataSet_string.Tables(0).Rows(224)(3) = Convert.ToDouble(Parameter_array_GC611_R2(213, 0) / Parameter_array_GC611_R2(213, 5)) 'On delay
            frmMain.DataSet_string.Tables(0).Rows(225)(3) = Convert.ToDouble(Parameter_array_GC611_R2(214, 0) / Parameter_array_GC611_R2(214, 5)) 'Off delay
            frmMain.DataSet_string.Tables(0).Rows(226)(3) = Convert.ToDouble(Parameter_array_GC611_R2(215, 0) / Parameter_array_GC611_R2(215, 5)) 'On delay
            frmMain.DataSet_string.Tables(0).Rows(227)(3) = GetStringFromInteger(Parameter_array_GC611_R2(216, 0), 157) 'Relay 11 operation mode
            ' The raw value is turned into text with no division, so a stored 85 shows as "85"
            ' even though the neighbouring rows are scaled.
            frmMain.DataSet_string.Tables(0).Rows(228)(3) = Convert.ToString(Parameter_array_GC611_R2(217, 0)) 'Power factor limit
            frmMain.DataSet_string.Tables(0).Rows(229)(3) = GetStringFromInteger(Parameter_array_GC611_R2(218, 0), 151) 'Relay 11 relay
            frmMain.DataSet_string.Tables(0).Rows(230)(3) = Convert.ToDouble(Parameter_array_GC611_R2(219, 0) / Parameter_array_GC611_R2(219, 5)) 'Relay 12 relay
            frmMain.DataSet_string.Tables(0).Rows(231)(3) = GetStringFromInteger(Parameter_array_GC611_R2(220, 0), 151) 'Relay 12 relay
            frmMain.DataSet_string.Tables(0).Rows(232)(3) = GetStringFromInteger(Parameter_array_GC611_R2(221, 0), 151) 'Relay 11 relay
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = GetStringFromInteger(Parameter_array_GC611_R2(222, 0), 151) 'Relay 11 relay
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = Convert.ToDouble(Parameter_array_GC611_R2(223, 0) / Parameter_array_GC611_R2(223, 5)) 'Term type
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = Convert.ToDouble(Parameter_array_GC611_R2(224, 0) / Parameter_array_GC611_R2(224, 5)) 'Term type
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = Convert.ToDouble(Parameter_array_GC611_R2(225, 0) / Parameter_array_GC611_R2(225, 5)) 'Term type
            ' Number 174 appears only on this line, and the next list field uses 151. Entries 228
            ' to 231 after it are four scaled values.
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = GetStringFromInteger(Parameter_array_GC611_R2(226, 0), 174) 'Power factor limit side
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = GetStringFromInteger(Parameter_array_GC611_R2(227, 0), 151) 'Power factor limit relay
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = Convert.ToDouble(Parameter_array_GC611_R2(228, 0) / Parameter_array_GC611_R2(228, 5)) 'Power factor limit PF
            frmMain.DataSet_string.Tables(0).Rows(240)(3) = Convert.ToDouble(Parameter_array_GC611_R2(229, 0) / Parameter_array_GC611_R2(229, 5)) 'Power factor limit PF
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = Convert.ToDouble(Parameter_array_GC611_R2(230, 0) / Parameter_array_GC611_R2(230, 5)) 'Power factor limit PF
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = Convert.ToDouble(Parameter_array_GC611_R2(231, 0) / Parameter_array_GC611_R2(231, 5)) 'Power factor limit PF
            ' Entries 232 and 235 both use number 157, and each is followed by scaled values in
            ' the next rows.
            frmMain.DataSet_string.Tables(0).Rows(243)(3) = GetStringFromInteger(Parameter_array_GC611_R2(232, 0), 157) 'Export/Import select point operation mode
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = Convert.ToDouble(Parameter_array_GC611_R2(233, 0) / Parameter_array_GC611_R2(233, 5)) 'Power factor limit PF
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = Convert.ToDouble(Parameter_array_GC611_R2(234, 0) / Parameter_array_GC611_R2(234, 5)) 'Power factor limit PF
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = GetStringFromInteger(Parameter_array_GC611_R2(235, 0), 157) 'Import select point operation mode
            frmMain.DataSet_string.Tables(0).Rows(247)(3) = Convert.ToDouble(Parameter_array_GC611_R2(236, 0) / Parameter_array_GC611_R2(236, 5)) 'Power factor limit PF
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = Convert.ToDouble(Parameter_array_GC611_R2(237, 0) / Parameter_array_GC611_R2(237, 5)) 'Power factor limit PF
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = Convert.ToDouble(Parameter_array_GC611_R2(238, 0) / Parameter_array_GC611_R2(238, 5)) 'Power factor limit PF
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = GetStringFromInteger(Parameter_array_GC611_R2(239, 0), 151) 'Relay 11 relay
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = Convert.ToDouble(Parameter_array_GC611_R2(240, 0) / Parameter_array_GC611_R2(240, 5)) 'Relay 12 relay
            ' Rows 252 to 257 alternate number-155 list fields with scaled values. The last array
            ' entry written to a row is 246, in row 257.
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = GetStringFromInteger(Parameter_array_GC611_R2(241, 0), 155) 'Relay 11 relay
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = Convert.ToDouble(Parameter_array_GC611_R2(242, 0) / Parameter_array_GC611_R2(242, 5)) 'Term type
            frmMain.DataSet_string.Tables(0).Rows(254)(3) = GetStringFromInteger(Parameter_array_GC611_R2(243, 0), 155) 'Term type
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = Convert.ToDouble(Parameter_array_GC611_R2(244, 0) / Parameter_array_GC611_R2(244, 5)) 'Term type
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = GetStringFromInteger(Parameter_array_GC611_R2(245, 0), 155) 'Term type
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = Convert.ToDouble(Parameter_array_GC611_R2(246, 0) / Parameter_array_GC611_R2(246, 5)) 'Term type
            ' These rows were skipped by the literal-indexed writes above, and Aux_Inputs_Strings
            ' must hold at least ten entries. The grid binding after this block runs only if
            ' nothing has thrown. It hands the grid this same table object, so the grid shows this
            ' table rather than a copy.
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(15)(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(21)(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(33)(3) = Aux_Inputs_Strings(4)
            ' Entry 5 goes to row 108, out of step with its neighbours, because row 108 is the row
            ' left free before entry 99.
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = Aux_Inputs_Strings(8)
            ' Row 0 is the only row filled from neither the parameter array nor the serial
            ' characters.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = Aux_Inputs_Strings(9)
            'Bind data source
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception

            ' Any exception from an index, a conversion or a lookup is absorbed here. The caller
            ' gets only False with no message, and the table keeps the writes made before the
            ' failure.
            Return False
        End Try
        ' Reached only when every write and the grid binding have completed.
        Return True
    End Function

End Module
