' Turns the raw entries of Parameter_array_1_1 into display values in column 3 of the first table
' of frmMain.DataSet_string, then binds that table to the grid on frmFinalise. Each row gets its
' value in one of several ways: the entry and a per-row number are passed to GetStringFromInteger;
' the entry is divided by its own column 5; the entry is converted as is; or the row is built
' character by character from a run of entries. Ten rows take entries of Aux_Inputs_Strings
' instead, and these are written only after every array row. The array, the string entries and the
' dataset are shared state that must already be filled before the call. Any exception becomes a
' message box and a False result, and the cells already written keep their new values.
Option Explicit On
Option Infer Off

Imports System.Object
Imports System
Imports System.Management
Imports System.Collections.Generic
Imports System.Data.SqlClient

Partial Public Class MyFunctions
    ''' <summary>
    ''' Generates the datatable for parameter set v1.1
    ''' </summary>
    Friend Shared Function PrepareDatatable_1_1() As Boolean

        ' Fills column 3 of frmMain.DataSet_string table 0 from Parameter_array_1_1 and
        ' Aux_Inputs_Strings, then shows the table on frmFinalise. The table needs at least 285
        ' rows and 4 columns. The array is read at indices 0 to 312, in columns 0 and
        ' 5. Aux_Inputs_Strings needs indices 0 to 9. Other columns of the table are left as they
        ' are.
        Try

            ' CurrentChar is shared by all four character loops. Each pass assigns it before using
            ' it, so no value carries from one loop into the next.
            Dim CurrentChar As Char
            ' Only the length of this starting value matters. The loop below removes and reinserts
            ' each of its 12 positions, 0 to 11, so none of its starting characters reach row 8. A
            ' starting string shorter than 12 would make Remove throw on the last pass. A longer
            ' one would keep its extra tail characters in the result.
            Dim EngineId As String : EngineId = "ABC123DE4567"
            ' The same holds for the three phone numbers: length 10, every character replaced
            ' before use, loop bound 9.
            Dim PhoneNumber As String : PhoneNumber = "0000000000"

            ' The table is renamed before any cell is written. If a later line throws and the
            ' Catch returns False, the table still carries this name. Rows are only updated here,
            ' never added.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_1"
            ' Rows 0 to 6 read the array entry whose index equals the row number. Each
            ' GetStringFromInteger call gets the raw column 0 entry and a second number fixed for
            ' that row. Rows that share a number, such as the 22 used for rows 2, 3, 4 and 6, all
            ' pass it the same way.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = GetStringFromInteger(Parameter_array_1_1(0, 0), 21)
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_1_1(1, 0), 33)
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_1(2, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_1_1(3, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_1(4, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = Convert.ToDouble(Parameter_array_1_1(5, 0) / Parameter_array_1_1(5, 5))
            ' Row 6 is the last row whose number equals its array index. Row 7 is skipped here and
            ' later takes Aux_Inputs_Strings(8). Rows 8 to 11 come from the character loops, which
            ' read indices 270 to 311.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_1_1(6, 0), 22)

            'Product id is in not integer.
            For i As Integer = 0 To 11
                ' Unlike the phone number loops below, Convert.ToChar takes the element's value as a
                ' character code rather than its digit text, so 65 becomes the character "A". A
                ' value that cannot be converted to a Char throws and aborts the whole fill.
                CurrentChar = Convert.ToChar(Parameter_array_1_1(270 + i, 0))
                EngineId = EngineId.Remove(i, 1)                                                'Removes the charater that already exists in the location
                EngineId = EngineId.Insert(i, CurrentChar)                                      'Insert the character read from memory
            Next

            ' Row 8 receives the 12-character text built from indices 270 to 281. Those indices
            ' lie after the last plain entry, 269. So the character rows sit near the top of the
            ' table but take their data from the end of the array.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = EngineId

            For i As Integer = 0 To 9
                ' Here each element is first written as decimal text, and CChar keeps only the
                ' first character of that text. The elements are therefore expected to hold single
                ' digits: 7 gives the character "7". This differs from the loop above, where the
                ' number itself is the character code.
                CurrentChar = CChar(Convert.ToString(Parameter_array_1_1(282 + i, 0)))
                ' Remove followed by Insert at index i replaces exactly one position. The string
                ' stays 10 characters long, so position i + 1 still exists on the next pass.
                PhoneNumber = PhoneNumber.Remove(i, 1)                                          'Removes the charater that already exists in the location
                PhoneNumber = PhoneNumber.Insert(i, CurrentChar)                                'Insert the character read from memory
            Next

            ' Row 9 holds the digits from indices 282 to 291 in array order, so element 282
            ' becomes the first character.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = PhoneNumber

            ' PhoneNumber still holds the number written to row 9. Reusing it is only
            ' correct because this loop rewrites all 10 positions; a shorter loop would leave the
            ' tail of the previous number in this value. Row 9 itself is unaffected, since Remove
            ' and Insert return new strings and the cell keeps the earlier one.
            For i As Integer = 0 To 9
                ' The second number is read from indices 292 to 301, directly after the first
                ' block of ten.
                CurrentChar = CChar(Convert.ToString(Parameter_array_1_1(292 + i, 0)))
                PhoneNumber = PhoneNumber.Remove(i, 1)                                          'Removes the charater that already exists in the location
                PhoneNumber = PhoneNumber.Insert(i, CurrentChar)                                'Insert the character read from memory
            Next

            ' Row 10 holds the digits from indices 292 to 301, again with the lowest index first.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = PhoneNumber
            ' As with row 10, all 10 positions are rewritten, so nothing from row 10's number
            ' carries over.
            For i As Integer = 0 To 9
                ' The third number takes indices 302 to 311. These are the last of the 42 entries
                ' from 270 upward used by the character loops: 12 for row 8, then three blocks of
                ' 10.
                CurrentChar = CChar(Convert.ToString(Parameter_array_1_1(302 + i, 0)))
                PhoneNumber = PhoneNumber.Remove(i, 1)                                          'Removes the charater that already exists in the location
                PhoneNumber = PhoneNumber.Insert(i, CurrentChar)                                'Insert the character read from memory
            Next

            ' Row 11 is the last character row. From the next line the plain entries resume at
            ' index 7, where the rows 0 to 6 run stopped.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = PhoneNumber
            ' Rows 12 and 13 take array indices 7 and 8 (communication mode, MODBUS slave ID). From
            ' here the row number is the array index plus 5.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_1_1(7, 0), 39)
            ' Whether a row is scaled or passed to GetStringFromInteger is fixed by the line
            ' written for it, not read from the array. Changing how a row is shown means editing
            ' that row's line.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Convert.ToDouble(Parameter_array_1_1(8, 0) / Parameter_array_1_1(8, 5))
            ' The second numbers 39 on row 12 and 40 on this row appear nowhere else in the
            ' method.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_1_1(9, 0), 40)
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_1_1(10, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_1_1(11, 0) / Parameter_array_1_1(11, 5))
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_1_1(12, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_1_1(13, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(Parameter_array_1_1(14, 0) / Parameter_array_1_1(14, 5))
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_1_1(15, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_1_1(16, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_1_1(17, 0) / Parameter_array_1_1(17, 5))
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_1_1(18, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_1_1(19, 0) / Parameter_array_1_1(19, 5))
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(Parameter_array_1_1(20, 0) / Parameter_array_1_1(20, 5))
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_1_1(21, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array_1_1(22, 0) / Parameter_array_1_1(22, 5))
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_1_1(23, 0), 23)
            ' Row 29 uses index 24 at offset +5. The next line skips row 30, which is filled later
            ' from Aux_Inputs_Strings(0), so from row 31 the row number is the index plus 6.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_1_1(24, 0), 2)
            ' Rows 30 to 35 form the first of four groups with the same shape. Each group has a
            ' row from Aux_Inputs_Strings, then entries passed with 29, 24 and 6, one scaled
            ' entry, and one entry passed with 2. The groups starting at rows 36, 42 and 48 repeat
            ' this shape. Each skips its first row, which raises the offset by one per group.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_1_1(25, 0), 29)

            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_1_1(26, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_1_1(27, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Convert.ToDouble(Parameter_array_1_1(28, 0) / Parameter_array_1_1(28, 5))
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_1_1(29, 0), 2)
            ' Row 36 was left for Aux_Inputs_Strings(1), so index 30 lands on row 37 and the
            ' offset is now +7.
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_1_1(30, 0), 29)

            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_1_1(31, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_1_1(32, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Convert.ToDouble(Parameter_array_1_1(33, 0) / Parameter_array_1_1(33, 5))
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_1_1(34, 0), 2)
            ' Row 42 was left for Aux_Inputs_Strings(2), so index 35 lands on row 43 and the
            ' offset is +8.
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_1_1(35, 0), 29)

            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_1_1(36, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_1_1(37, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Convert.ToDouble(Parameter_array_1_1(38, 0) / Parameter_array_1_1(38, 5))
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_1_1(39, 0), 2)
            ' Row 48 was left for Aux_Inputs_Strings(3), so index 40 lands on row 49 and the
            ' offset is +9.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_1_1(40, 0), 29)

            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_1_1(41, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_1_1(42, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(Parameter_array_1_1(43, 0) / Parameter_array_1_1(43, 5))
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_1_1(44, 0), 2)

            ' Row 54 is left for Aux_Inputs_Strings(4), and rows 55 to 60 read indices 45 to 50 at
            ' offset +10. This group and the two after it hold six array entries instead of five.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_1_1(45, 0), 29)

            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_1_1(46, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_1_1(47, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(Parameter_array_1_1(48, 0) / Parameter_array_1_1(48, 5))
            ' The extra entry of this group goes through GetStringFromInteger with 7. The matching
            ' entries of the next two groups, rows 66 and 73, use 8 and 9. The other positions
            ' repeat 29, 24, 6, a scaled value and 2.
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_1_1(49, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_1_1(50, 0), 2)

            ' Row 61 is left for Aux_Inputs_Strings(5), so index 51 lands on row 62 and the offset
            ' is +11.
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_1_1(51, 0), 29)

            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_1_1(52, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_1_1(53, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_1_1(54, 0) / Parameter_array_1_1(54, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = GetStringFromInteger(Parameter_array_1_1(55, 0), 8)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_1_1(56, 0), 2)

            ' Row 68 is left for Aux_Inputs_Strings(6), so index 57 lands on row 69 and the offset
            ' is +12.
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_1_1(57, 0), 29)

            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(Parameter_array_1_1(58, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_1_1(59, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_1_1(60, 0) / Parameter_array_1_1(60, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(Parameter_array_1_1(61, 0), 9)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_1_1(62, 0), 2)

            ' Row 75 is left for Aux_Inputs_Strings(7). From index 63 to row 140 the offset stays
            ' +13.
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(Parameter_array_1_1(63, 0), 29)

            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(Parameter_array_1_1(64, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(Parameter_array_1_1(65, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_1_1(66, 0) / Parameter_array_1_1(66, 5))
            ' Rows 80 to 139 are one unbroken run of scaled entries, indices 67 to 126, each
            ' divided by its own column 5 value. Row and index move in step here. A table with an
            ' extra row inserted above row 284 would show every later value one row out of place.
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_1_1(67, 0) / Parameter_array_1_1(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_1_1(68, 0) / Parameter_array_1_1(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_1_1(69, 0) / Parameter_array_1_1(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_1_1(70, 0) / Parameter_array_1_1(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_1_1(71, 0) / Parameter_array_1_1(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_1_1(72, 0) / Parameter_array_1_1(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_1_1(73, 0) / Parameter_array_1_1(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_1_1(74, 0) / Parameter_array_1_1(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_1_1(75, 0) / Parameter_array_1_1(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_1_1(76, 0) / Parameter_array_1_1(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_1_1(77, 0) / Parameter_array_1_1(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_1_1(78, 0) / Parameter_array_1_1(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_1_1(79, 0) / Parameter_array_1_1(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_1_1(80, 0) / Parameter_array_1_1(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_1_1(81, 0) / Parameter_array_1_1(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_1_1(82, 0) / Parameter_array_1_1(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_1_1(83, 0) / Parameter_array_1_1(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_1_1(84, 0) / Parameter_array_1_1(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_1_1(85, 0) / Parameter_array_1_1(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_1_1(86, 0) / Parameter_array_1_1(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_1_1(87, 0) / Parameter_array_1_1(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_1_1(88, 0) / Parameter_array_1_1(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_1_1(89, 0) / Parameter_array_1_1(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_1_1(90, 0) / Parameter_array_1_1(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_1_1(91, 0) / Parameter_array_1_1(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_1_1(92, 0) / Parameter_array_1_1(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_1_1(93, 0) / Parameter_array_1_1(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_1_1(94, 0) / Parameter_array_1_1(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_1_1(95, 0) / Parameter_array_1_1(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_1_1(96, 0) / Parameter_array_1_1(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_1_1(97, 0) / Parameter_array_1_1(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_1_1(98, 0) / Parameter_array_1_1(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_1_1(99, 0) / Parameter_array_1_1(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_1_1(100, 0) / Parameter_array_1_1(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_1_1(101, 0) / Parameter_array_1_1(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_1_1(102, 0) / Parameter_array_1_1(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_1_1(103, 0) / Parameter_array_1_1(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_1_1(104, 0) / Parameter_array_1_1(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_1_1(105, 0) / Parameter_array_1_1(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_1_1(106, 0) / Parameter_array_1_1(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_1_1(107, 0) / Parameter_array_1_1(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_1_1(108, 0) / Parameter_array_1_1(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_1_1(109, 0) / Parameter_array_1_1(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_1_1(110, 0) / Parameter_array_1_1(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_1_1(111, 0) / Parameter_array_1_1(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_1_1(112, 0) / Parameter_array_1_1(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_1_1(113, 0) / Parameter_array_1_1(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_1_1(114, 0) / Parameter_array_1_1(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_1_1(115, 0) / Parameter_array_1_1(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_1_1(116, 0) / Parameter_array_1_1(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_1_1(117, 0) / Parameter_array_1_1(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_1_1(118, 0) / Parameter_array_1_1(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_1_1(119, 0) / Parameter_array_1_1(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_1_1(120, 0) / Parameter_array_1_1(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_1_1(121, 0) / Parameter_array_1_1(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_1_1(122, 0) / Parameter_array_1_1(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_1_1(123, 0) / Parameter_array_1_1(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_1_1(124, 0) / Parameter_array_1_1(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_1_1(125, 0) / Parameter_array_1_1(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_1_1(126, 0) / Parameter_array_1_1(126, 5))
            ' Row 140 (index 127) ends the +13 stretch and switches back to GetStringFromInteger.
            ' Rows 140 to 142 use 10, 13 and 24.
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = GetStringFromInteger(Parameter_array_1_1(127, 0), 10)
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = GetStringFromInteger(Parameter_array_1_1(128, 0), 13)
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = GetStringFromInteger(Parameter_array_1_1(129, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_1_1(130, 0) / Parameter_array_1_1(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_1_1(131, 0) / Parameter_array_1_1(131, 5))
            ' Row 145 is skipped for Aux_Inputs_Strings(9), so from index 132 the offset is +14.
            ' Rows 146 to 157 alternate between the numbers 15 and 30 over six pairs of entries.
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(Parameter_array_1_1(132, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(Parameter_array_1_1(133, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = GetStringFromInteger(Parameter_array_1_1(134, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(Parameter_array_1_1(135, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = GetStringFromInteger(Parameter_array_1_1(136, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(Parameter_array_1_1(137, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = GetStringFromInteger(Parameter_array_1_1(138, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_1_1(139, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_1_1(140, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_1_1(141, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_1_1(142, 0), 15)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_1_1(143, 0), 30)
            ' Rows 158 to 171, indices 144 to 157, are all scaled entries.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(Parameter_array_1_1(144, 0) / Parameter_array_1_1(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_1_1(145, 0) / Parameter_array_1_1(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_1_1(146, 0) / Parameter_array_1_1(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_1_1(147, 0) / Parameter_array_1_1(147, 5))
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_1_1(148, 0) / Parameter_array_1_1(148, 5))
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_1_1(149, 0) / Parameter_array_1_1(149, 5))
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_1_1(150, 0) / Parameter_array_1_1(150, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_1_1(151, 0) / Parameter_array_1_1(151, 5))

            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_1_1(152, 0) / Parameter_array_1_1(152, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_1_1(153, 0) / Parameter_array_1_1(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_1_1(154, 0) / Parameter_array_1_1(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_1_1(155, 0) / Parameter_array_1_1(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_1_1(156, 0) / Parameter_array_1_1(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_1_1(157, 0) / Parameter_array_1_1(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = GetStringFromInteger(Parameter_array_1_1(158, 0), 31)
            ' This row neither divides nor calls GetStringFromInteger. It adds 1 to the entry and
            ' doubles the sum, so 0 shows as "2" and 3 shows as "8". The result is turned into
            ' text before it is stored.
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToString((Parameter_array_1_1(159, 0) + 1) * 2)
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(Parameter_array_1_1(160, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_1_1(161, 0) / Parameter_array_1_1(161, 5))
            ' Unlike the neighbouring scaled rows, this quotient is stored as text.
            ' Convert.ToString formats the Double with the current culture, so 155 over 10 becomes
            ' "15.5" or "15,5" depending on the machine's decimal separator.
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToString(Parameter_array_1_1(162, 0) / Parameter_array_1_1(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = GetStringFromInteger(Parameter_array_1_1(163, 0), 34)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(Parameter_array_1_1(164, 0), 23)
            ' Rows 179 to 194 alternate an entry passed with 31 and a scaled entry, eight pairs
            ' over indices 165 to 180.
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(Parameter_array_1_1(165, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_1_1(166, 0) / Parameter_array_1_1(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(Parameter_array_1_1(167, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_1_1(168, 0) / Parameter_array_1_1(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(Parameter_array_1_1(169, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_1_1(170, 0) / Parameter_array_1_1(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_1_1(171, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array_1_1(172, 0) / Parameter_array_1_1(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_1_1(173, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(Parameter_array_1_1(174, 0) / Parameter_array_1_1(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_1_1(175, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(Parameter_array_1_1(176, 0) / Parameter_array_1_1(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_1_1(177, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_1_1(178, 0) / Parameter_array_1_1(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_1_1(179, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array_1_1(180, 0) / Parameter_array_1_1(180, 5))
            ' Row 195 breaks the index order: it takes index 312, the entry just past the
            ' character blocks that end at 311, scaled by its own column 5. Index 181 is therefore
            ' pushed to row 196. From there to row 284 the row number is the index plus 15.
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_1_1(312, 0) / Parameter_array_1_1(312, 5))
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_1_1(181, 0) / Parameter_array_1_1(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_1_1(182, 0) / Parameter_array_1_1(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_1_1(183, 0) / Parameter_array_1_1(183, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_1_1(184, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_1_1(185, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_1_1(186, 0) / Parameter_array_1_1(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_1_1(187, 0) / Parameter_array_1_1(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_1_1(188, 0) / Parameter_array_1_1(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_1_1(189, 0) / Parameter_array_1_1(189, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_1_1(190, 0) / Parameter_array_1_1(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(Parameter_array_1_1(191, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(Parameter_array_1_1(192, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_1_1(193, 0) / Parameter_array_1_1(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_1_1(194, 0) / Parameter_array_1_1(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = GetStringFromInteger(Parameter_array_1_1(195, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_1_1(196, 0) / Parameter_array_1_1(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_1_1(197, 0) / Parameter_array_1_1(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = GetStringFromInteger(Parameter_array_1_1(198, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_1_1(199, 0) / Parameter_array_1_1(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_1_1(200, 0) / Parameter_array_1_1(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = GetStringFromInteger(Parameter_array_1_1(201, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_1_1(202, 0) / Parameter_array_1_1(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_1_1(203, 0) / Parameter_array_1_1(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = GetStringFromInteger(Parameter_array_1_1(204, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_1_1(205, 0), 34)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_1_1(206, 0), 23)
            ' Index 207 is shown as its plain decimal text, with no scaling and no
            ' GetStringFromInteger call, so 42 is stored as "42".
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToString(Parameter_array_1_1(207, 0))
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_1_1(208, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_1_1(209, 0) / Parameter_array_1_1(209, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_1_1(210, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_1_1(211, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_1_1(212, 0) / Parameter_array_1_1(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_1_1(213, 0) / Parameter_array_1_1(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_1_1(214, 0) / Parameter_array_1_1(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_1_1(215, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_1_1(216, 0) / Parameter_array_1_1(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_1_1(217, 0) / Parameter_array_1_1(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_1_1(218, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_1_1(219, 0) / Parameter_array_1_1(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_1_1(220, 0) / Parameter_array_1_1(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_1_1(221, 0) / Parameter_array_1_1(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_1_1(222, 0) / Parameter_array_1_1(222, 5))
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_1_1(223, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_1_1(224, 0) / Parameter_array_1_1(224, 5))
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_1_1(225, 0) / Parameter_array_1_1(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = GetStringFromInteger(Parameter_array_1_1(226, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_1_1(227, 0) / Parameter_array_1_1(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_1_1(228, 0) / Parameter_array_1_1(228, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_1_1(229, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_1_1(230, 0) / Parameter_array_1_1(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_1_1(231, 0) / Parameter_array_1_1(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_1_1(232, 0) / Parameter_array_1_1(232, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = GetStringFromInteger(Parameter_array_1_1(233, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_1_1(234, 0) / Parameter_array_1_1(234, 5))
            ' Rows 250 to 255 alternate entries passed with 25 and scaled entries, three pairs
            ' over indices 235 to 240.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(Parameter_array_1_1(235, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_1_1(236, 0) / Parameter_array_1_1(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(Parameter_array_1_1(237, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_1_1(238, 0) / Parameter_array_1_1(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_1_1(239, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_1_1(240, 0) / Parameter_array_1_1(240, 5))
            ' Row 256 stores index 241 without division. Column 5 of that entry is not read, so
            ' 150 is shown as 150 whatever column 5 holds. Rows 259 to 263 and row 271 do the same
            ' for indices 244 to 248 and 256.
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_1_1(241, 0))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_1_1(242, 0), 34)
            ' GetStringFromInteger is called with 41 only on this row.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_1_1(243, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_1_1(244, 0))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_1_1(245, 0))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_1_1(246, 0))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_1_1(247, 0))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_1_1(248, 0))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_1_1(249, 0) / Parameter_array_1_1(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_1_1(250, 0) / Parameter_array_1_1(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_1_1(251, 0) / Parameter_array_1_1(251, 5))
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_1_1(252, 0) / Parameter_array_1_1(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_1_1(253, 0) / Parameter_array_1_1(253, 5))
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_1_1(254, 0) / Parameter_array_1_1(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_1_1(255, 0) / Parameter_array_1_1(255, 5))
            ' Index 256 is converted without division even though the rows on either side are
            ' scaled.
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_1_1(256, 0))
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_1_1(257, 0) / Parameter_array_1_1(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_1_1(258, 0) / Parameter_array_1_1(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_1_1(259, 0) / Parameter_array_1_1(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_1_1(260, 0) / Parameter_array_1_1(260, 5))

            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_1_1(261, 0) / Parameter_array_1_1(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_1_1(262, 0) / Parameter_array_1_1(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_1_1(263, 0) / Parameter_array_1_1(263, 5))
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_1_1(264, 0) / Parameter_array_1_1(264, 5))
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_1_1(265, 0) / Parameter_array_1_1(265, 5))

            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_1_1(266, 0) / Parameter_array_1_1(266, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_1_1(267, 0) / Parameter_array_1_1(267, 5))
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_1_1(268, 0) / Parameter_array_1_1(268, 5))
            ' Index 269 is the last plain entry. Every entry after it was read by the character
            ' loops or by the single row 195.
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_1_1(269, 0) / Parameter_array_1_1(269, 5))

            ' The ten string rows are written only after all array rows. They are exactly the rows
            ' skipped above: row 7, the first row of each of the eight groups from 30 to 75, and
            ' row 145. Entry 8 goes to row 7 and entry 9 to row 145, while entries 0 to 7 fill the
            ' groups in row order. A failure on any earlier line jumps to the Catch, and these
            ' cells then keep whatever they held before the call.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Aux_Inputs_Strings(8)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Aux_Inputs_Strings(9)
            ' Binding comes last, so the grid receives the table only after every cell has been
            ' written. The grid is pointed at the same DataTable object that frmMain holds, not a
            ' copy. Later changes to that table, including those from the next call of this
            ' function, show in the grid.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' Every exception in the Try block ends in this same message. That includes an index
            ' outside the array or table, a failed conversion, or an error inside
            ' GetStringFromInteger, and the exception itself is neither shown nor kept. Nothing is
            ' undone: cells written before the failing line keep their new values, and the rest
            ' keep their old ones.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            ' False tells the caller the fill stopped part way. By the time it returns, the user
            ' has already seen the message box.
            Return False
        End Try

        ' Returns True only when the Try block completed; if the table was only partly filled
        ' or never bound to the grid, False is returned from the Catch block instead.
        Return True

    End Function

End Class
