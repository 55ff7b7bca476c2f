' Copies the device parameter values held in ParameterArray_GC1211_R5_GC1212_R3 into column 3 of
' the first table of frmMain.DataSet_string, one table row per setting, then binds that table to
' the grid on frmFinalise. Column 0 of each parameter entry holds the raw value. Many rows divide
' it by the entry's column 5, many others pass it to GetStringFromInteger with a per-row number,
' and a few store it unscaled or with their own arithmetic. The serial number and three phone
' numbers are built one character at a time from parameters 271 to 312, and ten text rows are
' filled from myDefinitions.Aux_Inputs_Strings at the end. The parameter array and the auxiliary
' strings must be filled, and the table must already have its rows, before the call, since no rows
' are added here.
Imports System.Management

Partial Module M_GC1211_R5_1212_R3vb

    ''' <summary>
    ''' Returns True only when every assignment and the grid binding finish without an exception,
    ''' and False otherwise. Tables(0) must already exist with at least 286 rows, indices 0 to 285,
    ''' and at least four columns, because rows are written by index and never created. The
    ''' parameter array must have entries up to index 313 with a column 5. Ratio rows divide column
    ''' 0 by column 5, so a raw 125 with a divisor of 10 stores 12.5. Row 174 stores twice the raw
    ''' value plus one: a raw 3 gives (3 + 1) * 2 = 8. Rows 257, 260 to 264 and 272 store the raw
    ''' value as a Double without dividing. Row 223 stores its raw value as text. Row 177 stores its
    ''' ratio as text. If the elements are integers or Doubles, Visual Basic's / operator yields a
    ''' Double, so a zero divisor gives Infinity or NaN rather than an exception.
    ''' </summary>
    Public Function PrepareDataTable_GC1212_1211() As Boolean

        ' The single Try block spans the whole mapping, so a failure at any row stops every later
        ' step, including the auxiliary text rows and the grid binding. Assignments already made
        ' are not undone. If the assignment for row 80 throws, rows written earlier in the
        ' sequence keep their new values. Row 80, every row after it, and the text rows such as 7
        ' and 30 keep their previous contents. If column 3 is typed, each value is converted to
        ' that type when assigned, and a value that cannot be converted raises an exception that
        ' ends here with False.
        Try
            ' The serial loop and all three phone loops share this index, and each For statement
            ' resets it to 0, so nothing carries from one loop to the next. In each loop k is both
            ' the offset added to the first parameter index and the string position written. This
            ' ties parameter 271 + k to serial character k and, for example, parameter 283 + k to
            ' server digit k.
            Dim k As Int32
            ' Holds one character at a time for the serial number and phone number loops.
            Dim ch As Char
            ' Twelve-character working buffer for the serial number, and only its length matters.
            ' Remove(k, 1) needs position k to exist, and the loop writes positions 0 to 11, so
            ' exactly twelve characters let every position be replaced with none left over. A
            ' longer starting string would leave its extra tail in the stored serial. A shorter
            ' one would make Remove throw and end the method with False. After the loop each
            ' starting character has been overwritten, so the initial text never reaches row 8.
            Dim myDeviceSerialNumber As String = "ABC123DE4567"
            ' The same length rule applies to this ten-character phone number buffer. Each of the
            ' server, dealer and owner loops overwrites all ten positions. So the buffer carries nothing
            ' from one field to the next, and its initial characters never appear in a row.
            Dim PhoneNumber As String = "0000000000"
            ' The table is renamed before any row is touched, so the new name stays even when a
            ' later step fails and the function returns False. The name is fixed text and does not
            ' depend on the parameter values.
            frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_v1_13"
            ' row0 
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(0, 0), 21)
            ' row1
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(1, 0), 33)
            ' row2
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(2, 0), 22)
            ' row3
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(3, 0), 22)
            ' row4
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(4, 0), 22)
            ' row5
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(5, 0) / ParameterArray_GC1211_R5_GC1212_R3(5, 5))
            ' row6
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(6, 0), 22)
            ' row 8
            For k = 0 To 11
                ' Each serial parameter is treated as a character code: an integer value of 65
                ' becomes 'A' and 48 becomes '0'. For integral values Convert.ToChar accepts only
                ' codes from 0 to 65535 and throws an OverflowException for a negative or larger
                ' code. That sends control to the Catch block, leaving row 8 and every later row
                ' unwritten. Parameters 271 to 282 feed this loop, so the serial run ends just
                ' before the server run at 283.
                ch = Convert.ToChar(ParameterArray_GC1211_R5_GC1212_R3(271 + k, 0))
                ' Removing and then inserting at the same index replaces one character and keeps
                ' the length at twelve. The order matters: inserting first and then removing at k
                ' would delete the character just inserted and leave the buffer unchanged. With k
                ' = 3 and a code of 55, the character at position 3 is dropped, leaving eleven
                ' characters, and '7' is put back at position 3.
                myDeviceSerialNumber = myDeviceSerialNumber.Remove(k, 1)
                ' After this step position k holds the character from parameter 271 + k, and every
                ' position before k already holds an earlier parameter's character. The buffer is
                ' therefore filled strictly left to right, and the twelfth pass completes it.
                myDeviceSerialNumber = myDeviceSerialNumber.Insert(k, ch)
            Next k
            ' Row 8 is written only after all twelve positions are filled; storing inside the loop
            ' would save partly built text. Row 7, just above it, is filled from
            ' Aux_Inputs_Strings(8) at the end of the method, not here.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = myDeviceSerialNumber

            ' The server, dealer and owner numbers each take ten consecutive parameters and fill
            ' the same ten-character buffer in turn.
            For k = 0 To 9 ' Server
                ' Each phone number parameter becomes its decimal text, and only the first character of
                ' that text is kept. 7 gives '7', but 12 gives '1' and -3 gives '-'. So each
                ' parameter adds exactly one character to the phone number, and a value of 10 or
                ' more is cut to its leading digit. The serial number loop above works
                ' differently: it reads values as character codes, not as digits.
                ch = CChar(Convert.ToString(ParameterArray_GC1211_R5_GC1212_R3(283 + k, 0)))
                ' The same remove-then-insert pair as in the serial loop keeps the phone buffer at
                ' ten characters. With k running 0 to 9 every position is replaced, and k never
                ' reaches 10, where Remove(10, 1) would throw on a ten-character string.
                PhoneNumber = PhoneNumber.Remove(k, 1)
                ' For a server run of 0, 4, 1, 2, 3, 4, 5, 6, 7, 8 in parameters 283 to 292, the
                ' buffer reads "0412345678" after the tenth pass. That exact text goes to row 9,
                ' leading zero included, because digits are kept as characters rather than parsed
                ' as a number.
                PhoneNumber = PhoneNumber.Insert(k, ch)
            Next k
            ' The server number is stored before the buffer is reused for the dealer. Remove and Insert
            ' build a new string each time, so the stored value is not changed by the next loop.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = PhoneNumber

            ' Dealer number characters come from parameters 293 to 302, directly after the ten
            ' server parameters. The serial range and the three phone ranges follow each other
            ' without gaps and must not overlap.
            For k = 0 To 9 ' Dealer
                ' As for the server, only the first character of each value's decimal text is kept.
                ch = CChar(Convert.ToString(ParameterArray_GC1211_R5_GC1212_R3(293 + k, 0)))
                ' Dealer characters replace the server characters still in the buffer one position
                ' at a time. At k = 4, positions 0 to 4 hold dealer characters and positions 5 to
                ' 9 still hold server characters. Only after the tenth pass is the text purely the
                ' dealer number.
                PhoneNumber = PhoneNumber.Remove(k, 1)
                ' A dealer parameter of 0 adds the character '0', so zeros at the start of the
                ' dealer number survive into row 10 just as they do for the server.
                PhoneNumber = PhoneNumber.Insert(k, ch)
            Next k
            ' Stored before the owner loop reuses the buffer.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = PhoneNumber

            ' Owner number characters come from parameters 303 to 312. Parameter 313, the next
            ' one, is read separately for row 196.
            For k = 0 To 9 ' Owner
                ' Only the first character of the value's text is kept, so a fractional value such
                ' as 3.7 would give '3', not a rounded '4'. The first character is a digit for
                ' non-negative values and the minus sign for negative ones.
                ch = CChar(Convert.ToString(ParameterArray_GC1211_R5_GC1212_R3(303 + k, 0)))
                ' Every owner position is overwritten, so no dealer character can remain in row
                ' 11. If the loop bound were lowered, the trailing dealer characters from row 10
                ' would show up at the end of the owner number.
                PhoneNumber = PhoneNumber.Remove(k, 1)
                ' After the last pass, with k = 9, the buffer holds only owner characters in
                ' parameter order: parameter 303 at position 0 through parameter 312 at position
                ' 9.
                PhoneNumber = PhoneNumber.Insert(k, ch)
            Next k
            ' Rows 9, 10 and 11 are filled in the order server, dealer, owner, matching the order
            ' in which the buffer is reused. Row 12 below returns to the sequential parameters at
            ' index 7, right after parameters 0 to 6 used for rows 0 to 6. From there each row
            ' number runs five ahead of its parameter index up to row 29 and parameter 24.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = PhoneNumber

            ' row 12
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(7, 0), 39)
            ' row 13
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(8, 0) / ParameterArray_GC1211_R5_GC1212_R3(8, 5))
            ' row 14
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(9, 0), 40)
            ' row 15
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(10, 0), 23)
            ' row 16
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(11, 0) / ParameterArray_GC1211_R5_GC1212_R3(11, 5))
            ' row 17
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(12, 0), 22)
            ' row 18
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(13, 0), 23)
            ' row 19
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(14, 0) / ParameterArray_GC1211_R5_GC1212_R3(14, 5))
            ' row 20
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(15, 0), 22)
            ' row 21
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(16, 0), 22)
            ' row 22
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(17, 0) / ParameterArray_GC1211_R5_GC1212_R3(17, 5))
            ' row 23
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(18, 0), 22)
            ' row 24
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(19, 0) / ParameterArray_GC1211_R5_GC1212_R3(19, 5))
            ' row 25
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(20, 0) / ParameterArray_GC1211_R5_GC1212_R3(20, 5))
            ' row 26
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(21, 0), 22)
            ' row 27
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(22, 0) / ParameterArray_GC1211_R5_GC1212_R3(22, 5))
            ' row 28
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(23, 0), 23)
            ' row 29
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(24, 0), 2)
            ' row 31
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(25, 0), 29)
            ' row 32
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(26, 0), 24)
            ' row 33
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(27, 0), 6)
            ' row 34
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(28, 0) / ParameterArray_GC1211_R5_GC1212_R3(28, 5))
            ' row 35
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(29, 0), 2)
            ' row 37
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(30, 0), 29)
            ' row 38
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(31, 0), 24)
            ' row 39
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(32, 0), 6)
            ' row 40
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(33, 0) / ParameterArray_GC1211_R5_GC1212_R3(33, 5))
            ' row 41
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(34, 0), 2)
            ' row 43
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(35, 0), 29)
            ' row 44
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(36, 0), 24)
            ' row 45
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(37, 0), 6)
            ' row 46
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(38, 0) / ParameterArray_GC1211_R5_GC1212_R3(38, 5))
            ' row 47
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(39, 0), 2)
            ' row 49
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(40, 0), 29)
            ' row 50
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(41, 0), 24)
            ' row 51
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(42, 0), 6)
            ' row 52
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(43, 0) / ParameterArray_GC1211_R5_GC1212_R3(43, 5))
            ' row 53
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(44, 0), 2)
            ' row 55
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(45, 0), 29)
            ' row 56
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(46, 0), 24)
            ' row 57
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(47, 0), 6)
            ' row 58
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(48, 0) / ParameterArray_GC1211_R5_GC1212_R3(48, 5))
            ' row 59
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(49, 0), 7)
            ' row 60
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(50, 0), 2)
            ' row 62
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(51, 0), 29)
            ' row 63
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(52, 0), 24)
            ' row 64
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(53, 0), 6)
            ' row 65
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(54, 0) / ParameterArray_GC1211_R5_GC1212_R3(54, 5))
            ' row 66
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(55, 0), 8)
            ' row 67
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(56, 0), 2)
            ' row 69
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(57, 0), 29)
            ' row 70
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(58, 0), 24)
            ' row 71
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(59, 0), 6)
            ' row 72
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(60, 0) / ParameterArray_GC1211_R5_GC1212_R3(60, 5))
            ' row 73
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(61, 0), 9)
            ' row 74
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(62, 0), 2)

            ' row 76
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(63, 0), 29)
            ' row 77
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(64, 0), 24)
            ' row 78
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(65, 0), 6)
            ' row 79
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(66, 0) / ParameterArray_GC1211_R5_GC1212_R3(66, 5))
            ' row 80
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(67, 0) / ParameterArray_GC1211_R5_GC1212_R3(67, 5))
            ' row 81
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(68, 0) / ParameterArray_GC1211_R5_GC1212_R3(68, 5))
            ' row 82
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(69, 0) / ParameterArray_GC1211_R5_GC1212_R3(69, 5))
            ' row 83
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(70, 0) / ParameterArray_GC1211_R5_GC1212_R3(70, 5))
            ' row 84
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(71, 0) / ParameterArray_GC1211_R5_GC1212_R3(71, 5))
            ' row 85
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(72, 0) / ParameterArray_GC1211_R5_GC1212_R3(72, 5))
            ' row 86
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(73, 0) / ParameterArray_GC1211_R5_GC1212_R3(73, 5))
            ' row 87
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(74, 0) / ParameterArray_GC1211_R5_GC1212_R3(74, 5))
            ' row 88
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(75, 0) / ParameterArray_GC1211_R5_GC1212_R3(75, 5))
            ' row 89
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(76, 0) / ParameterArray_GC1211_R5_GC1212_R3(76, 5))
            ' row 90
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(77, 0) / ParameterArray_GC1211_R5_GC1212_R3(77, 5))
            ' row 91
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(78, 0) / ParameterArray_GC1211_R5_GC1212_R3(78, 5))
            ' row 92
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(79, 0) / ParameterArray_GC1211_R5_GC1212_R3(79, 5))
            ' row 93
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(80, 0) / ParameterArray_GC1211_R5_GC1212_R3(80, 5))
            ' row 94
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(81, 0) / ParameterArray_GC1211_R5_GC1212_R3(81, 5))
            ' row 95
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(82, 0) / ParameterArray_GC1211_R5_GC1212_R3(82, 5))
            ' row 96
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(83, 0) / ParameterArray_GC1211_R5_GC1212_R3(83, 5))
            ' row 97
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(84, 0) / ParameterArray_GC1211_R5_GC1212_R3(84, 5))
            ' row 98
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(85, 0) / ParameterArray_GC1211_R5_GC1212_R3(85, 5))
            ' row 99
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(86, 0) / ParameterArray_GC1211_R5_GC1212_R3(86, 5))
            ' row 100
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(87, 0) / ParameterArray_GC1211_R5_GC1212_R3(87, 5))
            ' row 101
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(88, 0) / ParameterArray_GC1211_R5_GC1212_R3(88, 5))
            ' row 102
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(89, 0) / ParameterArray_GC1211_R5_GC1212_R3(89, 5))
            ' row 103
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(90, 0) / ParameterArray_GC1211_R5_GC1212_R3(90, 5))
            ' row 104
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(91, 0) / ParameterArray_GC1211_R5_GC1212_R3(91, 5))
            ' row 105
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(92, 0) / ParameterArray_GC1211_R5_GC1212_R3(92, 5))
            ' row 106
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(93, 0) / ParameterArray_GC1211_R5_GC1212_R3(93, 5))
            ' row 107
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(94, 0) / ParameterArray_GC1211_R5_GC1212_R3(94, 5))
            ' row 108
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(95, 0) / ParameterArray_GC1211_R5_GC1212_R3(95, 5))
            ' row 109
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(96, 0) / ParameterArray_GC1211_R5_GC1212_R3(96, 5))
            ' row 110
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(97, 0) / ParameterArray_GC1211_R5_GC1212_R3(97, 5))
            ' row 111
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(98, 0) / ParameterArray_GC1211_R5_GC1212_R3(98, 5))
            ' row 112
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(99, 0) / ParameterArray_GC1211_R5_GC1212_R3(99, 5))
            ' row 113
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(100, 0) / ParameterArray_GC1211_R5_GC1212_R3(100, 5))
            ' row 114
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(101, 0) / ParameterArray_GC1211_R5_GC1212_R3(101, 5))
            ' row 115
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(102, 0) / ParameterArray_GC1211_R5_GC1212_R3(102, 5))
            ' row 116
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(103, 0) / ParameterArray_GC1211_R5_GC1212_R3(103, 5))
            ' row 117
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(104, 0) / ParameterArray_GC1211_R5_GC1212_R3(104, 5))
            ' row 118
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(105, 0) / ParameterArray_GC1211_R5_GC1212_R3(105, 5))
            ' row 119
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(106, 0) / ParameterArray_GC1211_R5_GC1212_R3(106, 5))
            ' row 120
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(107, 0) / ParameterArray_GC1211_R5_GC1212_R3(107, 5))
            ' row 121
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(108, 0) / ParameterArray_GC1211_R5_GC1212_R3(108, 5))
            ' row 122
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(109, 0) / ParameterArray_GC1211_R5_GC1212_R3(109, 5))
            ' row 123
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(110, 0) / ParameterArray_GC1211_R5_GC1212_R3(110, 5))
            ' row 124
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(111, 0) / ParameterArray_GC1211_R5_GC1212_R3(111, 5))
            ' row 125
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(112, 0) / ParameterArray_GC1211_R5_GC1212_R3(112, 5))
            ' row 126
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(113, 0) / ParameterArray_GC1211_R5_GC1212_R3(113, 5))
            ' row 127
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(114, 0) / ParameterArray_GC1211_R5_GC1212_R3(114, 5))
            ' row 128
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(115, 0) / ParameterArray_GC1211_R5_GC1212_R3(115, 5))
            ' row 129
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(116, 0) / ParameterArray_GC1211_R5_GC1212_R3(116, 5))
            ' row 130
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(117, 0) / ParameterArray_GC1211_R5_GC1212_R3(117, 5))
            ' row 131
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(118, 0) / ParameterArray_GC1211_R5_GC1212_R3(118, 5))
            ' row 132
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(119, 0) / ParameterArray_GC1211_R5_GC1212_R3(119, 5))
            ' row 133
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(120, 0) / ParameterArray_GC1211_R5_GC1212_R3(120, 5))
            ' row 134
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(121, 0) / ParameterArray_GC1211_R5_GC1212_R3(121, 5))
            ' row 135
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(122, 0) / ParameterArray_GC1211_R5_GC1212_R3(122, 5))
            ' row 136
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(123, 0) / ParameterArray_GC1211_R5_GC1212_R3(123, 5))
            ' row 137
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(124, 0) / ParameterArray_GC1211_R5_GC1212_R3(124, 5))
            ' row 138
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(125, 0) / ParameterArray_GC1211_R5_GC1212_R3(125, 5))
            ' row 139
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(126, 0) / ParameterArray_GC1211_R5_GC1212_R3(126, 5))

            ''''''''''''''''''''' Start  Configuration Tone 3
            ' row 146
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(132, 0), 15)
            ' row 147
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(133, 0), 30)
            ' row 148
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(134, 0), 15)
            ' row 149 
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(135, 0), 30)
            ' row 150 
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(136, 0), 15)
            ' row 151 
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(137, 0), 30)
            ' row 152 
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(138, 0), 15)
            ' row 153 
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(139, 0), 30)
            ' row 154
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(140, 0), 15)
            ' row 155
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(141, 0), 30)
            ' row 156
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(142, 0), 15)

            ' row 157
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(143, 0), 30)
            ' row 158
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(144, 0) / ParameterArray_GC1211_R5_GC1212_R3(144, 5))
            ' row 159
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(145, 0) / ParameterArray_GC1211_R5_GC1212_R3(145, 5))
            ' row 160
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(146, 0) / ParameterArray_GC1211_R5_GC1212_R3(146, 5))
            ' row 161
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(147, 0) / ParameterArray_GC1211_R5_GC1212_R3(147, 5))
            ' row 162
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(148, 0) / ParameterArray_GC1211_R5_GC1212_R3(148, 5))
            ' row 163
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(149, 0) / ParameterArray_GC1211_R5_GC1212_R3(149, 5))
            ' row 164
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(150, 0) / ParameterArray_GC1211_R5_GC1212_R3(150, 5))
            ' row 165
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(151, 0) / ParameterArray_GC1211_R5_GC1212_R3(151, 5))
            ' row 166
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(152, 0) / ParameterArray_GC1211_R5_GC1212_R3(152, 5))
            ' row for sum Literal Numbers
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(153, 0) / ParameterArray_GC1211_R5_GC1212_R3(153, 5))

            ' row 168 
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(154, 0) / ParameterArray_GC1211_R5_GC1212_R3(154, 5))
            ' row 169 
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(155, 0) / ParameterArray_GC1211_R5_GC1212_R3(155, 5))
            ' row 170
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(156, 0) / ParameterArray_GC1211_R5_GC1212_R3(156, 5))
            ' row 171
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(157, 0) / ParameterArray_GC1211_R5_GC1212_R3(157, 5))
            ' row 172
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(158, 0) / ParameterArray_GC1211_R5_GC1212_R3(158, 5))




            'row 173
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(159, 0), 31)

            ' row 174
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToString((ParameterArray_GC1211_R5_GC1212_R3(160, 0) + 1) * 2)

            ' row 175
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(161, 0), 19)
            ' row 176
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(162, 0) / ParameterArray_GC1211_R5_GC1212_R3(162, 5))
            ' row 177
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToString((ParameterArray_GC1211_R5_GC1212_R3(163, 0) / ParameterArray_GC1211_R5_GC1212_R3(163, 5)))
            ' row 178
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(164, 0), 34)

            ' row 179
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(165, 0), 23)

            '''''''''''''''''''''' start setup key press '''''''''''

            ' row 180
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(166, 0), 31)
            ' row 181
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(167, 0) / ParameterArray_GC1211_R5_GC1212_R3(167, 5))
            ' row 182
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(168, 0), 31)
            ' row 183
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(169, 0) / ParameterArray_GC1211_R5_GC1212_R3(169, 5))
            ' row 184
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(170, 0), 31)
            '  row 185
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(171, 0) / ParameterArray_GC1211_R5_GC1212_R3(171, 5))
            ' row 186
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(172, 0), 31)
            ' row 187
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(173, 0) / ParameterArray_GC1211_R5_GC1212_R3(173, 5))
            ' row 188
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(174, 0), 31)
            ' row 189
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(175, 0) / ParameterArray_GC1211_R5_GC1212_R3(175, 5))
            ' row 190
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(176, 0), 31)

            ' row 191
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(177, 0) / ParameterArray_GC1211_R5_GC1212_R3(177, 5))
            ' row 192
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(178, 0), 31)
            ' row 193
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(179, 0) / ParameterArray_GC1211_R5_GC1212_R3(179, 5))
            ' row 194
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(180, 0), 31)
            ' row 195
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(181, 0) / ParameterArray_GC1211_R5_GC1212_R3(181, 5))

            '''''''''' end note setup key press '''''''''''''''''
            ' row 196
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(313, 0) / ParameterArray_GC1211_R5_GC1212_R3(313, 5))

            ' row 197 hour count counter
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(182, 0) / ParameterArray_GC1211_R5_GC1212_R3(182, 5))

            ' row 198 HH1 Prealarm delay time
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(183, 0) / ParameterArray_GC1211_R5_GC1212_R3(183, 5))
            ' row 199 hl1 Prealarm delay time
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(184, 0) / ParameterArray_GC1211_R5_GC1212_R3(184, 5))

            'row 200
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(185, 0), 24)
            'row 201
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(186, 0), 24)
            'row 202
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(187, 0) / ParameterArray_GC1211_R5_GC1212_R3(187, 5))
            'row 203
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(188, 0) / ParameterArray_GC1211_R5_GC1212_R3(188, 5))
            'row 204
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(189, 0) / ParameterArray_GC1211_R5_GC1212_R3(189, 5))
            'row 205
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(190, 0) / ParameterArray_GC1211_R5_GC1212_R3(190, 5))
            'row 206
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(191, 0) / ParameterArray_GC1211_R5_GC1212_R3(191, 5))
            ' row 207
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(192, 0), 23)
            ' row 208
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(193, 0), 19)
            ' row 209
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(194, 0), 22)
            ' row 210
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(195, 0), 26)
            ' row 211
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(196, 0), 22)
            ' row 212
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(197, 0) / ParameterArray_GC1211_R5_GC1212_R3(197, 5))
            ' row 213
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(198, 0) / ParameterArray_GC1211_R5_GC1212_R3(198, 5))
            ' row 214
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(199, 0), 22)

            ' row 215
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(200, 0) / ParameterArray_GC1211_R5_GC1212_R3(200, 5))
            ' row 216
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(201, 0) / ParameterArray_GC1211_R5_GC1212_R3(201, 5))
            ' row 217
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(202, 0), 22)
            ' row 218
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(203, 0) / ParameterArray_GC1211_R5_GC1212_R3(203, 5))
            ' row 219
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(204, 0) / ParameterArray_GC1211_R5_GC1212_R3(204, 5))
            ' row 220
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(205, 0), 22)

            ' row 221
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(206, 0) / ParameterArray_GC1211_R5_GC1212_R3(206, 5))
            ' row 222
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(207, 0) / ParameterArray_GC1211_R5_GC1212_R3(207, 5))
            ' row 223
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToString(ParameterArray_GC1211_R5_GC1212_R3(208, 0))
            ' row 224
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(209, 0), 22)
            ' row 225
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(210, 0) / ParameterArray_GC1211_R5_GC1212_R3(210, 5))
            ' row 226
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(211, 0), 22)
            ' row 227
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(212, 0), 22)
            ' row 228
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(213, 0) / ParameterArray_GC1211_R5_GC1212_R3(213, 5))
            ' row 229
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(214, 0) / ParameterArray_GC1211_R5_GC1212_R3(214, 5))
            ' row 230
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(215, 0) / ParameterArray_GC1211_R5_GC1212_R3(215, 5))
            ' row 231
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(216, 0), 37)
            ' row 232
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(217, 0) / ParameterArray_GC1211_R5_GC1212_R3(217, 5))
            ' row 233
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(218, 0) / ParameterArray_GC1211_R5_GC1212_R3(218, 5))
            ' row 234
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(219, 0), 22)
            ' row 235
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(220, 0) / ParameterArray_GC1211_R5_GC1212_R3(220, 5))
            ' row 236
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(221, 0) / ParameterArray_GC1211_R5_GC1212_R3(221, 5))
            ' row 237
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(222, 0) / ParameterArray_GC1211_R5_GC1212_R3(222, 5))
            ' row 238
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(223, 0) / ParameterArray_GC1211_R5_GC1212_R3(223, 5))
            ' row 239
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(224, 0), 23)
            ' row 240
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(225, 0) / ParameterArray_GC1211_R5_GC1212_R3(225, 5))
            ' row 241
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(226, 0) / ParameterArray_GC1211_R5_GC1212_R3(226, 5))
            ' row 242
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(227, 0), 23)
            ' row 243
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(228, 0) / ParameterArray_GC1211_R5_GC1212_R3(228, 5))
            ' row 244
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(229, 0) / ParameterArray_GC1211_R5_GC1212_R3(229, 5))
            ' row 245
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(230, 0), 23)
            ' row 246
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(231, 0) / ParameterArray_GC1211_R5_GC1212_R3(231, 5))
            ' row 247
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(232, 0) / ParameterArray_GC1211_R5_GC1212_R3(232, 5))
            ' row 248
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(233, 0) / ParameterArray_GC1211_R5_GC1212_R3(233, 5))
            ' row 249
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(234, 0), 22)
            ' row 250
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(235, 0) / ParameterArray_GC1211_R5_GC1212_R3(235, 5))
            ' row 251
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(236, 0), 25)
            ' row 252
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(237, 0) / ParameterArray_GC1211_R5_GC1212_R3(237, 5))
            ' row 253
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(238, 0), 25)
            ' row 254
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(239, 0) / ParameterArray_GC1211_R5_GC1212_R3(239, 5))
            ' row 255
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(240, 0), 25)
            ' row 256
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(241, 0) / ParameterArray_GC1211_R5_GC1212_R3(241, 5))
            ' row 257
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(242, 0))
            ' row 258 Service_Date_Year
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(243, 0), 34)
            ' row 259 Service_Date_Month
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R5_GC1212_R3(244, 0), 41)
            ' row 260 Min_Span
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(245, 0))
            ' row 261 max_span
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(246, 0))

            ' row 262 min_zero
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(247, 0))
            ' row 263 max_zero
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(248, 0))
            ' row 264 current consumption
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(249, 0))
            'row 265 max_noise_level
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(250, 0) / ParameterArray_GC1211_R5_GC1212_R3(250, 5))
            'row 266 max_noise_level_new
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(251, 0) / ParameterArray_GC1211_R5_GC1212_R3(251, 5))
            'row 267 first_zero
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(252, 0) / ParameterArray_GC1211_R5_GC1212_R3(252, 5))
            'row 268 last_zero
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(253, 0) / ParameterArray_GC1211_R5_GC1212_R3(253, 5))
            'row 269 sensor_zero
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(254, 0) / ParameterArray_GC1211_R5_GC1212_R3(254, 5))
            ' row 270 sensor_span
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(255, 0) / ParameterArray_GC1211_R5_GC1212_R3(255, 5))
            ' row 271 prev_config_id
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(256, 0) / ParameterArray_GC1211_R5_GC1212_R3(256, 5))
            ' row 272 signal volume 1
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(257, 0))
            ' row 273 turn on dd
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(258, 0) / ParameterArray_GC1211_R5_GC1212_R3(258, 5))
            ' row 274 turn on hh
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(259, 0) / ParameterArray_GC1211_R5_GC1212_R3(259, 5))
            ' row 275 turn on mm
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(260, 0) / ParameterArray_GC1211_R5_GC1212_R3(260, 5))
            ' row 276 turn on ss
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(261, 0) / ParameterArray_GC1211_R5_GC1212_R3(261, 5))
            ' row 277 turn off dd
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(262, 0) / ParameterArray_GC1211_R5_GC1212_R3(262, 5))
            ' row 278 turn off hh
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(263, 0) / ParameterArray_GC1211_R5_GC1212_R3(263, 5))
            ' row 279 turn off mm
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(264, 0) / ParameterArray_GC1211_R5_GC1212_R3(264, 5))
            ' row 280 turn off ss
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(265, 0) / ParameterArray_GC1211_R5_GC1212_R3(265, 5))
            ' row 281 F5_LCD_Time
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(266, 0) / ParameterArray_GC1211_R5_GC1212_R3(266, 5))
            ' row 282 LL1_mA
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(267, 0) / ParameterArray_GC1211_R5_GC1212_R3(267, 5))
            ' row 283 LL2_mA
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(268, 0) / ParameterArray_GC1211_R5_GC1212_R3(268, 5))
            ' row 284 nP_mA
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(269, 0) / ParameterArray_GC1211_R5_GC1212_R3(269, 5))
            ' row 285 F_mA
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R5_GC1212_R3(270, 0) / ParameterArray_GC1211_R5_GC1212_R3(270, 5))

            ' rows with auxiliary input texts
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' The ten text rows are written only after every parameter row has succeeded.
            ' Aux_Inputs_Strings must hold at least ten entries, indices 0 to 9; a shorter array
            ' throws here and returns False with the parameter rows already filled. Each text row
            ' sits in a gap the parameter mapping leaves open. Row 29 uses parameter 24, row 30
            ' holds Aux_Inputs_Strings(0), and row 31 continues with parameter 25, so each text
            ' row pushes the row-to-parameter offset up by one.
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            ' Rows 30, 36, 42, 48 and 54 are six apart because each is followed by a block of five
            ' parameter rows with the same pattern. For example, rows 37 to 41 read parameters 30
            ' to 34, passing numbers 29, 24 and 6 to GetStringFromInteger, then a ratio, then
            ' number 2.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            ' Row 48 heads the block of rows 49 to 53, fed by parameters 40 to 44. At row 43 the
            ' offset is 8 (parameter 35), and after this text row it becomes 9.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            ' After row 54 the blocks grow to six parameter rows. Rows 59, 66 and 73 add an extra
            ' entry, passing 7, 8 and 9 to GetStringFromInteger, so the following text rows are
            ' seven apart: 61, 68 and 75.
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            ' Row 61 lies between row 60, which uses parameter 50, and row 62, which uses
            ' parameter 51, so this text consumes no parameter index.
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            ' Row 68 lies between row 67 (parameter 56) and row 69 (parameter 57); the rows around
            ' it keep the six-row block pattern that began at row 55.
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            ' Row 75 is the last text row of the repeating blocks. After it, rows 76 to 139 map
            ' parameters 63 to 126 at a constant offset of 13, with no further gaps.
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            ' Index 8 goes to row 7, ahead of the serial number in row 8, so the array index order
            ' does not follow row order. Row 7 is the gap between row 6 (parameter 6) and the
            ' serial row.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = myDefinitions.Aux_Inputs_Strings(8)
            ' Index 9 goes to row 145, just before row 146, which reads parameter 132. Rows 140 to
            ' 144 are not assigned anywhere in this method and keep whatever the table already
            ' held, and parameters 127 to 131 are not read.
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = myDefinitions.Aux_Inputs_Strings(9)

            ' Binding happens only after every row is written, so the grid never shows a
            ' half-filled table from this call. The grid is bound to the same DataTable object
            ' that frmMain holds, so it shows the rows as they now stand in that table. On an
            ' earlier failure this line is skipped and the grid keeps its previous source.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' Any exception from a row index, an array index, a character conversion, a column
            ' conversion or the auxiliary strings ends up here. It is discarded without a message,
            ' and the caller sees only False. Because Exit Function leaves at once, the True
            ' assignment below is never reached on this path.
            PrepareDataTable_GC1212_1211 = False
            Exit Function
        End Try
        ' Reached only when the Try block finished without an exception, so True means every row
        ' write and the grid binding completed.
        PrepareDataTable_GC1212_1211 = True
    End Function


End Module
