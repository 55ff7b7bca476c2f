' Copies the values held in Parameter_array_103 into column 3 of the first table of
' frmMain.DataSet_string, one table row per value, and then shows that table in
' frmFinalise.DataGridView1. Column 0 of the array holds each raw value. Where a value is scaled,
' column 5 of the same entry holds its divisor. Each value takes one of four forms: text from
' GetStringFromInteger, a raw value divided by its divisor, a raw value converted as it stands, or
' a string rebuilt from a run of entries. The array must already be filled, and the table must
' already hold at least 256 rows, because the code only writes into existing rows and never adds
' any.
Imports System.Math

Partial Module M_GC1201_R4_1202_R8_1203_R2

    ''' <summary>
    ''' Returns True only when every row has been written and the grid has been bound. Any exception
    ''' on the way makes it return False. The exception itself is dropped, and the rows written
    ''' before it keep their new values. A caller therefore gets no error detail and cannot assume
    ''' the table is unchanged after a False.
    ''' </summary>
    Function PrepareDataTable_103() As Boolean
        ' One Try covers the whole body. A missing row, a failed character conversion and a
        ' missing table all end the same way, and in each of those cases the grid binding at the
        ' end is skipped.
        Try
            ' CurrentChar holds one rebuilt character at a time and is shared by all four character
            ' loops.
            Dim CurrentChar As Char
            ' Only the length of this placeholder matters. The loop below replaces every one of
            ' its 11 positions, so none of the starting characters reaches the table. A shorter
            ' string would make Remove throw once i passed its end, which would send the method to
            ' the False return.
            Dim EngineId As String = "ABC123DE456"
            ' The placeholder is ten characters long, matching the three ten-step loops that reuse
            ' this variable. As with EngineId, every position is overwritten before each use, so
            ' only the length matters.
            Dim PhoneNumber As String = "0000000000"
            ' The table is renamed before any value is written, and the new name stays even if a
            ' later step throws.
            frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_v1_03"
            ' Rows 0 to 7 take the array entry with the same index as the row.
            ' GetStringFromInteger receives the raw value and a second number, and whatever it
            ' returns is stored as the cell value without further change.
            frmMain.DataSet_string.Tables(0).Rows.Item(0).Item(3) = GetStringFromInteger(Parameter_array_103(0, 0), 21)
            frmMain.DataSet_string.Tables(0).Rows.Item(1).Item(3) = GetStringFromInteger(Parameter_array_103(1, 0), 33)
            frmMain.DataSet_string.Tables(0).Rows.Item(2).Item(3) = GetStringFromInteger(Parameter_array_103(2, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(3).Item(3) = GetStringFromInteger(Parameter_array_103(3, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(4).Item(3) = GetStringFromInteger(Parameter_array_103(4, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(5).Item(3) = GetStringFromInteger(Parameter_array_103(5, 0), 22)
            ' VB's / operator does not truncate the way \ does, so a raw 1234 with a divisor of 10
            ' gives 123.4 rather than 123. If column 5 is zero and the entries are integral or
            ' Double, the quotient is Infinity or NaN, and that value is stored instead of an
            ' exception being raised.
            frmMain.DataSet_string.Tables(0).Rows.Item(6).Item(3) = Convert.ToDouble(Parameter_array_103(6, 0) / Parameter_array_103(6, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(7).Item(3) = GetStringFromInteger(Parameter_array_103(7, 0), 22)
            ' This loop builds the 11-character text for row 8 from entries 252 to 262, one
            ' character per entry: position i takes entry 252 + i.
            For i As Integer = 0 To 10
                ' Convert.ToChar treats the entry as a character code, so an integral 65 becomes
                ' "A". A value it cannot turn into a character throws, which ends the method with
                ' False.
                CurrentChar = Convert.ToChar(Parameter_array_103(252 + i, 0))
                ' Calling Remove and then Insert at the same index swaps one character and keeps
                ' the length at 11. For i = 0, "ABC123DE456" becomes "BC123DE456", and then
                ' "XBC123DE456" when the entry gives X.
                EngineId = EngineId.Remove(i, 1)
                EngineId = EngineId.Insert(i, CurrentChar)
            Next
            frmMain.DataSet_string.Tables(0).Rows.Item(8).Item(3) = EngineId
            ' Each of the three phone loops reads ten consecutive entries into one row: entries
            ' 263 to 272 go to row 9, 273 to 282 go to row 10, and 283 to 292 go to row 11.
            For i As Integer = 0 To 9
                ' Unlike the engine loop, this one turns the entry into its decimal text, and
                ' CChar keeps that text's first character. An entry of 7 becomes "7", but 12 gives
                ' only "1" and -3 gives "-". Only a value from 0 to 9 comes through whole.
                CurrentChar = CChar(Convert.ToString(Parameter_array_103(263 + i, 0)))
                PhoneNumber = PhoneNumber.Remove(i, 1)
                PhoneNumber = PhoneNumber.Insert(i, CurrentChar)
            Next
            ' Row 9 keeps this text even though PhoneNumber is rebuilt by the next loop. The row
            ' holds the finished String, and a String cannot change in place; Remove and Insert
            ' always return a new one.
            frmMain.DataSet_string.Tables(0).Rows.Item(9).Item(3) = PhoneNumber

            ' This loop reuses PhoneNumber as the previous loop left it. Because all ten positions
            ' are replaced, none of the first number's digits survive into row 10.
            For i As Integer = 0 To 9
                CurrentChar = CChar(Convert.ToString(Parameter_array_103(273 + i, 0)))
                PhoneNumber = PhoneNumber.Remove(i, 1)
                PhoneNumber = PhoneNumber.Insert(i, CurrentChar)
            Next
            ' This row is written before the third loop rewrites PhoneNumber. If this line were
            ' moved after that loop, the third number would end up in both row 10 and row 11.
            frmMain.DataSet_string.Tables(0).Rows.Item(10).Item(3) = PhoneNumber

            ' The same pattern fills row 11 from entries 283 to 292, again overwriting the whole
            ' ten-character string.
            For i As Integer = 0 To 9
                CurrentChar = CChar(Convert.ToString(Parameter_array_103(283 + i, 0)))
                PhoneNumber = PhoneNumber.Remove(i, 1)
                PhoneNumber = PhoneNumber.Insert(i, CurrentChar)
            Next
            frmMain.DataSet_string.Tables(0).Rows.Item(11).Item(3) = PhoneNumber

            ' From here on, each row r reads entry r - 4, because rows 8 to 11 hold the rebuilt
            ' strings. Row 12 reads entry 8, and row 255 at the end reads entry 251. Every line
            ' hard-codes both its row and its entry, so inserting a parameter means renumbering
            ' every later line by hand while keeping that offset.
            frmMain.DataSet_string.Tables(0).Rows.Item(12).Item(3) = GetStringFromInteger(Parameter_array_103(8, 0), 23)
            ' Scaled rows assign a Double, while GetStringFromInteger rows assign whatever that
            ' function returns. Column 3 therefore receives a mix of value types, and how each one
            ' is kept depends on the column's DataType.
            frmMain.DataSet_string.Tables(0).Rows.Item(13).Item(3) = Convert.ToDouble(Parameter_array_103(9, 0) / Parameter_array_103(9, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(14).Item(3) = GetStringFromInteger(Parameter_array_103(10, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(15).Item(3) = GetStringFromInteger(Parameter_array_103(11, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows.Item(16).Item(3) = Convert.ToDouble(Parameter_array_103(12, 0) / Parameter_array_103(12, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(17).Item(3) = GetStringFromInteger(Parameter_array_103(13, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(18).Item(3) = GetStringFromInteger(Parameter_array_103(14, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows.Item(19).Item(3) = Convert.ToDouble(Parameter_array_103(15, 0) / Parameter_array_103(15, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(20).Item(3) = Convert.ToDouble(Parameter_array_103(16, 0) / Parameter_array_103(16, 5))

            frmMain.DataSet_string.Tables(0).Rows.Item(21).Item(3) = GetStringFromInteger(Parameter_array_103(17, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(22).Item(3) = GetStringFromInteger(Parameter_array_103(18, 0), 23)
            ' Rows 23 to 47 repeat one five-row group five times: GetStringFromInteger with 2, 29,
            ' 24 and 6, then one scaled value. The same group continues through row 65.
            frmMain.DataSet_string.Tables(0).Rows.Item(23).Item(3) = GetStringFromInteger(Parameter_array_103(19, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows.Item(24).Item(3) = GetStringFromInteger(Parameter_array_103(20, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(25).Item(3) = GetStringFromInteger(Parameter_array_103(21, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(26).Item(3) = GetStringFromInteger(Parameter_array_103(22, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows.Item(27).Item(3) = Convert.ToDouble(Parameter_array_103(23, 0) / Parameter_array_103(23, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(28).Item(3) = GetStringFromInteger(Parameter_array_103(24, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows.Item(29).Item(3) = GetStringFromInteger(Parameter_array_103(25, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(30).Item(3) = GetStringFromInteger(Parameter_array_103(26, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(31).Item(3) = GetStringFromInteger(Parameter_array_103(27, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows.Item(32).Item(3) = Convert.ToDouble(Parameter_array_103(28, 0) / Parameter_array_103(28, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(33).Item(3) = GetStringFromInteger(Parameter_array_103(29, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows.Item(34).Item(3) = GetStringFromInteger(Parameter_array_103(30, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(35).Item(3) = GetStringFromInteger(Parameter_array_103(31, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(36).Item(3) = GetStringFromInteger(Parameter_array_103(32, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows.Item(37).Item(3) = Convert.ToDouble(Parameter_array_103(33, 0) / Parameter_array_103(33, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(38).Item(3) = GetStringFromInteger(Parameter_array_103(34, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows.Item(39).Item(3) = GetStringFromInteger(Parameter_array_103(35, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(40).Item(3) = GetStringFromInteger(Parameter_array_103(36, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(41).Item(3) = GetStringFromInteger(Parameter_array_103(37, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows.Item(42).Item(3) = Convert.ToDouble(Parameter_array_103(38, 0) / Parameter_array_103(38, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(43).Item(3) = GetStringFromInteger(Parameter_array_103(39, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows.Item(44).Item(3) = GetStringFromInteger(Parameter_array_103(40, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(45).Item(3) = GetStringFromInteger(Parameter_array_103(41, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(46).Item(3) = GetStringFromInteger(Parameter_array_103(42, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows.Item(47).Item(3) = Convert.ToDouble(Parameter_array_103(43, 0) / Parameter_array_103(43, 5))
            ' Row 48 is the first of three extra rows, 48, 54 and 60, placed before each of the
            ' last three groups. They pass 7, 8 and 9 as the second number, and none of these
            ' numbers appears on any other row.
            frmMain.DataSet_string.Tables(0).Rows.Item(48).Item(3) = GetStringFromInteger(Parameter_array_103(44, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows.Item(49).Item(3) = GetStringFromInteger(Parameter_array_103(45, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows.Item(50).Item(3) = GetStringFromInteger(Parameter_array_103(46, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(51).Item(3) = GetStringFromInteger(Parameter_array_103(47, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(52).Item(3) = GetStringFromInteger(Parameter_array_103(48, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows.Item(53).Item(3) = Convert.ToDouble(Parameter_array_103(49, 0) / Parameter_array_103(49, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(54).Item(3) = GetStringFromInteger(Parameter_array_103(50, 0), 8)
            frmMain.DataSet_string.Tables(0).Rows.Item(55).Item(3) = GetStringFromInteger(Parameter_array_103(51, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows.Item(56).Item(3) = GetStringFromInteger(Parameter_array_103(52, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(57).Item(3) = GetStringFromInteger(Parameter_array_103(53, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(58).Item(3) = GetStringFromInteger(Parameter_array_103(54, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows.Item(59).Item(3) = Convert.ToDouble(Parameter_array_103(55, 0) / Parameter_array_103(55, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(60).Item(3) = GetStringFromInteger(Parameter_array_103(56, 0), 9)
            frmMain.DataSet_string.Tables(0).Rows.Item(61).Item(3) = GetStringFromInteger(Parameter_array_103(57, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows.Item(62).Item(3) = GetStringFromInteger(Parameter_array_103(58, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows.Item(63).Item(3) = GetStringFromInteger(Parameter_array_103(59, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(64).Item(3) = GetStringFromInteger(Parameter_array_103(60, 0), 6)

            ' Rows 65 to 125 are 61 consecutive scaled values from entries 61 to 121, each divided
            ' by the divisor in its own column 5.
            frmMain.DataSet_string.Tables(0).Rows.Item(65).Item(3) = Convert.ToDouble(Parameter_array_103(61, 0) / Parameter_array_103(61, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(66).Item(3) = Convert.ToDouble(Parameter_array_103(62, 0) / Parameter_array_103(62, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(67).Item(3) = Convert.ToDouble(Parameter_array_103(63, 0) / Parameter_array_103(63, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(68).Item(3) = Convert.ToDouble(Parameter_array_103(64, 0) / Parameter_array_103(64, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(69).Item(3) = Convert.ToDouble(Parameter_array_103(65, 0) / Parameter_array_103(65, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(70).Item(3) = Convert.ToDouble(Parameter_array_103(66, 0) / Parameter_array_103(66, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(71).Item(3) = Convert.ToDouble(Parameter_array_103(67, 0) / Parameter_array_103(67, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(72).Item(3) = Convert.ToDouble(Parameter_array_103(68, 0) / Parameter_array_103(68, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(73).Item(3) = Convert.ToDouble(Parameter_array_103(69, 0) / Parameter_array_103(69, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(74).Item(3) = Convert.ToDouble(Parameter_array_103(70, 0) / Parameter_array_103(70, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(75).Item(3) = Convert.ToDouble(Parameter_array_103(71, 0) / Parameter_array_103(71, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(76).Item(3) = Convert.ToDouble(Parameter_array_103(72, 0) / Parameter_array_103(72, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(77).Item(3) = Convert.ToDouble(Parameter_array_103(73, 0) / Parameter_array_103(73, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(78).Item(3) = Convert.ToDouble(Parameter_array_103(74, 0) / Parameter_array_103(74, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(79).Item(3) = Convert.ToDouble(Parameter_array_103(75, 0) / Parameter_array_103(75, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(80).Item(3) = Convert.ToDouble(Parameter_array_103(76, 0) / Parameter_array_103(76, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(81).Item(3) = Convert.ToDouble(Parameter_array_103(77, 0) / Parameter_array_103(77, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(82).Item(3) = Convert.ToDouble(Parameter_array_103(78, 0) / Parameter_array_103(78, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(83).Item(3) = Convert.ToDouble(Parameter_array_103(79, 0) / Parameter_array_103(79, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(84).Item(3) = Convert.ToDouble(Parameter_array_103(80, 0) / Parameter_array_103(80, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(85).Item(3) = Convert.ToDouble(Parameter_array_103(81, 0) / Parameter_array_103(81, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(86).Item(3) = Convert.ToDouble(Parameter_array_103(82, 0) / Parameter_array_103(82, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(87).Item(3) = Convert.ToDouble(Parameter_array_103(83, 0) / Parameter_array_103(83, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(88).Item(3) = Convert.ToDouble(Parameter_array_103(84, 0) / Parameter_array_103(84, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(89).Item(3) = Convert.ToDouble(Parameter_array_103(85, 0) / Parameter_array_103(85, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(90).Item(3) = Convert.ToDouble(Parameter_array_103(86, 0) / Parameter_array_103(86, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(91).Item(3) = Convert.ToDouble(Parameter_array_103(87, 0) / Parameter_array_103(87, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(92).Item(3) = Convert.ToDouble(Parameter_array_103(88, 0) / Parameter_array_103(88, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(93).Item(3) = Convert.ToDouble(Parameter_array_103(89, 0) / Parameter_array_103(89, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(94).Item(3) = Convert.ToDouble(Parameter_array_103(90, 0) / Parameter_array_103(90, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(95).Item(3) = Convert.ToDouble(Parameter_array_103(91, 0) / Parameter_array_103(91, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(96).Item(3) = Convert.ToDouble(Parameter_array_103(92, 0) / Parameter_array_103(92, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(97).Item(3) = Convert.ToDouble(Parameter_array_103(93, 0) / Parameter_array_103(93, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(98).Item(3) = Convert.ToDouble(Parameter_array_103(94, 0) / Parameter_array_103(94, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(99).Item(3) = Convert.ToDouble(Parameter_array_103(95, 0) / Parameter_array_103(95, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(100).Item(3) = Convert.ToDouble(Parameter_array_103(96, 0) / Parameter_array_103(96, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(101).Item(3) = Convert.ToDouble(Parameter_array_103(97, 0) / Parameter_array_103(97, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(102).Item(3) = Convert.ToDouble(Parameter_array_103(98, 0) / Parameter_array_103(98, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(103).Item(3) = Convert.ToDouble(Parameter_array_103(99, 0) / Parameter_array_103(99, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(104).Item(3) = Convert.ToDouble(Parameter_array_103(100, 0) / Parameter_array_103(100, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(105).Item(3) = Convert.ToDouble(Parameter_array_103(101, 0) / Parameter_array_103(101, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(106).Item(3) = Convert.ToDouble(Parameter_array_103(102, 0) / Parameter_array_103(102, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(107).Item(3) = Convert.ToDouble(Parameter_array_103(103, 0) / Parameter_array_103(103, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(108).Item(3) = Convert.ToDouble(Parameter_array_103(104, 0) / Parameter_array_103(104, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(109).Item(3) = Convert.ToDouble(Parameter_array_103(105, 0) / Parameter_array_103(105, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(110).Item(3) = Convert.ToDouble(Parameter_array_103(106, 0) / Parameter_array_103(106, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(111).Item(3) = Convert.ToDouble(Parameter_array_103(107, 0) / Parameter_array_103(107, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(112).Item(3) = Convert.ToDouble(Parameter_array_103(108, 0) / Parameter_array_103(108, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(113).Item(3) = Convert.ToDouble(Parameter_array_103(109, 0) / Parameter_array_103(109, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(114).Item(3) = Convert.ToDouble(Parameter_array_103(110, 0) / Parameter_array_103(110, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(115).Item(3) = Convert.ToDouble(Parameter_array_103(111, 0) / Parameter_array_103(111, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(116).Item(3) = Convert.ToDouble(Parameter_array_103(112, 0) / Parameter_array_103(112, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(117).Item(3) = Convert.ToDouble(Parameter_array_103(113, 0) / Parameter_array_103(113, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(118).Item(3) = Convert.ToDouble(Parameter_array_103(114, 0) / Parameter_array_103(114, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(119).Item(3) = Convert.ToDouble(Parameter_array_103(115, 0) / Parameter_array_103(115, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(120).Item(3) = Convert.ToDouble(Parameter_array_103(116, 0) / Parameter_array_103(116, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(121).Item(3) = Convert.ToDouble(Parameter_array_103(117, 0) / Parameter_array_103(117, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(122).Item(3) = Convert.ToDouble(Parameter_array_103(118, 0) / Parameter_array_103(118, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(123).Item(3) = Convert.ToDouble(Parameter_array_103(119, 0) / Parameter_array_103(119, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(124).Item(3) = Convert.ToDouble(Parameter_array_103(120, 0) / Parameter_array_103(120, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(125).Item(3) = Convert.ToDouble(Parameter_array_103(121, 0) / Parameter_array_103(121, 5))

            ' Rows 126 to 137 alternate between GetStringFromInteger with 14 and with 30, giving
            ' six pairs over entries 122 to 133.
            frmMain.DataSet_string.Tables(0).Rows.Item(126).Item(3) = GetStringFromInteger(Parameter_array_103(122, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows.Item(127).Item(3) = GetStringFromInteger(Parameter_array_103(123, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows.Item(128).Item(3) = GetStringFromInteger(Parameter_array_103(124, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows.Item(129).Item(3) = GetStringFromInteger(Parameter_array_103(125, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows.Item(130).Item(3) = GetStringFromInteger(Parameter_array_103(126, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows.Item(131).Item(3) = GetStringFromInteger(Parameter_array_103(127, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows.Item(132).Item(3) = GetStringFromInteger(Parameter_array_103(128, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows.Item(133).Item(3) = GetStringFromInteger(Parameter_array_103(129, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows.Item(134).Item(3) = GetStringFromInteger(Parameter_array_103(130, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows.Item(135).Item(3) = GetStringFromInteger(Parameter_array_103(131, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows.Item(136).Item(3) = GetStringFromInteger(Parameter_array_103(132, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows.Item(137).Item(3) = GetStringFromInteger(Parameter_array_103(133, 0), 30)

            ' Rows 138 to 152 are 15 more consecutive scaled values, from entries 134 to 148.
            frmMain.DataSet_string.Tables(0).Rows.Item(138).Item(3) = Convert.ToDouble(Parameter_array_103(134, 0) / Parameter_array_103(134, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(139).Item(3) = Convert.ToDouble(Parameter_array_103(135, 0) / Parameter_array_103(135, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(140).Item(3) = Convert.ToDouble(Parameter_array_103(136, 0) / Parameter_array_103(136, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(141).Item(3) = Convert.ToDouble(Parameter_array_103(137, 0) / Parameter_array_103(137, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(142).Item(3) = Convert.ToDouble(Parameter_array_103(138, 0) / Parameter_array_103(138, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(143).Item(3) = Convert.ToDouble(Parameter_array_103(139, 0) / Parameter_array_103(139, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(144).Item(3) = Convert.ToDouble(Parameter_array_103(140, 0) / Parameter_array_103(140, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(145).Item(3) = Convert.ToDouble(Parameter_array_103(141, 0) / Parameter_array_103(141, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(146).Item(3) = Convert.ToDouble(Parameter_array_103(142, 0) / Parameter_array_103(142, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(147).Item(3) = Convert.ToDouble(Parameter_array_103(143, 0) / Parameter_array_103(143, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(148).Item(3) = Convert.ToDouble(Parameter_array_103(144, 0) / Parameter_array_103(144, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(149).Item(3) = Convert.ToDouble(Parameter_array_103(145, 0) / Parameter_array_103(145, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(150).Item(3) = Convert.ToDouble(Parameter_array_103(146, 0) / Parameter_array_103(146, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(151).Item(3) = Convert.ToDouble(Parameter_array_103(147, 0) / Parameter_array_103(147, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(152).Item(3) = Convert.ToDouble(Parameter_array_103(148, 0) / Parameter_array_103(148, 5))

            ' Rows 153 to 159 follow no repeating pattern. They hold texts built with 31, 19, 34
            ' and 22, one computed row, one scaled row and one quotient stored as a String.
            frmMain.DataSet_string.Tables(0).Rows.Item(153).Item(3) = GetStringFromInteger(Parameter_array_103(149, 0), 31)
            ' Row 154 is computed rather than looked up or scaled. A raw 3 gives (3 + 1) * 2 = 8,
            ' which is stored as the text "8".
            frmMain.DataSet_string.Tables(0).Rows.Item(154).Item(3) = Convert.ToString((Parameter_array_103(150, 0) + 1) * 2)
            frmMain.DataSet_string.Tables(0).Rows.Item(155).Item(3) = GetStringFromInteger(Parameter_array_103(151, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows.Item(156).Item(3) = Convert.ToDouble(Parameter_array_103(152, 0) / Parameter_array_103(152, 5))
            ' Both operands are converted to Double before dividing, and the quotient is stored as
            ' a String rather than a Double. Convert.ToString formats with the current culture, so
            ' 12.5 may appear as "12,5" on some systems.
            frmMain.DataSet_string.Tables(0).Rows.Item(157).Item(3) = Convert.ToString(Convert.ToDouble(Parameter_array_103(153, 0)) / Convert.ToDouble(Parameter_array_103(153, 5)))
            frmMain.DataSet_string.Tables(0).Rows.Item(158).Item(3) = GetStringFromInteger(Parameter_array_103(154, 0), 34)

            frmMain.DataSet_string.Tables(0).Rows.Item(159).Item(3) = GetStringFromInteger(Parameter_array_103(155, 0), 22)

            ' Rows 160 to 175 alternate between GetStringFromInteger with 31 and a scaled value,
            ' giving eight pairs over entries 156 to 171.
            frmMain.DataSet_string.Tables(0).Rows.Item(160).Item(3) = GetStringFromInteger(Parameter_array_103(156, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(161).Item(3) = Convert.ToDouble(Parameter_array_103(157, 0) / Parameter_array_103(157, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(162).Item(3) = GetStringFromInteger(Parameter_array_103(158, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(163).Item(3) = Convert.ToDouble(Parameter_array_103(159, 0) / Parameter_array_103(159, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(164).Item(3) = GetStringFromInteger(Parameter_array_103(160, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(165).Item(3) = Convert.ToDouble(Parameter_array_103(161, 0) / Parameter_array_103(161, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(166).Item(3) = GetStringFromInteger(Parameter_array_103(162, 0), 31)

            frmMain.DataSet_string.Tables(0).Rows.Item(167).Item(3) = Convert.ToDouble(Parameter_array_103(163, 0) / Parameter_array_103(163, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(168).Item(3) = GetStringFromInteger(Parameter_array_103(164, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(169).Item(3) = Convert.ToDouble(Parameter_array_103(165, 0) / Parameter_array_103(165, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(170).Item(3) = GetStringFromInteger(Parameter_array_103(166, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(171).Item(3) = Convert.ToDouble(Parameter_array_103(167, 0) / Parameter_array_103(167, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(172).Item(3) = GetStringFromInteger(Parameter_array_103(168, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(173).Item(3) = Convert.ToDouble(Parameter_array_103(169, 0) / Parameter_array_103(169, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(174).Item(3) = GetStringFromInteger(Parameter_array_103(170, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows.Item(175).Item(3) = Convert.ToDouble(Parameter_array_103(171, 0) / Parameter_array_103(171, 5))

            ' Rows 176 to 186 hold four scaled values, then texts built with 24 and 32, three more
            ' scaled values, and finally texts built with 23 and 22.
            frmMain.DataSet_string.Tables(0).Rows.Item(176).Item(3) = Convert.ToDouble(Parameter_array_103(172, 0) / Parameter_array_103(172, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(177).Item(3) = Convert.ToDouble(Parameter_array_103(173, 0) / Parameter_array_103(173, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(178).Item(3) = Convert.ToDouble(Parameter_array_103(174, 0) / Parameter_array_103(174, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(179).Item(3) = Convert.ToDouble(Parameter_array_103(175, 0) / Parameter_array_103(175, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(180).Item(3) = GetStringFromInteger(Parameter_array_103(176, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows.Item(181).Item(3) = GetStringFromInteger(Parameter_array_103(177, 0), 32)
            frmMain.DataSet_string.Tables(0).Rows.Item(182).Item(3) = Convert.ToDouble(Parameter_array_103(178, 0) / Parameter_array_103(178, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(183).Item(3) = Convert.ToDouble(Parameter_array_103(179, 0) / Parameter_array_103(179, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(184).Item(3) = Convert.ToDouble(Parameter_array_103(180, 0) / Parameter_array_103(180, 5))

            frmMain.DataSet_string.Tables(0).Rows.Item(185).Item(3) = GetStringFromInteger(Parameter_array_103(181, 0), 23)

            frmMain.DataSet_string.Tables(0).Rows.Item(186).Item(3) = GetStringFromInteger(Parameter_array_103(182, 0), 22)

            ' Rows 190 and 191 are filled before rows 187 to 189. The order has no effect because
            ' no row reads another, and the r - 4 offset still holds: row 190 reads entry 186.
            frmMain.DataSet_string.Tables(0).Rows.Item(190).Item(3) = Convert.ToDouble(Parameter_array_103(186, 0) / Parameter_array_103(186, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(191).Item(3) = Convert.ToDouble(Parameter_array_103(187, 0) / Parameter_array_103(187, 5))

            frmMain.DataSet_string.Tables(0).Rows.Item(187).Item(3) = GetStringFromInteger(Parameter_array_103(183, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows.Item(188).Item(3) = GetStringFromInteger(Parameter_array_103(184, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(189).Item(3) = GetStringFromInteger(Parameter_array_103(185, 0), 26)

            ' Row 192 stores the raw entry as text with no scaling, so column 5 of entry 188 is
            ' never read.
            frmMain.DataSet_string.Tables(0).Rows.Item(192).Item(3) = Convert.ToString(Parameter_array_103(188, 0))
            frmMain.DataSet_string.Tables(0).Rows.Item(193).Item(3) = GetStringFromInteger(Parameter_array_103(189, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows.Item(194).Item(3) = Convert.ToDouble(Parameter_array_103(190, 0) / Parameter_array_103(190, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(195).Item(3) = GetStringFromInteger(Parameter_array_103(191, 0), 22)

            frmMain.DataSet_string.Tables(0).Rows.Item(196).Item(3) = GetStringFromInteger(Parameter_array_103(192, 0), 22)

            ' Rows 197 to 229 mostly place runs of scaled values around single
            ' GetStringFromInteger rows. Their second numbers are 37, 22, 23 and 36, and each is
            ' written at its own hard-coded row.
            frmMain.DataSet_string.Tables(0).Rows.Item(197).Item(3) = Convert.ToDouble(Parameter_array_103(193, 0) / Parameter_array_103(193, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(198).Item(3) = Convert.ToDouble(Parameter_array_103(194, 0) / Parameter_array_103(194, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(199).Item(3) = Convert.ToDouble(Parameter_array_103(195, 0) / Parameter_array_103(195, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(200).Item(3) = GetStringFromInteger(Parameter_array_103(196, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows.Item(201).Item(3) = Convert.ToDouble(Parameter_array_103(197, 0) / Parameter_array_103(197, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(202).Item(3) = Convert.ToDouble(Parameter_array_103(198, 0) / Parameter_array_103(198, 5))

            frmMain.DataSet_string.Tables(0).Rows.Item(203).Item(3) = GetStringFromInteger(Parameter_array_103(199, 0), 22)

            frmMain.DataSet_string.Tables(0).Rows.Item(204).Item(3) = Convert.ToDouble(Parameter_array_103(200, 0) / Parameter_array_103(200, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(205).Item(3) = Convert.ToDouble(Parameter_array_103(201, 0) / Parameter_array_103(201, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(206).Item(3) = Convert.ToDouble(Parameter_array_103(202, 0) / Parameter_array_103(202, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(207).Item(3) = Convert.ToDouble(Parameter_array_103(203, 0) / Parameter_array_103(203, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(208).Item(3) = GetStringFromInteger(Parameter_array_103(204, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows.Item(209).Item(3) = Convert.ToDouble(Parameter_array_103(205, 0) / Parameter_array_103(205, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(210).Item(3) = Convert.ToDouble(Parameter_array_103(206, 0) / Parameter_array_103(206, 5))

            frmMain.DataSet_string.Tables(0).Rows.Item(211).Item(3) = GetStringFromInteger(Parameter_array_103(207, 0), 23)

            frmMain.DataSet_string.Tables(0).Rows.Item(212).Item(3) = Convert.ToDouble(Parameter_array_103(208, 0) / Parameter_array_103(208, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(213).Item(3) = Convert.ToDouble(Parameter_array_103(209, 0) / Parameter_array_103(209, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(214).Item(3) = GetStringFromInteger(Parameter_array_103(210, 0), 23)

            frmMain.DataSet_string.Tables(0).Rows.Item(215).Item(3) = Convert.ToDouble(Parameter_array_103(211, 0) / Parameter_array_103(211, 5))

            frmMain.DataSet_string.Tables(0).Rows.Item(216).Item(3) = Convert.ToDouble(Parameter_array_103(212, 0) / Parameter_array_103(212, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(217).Item(3) = Convert.ToDouble(Parameter_array_103(213, 0) / Parameter_array_103(213, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(218).Item(3) = GetStringFromInteger(Parameter_array_103(214, 0), 36)

            frmMain.DataSet_string.Tables(0).Rows.Item(219).Item(3) = Convert.ToDouble(Parameter_array_103(215, 0) / Parameter_array_103(215, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(220).Item(3) = Convert.ToDouble(Parameter_array_103(216, 0) / Parameter_array_103(216, 5))

            frmMain.DataSet_string.Tables(0).Rows.Item(221).Item(3) = GetStringFromInteger(Parameter_array_103(217, 0), 36)

            frmMain.DataSet_string.Tables(0).Rows.Item(222).Item(3) = Convert.ToDouble(Parameter_array_103(218, 0) / Parameter_array_103(218, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(223).Item(3) = Convert.ToDouble(Parameter_array_103(219, 0) / Parameter_array_103(219, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(224).Item(3) = Convert.ToDouble(Parameter_array_103(220, 0) / Parameter_array_103(220, 5))

            frmMain.DataSet_string.Tables(0).Rows.Item(225).Item(3) = GetStringFromInteger(Parameter_array_103(221, 0), 36)

            frmMain.DataSet_string.Tables(0).Rows.Item(226).Item(3) = GetStringFromInteger(Parameter_array_103(222, 0), 22)

            frmMain.DataSet_string.Tables(0).Rows.Item(227).Item(3) = Convert.ToDouble(Parameter_array_103(223, 0) / Parameter_array_103(223, 5))

            frmMain.DataSet_string.Tables(0).Rows.Item(228).Item(3) = GetStringFromInteger(Parameter_array_103(224, 0), 22)

            frmMain.DataSet_string.Tables(0).Rows.Item(229).Item(3) = Convert.ToDouble(Parameter_array_103(225, 0) / Parameter_array_103(225, 5))

            ' Rows 230, 232 and 234 use 25 and sit between scaled rows 231, 233 and 235.
            frmMain.DataSet_string.Tables(0).Rows.Item(230).Item(3) = GetStringFromInteger(Parameter_array_103(226, 0), 25)

            frmMain.DataSet_string.Tables(0).Rows.Item(231).Item(3) = Convert.ToDouble(Parameter_array_103(227, 0) / Parameter_array_103(227, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(232).Item(3) = GetStringFromInteger(Parameter_array_103(228, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows.Item(233).Item(3) = Convert.ToDouble(Parameter_array_103(229, 0) / Parameter_array_103(229, 5))

            frmMain.DataSet_string.Tables(0).Rows.Item(234).Item(3) = GetStringFromInteger(Parameter_array_103(230, 0), 25)

            frmMain.DataSet_string.Tables(0).Rows.Item(235).Item(3) = Convert.ToDouble(Parameter_array_103(231, 0) / Parameter_array_103(231, 5))
            ' Row 236 stores the raw value as a Double without dividing, as do rows 239, 240 and
            ' 248 below. Their column 5 values are ignored.
            frmMain.DataSet_string.Tables(0).Rows.Item(236).Item(3) = Convert.ToDouble(Parameter_array_103(232, 0))
            frmMain.DataSet_string.Tables(0).Rows.Item(237).Item(3) = GetStringFromInteger(Parameter_array_103(233, 0), 34)
            ' Row 238 is the only row passed 41 as the second number. Like every other call, its
            ' result is stored unchanged.
            frmMain.DataSet_string.Tables(0).Rows.Item(238).Item(3) = GetStringFromInteger(Parameter_array_103(234, 0), 41)

            frmMain.DataSet_string.Tables(0).Rows.Item(239).Item(3) = Convert.ToDouble(Parameter_array_103(235, 0))
            frmMain.DataSet_string.Tables(0).Rows.Item(240).Item(3) = Convert.ToDouble(Parameter_array_103(236, 0))

            ' Rows 241 to 255 are scaled values, except row 248. The last write is to row 255, the
            ' highest row index the table needs.
            frmMain.DataSet_string.Tables(0).Rows.Item(241).Item(3) = Convert.ToDouble(Parameter_array_103(237, 0) / Parameter_array_103(237, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(242).Item(3) = Convert.ToDouble(Parameter_array_103(238, 0) / Parameter_array_103(238, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(243).Item(3) = Convert.ToDouble(Parameter_array_103(239, 0) / Parameter_array_103(239, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(244).Item(3) = Convert.ToDouble(Parameter_array_103(240, 0) / Parameter_array_103(240, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(245).Item(3) = Convert.ToDouble(Parameter_array_103(241, 0) / Parameter_array_103(241, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(246).Item(3) = Convert.ToDouble(Parameter_array_103(242, 0) / Parameter_array_103(242, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(247).Item(3) = Convert.ToDouble(Parameter_array_103(243, 0) / Parameter_array_103(243, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(248).Item(3) = Convert.ToDouble(Parameter_array_103(244, 0))
            frmMain.DataSet_string.Tables(0).Rows.Item(249).Item(3) = Convert.ToDouble(Parameter_array_103(245, 0) / Parameter_array_103(245, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(250).Item(3) = Convert.ToDouble(Parameter_array_103(246, 0) / Parameter_array_103(246, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(251).Item(3) = Convert.ToDouble(Parameter_array_103(247, 0) / Parameter_array_103(247, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(252).Item(3) = Convert.ToDouble(Parameter_array_103(248, 0) / Parameter_array_103(248, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(253).Item(3) = Convert.ToDouble(Parameter_array_103(249, 0) / Parameter_array_103(249, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(254).Item(3) = Convert.ToDouble(Parameter_array_103(250, 0) / Parameter_array_103(250, 5))
            frmMain.DataSet_string.Tables(0).Rows.Item(255).Item(3) = Convert.ToDouble(Parameter_array_103(251, 0) / Parameter_array_103(251, 5))

            ' This binds the same DataTable object the rows were written into, so the grid shows
            ' the values just stored. Edits made in the grid land in frmMain.DataSet_string.
            ' Reaching this line means every row above was written without an exception.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is dropped, so nothing records which row failed. The grid keeps
            ' whatever data source it had before this call.
            Return False
        End Try
        ' This line is reached only when the Try block finished without an exception.
        Return True

    End Function

End Module
