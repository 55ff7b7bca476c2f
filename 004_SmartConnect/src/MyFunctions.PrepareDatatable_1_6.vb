Imports System.Math
Imports System.Management
Imports System.Management.Instrumentation
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.VisualBasic

Partial Public Class MyFunctions

    ''' <summary>
    ''' Copies every setting of this model from Parameter_array_1_6 into column 3 of the first table
    ''' of frmMain.DataSet_string, then binds that table to the finalise grid. In the array, column
    ''' 0 holds the stored value and column 5 the factor it is divided by. The table must already
    ''' have at least 285 rows (0 to 284) and the array at least 313 entries (0 to 312). Every row
    ''' written here exists beforehand; this method only sets values and never adds rows.
    ''' </summary>
    Friend Shared Function PrepareDatatable_1_6() As Boolean
        ' Everything up to the grid binding sits in this one Try, so the table name, every row,
        ' the aux names and the binding share a single failure path. No step is undone on failure.
        ' The exception itself is dropped, and the user sees one fixed message whatever row or
        ' index caused it.
        Try
            ' Receives the twelve characters from indices 270 to 281. It is written to row 8 only
            ' once the loop has replaced every position.
            Dim EngineId As String
            ' Holds one character of the engine ID on each pass. Because it is a Char, the result
            ' of Convert.ToChar is kept without any further conversion.
            Dim Temp As Char
            ' Holds the phone number currently being built. After the third loop it holds row 11's
            ' value, and nothing later in the method reads it.
            Dim PhoneNumber As String
            ' Receives a String in each phone loop. Assigning a String to a Char is a narrowing
            ' conversion, so these lines compile only while Option Strict is off for this file or
            ' project.
            Dim temp_char As Char

            ' Only the length of this template matters. The loop below overwrites all twelve
            ' characters, so none of these appear in the result. Remove throws if the template is
            ' shorter than twelve.
            EngineId = "ABC123DE4567"
            ' Ten-character template shared by the three loops below. Each loop rewrites all ten
            ' positions, so the string needs no reset between loops. A row keeps the string it was
            ' given, because Remove and Insert return new strings rather than changing the one
            ' already stored.
            PhoneNumber = "0000000000"

            ' The name is set before any row is filled, so it applies even if a later row fails.
            frmMain.DataSet_string.Tables(0).TableName = "GC 1121"
            ' Each row from here is filled in one of two ways. A named setting passes its stored
            ' value to GetStringFromInteger with a second number that selects which set of names
            ' is used. A scaled setting divides column 0 by column 5. The pairing of row, index
            ' and set number must move together if rows are reordered.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = GetStringFromInteger(Parameter_array_1_6(0, 0), 21)
            ' Index 1 is the only setting decoded with set 33 in this method, just as index 0 is
            ' the only one decoded with set 21. Changing either number changes how that one row
            ' reads and no other.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_1_6(1, 0), 33)
            ' Set 22 is used for more rows than any other set in this method: eighteen rows, from
            ' here down to row 248.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_6(2, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_1_6(3, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_6(4, 0), 22)
            ' Scaled rows work like this: a stored 2300 with a factor of 10 shows as 230. Column 5
            ' must be non-zero for every index read this way.
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = Convert.ToDouble(Parameter_array_1_6(5, 0) / Parameter_array_1_6(5, 5))
            ' Row 6 is the last row filled with index equal to row. Row 7 is not written here. It
            ' waits for auxiliary entry 8 at the end, and index 7 is held back for row 12.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_1_6(6, 0), 22)

            ' Indices 270 to 281 hold the twelve characters of the engine ID, one per
            ' position, as character codes. Remove followed by Insert at the same index replaces
            ' exactly one character, so the length stays twelve throughout.
            For i = 0 To 11
                ' How this line behaves depends on the element type of the array. For an integer
                ' element, Convert.ToChar gives the character with that code, so 65 gives "A", and
                ' a value below 0 or above 65535 throws OverflowException. For a floating-point
                ' element it throws InvalidCastException. Either exception reaches the Catch
                ' before row 8 is written.
                Temp = Convert.ToChar(Parameter_array_1_6(270 + i, 0))
                ' At i = 11, Remove leaves eleven characters, and Insert then appends at index 11.
                ' String.Insert allows that because the index equals the length, so every pass
                ' from 0 to 11 stays in range.
                EngineId = EngineId.Remove(i, 1)
                ' Insert takes a String, so the Char is widened to a one-character string here.
                EngineId = EngineId.Insert(i, Temp)
            Next
            ' Row 8 is written only after all twelve passes. An exception inside the loop
            ' therefore leaves row 8 with what it held before, not with a partial ID.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = EngineId

            ' Indices 282 to 291, 292 to 301 and 302 to 311 supply three ten-character phone
            ' numbers for rows 9, 10 and 11.
            For i = 0 To 9
                ' Assigning the text of the value to a Char keeps only its first character. Each
                ' of these entries therefore has to be a single digit for one position to get one
                ' digit. For example, a stored 7 becomes '7'.
                temp_char = Convert.ToString(Parameter_array_1_6(282 + i, 0))
                ' Position i is the only one replaced on each pass. After i = 9, all ten
                ' characters come from indices 282 to 291 and none from the template.
                PhoneNumber = PhoneNumber.Remove(i, 1)

                ' Nothing checks that the entry is a single digit. A stored 12 gives the text
                ' "12", so only "1" is inserted and the 2 is lost without any error. A stored -3
                ' gives "-". Either way the length stays ten.
                PhoneNumber = PhoneNumber.Insert(i, temp_char)

            Next
            ' If the array ends before index 291, the loop throws before this line, and rows 9, 10
            ' and 11 all keep their previous values.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = PhoneNumber

            ' Reads indices 292 to 301, which follow straight on from the first loop's last index,
            ' 291. The ten characters left by the first loop are replaced one by one.
            For i = 0 To 9
                ' The same first-character rule applies here. An entry of two or more digits
                ' contributes only its first character.
                temp_char = Convert.ToString(Parameter_array_1_6(292 + i, 0))
                PhoneNumber = PhoneNumber.Remove(i, 1)

                PhoneNumber = PhoneNumber.Insert(i, temp_char)
            Next
            ' Row 10 is written before the third loop begins. A failure in that loop therefore
            ' leaves row 10 filled and row 11 unchanged.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = PhoneNumber

            For i = 0 To 9
                ' Reads indices 302 to 311, ending one before index 312, which is read on its own
                ' for row 195.
                temp_char = Convert.ToString(Parameter_array_1_6(302 + i, 0))
                PhoneNumber = PhoneNumber.Remove(i, 1)

                PhoneNumber = PhoneNumber.Insert(i, temp_char)
            Next
            ' After this row, neither the phone nor the engine variable is used again. The rest of
            ' the method reads the array directly.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = PhoneNumber

            ' From here on, row and index no longer match. Rows 7 to 11 are filled elsewhere, so
            ' row = index + 5 until the next row that is filled elsewhere. The offset grows by one
            ' at each such row (30, 36, 42, 48, 54, 61, 68, 75, 145 and 195). For example, index 7
            ' lands on row 12, and index 181 lands on row 196.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_1_6(7, 0), 39)
            ' Each scaled row reads its value and its factor from the same index, in column 0 and
            ' column 5. Moving a setting to another index means both columns must move with it.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Convert.ToDouble(Parameter_array_1_6(8, 0) / Parameter_array_1_6(8, 5))
            ' Sets 39 and 40, used for index 7 and index 9, appear nowhere else in this method.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_1_6(9, 0), 40)
            ' Rows 12 to 29 mix decoded and scaled settings with no repeating pattern. The kind of
            ' each row has to be checked line by line when editing.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_1_6(10, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_1_6(11, 0) / Parameter_array_1_6(11, 5))
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_1_6(12, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_1_6(13, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(Parameter_array_1_6(14, 0) / Parameter_array_1_6(14, 5))

            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_1_6(15, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_1_6(16, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_1_6(17, 0) / Parameter_array_1_6(17, 5))
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_1_6(18, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_1_6(19, 0) / Parameter_array_1_6(19, 5))

            ' Rows 24 and 25, indices 19 and 20, are two scaled values side by side. For example,
            ' a stored 450 with a factor of 100 puts 4.5 in row 25.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(Parameter_array_1_6(20, 0) / Parameter_array_1_6(20, 5))
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_1_6(21, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array_1_6(22, 0) / Parameter_array_1_6(22, 5))
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_1_6(23, 0), 23)

            ' Row 29 takes index 24 with set 2, the same set that ends most of the blocks that
            ' follow, and it sits directly before the first name row.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_1_6(24, 0), 2)
            ' Row 30 holds an auxiliary input name, so the offset becomes 6 here. Each block that
            ' follows keeps the same shape: a name row, then settings decoded with sets 29, 24 and
            ' 6, one scaled value, and a last setting decoded with set 2.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_1_6(25, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_1_6(26, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_1_6(27, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Convert.ToDouble(Parameter_array_1_6(28, 0) / Parameter_array_1_6(28, 5))
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_1_6(29, 0), 2)

            ' The second block repeats the first one shifted. Rows move by six and indices by
            ' five, so row 31 with index 25 becomes row 37 with index 30, and the offset rises
            ' from 6 to 7.
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_1_6(30, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_1_6(31, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_1_6(32, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Convert.ToDouble(Parameter_array_1_6(33, 0) / Parameter_array_1_6(33, 5))
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_1_6(34, 0), 2)

            ' Third block: row 43 reads index 35, so the offset is 8.
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_1_6(35, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_1_6(36, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_1_6(37, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Convert.ToDouble(Parameter_array_1_6(38, 0) / Parameter_array_1_6(38, 5))
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_1_6(39, 0), 2)

            ' Fourth block: row 49 reads index 40, so the offset is 9.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_1_6(40, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_1_6(41, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_1_6(42, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(Parameter_array_1_6(43, 0) / Parameter_array_1_6(43, 5))
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_1_6(44, 0), 2)

            ' Fifth block: row 55 reads index 45, so the offset is 10. This is the first block
            ' that carries the extra setting.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_1_6(45, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_1_6(46, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_1_6(47, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(Parameter_array_1_6(48, 0) / Parameter_array_1_6(48, 5))
            ' The blocks from row 55 on carry one extra setting, decoded with set 7, 8 and 9 in
            ' turn. Because of that, the name rows step by seven (61, 68, 75) instead of by six.
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_1_6(49, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_1_6(50, 0), 2)

            ' Block under name row 61: row 62 reads index 51, so the offset is 11. Its extra
            ' setting, on row 66, uses set 8.
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_1_6(51, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_1_6(52, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_1_6(53, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_1_6(54, 0) / Parameter_array_1_6(54, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = GetStringFromInteger(Parameter_array_1_6(55, 0), 8)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_1_6(56, 0), 2)

            ' Block under name row 68: row 69 reads index 57, so the offset is 12. Its extra
            ' setting, on row 73, uses set 9.
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_1_6(57, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(Parameter_array_1_6(58, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_1_6(59, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_1_6(60, 0) / Parameter_array_1_6(60, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(Parameter_array_1_6(61, 0), 9)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_1_6(62, 0), 2)

            ' The block under row 75 has no trailing set 2 setting. Scaled values follow directly
            ' at row 79, with the offset now at 13 (row 80 reads index 67).
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(Parameter_array_1_6(63, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(Parameter_array_1_6(64, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(Parameter_array_1_6(65, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_1_6(66, 0) / Parameter_array_1_6(66, 5))
            ' From this row through row 139, every row is scaled, sixty rows in a row, and each
            ' reads the index thirteen below its row number.
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_1_6(67, 0) / Parameter_array_1_6(67, 5))

            ' How a zero factor behaves depends on the element type. For integer or floating-point
            ' elements, the / operator of Visual Basic yields a floating result, so a zero factor
            ' gives Infinity or NaN instead of an exception and the row is still written. For
            ' Decimal elements, a zero factor throws DivideByZeroException.
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_1_6(68, 0) / Parameter_array_1_6(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_1_6(69, 0) / Parameter_array_1_6(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_1_6(70, 0) / Parameter_array_1_6(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_1_6(71, 0) / Parameter_array_1_6(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_1_6(72, 0) / Parameter_array_1_6(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_1_6(73, 0) / Parameter_array_1_6(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_1_6(74, 0) / Parameter_array_1_6(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_1_6(75, 0) / Parameter_array_1_6(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_1_6(76, 0) / Parameter_array_1_6(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_1_6(77, 0) / Parameter_array_1_6(77, 5))

            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_1_6(78, 0) / Parameter_array_1_6(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_1_6(79, 0) / Parameter_array_1_6(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_1_6(80, 0) / Parameter_array_1_6(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_1_6(81, 0) / Parameter_array_1_6(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_1_6(82, 0) / Parameter_array_1_6(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_1_6(83, 0) / Parameter_array_1_6(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_1_6(84, 0) / Parameter_array_1_6(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_1_6(85, 0) / Parameter_array_1_6(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_1_6(86, 0) / Parameter_array_1_6(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_1_6(87, 0) / Parameter_array_1_6(87, 5))

            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_1_6(88, 0) / Parameter_array_1_6(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_1_6(89, 0) / Parameter_array_1_6(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_1_6(90, 0) / Parameter_array_1_6(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_1_6(91, 0) / Parameter_array_1_6(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_1_6(92, 0) / Parameter_array_1_6(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_1_6(93, 0) / Parameter_array_1_6(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_1_6(94, 0) / Parameter_array_1_6(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_1_6(95, 0) / Parameter_array_1_6(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_1_6(96, 0) / Parameter_array_1_6(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_1_6(97, 0) / Parameter_array_1_6(97, 5))

            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_1_6(98, 0) / Parameter_array_1_6(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_1_6(99, 0) / Parameter_array_1_6(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_1_6(100, 0) / Parameter_array_1_6(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_1_6(101, 0) / Parameter_array_1_6(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_1_6(102, 0) / Parameter_array_1_6(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_1_6(103, 0) / Parameter_array_1_6(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_1_6(104, 0) / Parameter_array_1_6(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_1_6(105, 0) / Parameter_array_1_6(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_1_6(106, 0) / Parameter_array_1_6(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_1_6(107, 0) / Parameter_array_1_6(107, 5))

            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_1_6(108, 0) / Parameter_array_1_6(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_1_6(109, 0) / Parameter_array_1_6(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_1_6(110, 0) / Parameter_array_1_6(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_1_6(111, 0) / Parameter_array_1_6(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_1_6(112, 0) / Parameter_array_1_6(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_1_6(113, 0) / Parameter_array_1_6(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_1_6(114, 0) / Parameter_array_1_6(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_1_6(115, 0) / Parameter_array_1_6(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_1_6(116, 0) / Parameter_array_1_6(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_1_6(117, 0) / Parameter_array_1_6(117, 5))

            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_1_6(118, 0) / Parameter_array_1_6(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_1_6(119, 0) / Parameter_array_1_6(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_1_6(120, 0) / Parameter_array_1_6(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_1_6(121, 0) / Parameter_array_1_6(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_1_6(122, 0) / Parameter_array_1_6(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_1_6(123, 0) / Parameter_array_1_6(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_1_6(124, 0) / Parameter_array_1_6(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_1_6(125, 0) / Parameter_array_1_6(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_1_6(126, 0) / Parameter_array_1_6(126, 5))
            ' Row = index + 13 holds from row 76 to this row. The next skipped row is 145.
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = GetStringFromInteger(Parameter_array_1_6(127, 0), 10)

            ' Rows 141 to 144 still use offset 13: index 128 is on row 141 and index 131 on row
            ' 144. Set 13 is used only on this row, and set 10 only on the row before it.
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = GetStringFromInteger(Parameter_array_1_6(128, 0), 13)
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = GetStringFromInteger(Parameter_array_1_6(129, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_1_6(130, 0) / Parameter_array_1_6(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_1_6(131, 0) / Parameter_array_1_6(131, 5))
            ' Row 145 holds an auxiliary input name, so index 132 lands on row 146 and the offset
            ' becomes 14. Indices 132 to 143 alternate between sets 14 and 30 in six pairs.
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(Parameter_array_1_6(132, 0), 14)

            ' Within the pairs, the even indices 132 to 142 use set 14 on rows 146, 148 and so on
            ' up to 156. The odd indices 133 to 143 use set 30 on rows 147 up to 157.
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(Parameter_array_1_6(133, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = GetStringFromInteger(Parameter_array_1_6(134, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(Parameter_array_1_6(135, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = GetStringFromInteger(Parameter_array_1_6(136, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(Parameter_array_1_6(137, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = GetStringFromInteger(Parameter_array_1_6(138, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_1_6(139, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_1_6(140, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_1_6(141, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_1_6(142, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_1_6(143, 0), 30)
            ' Rows 158 to 171, indices 144 to 157, form a run of fourteen scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(Parameter_array_1_6(144, 0) / Parameter_array_1_6(144, 5))

            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_1_6(145, 0) / Parameter_array_1_6(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_1_6(146, 0) / Parameter_array_1_6(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_1_6(147, 0) / Parameter_array_1_6(147, 5))
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_1_6(148, 0) / Parameter_array_1_6(148, 5))
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_1_6(149, 0) / Parameter_array_1_6(149, 5))
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_1_6(150, 0) / Parameter_array_1_6(150, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_1_6(151, 0) / Parameter_array_1_6(151, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_1_6(152, 0) / Parameter_array_1_6(152, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_1_6(153, 0) / Parameter_array_1_6(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_1_6(154, 0) / Parameter_array_1_6(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_1_6(155, 0) / Parameter_array_1_6(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_1_6(156, 0) / Parameter_array_1_6(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_1_6(157, 0) / Parameter_array_1_6(157, 5))

            ' Set 31 decodes nine rows in all: this one and the odd rows from 179 to 193.
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = GetStringFromInteger(Parameter_array_1_6(158, 0), 31)
            ' This value is shown as (stored + 1) * 2 rather than through a name set or a factor.
            ' A stored 0 shows as "2", and a stored 3 shows as "8".
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToString(((Parameter_array_1_6(159, 0) + 1) * 2))

            ' Set 19 appears twice in this method: here for index 160, and later for index 204 on
            ' row 219.
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(Parameter_array_1_6(160, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_1_6(161, 0) / Parameter_array_1_6(161, 5))
            ' Unlike its neighbours, this cell gets the quotient as text, and Convert.ToString
            ' formats it with the current culture.
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToString(Parameter_array_1_6(162, 0) / Parameter_array_1_6(162, 5))
            ' Set 34 is used three times: here, on row 220 and on row 257.
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = GetStringFromInteger(Parameter_array_1_6(163, 0), 34)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(Parameter_array_1_6(164, 0), 23)
            ' Rows 179 to 194 alternate a set 31 setting and a scaled value in eight pairs.
            ' Indices 165 and 166 form the first pair, and indices 179 and 180 the last.
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(Parameter_array_1_6(165, 0), 31)

            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_1_6(166, 0) / Parameter_array_1_6(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(Parameter_array_1_6(167, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_1_6(168, 0) / Parameter_array_1_6(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(Parameter_array_1_6(169, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_1_6(170, 0) / Parameter_array_1_6(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_1_6(171, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array_1_6(172, 0) / Parameter_array_1_6(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_1_6(173, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(Parameter_array_1_6(174, 0) / Parameter_array_1_6(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_1_6(175, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(Parameter_array_1_6(176, 0) / Parameter_array_1_6(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_1_6(177, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_1_6(178, 0) / Parameter_array_1_6(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_1_6(179, 0), 31)
            ' Row 194 is the last row at offset 14, since 180 + 14 = 194.
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array_1_6(180, 0) / Parameter_array_1_6(180, 5))

            ' Row 195 reads index 312, which lies past the serial characters at 270 to 311. From
            ' row 196 the rows resume at index 181, so the offset here is 15.
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_1_6(312, 0) / Parameter_array_1_6(312, 5))
            ' Index 181 follows index 180 directly, so no array entry is skipped across the jump.
            ' Only the row count steps past row 195.
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_1_6(181, 0) / Parameter_array_1_6(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_1_6(182, 0) / Parameter_array_1_6(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_1_6(183, 0) / Parameter_array_1_6(183, 5))
            ' Indices 184 and 185 are both decoded with set 24, on rows 199 and 200.
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_1_6(184, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_1_6(185, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_1_6(186, 0) / Parameter_array_1_6(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_1_6(187, 0) / Parameter_array_1_6(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_1_6(188, 0) / Parameter_array_1_6(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_1_6(189, 0) / Parameter_array_1_6(189, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_1_6(190, 0) / Parameter_array_1_6(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(Parameter_array_1_6(191, 0), 23)

            ' Rows 207 to 218 repeat one pattern four times: a set 22 setting followed by two
            ' scaled values, starting at rows 207, 210, 213 and 216.
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(Parameter_array_1_6(192, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_1_6(193, 0) / Parameter_array_1_6(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_1_6(194, 0) / Parameter_array_1_6(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = GetStringFromInteger(Parameter_array_1_6(195, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_1_6(196, 0) / Parameter_array_1_6(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_1_6(197, 0) / Parameter_array_1_6(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = GetStringFromInteger(Parameter_array_1_6(198, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_1_6(199, 0) / Parameter_array_1_6(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_1_6(200, 0) / Parameter_array_1_6(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = GetStringFromInteger(Parameter_array_1_6(201, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_1_6(202, 0) / Parameter_array_1_6(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_1_6(203, 0) / Parameter_array_1_6(203, 5))
            ' Row 219, decoded with set 19, comes straight after that repeated pattern.
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = GetStringFromInteger(Parameter_array_1_6(204, 0), 19)

            ' Rows 220 and 221 use set 34 and then set 23, the same pair of sets as rows 177 and
            ' 178.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_1_6(205, 0), 34)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_1_6(206, 0), 23)
            ' The stored value is written as text with no factor applied.
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToString(Parameter_array_1_6(207, 0))
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_1_6(208, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_1_6(209, 0) / Parameter_array_1_6(209, 5))
            ' Rows 225 and 226 are two set 22 settings in a row, from indices 210 and 211.
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_1_6(210, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_1_6(211, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_1_6(212, 0) / Parameter_array_1_6(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_1_6(213, 0) / Parameter_array_1_6(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_1_6(214, 0) / Parameter_array_1_6(214, 5))
            ' Set 37 is used only here, for index 215.
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_1_6(215, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_1_6(216, 0) / Parameter_array_1_6(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_1_6(217, 0) / Parameter_array_1_6(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_1_6(218, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_1_6(219, 0) / Parameter_array_1_6(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_1_6(220, 0) / Parameter_array_1_6(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_1_6(221, 0) / Parameter_array_1_6(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_1_6(222, 0) / Parameter_array_1_6(222, 5))
            ' Rows 238, 241 and 244 are decoded with set 23. Two scaled rows follow each of the
            ' first two, and three follow the last.
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_1_6(223, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_1_6(224, 0) / Parameter_array_1_6(224, 5))
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_1_6(225, 0) / Parameter_array_1_6(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = GetStringFromInteger(Parameter_array_1_6(226, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_1_6(227, 0) / Parameter_array_1_6(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_1_6(228, 0) / Parameter_array_1_6(228, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_1_6(229, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_1_6(230, 0) / Parameter_array_1_6(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_1_6(231, 0) / Parameter_array_1_6(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_1_6(232, 0) / Parameter_array_1_6(232, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = GetStringFromInteger(Parameter_array_1_6(233, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_1_6(234, 0) / Parameter_array_1_6(234, 5))
            ' Rows 250 to 255 alternate a set 25 setting and a scaled value in three pairs,
            ' reading indices 235 to 240. Set 25 appears only in these three rows.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(Parameter_array_1_6(235, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_1_6(236, 0) / Parameter_array_1_6(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(Parameter_array_1_6(237, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_1_6(238, 0) / Parameter_array_1_6(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_1_6(239, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_1_6(240, 0) / Parameter_array_1_6(240, 5))

            ' Indices 241, 244 to 248 and 256 are shown as stored. Column 5 is not read for them,
            ' so their factor plays no part here.
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_1_6(241, 0))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_1_6(242, 0), 34)

            ' Set 41 is used only here, for index 243.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_1_6(243, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_1_6(244, 0))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_1_6(245, 0))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_1_6(246, 0))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_1_6(247, 0))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_1_6(248, 0))

            ' From this row to the last, the offset stays at 15: index 249 is on row 264 and index
            ' 269 on row 284.
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_1_6(249, 0) / Parameter_array_1_6(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_1_6(250, 0) / Parameter_array_1_6(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_1_6(251, 0) / Parameter_array_1_6(251, 5))
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_1_6(252, 0) / Parameter_array_1_6(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_1_6(253, 0) / Parameter_array_1_6(253, 5))
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_1_6(254, 0) / Parameter_array_1_6(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_1_6(255, 0) / Parameter_array_1_6(255, 5))
            ' Index 256 sits inside this scaled run but is written without a factor. Its row is
            ' the one exception between rows 264 and 284.
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_1_6(256, 0))
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_1_6(257, 0) / Parameter_array_1_6(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_1_6(258, 0) / Parameter_array_1_6(258, 5))

            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_1_6(259, 0) / Parameter_array_1_6(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_1_6(260, 0) / Parameter_array_1_6(260, 5))
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_1_6(261, 0) / Parameter_array_1_6(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_1_6(262, 0) / Parameter_array_1_6(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_1_6(263, 0) / Parameter_array_1_6(263, 5))
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_1_6(264, 0) / Parameter_array_1_6(264, 5))
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_1_6(265, 0) / Parameter_array_1_6(265, 5))
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_1_6(266, 0) / Parameter_array_1_6(266, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_1_6(267, 0) / Parameter_array_1_6(267, 5))
            ' Row 283, index 268, is the last row of the scaled run before the final ordinary
            ' setting at index 269.
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_1_6(268, 0) / Parameter_array_1_6(268, 5))

            ' Index 269 is the last ordinary setting. Indices from 270 on are only read as serial
            ' characters, plus 312 for row 195.
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_1_6(269, 0) / Parameter_array_1_6(269, 5))

            ' The auxiliary input names fill the rows skipped above. Entries 0 to 7 go to the name
            ' row of each block. Entry 8 goes to row 7 and entry 9 to row 145, outside the blocks.
            ' Aux_Inputs_Strings must hold at least ten entries. These rows are written last, so
            ' any failure earlier leaves them unchanged.
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Aux_Inputs_Strings(4)
            ' Entries 0 to 4 land six rows apart (30 to 54), and entries 5 to 7 land seven rows
            ' apart (61 to 75), matching the block lengths above.
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Aux_Inputs_Strings(7)
            ' Row 7 is the only row before row 12 that gets no array value. Its aux entry is
            ' written here, well after rows 0 to 11.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Aux_Inputs_Strings(8)
            ' Row 145 separates the rows read at offset 13 from those read at offset 14. Like row
            ' 7, it is written here rather than in index order.
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Aux_Inputs_Strings(9)

            ' Binding happens only after every row is written. Any exception above skips it. The
            ' rows written up to that point keep their new values in the table, but the grid keeps
            ' whatever source it had before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' A missing row, a missing array entry or a failed conversion ends filling at the row
            ' where it happened, and lands here.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            ' MsgBox is modal, so False reaches the caller only after the user closes the box. The
            ' table name set at the start stays "GC 1121" on this path too.
            Return False
        End Try
        ' True is returned only when every row was written and the table was bound to the grid.
        Return True
    End Function

End Class
