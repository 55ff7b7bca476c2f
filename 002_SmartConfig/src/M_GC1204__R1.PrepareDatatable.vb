' Copies the values held in the two-dimensional ParameterArray_GC1204_R1 into column 3 of the
' first table of frmMain.DataSet_string, one row per parameter, and then binds that table to the
' grid on frmFinalise. Each value goes in as one of a few forms: the text returned by
' GetStringFromInteger with a fixed second argument for that row, the quotient of column 0 by
' column 5, the raw value, or a string built one character at a time from a run of parameters.
' Rows are addressed by literal index and none are added, so the table must already hold at least
' 263 rows with a column at index 3. Any exception stops the work and returns False, and rows
' written before the failure keep their new values. Only a complete pass reaches the grid binding
' and returns True.
Partial Module M_GC1204__R1

    ''' <summary>
    ''' Returns True only when every assignment and the grid binding finish. The exception itself is
    ''' discarded, so the Boolean is the caller's only sign of failure. ParameterArray_GC1204_R1
    ''' must already be filled, with rows up to at least 299, before this is called.
    ''' </summary>
    Public Function PrepareDataTable_GC1204_R1() As Boolean
        ' Wraps the whole fill, so a bad row index, a missing table, a failed conversion or a
        ' string index out of range all produce the same False result instead of propagating to
        ' the caller.
        Try
            ' Template whose 11-character length bounds the engine loop near the end. Each pass
            ' replaces one character in place, so the final text keeps this length, and its
            ' leading positions are taken from parameters starting at 259.
            Dim engineId As String = "ABC123DE456"
            ' Ten-character template reused by all three digit loops near the end. Only its length
            ' matters, because each loop overwrites positions 0 to 9.
            Dim phoneNumber As String = "0000000000"
            ' Holds one character at a time for the replace-in-place steps of all four loops.
            Dim Key As Char

            ' A DataSet rejects a second table with the same name. If another table already
            ' carries this file name, this line throws and the method returns False before any row
            ' is written.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Rows 0 to 5 take parameters 0 to 5 at the same index. From parameter 7 onward, each
            ' parameter p lands in row p + 4. Only column 3 is written, and the other columns of
            ' each row keep their contents. GetStringFromInteger receives column 0 and a fixed
            ' number chosen per row, and the row stores whatever it returns.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(0, 0), 170)
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(1, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(4, 0) / ParameterArray_GC1204_R1(4, 5))
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(5, 0), 151)
            ' Row 2 is written after rows 3 to 5. Each line touches its own cell and reads only
            ' its own parameter, so this order has no effect on the result.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(2, 0), 182)

            ' The row index here comes from NumberOfAuxiliaryStings rather than a literal.
            ' Changing that value moves where parameter 6 lands, changes which parameter reaches
            ' row 14, and changes how many characters the engine loop copies.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(6, 0) / ParameterArray_GC1204_R1(6, 5))


            ' Rows 6 to 9 are skipped in this sequence because the loops at the end fill them with
            ' built strings.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(7, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(8, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(9, 0), 153)
            ' The parameter index comes from NumberOfAuxiliaryStings, so row 14 receives the
            ' scaled value of whichever parameter that number selects. Under the p + 4 pattern of
            ' its neighbours, that matches parameter 10.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(NumberOfAuxiliaryStings, 0) / ParameterArray_GC1204_R1(NumberOfAuxiliaryStings, 5))
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(11, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(12, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(13, 0) / ParameterArray_GC1204_R1(13, 5))
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(14, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(15, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(16, 0) / ParameterArray_GC1204_R1(16, 5))
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(17, 0) / ParameterArray_GC1204_R1(17, 5))
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(18, 0), 151)
            ' Rows 23 to 47 form five groups of five. Each group passes 37, 166, 154 and 55 to
            ' GetStringFromInteger and ends with one scaled value. The groups differ only in their
            ' parameter indices, 19 to 43.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(19, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(20, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(21, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(22, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(23, 0) / ParameterArray_GC1204_R1(23, 5))
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(24, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(25, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(26, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(27, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(28, 0) / ParameterArray_GC1204_R1(28, 5))
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(29, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(30, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(31, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(32, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(33, 0) / ParameterArray_GC1204_R1(33, 5))
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(34, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(35, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(36, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(37, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(38, 0) / ParameterArray_GC1204_R1(38, 5))
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(39, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(40, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(41, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(42, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(43, 0) / ParameterArray_GC1204_R1(43, 5))
            ' Rows 48 to 65 repeat the same group with one extra leading row each, making groups
            ' of six. The leading row passes 56, 57 and 58 in turn.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(44, 0), 56)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(45, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(46, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(47, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(48, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(49, 0) / ParameterArray_GC1204_R1(49, 5))
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(50, 0), 57)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(51, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(52, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(53, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(54, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(55, 0) / ParameterArray_GC1204_R1(55, 5))
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(56, 0), 58)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(57, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(58, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(59, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(60, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(61, 0) / ParameterArray_GC1204_R1(61, 5))
            ' Rows 66 to 125 are all scaled quotients of parameters 62 to 121. A zero in column 5
            ' of any of these parameters makes the division either fail or give a non-finite
            ' value, depending on the element type of the array.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(62, 0) / ParameterArray_GC1204_R1(62, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(63, 0) / ParameterArray_GC1204_R1(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(64, 0) / ParameterArray_GC1204_R1(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(65, 0) / ParameterArray_GC1204_R1(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(66, 0) / ParameterArray_GC1204_R1(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(67, 0) / ParameterArray_GC1204_R1(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(68, 0) / ParameterArray_GC1204_R1(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(69, 0) / ParameterArray_GC1204_R1(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(70, 0) / ParameterArray_GC1204_R1(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(71, 0) / ParameterArray_GC1204_R1(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(72, 0) / ParameterArray_GC1204_R1(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(73, 0) / ParameterArray_GC1204_R1(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(74, 0) / ParameterArray_GC1204_R1(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(75, 0) / ParameterArray_GC1204_R1(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(76, 0) / ParameterArray_GC1204_R1(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(77, 0) / ParameterArray_GC1204_R1(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(78, 0) / ParameterArray_GC1204_R1(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(79, 0) / ParameterArray_GC1204_R1(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(80, 0) / ParameterArray_GC1204_R1(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(81, 0) / ParameterArray_GC1204_R1(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(82, 0) / ParameterArray_GC1204_R1(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(83, 0) / ParameterArray_GC1204_R1(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(84, 0) / ParameterArray_GC1204_R1(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(85, 0) / ParameterArray_GC1204_R1(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(86, 0) / ParameterArray_GC1204_R1(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(87, 0) / ParameterArray_GC1204_R1(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(88, 0) / ParameterArray_GC1204_R1(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(89, 0) / ParameterArray_GC1204_R1(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(90, 0) / ParameterArray_GC1204_R1(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(91, 0) / ParameterArray_GC1204_R1(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(92, 0) / ParameterArray_GC1204_R1(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(93, 0) / ParameterArray_GC1204_R1(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(94, 0) / ParameterArray_GC1204_R1(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(95, 0) / ParameterArray_GC1204_R1(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(96, 0) / ParameterArray_GC1204_R1(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(97, 0) / ParameterArray_GC1204_R1(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(98, 0) / ParameterArray_GC1204_R1(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(99, 0) / ParameterArray_GC1204_R1(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(100, 0) / ParameterArray_GC1204_R1(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(101, 0) / ParameterArray_GC1204_R1(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(102, 0) / ParameterArray_GC1204_R1(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(103, 0) / ParameterArray_GC1204_R1(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(104, 0) / ParameterArray_GC1204_R1(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(105, 0) / ParameterArray_GC1204_R1(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(106, 0) / ParameterArray_GC1204_R1(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(107, 0) / ParameterArray_GC1204_R1(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(108, 0) / ParameterArray_GC1204_R1(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(109, 0) / ParameterArray_GC1204_R1(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(110, 0) / ParameterArray_GC1204_R1(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(111, 0) / ParameterArray_GC1204_R1(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(112, 0) / ParameterArray_GC1204_R1(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(113, 0) / ParameterArray_GC1204_R1(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(114, 0) / ParameterArray_GC1204_R1(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(115, 0) / ParameterArray_GC1204_R1(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(116, 0) / ParameterArray_GC1204_R1(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(117, 0) / ParameterArray_GC1204_R1(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(118, 0) / ParameterArray_GC1204_R1(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(119, 0) / ParameterArray_GC1204_R1(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(120, 0) / ParameterArray_GC1204_R1(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(121, 0) / ParameterArray_GC1204_R1(121, 5))
            ' Rows 126 to 137 alternate between the second arguments 131 and 167 over six pairs of
            ' parameters, 122 to 133.
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(122, 0), 131)
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(123, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(124, 0), 131)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(125, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(126, 0), 131)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(127, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(128, 0), 131)
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(129, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(130, 0), 131)
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(131, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(132, 0), 131)
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(133, 0), 167)
            ' Rows 138 to 156 are scaled quotients of parameters 134 to 152.
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(134, 0) / ParameterArray_GC1204_R1(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(135, 0) / ParameterArray_GC1204_R1(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(136, 0) / ParameterArray_GC1204_R1(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(137, 0) / ParameterArray_GC1204_R1(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(138, 0) / ParameterArray_GC1204_R1(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(139, 0) / ParameterArray_GC1204_R1(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(140, 0) / ParameterArray_GC1204_R1(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(141, 0) / ParameterArray_GC1204_R1(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(142, 0) / ParameterArray_GC1204_R1(142, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(143, 0) / ParameterArray_GC1204_R1(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(144, 0) / ParameterArray_GC1204_R1(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(145, 0) / ParameterArray_GC1204_R1(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(146, 0) / ParameterArray_GC1204_R1(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(147, 0) / ParameterArray_GC1204_R1(147, 5))
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(148, 0) / ParameterArray_GC1204_R1(148, 5))
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(149, 0) / ParameterArray_GC1204_R1(149, 5))
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(150, 0) / ParameterArray_GC1204_R1(150, 5))
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(151, 0) / ParameterArray_GC1204_R1(151, 5))
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(152, 0) / ParameterArray_GC1204_R1(152, 5))

            ' Rows 157 to 177 mostly alternate between GetStringFromInteger with 168 and a scaled
            ' value. Rows 158, 159 and 161 break that pattern.
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(153, 0), 168)
            ' Stores (value + 1) * 2 as text, so a stored 3 shows as "8" and a stored 0 shows as
            ' "2". The result is a string, unlike the Double quotients around it.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToString((ParameterArray_GC1204_R1(154, 0) + 1) * 2)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(155, 0), 146)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(156, 0) / ParameterArray_GC1204_R1(156, 5))
            ' Convert.ToString is applied to the quotient, so this row holds text formatted with
            ' the current culture rather than a Double. For example, 5 over 2 becomes "2.5" or
            ' "2,5". Column 3 therefore receives both strings and doubles.
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToString(ParameterArray_GC1204_R1(157, 0) / ParameterArray_GC1204_R1(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(158, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(159, 0) / ParameterArray_GC1204_R1(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(160, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(161, 0) / ParameterArray_GC1204_R1(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(162, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(163, 0) / ParameterArray_GC1204_R1(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(164, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(165, 0) / ParameterArray_GC1204_R1(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(166, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(167, 0) / ParameterArray_GC1204_R1(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(168, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(169, 0) / ParameterArray_GC1204_R1(169, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(170, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(171, 0) / ParameterArray_GC1204_R1(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(172, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(173, 0) / ParameterArray_GC1204_R1(173, 5))

            ' Rows 178 to 181 are scaled quotients of parameters 174 to 177.
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(174, 0) / ParameterArray_GC1204_R1(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(175, 0) / ParameterArray_GC1204_R1(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(176, 0) / ParameterArray_GC1204_R1(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(177, 0) / ParameterArray_GC1204_R1(177, 5))

            ' Rows 182 and 183 pass 154 and 169 to GetStringFromInteger, for parameters 178 and
            ' 179.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(178, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(179, 0), 169)

            ' Rows 188 to 190 are written before rows 184 to 187, and row 192 before row 191. Each
            ' assignment reads one parameter and writes one distinct cell, so these lines can be
            ' reordered without changing the result.
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(184, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(185, 0) / ParameterArray_GC1204_R1(185, 5))
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(186, 0) / ParameterArray_GC1204_R1(186, 5))

            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(180, 0) / ParameterArray_GC1204_R1(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(181, 0) / ParameterArray_GC1204_R1(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(182, 0) / ParameterArray_GC1204_R1(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(183, 0), 153)

            ' Row 192 takes parameter 188 and row 191 takes parameter 187, which still follows the
            ' p + 4 pattern despite the order of the lines.
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(188, 0), 146)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(187, 0) / ParameterArray_GC1204_R1(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(189, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(190, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(191, 0) / ParameterArray_GC1204_R1(191, 5))
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(192, 0) / ParameterArray_GC1204_R1(192, 5))
            ' Parameter 193 is stored as its plain text, with no scaling and no lookup.
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToString(ParameterArray_GC1204_R1(193, 0))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(194, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(195, 0) / ParameterArray_GC1204_R1(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(196, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(197, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(198, 0) / ParameterArray_GC1204_R1(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(199, 0) / ParameterArray_GC1204_R1(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(200, 0) / ParameterArray_GC1204_R1(200, 5))
            ' Row 205 passes 174, a second argument used nowhere else in this method.
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(201, 0), 174)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(202, 0) / ParameterArray_GC1204_R1(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(203, 0) / ParameterArray_GC1204_R1(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(204, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(205, 0) / ParameterArray_GC1204_R1(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(206, 0) / ParameterArray_GC1204_R1(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(207, 0) / ParameterArray_GC1204_R1(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(208, 0) / ParameterArray_GC1204_R1(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(209, 0) / ParameterArray_GC1204_R1(209, 5))
            ' Rows 214 to 222 repeat three times a pattern of GetStringFromInteger with 153
            ' followed by two scaled values.
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(210, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(211, 0) / ParameterArray_GC1204_R1(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(212, 0) / ParameterArray_GC1204_R1(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(213, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(214, 0) / ParameterArray_GC1204_R1(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(215, 0) / ParameterArray_GC1204_R1(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(216, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(217, 0) / ParameterArray_GC1204_R1(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(218, 0) / ParameterArray_GC1204_R1(218, 5))

            ' Rows 223 to 232, which would hold parameters 219 to 228 under the p + 4 pattern, are
            ' not written by this method. They keep whatever they held before the call.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(229, 0) / ParameterArray_GC1204_R1(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(230, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(231, 0) / ParameterArray_GC1204_R1(231, 5))

            ' Rows 236 to 241 are three pairs, each made of GetStringFromInteger with 165 followed
            ' by a scaled value.
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(232, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(233, 0) / ParameterArray_GC1204_R1(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(234, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(235, 0) / ParameterArray_GC1204_R1(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(236, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(237, 0) / ParameterArray_GC1204_R1(237, 5))
            ' Parameters 238, 241, 242, 243 and 251 are stored unscaled as Double, so their column
            ' 5 is never read.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(238, 0))
            ' Rows 243 and 244 pass 171 and 185, and each of these arguments appears only once in
            ' the method.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(239, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(ParameterArray_GC1204_R1(240, 0), 185)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(241, 0))
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(242, 0))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(243, 0))
            ' Rows 248 to 262 are scaled quotients of parameters 244 to 258, except row 255, which
            ' takes parameter 251 unscaled.
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(244, 0) / ParameterArray_GC1204_R1(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(245, 0) / ParameterArray_GC1204_R1(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(246, 0) / ParameterArray_GC1204_R1(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(247, 0) / ParameterArray_GC1204_R1(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(248, 0) / ParameterArray_GC1204_R1(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(249, 0) / ParameterArray_GC1204_R1(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(250, 0) / ParameterArray_GC1204_R1(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(251, 0))
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(252, 0) / ParameterArray_GC1204_R1(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(253, 0) / ParameterArray_GC1204_R1(253, 5))
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(254, 0) / ParameterArray_GC1204_R1(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(255, 0) / ParameterArray_GC1204_R1(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(256, 0) / ParameterArray_GC1204_R1(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(257, 0) / ParameterArray_GC1204_R1(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(ParameterArray_GC1204_R1(258, 0) / ParameterArray_GC1204_R1(258, 5))
            ' Copies parameters 259 to 259 + NumberOfAuxiliaryStings into engineId, one character
            ' each, starting at position 0. Remove needs i below the 11-character length, so a
            ' bound above 10 throws ArgumentOutOfRangeException and the method returns False. A
            ' bound of exactly 10 reads parameters 259 to 269, which meets the digit loops' range
            ' at 270 without overlap.
            For i As Integer = 0 To NumberOfAuxiliaryStings
                ' For an integral value, Convert.ToChar yields the character with that code, so 65
                ' becomes A. Values outside the Char range throw an exception, which ends the
                ' method with False.
                Key = Convert.ToChar(ParameterArray_GC1204_R1(259 + i, 0))
                ' Remove followed by Insert at the same index replaces one character. Strings are
                ' immutable, so each step assigns a new string back to engineId.
                engineId = engineId.Remove(i, 1)
                engineId = engineId.Insert(i, Key)
            Next
            ' With a bound below 10, the positions past the bound keep the template's characters.
            ' For example, a bound of 7 replaces positions 0 to 7 and leaves the last three
            ' characters of the template in place.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = engineId
            ' Builds the row 7 digits from parameters 270 to 279. The loop bound of 9 matches the
            ' 10-character length of phoneNumber, so Remove stays in range.
            For i As Integer = 0 To 9
                ' CChar on a string takes its first character, so a parameter of 7 gives '7' but
                ' 12 gives '1' and -3 gives '-'. Only single-digit values reach the row unchanged.
                Key = CChar(Convert.ToString(ParameterArray_GC1204_R1(270 + i, 0)))
                phoneNumber = phoneNumber.Remove(i, 1)
                phoneNumber = phoneNumber.Insert(i, Key)
            Next
            ' The row holds its own string. The next loop builds new strings into phoneNumber rather than
            ' changing this one, so row 7 is not affected by it.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = phoneNumber
            ' Reuses phoneNumber for row 8 with parameters 280 to 289. All ten positions are overwritten,
            ' so nothing from row 7 carries over.
            For i As Integer = 0 To 9
                ' Same conversion as the row 7 loop, so only the first character of each value's
                ' text is kept.
                Key = CChar(Convert.ToString(ParameterArray_GC1204_R1(280 + i, 0)))
                phoneNumber = phoneNumber.Remove(i, 1)
                phoneNumber = phoneNumber.Insert(i, Key)
            Next
            ' Row 8 keeps this string; the row 9 loop assigns new strings to phoneNumber.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = phoneNumber
            ' Builds row 9 from parameters 290 to 299 in the same way, again overwriting all ten
            ' positions of the string left by the row 8 loop.
            For i As Integer = 0 To 9
                Key = CChar(Convert.ToString(ParameterArray_GC1204_R1(290 + i, 0)))
                phoneNumber = phoneNumber.Remove(i, 1)
                phoneNumber = phoneNumber.Insert(i, Key)
            Next
            ' Row 9 is the last table cell written. Every assignment above must have succeeded for
            ' execution to reach this line and the binding below.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = phoneNumber


            ' Reached only when every assignment above succeeded. The grid is given the DataTable
            ' object itself, so later changes to its rows show in the grid without binding again.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception

            ' The exception is dropped and the caller sees only False. Rows written before the
            ' failure keep their new values because nothing is rolled back, and the grid is not
            ' rebound.
            Return False
        End Try
        ' Reached only when the whole Try block ran without an exception, including the grid
        ' binding.
        Return True
    End Function

End Module
