' Fills the table shown in the finalise grid by turning the shared parameter array into display
' values, one row per setting, in a single pass. The order is fixed. The version text on the main
' form may rename the table. Eleven entries near the end of the array become one ID string, and
' the last thirty become three ten-digit numbers. Every other entry goes in order through one of
' three forms: GetStringFromInteger with a fixed second argument, column 0 divided by column 5, or
' the raw value. The array, frmMain's DataSet and frmFinalise's grid are all shared state, so the
' array has to hold the values to display before this runs.
Imports System.IO.Ports

Partial Public Class MyFunctions

#Region "GC 0107 Definitions"
    ''' <summary>
    ''' Copies the parameter set read from the controller into column 3 of the first table in
    ''' DataSet_string, one row per setting, then binds that table to the review grid. The table
    ''' must already hold at least 258 rows, and the parameter array at least 295 entries with 6
    ''' columns; rows are overwritten, never added. The result is False when the Catch branch ran,
    ''' so a caller can tell from it whether the table was filled.
    ''' </summary>
    Friend Shared Function PrepareDatatable_1_01() As Boolean
        ' Every step below sits inside this one Try. Any exception, such as a table with too few
        ' rows, an index past the end of the array or a failed conversion, skips the rest of the
        ' rows and the grid binding and goes to the single Catch. Rows written before the failure
        ' keep their new values, because nothing here restores them.
        Try
            ' Only these three exact version texts rename the table. With any other text the table
            ' keeps whatever name it already had, and every step after this runs the same way
            ' whatever the version.
            If frmMain.tsslVersion.Text = "GC 1201" Then
                ' DataSet table names must be unique. If another table in the same DataSet already
                ' uses this name, the setter raises an exception, which lands in the Catch branch
                ' before any row is written.
                frmMain.DataSet_string.Tables(0).TableName = "GC 1201"
            ElseIf frmMain.tsslVersion.Text = "GC 1202" Then
                frmMain.DataSet_string.Tables(0).TableName = "GC 1202"
            ElseIf frmMain.tsslVersion.Text = "GC 1203" Then
                frmMain.DataSet_string.Tables(0).TableName = "GC 1203"
            End If
            ' Scratch character shared by all four character loops. Each pass assigns it before
            ' use, so nothing from an earlier loop leaks into a later one.
            Dim valuechar As Char
            ' Only this placeholder's length matters, because the loop overwrites positions 0 to
            ' 10 one by one. Remove and Insert need each index to exist, so the placeholder must
            ' stay at least eleven characters long; a shorter one makes Remove throw on the last
            ' passes.
            Dim EngineId As String = "ABC123DE456"
            ' This ten-character buffer is reused for all three phone numbers. Each loop
            ' overwrites all ten positions before its row is written, so no digit of an earlier
            ' number carries over. Strings are immutable, so rows already written are not changed
            ' by the next loop.
            Dim PhoneNumber As String = "0000000000"
            ' In VB, 0 To 10 is inclusive, so this loop makes eleven passes, matching the eleven
            ' positions of the placeholder and the entries 254 to 264.
            For index = 0 To 10
                ' Entries 254 to 264 hold the engine ID, one character per entry. Each value is
                ' converted as a character code, not as digit text as with the phone numbers
                ' below. A value Convert.ToChar cannot turn into a character throws and lands in
                ' the Catch branch.
                valuechar = Convert.ToChar(Parameter_array_1_01(254 + index, 0))
                ' Remove then Insert at the same index replaces exactly one character and keeps
                ' the length at eleven. The order matters: calling Insert first and then Remove at
                ' the same index would delete the character just inserted and leave the
                ' placeholder unchanged.
                EngineId = EngineId.Remove(index, 1)
                EngineId = EngineId.Insert(index, valuechar)
            Next
            ' Row 0 gets the finished ID only after the loop, so it receives all eleven replaced
            ' characters at once rather than a partly built string.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = EngineId
            ' Rows 1 to 10 read entries 0 to 9, one behind the row number, because row 0 takes its
            ' ID from the top of the array. Each GetStringFromInteger call pairs the raw column 0
            ' value with a fixed second argument. Rows that share an argument, such as 22 here and
            ' further down, go through the same call, so copying an existing row's argument gives
            ' a new row the same treatment.
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(Parameter_array_1_01(0, 0), 21)
            ' Argument 33 appears only on this row, as do 39 and 40 on rows 8 and 10 below.
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(Parameter_array_1_01(1, 0), 33)
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(Parameter_array_1_01(2, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(Parameter_array_1_01(3, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(5)(3) = GetStringFromInteger(Parameter_array_1_01(4, 0), 22)
            ' This is the first scaled row: column 0 of entry 5 divided by column 5 of the same
            ' entry. The / operator does not truncate, so 1234 over 10 gives 123.4, not 123.
            ' Column 3 receives Doubles on rows like this and strings on others, and each value
            ' must convert to the column's type or the assignment throws into the Catch branch.
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = Convert.ToDouble(Parameter_array_1_01(5, 0) / Parameter_array_1_01(5, 5))
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = GetStringFromInteger(Parameter_array_1_01(6, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = GetStringFromInteger(Parameter_array_1_01(7, 0), 39)
            ' Row 9 follows the same row minus one mapping: it reads entry 8 and scales it by that
            ' entry's own column 5.
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = Convert.ToDouble(Parameter_array_1_01(8, 0) / Parameter_array_1_01(8, 5))
            frmMain.DataSet_string.Tables(0).Rows(10)(3) = GetStringFromInteger(Parameter_array_1_01(9, 0), 40)
            ' 0 To 9 gives ten passes, which covers every position of the ten-character buffer, so
            ' each number is written in full.
            For index = 0 To 9
                ' Only the first character of the value's decimal text is kept, so each entry is
                ' expected to hold one digit: 7 gives "7", but 12 gives "1" and -3 gives "-".
                ' Entries 265 to 274 make up the first phone number.
                valuechar = CChar(Convert.ToString(Parameter_array_1_01(265 + index, 0)))
                ' This is the same Remove-then-Insert swap as in the ID loop, so the buffer stays
                ' exactly ten characters long between passes.
                PhoneNumber = PhoneNumber.Remove(index, 1)
                PhoneNumber = PhoneNumber.Insert(index, valuechar)
            Next
            ' Row 11 must take the first number before the next loop reuses the buffer. If this
            ' assignment moved below the second loop, rows 11 and 12 would both show the second
            ' number.
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = PhoneNumber
            ' This loop starts from the first number's digits, but it replaces every position
            ' before row 12 is written.
            For index = 0 To 9
                ' Second phone number, entries 275 to 284, with the same one-digit-per-entry
                ' rule.
                valuechar = CChar(Convert.ToString(Parameter_array_1_01(275 + index, 0)))
                PhoneNumber = PhoneNumber.Remove(index, 1)
                PhoneNumber = PhoneNumber.Insert(index, valuechar)
            Next
            ' Row 12 is assigned here, before the third loop overwrites the buffer again.
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = PhoneNumber
            For index = 0 To 9
                ' Third phone number, entries 285 to 294, with the same one-digit-per-entry rule.
                valuechar = CChar(Convert.ToString(Parameter_array_1_01(285 + index, 0)))
                PhoneNumber = PhoneNumber.Remove(index, 1)
                PhoneNumber = PhoneNumber.Insert(index, valuechar)
            Next
            ' Row 13 is the last use of the buffer. After this point only the row minus four
            ' mapping applies.
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = PhoneNumber
            ' From here on every row reads entry row - 4, because rows 11 to 13 take the phone
            ' numbers from the far end of the array: row 14 reads entry 10 and row 257 reads entry
            ' 253. Inserting or removing a row here shifts every mapping after it.
            frmMain.DataSet_string.Tables(0).Rows(14)(3) = GetStringFromInteger(Parameter_array_1_01(10, 0), 23)
            ' Row 15 reads entry 11, the first ratio row under the shifted mapping. For example,
            ' entry 11 holding 250 in column 0 and 10 in column 5 shows 25.
            frmMain.DataSet_string.Tables(0).Rows(15)(3) = Convert.ToDouble(Parameter_array_1_01(11, 0) / Parameter_array_1_01(11, 5))
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = GetStringFromInteger(Parameter_array_1_01(12, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = GetStringFromInteger(Parameter_array_1_01(13, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(18)(3) = Convert.ToDouble(Parameter_array_1_01(14, 0) / Parameter_array_1_01(14, 5))
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = GetStringFromInteger(Parameter_array_1_01(15, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(20)(3) = GetStringFromInteger(Parameter_array_1_01(16, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(21)(3) = Convert.ToDouble(Parameter_array_1_01(17, 0) / Parameter_array_1_01(17, 5))
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = Convert.ToDouble(Parameter_array_1_01(18, 0) / Parameter_array_1_01(18, 5))
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = GetStringFromInteger(Parameter_array_1_01(19, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(Parameter_array_1_01(20, 0), 23)
            ' Rows 25 to 49 form five identical groups of five rows: arguments 2, 29, 24 and 6,
            ' then one ratio row. The first group reads entries 21 to 25, and each later group
            ' reads the next five entries.
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = GetStringFromInteger(Parameter_array_1_01(21, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = GetStringFromInteger(Parameter_array_1_01(22, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = GetStringFromInteger(Parameter_array_1_01(23, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = GetStringFromInteger(Parameter_array_1_01(24, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = Convert.ToDouble(Parameter_array_1_01(25, 0) / Parameter_array_1_01(25, 5))
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(Parameter_array_1_01(26, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = GetStringFromInteger(Parameter_array_1_01(27, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = GetStringFromInteger(Parameter_array_1_01(28, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(33)(3) = GetStringFromInteger(Parameter_array_1_01(29, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = Convert.ToDouble(Parameter_array_1_01(30, 0) / Parameter_array_1_01(30, 5))
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = GetStringFromInteger(Parameter_array_1_01(31, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(Parameter_array_1_01(32, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = GetStringFromInteger(Parameter_array_1_01(33, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(38)(3) = GetStringFromInteger(Parameter_array_1_01(34, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = Convert.ToDouble(Parameter_array_1_01(35, 0) / Parameter_array_1_01(35, 5))
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = GetStringFromInteger(Parameter_array_1_01(36, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = GetStringFromInteger(Parameter_array_1_01(37, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(Parameter_array_1_01(38, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(43)(3) = GetStringFromInteger(Parameter_array_1_01(39, 0), 6)

            ' Row 44 is the ratio row that closes the fourth group and reads entry 40. Row 45
            ' starts the fifth group with argument 2.
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = Convert.ToDouble(Parameter_array_1_01(40, 0) / Parameter_array_1_01(40, 5))
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = GetStringFromInteger(Parameter_array_1_01(41, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = GetStringFromInteger(Parameter_array_1_01(42, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = GetStringFromInteger(Parameter_array_1_01(43, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = GetStringFromInteger(Parameter_array_1_01(44, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = Convert.ToDouble(Parameter_array_1_01(45, 0) / Parameter_array_1_01(45, 5))
            ' Rows 50 to 67 repeat the group with one extra leading row, whose argument is 7 here,
            ' then 8 at row 56 and 9 at row 62. This gives three groups of six rows, each ending
            ' in a ratio row.
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = GetStringFromInteger(Parameter_array_1_01(46, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = GetStringFromInteger(Parameter_array_1_01(47, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = GetStringFromInteger(Parameter_array_1_01(48, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = GetStringFromInteger(Parameter_array_1_01(49, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(54)(3) = GetStringFromInteger(Parameter_array_1_01(50, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = Convert.ToDouble(Parameter_array_1_01(51, 0) / Parameter_array_1_01(51, 5))
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = GetStringFromInteger(Parameter_array_1_01(52, 0), 8)
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = GetStringFromInteger(Parameter_array_1_01(53, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = GetStringFromInteger(Parameter_array_1_01(54, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = GetStringFromInteger(Parameter_array_1_01(55, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = GetStringFromInteger(Parameter_array_1_01(56, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = Convert.ToDouble(Parameter_array_1_01(57, 0) / Parameter_array_1_01(57, 5))
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = GetStringFromInteger(Parameter_array_1_01(58, 0), 9)
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = GetStringFromInteger(Parameter_array_1_01(59, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = GetStringFromInteger(Parameter_array_1_01(60, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = GetStringFromInteger(Parameter_array_1_01(61, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = GetStringFromInteger(Parameter_array_1_01(62, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = Convert.ToDouble(Parameter_array_1_01(63, 0) / Parameter_array_1_01(63, 5))
            ' Rows 68 to 127 are sixty ratio rows in a row, reading entries 64 to 123. For
            ' example, row 100 reads entry 96 and divides its column 0 by its column 5.
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = Convert.ToDouble(Parameter_array_1_01(64, 0) / Parameter_array_1_01(64, 5))
            '69
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = Convert.ToDouble(Parameter_array_1_01(65, 0) / Parameter_array_1_01(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = Convert.ToDouble(Parameter_array_1_01(66, 0) / Parameter_array_1_01(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = Convert.ToDouble(Parameter_array_1_01(67, 0) / Parameter_array_1_01(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = Convert.ToDouble(Parameter_array_1_01(68, 0) / Parameter_array_1_01(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = Convert.ToDouble(Parameter_array_1_01(69, 0) / Parameter_array_1_01(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = Convert.ToDouble(Parameter_array_1_01(70, 0) / Parameter_array_1_01(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = Convert.ToDouble(Parameter_array_1_01(71, 0) / Parameter_array_1_01(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = Convert.ToDouble(Parameter_array_1_01(72, 0) / Parameter_array_1_01(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = Convert.ToDouble(Parameter_array_1_01(73, 0) / Parameter_array_1_01(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = Convert.ToDouble(Parameter_array_1_01(74, 0) / Parameter_array_1_01(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = Convert.ToDouble(Parameter_array_1_01(75, 0) / Parameter_array_1_01(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = Convert.ToDouble(Parameter_array_1_01(76, 0) / Parameter_array_1_01(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = Convert.ToDouble(Parameter_array_1_01(77, 0) / Parameter_array_1_01(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = Convert.ToDouble(Parameter_array_1_01(78, 0) / Parameter_array_1_01(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = Convert.ToDouble(Parameter_array_1_01(79, 0) / Parameter_array_1_01(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = Convert.ToDouble(Parameter_array_1_01(80, 0) / Parameter_array_1_01(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = Convert.ToDouble(Parameter_array_1_01(81, 0) / Parameter_array_1_01(81, 5))
            '86
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = Convert.ToDouble(Parameter_array_1_01(82, 0) / Parameter_array_1_01(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = Convert.ToDouble(Parameter_array_1_01(83, 0) / Parameter_array_1_01(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(Parameter_array_1_01(84, 0) / Parameter_array_1_01(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = Convert.ToDouble(Parameter_array_1_01(85, 0) / Parameter_array_1_01(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = Convert.ToDouble(Parameter_array_1_01(86, 0) / Parameter_array_1_01(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = Convert.ToDouble(Parameter_array_1_01(87, 0) / Parameter_array_1_01(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = Convert.ToDouble(Parameter_array_1_01(88, 0) / Parameter_array_1_01(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = Convert.ToDouble(Parameter_array_1_01(89, 0) / Parameter_array_1_01(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = Convert.ToDouble(Parameter_array_1_01(90, 0) / Parameter_array_1_01(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = Convert.ToDouble(Parameter_array_1_01(91, 0) / Parameter_array_1_01(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = Convert.ToDouble(Parameter_array_1_01(92, 0) / Parameter_array_1_01(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = Convert.ToDouble(Parameter_array_1_01(93, 0) / Parameter_array_1_01(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(Parameter_array_1_01(94, 0) / Parameter_array_1_01(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = Convert.ToDouble(Parameter_array_1_01(95, 0) / Parameter_array_1_01(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(Parameter_array_1_01(96, 0) / Parameter_array_1_01(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(Parameter_array_1_01(97, 0) / Parameter_array_1_01(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = Convert.ToDouble(Parameter_array_1_01(98, 0) / Parameter_array_1_01(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = Convert.ToDouble(Parameter_array_1_01(99, 0) / Parameter_array_1_01(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = Convert.ToDouble(Parameter_array_1_01(100, 0) / Parameter_array_1_01(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = Convert.ToDouble(Parameter_array_1_01(101, 0) / Parameter_array_1_01(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = Convert.ToDouble(Parameter_array_1_01(102, 0) / Parameter_array_1_01(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = Convert.ToDouble(Parameter_array_1_01(103, 0) / Parameter_array_1_01(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = Convert.ToDouble(Parameter_array_1_01(104, 0) / Parameter_array_1_01(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = Convert.ToDouble(Parameter_array_1_01(105, 0) / Parameter_array_1_01(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = Convert.ToDouble(Parameter_array_1_01(106, 0) / Parameter_array_1_01(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = Convert.ToDouble(Parameter_array_1_01(107, 0) / Parameter_array_1_01(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = Convert.ToDouble(Parameter_array_1_01(108, 0) / Parameter_array_1_01(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = Convert.ToDouble(Parameter_array_1_01(109, 0) / Parameter_array_1_01(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = Convert.ToDouble(Parameter_array_1_01(110, 0) / Parameter_array_1_01(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = Convert.ToDouble(Parameter_array_1_01(111, 0) / Parameter_array_1_01(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(Parameter_array_1_01(112, 0) / Parameter_array_1_01(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(Parameter_array_1_01(113, 0) / Parameter_array_1_01(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = Convert.ToDouble(Parameter_array_1_01(114, 0) / Parameter_array_1_01(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = Convert.ToDouble(Parameter_array_1_01(115, 0) / Parameter_array_1_01(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = Convert.ToDouble(Parameter_array_1_01(116, 0) / Parameter_array_1_01(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = Convert.ToDouble(Parameter_array_1_01(117, 0) / Parameter_array_1_01(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = Convert.ToDouble(Parameter_array_1_01(118, 0) / Parameter_array_1_01(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = Convert.ToDouble(Parameter_array_1_01(119, 0) / Parameter_array_1_01(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(Parameter_array_1_01(120, 0) / Parameter_array_1_01(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = Convert.ToDouble(Parameter_array_1_01(121, 0) / Parameter_array_1_01(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = Convert.ToDouble(Parameter_array_1_01(122, 0) / Parameter_array_1_01(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = Convert.ToDouble(Parameter_array_1_01(123, 0) / Parameter_array_1_01(123, 5))
            ' Rows 128 to 139 alternate arguments 14 and 30, six pairs over entries 124 to 135.
            ' Row 128 reads entry 124 with 14, and row 129 reads entry 125 with 30.
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = GetStringFromInteger(Parameter_array_1_01(124, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = GetStringFromInteger(Parameter_array_1_01(125, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = GetStringFromInteger(Parameter_array_1_01(126, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = GetStringFromInteger(Parameter_array_1_01(127, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = GetStringFromInteger(Parameter_array_1_01(128, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = GetStringFromInteger(Parameter_array_1_01(129, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = GetStringFromInteger(Parameter_array_1_01(130, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = GetStringFromInteger(Parameter_array_1_01(131, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = GetStringFromInteger(Parameter_array_1_01(132, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = GetStringFromInteger(Parameter_array_1_01(133, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = GetStringFromInteger(Parameter_array_1_01(134, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = GetStringFromInteger(Parameter_array_1_01(135, 0), 30)

            ' Rows 140 to 153 are fourteen more ratio rows, reading entries 136 to 149.
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = Convert.ToDouble(Parameter_array_1_01(136, 0) / Parameter_array_1_01(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = Convert.ToDouble(Parameter_array_1_01(137, 0) / Parameter_array_1_01(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = Convert.ToDouble(Parameter_array_1_01(138, 0) / Parameter_array_1_01(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = Convert.ToDouble(Parameter_array_1_01(139, 0) / Parameter_array_1_01(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = Convert.ToDouble(Parameter_array_1_01(140, 0) / Parameter_array_1_01(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = Convert.ToDouble(Parameter_array_1_01(141, 0) / Parameter_array_1_01(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = Convert.ToDouble(Parameter_array_1_01(142, 0) / Parameter_array_1_01(142, 5))
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = Convert.ToDouble(Parameter_array_1_01(143, 0) / Parameter_array_1_01(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = Convert.ToDouble(Parameter_array_1_01(144, 0) / Parameter_array_1_01(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = Convert.ToDouble(Parameter_array_1_01(145, 0) / Parameter_array_1_01(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(150)(3) = Convert.ToDouble(Parameter_array_1_01(146, 0) / Parameter_array_1_01(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(151)(3) = Convert.ToDouble(Parameter_array_1_01(147, 0) / Parameter_array_1_01(147, 5))
            frmMain.DataSet_string.Tables(0).Rows(152)(3) = Convert.ToDouble(Parameter_array_1_01(148, 0) / Parameter_array_1_01(148, 5))
            frmMain.DataSet_string.Tables(0).Rows(153)(3) = Convert.ToDouble(Parameter_array_1_01(149, 0) / Parameter_array_1_01(149, 5))
            ' Argument 31 appears here on row 154 and again on every other row from 161 to 175.
            frmMain.DataSet_string.Tables(0).Rows(154)(3) = GetStringFromInteger(Parameter_array_1_01(150, 0), 31)
            ' Row 155 is computed inline: the value plus one, doubled, then stored as text rather
            ' than going through GetStringFromInteger. An entry of 3 gives (3 + 1) * 2 = 8, stored
            ' as "8". An entry of 0 gives "2".
            frmMain.DataSet_string.Tables(0).Rows(155)(3) = Convert.ToString((Parameter_array_1_01(151, 0) + 1) * 2)
            ' Argument 19 is used here and again on row 193.
            frmMain.DataSet_string.Tables(0).Rows(156)(3) = GetStringFromInteger(Parameter_array_1_01(152, 0), 19)
            frmMain.DataSet_string.Tables(0).Rows(157)(3) = Convert.ToDouble(Parameter_array_1_01(153, 0) / Parameter_array_1_01(153, 5))
            ' Row 158 stores the ratio as text instead of as a Double. Convert.ToString formats
            ' with the current culture, so 25 over 10 may show as "2.5" or "2,5" depending on the
            ' machine.
            frmMain.DataSet_string.Tables(0).Rows(158)(3) = Convert.ToString(Parameter_array_1_01(154, 0) / Parameter_array_1_01(154, 5))
            ' Argument 34 is used here and again on row 239.
            frmMain.DataSet_string.Tables(0).Rows(159)(3) = GetStringFromInteger(Parameter_array_1_01(155, 0), 34)
            frmMain.DataSet_string.Tables(0).Rows(160)(3) = GetStringFromInteger(Parameter_array_1_01(156, 0), 22)
            ' Rows 161 to 175 alternate argument 31 with a ratio row, so each pair reads two
            ' neighbouring entries. For example, row 163 reads entry 159 and row 164 reads entry
            ' 160.
            frmMain.DataSet_string.Tables(0).Rows(161)(3) = GetStringFromInteger(Parameter_array_1_01(157, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(162)(3) = Convert.ToDouble(Parameter_array_1_01(158, 0) / Parameter_array_1_01(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(163)(3) = GetStringFromInteger(Parameter_array_1_01(159, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(164)(3) = Convert.ToDouble(Parameter_array_1_01(160, 0) / Parameter_array_1_01(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(165)(3) = GetStringFromInteger(Parameter_array_1_01(161, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(166)(3) = Convert.ToDouble(Parameter_array_1_01(162, 0) / Parameter_array_1_01(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(167)(3) = GetStringFromInteger(Parameter_array_1_01(163, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(168)(3) = Convert.ToDouble(Parameter_array_1_01(164, 0) / Parameter_array_1_01(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(169)(3) = GetStringFromInteger(Parameter_array_1_01(165, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(170)(3) = Convert.ToDouble(Parameter_array_1_01(166, 0) / Parameter_array_1_01(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(171)(3) = GetStringFromInteger(Parameter_array_1_01(167, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(172)(3) = Convert.ToDouble(Parameter_array_1_01(168, 0) / Parameter_array_1_01(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = GetStringFromInteger(Parameter_array_1_01(169, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(174)(3) = Convert.ToDouble(Parameter_array_1_01(170, 0) / Parameter_array_1_01(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = GetStringFromInteger(Parameter_array_1_01(171, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(176)(3) = Convert.ToDouble(Parameter_array_1_01(172, 0) / Parameter_array_1_01(172, 5))
            ' Rows 176 to 180 are five ratio rows in a row, reading entries 172 to 176.
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = Convert.ToDouble(Parameter_array_1_01(173, 0) / Parameter_array_1_01(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = Convert.ToDouble(Parameter_array_1_01(174, 0) / Parameter_array_1_01(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = Convert.ToDouble(Parameter_array_1_01(175, 0) / Parameter_array_1_01(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = Convert.ToDouble(Parameter_array_1_01(176, 0) / Parameter_array_1_01(176, 5))

            ' Rows 181 to 183 use arguments 24, 32 and 24. Argument 32 appears only on row 182.
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = GetStringFromInteger(Parameter_array_1_01(177, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = GetStringFromInteger(Parameter_array_1_01(178, 0), 32)
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = GetStringFromInteger(Parameter_array_1_01(179, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = Convert.ToDouble(Parameter_array_1_01(180, 0) / Parameter_array_1_01(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = Convert.ToDouble(Parameter_array_1_01(181, 0) / Parameter_array_1_01(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = Convert.ToDouble(Parameter_array_1_01(182, 0) / Parameter_array_1_01(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = Convert.ToDouble(Parameter_array_1_01(183, 0) / Parameter_array_1_01(183, 5))
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = Convert.ToDouble(Parameter_array_1_01(184, 0) / Parameter_array_1_01(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = GetStringFromInteger(Parameter_array_1_01(185, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = GetStringFromInteger(Parameter_array_1_01(186, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = Convert.ToDouble(Parameter_array_1_01(187, 0) / Parameter_array_1_01(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = Convert.ToDouble(Parameter_array_1_01(188, 0) / Parameter_array_1_01(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = GetStringFromInteger(Parameter_array_1_01(189, 0), 19)
            ' Row 194 shows entry 190 as plain unscaled text, with no divisor and no second
            ' argument. An entry of 15 appears as "15".
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = Convert.ToString(Parameter_array_1_01(190, 0))
            frmMain.DataSet_string.Tables(0).Rows(195)(3) = GetStringFromInteger(Parameter_array_1_01(191, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = Convert.ToDouble(Parameter_array_1_01(192, 0) / Parameter_array_1_01(192, 5))
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = GetStringFromInteger(Parameter_array_1_01(193, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(198)(3) = GetStringFromInteger(Parameter_array_1_01(194, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = Convert.ToDouble(Parameter_array_1_01(195, 0) / Parameter_array_1_01(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(200)(3) = Convert.ToDouble(Parameter_array_1_01(196, 0) / Parameter_array_1_01(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = Convert.ToDouble(Parameter_array_1_01(197, 0) / Parameter_array_1_01(197, 5))
            ' Argument 37 appears only on this row, which reads entry 198.
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = GetStringFromInteger(Parameter_array_1_01(198, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(203)(3) = Convert.ToDouble(Parameter_array_1_01(199, 0) / Parameter_array_1_01(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = Convert.ToDouble(Parameter_array_1_01(200, 0) / Parameter_array_1_01(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = GetStringFromInteger(Parameter_array_1_01(201, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = Convert.ToDouble(Parameter_array_1_01(202, 0) / Parameter_array_1_01(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = Convert.ToDouble(Parameter_array_1_01(203, 0) / Parameter_array_1_01(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(208)(3) = Convert.ToDouble(Parameter_array_1_01(204, 0) / Parameter_array_1_01(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = Convert.ToDouble(Parameter_array_1_01(205, 0) / Parameter_array_1_01(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = GetStringFromInteger(Parameter_array_1_01(206, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = Convert.ToDouble(Parameter_array_1_01(207, 0) / Parameter_array_1_01(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = Convert.ToDouble(Parameter_array_1_01(208, 0) / Parameter_array_1_01(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = GetStringFromInteger(Parameter_array_1_01(209, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = Convert.ToDouble(Parameter_array_1_01(210, 0) / Parameter_array_1_01(210, 5))
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = Convert.ToDouble(Parameter_array_1_01(211, 0) / Parameter_array_1_01(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = GetStringFromInteger(Parameter_array_1_01(212, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(217)(3) = Convert.ToDouble(Parameter_array_1_01(213, 0) / Parameter_array_1_01(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = Convert.ToDouble(Parameter_array_1_01(214, 0) / Parameter_array_1_01(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(Parameter_array_1_01(215, 0) / Parameter_array_1_01(215, 5))
            ' Argument 36 appears on three rows, 220, 223 and 227, each separated by ratio rows.
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = GetStringFromInteger(Parameter_array_1_01(216, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = Convert.ToDouble(Parameter_array_1_01(217, 0) / Parameter_array_1_01(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = Convert.ToDouble(Parameter_array_1_01(218, 0) / Parameter_array_1_01(218, 5))
            frmMain.DataSet_string.Tables(0).Rows(223)(3) = GetStringFromInteger(Parameter_array_1_01(219, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(224)(3) = Convert.ToDouble(Parameter_array_1_01(220, 0) / Parameter_array_1_01(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(225)(3) = Convert.ToDouble(Parameter_array_1_01(221, 0) / Parameter_array_1_01(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(226)(3) = Convert.ToDouble(Parameter_array_1_01(222, 0) / Parameter_array_1_01(222, 5))
            frmMain.DataSet_string.Tables(0).Rows(227)(3) = GetStringFromInteger(Parameter_array_1_01(223, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(228)(3) = GetStringFromInteger(Parameter_array_1_01(224, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(229)(3) = Convert.ToDouble(Parameter_array_1_01(225, 0) / Parameter_array_1_01(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(230)(3) = GetStringFromInteger(Parameter_array_1_01(226, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(231)(3) = Convert.ToDouble(Parameter_array_1_01(227, 0) / Parameter_array_1_01(227, 5))
            ' Rows 232 to 237 alternate argument 25 with a ratio row, reading entries 228 to 233.
            frmMain.DataSet_string.Tables(0).Rows(232)(3) = GetStringFromInteger(Parameter_array_1_01(228, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = Convert.ToDouble(Parameter_array_1_01(229, 0) / Parameter_array_1_01(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = GetStringFromInteger(Parameter_array_1_01(230, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = Convert.ToDouble(Parameter_array_1_01(231, 0) / Parameter_array_1_01(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = GetStringFromInteger(Parameter_array_1_01(232, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = Convert.ToDouble(Parameter_array_1_01(233, 0) / Parameter_array_1_01(233, 5))
            ' Row 238 takes entry 234 as a Double without dividing by column 5, so that entry's
            ' column 5 is never read. The same holds for rows 241, 242 and 250.
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = Convert.ToDouble(Parameter_array_1_01(234, 0))
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = GetStringFromInteger(Parameter_array_1_01(235, 0), 34)
            ' Argument 41 appears only on this row, which reads entry 236.
            frmMain.DataSet_string.Tables(0).Rows(240)(3) = GetStringFromInteger(Parameter_array_1_01(236, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = Convert.ToDouble(Parameter_array_1_01(237, 0))
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = Convert.ToDouble(Parameter_array_1_01(238, 0))
            frmMain.DataSet_string.Tables(0).Rows(243)(3) = Convert.ToDouble(Parameter_array_1_01(239, 0) / Parameter_array_1_01(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = Convert.ToDouble(Parameter_array_1_01(240, 0) / Parameter_array_1_01(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = Convert.ToDouble(Parameter_array_1_01(241, 0) / Parameter_array_1_01(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = Convert.ToDouble(Parameter_array_1_01(242, 0) / Parameter_array_1_01(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(247)(3) = Convert.ToDouble(Parameter_array_1_01(243, 0) / Parameter_array_1_01(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = Convert.ToDouble(Parameter_array_1_01(244, 0) / Parameter_array_1_01(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = Convert.ToDouble(Parameter_array_1_01(245, 0) / Parameter_array_1_01(245, 5))
            ' Row 250 is unscaled like row 238. The ratio rows around it still divide by column 5.
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = Convert.ToDouble(Parameter_array_1_01(246, 0))
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = Convert.ToDouble(Parameter_array_1_01(247, 0) / Parameter_array_1_01(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = Convert.ToDouble(Parameter_array_1_01(248, 0) / Parameter_array_1_01(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = Convert.ToDouble(Parameter_array_1_01(249, 0) / Parameter_array_1_01(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(254)(3) = Convert.ToDouble(Parameter_array_1_01(250, 0) / Parameter_array_1_01(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = Convert.ToDouble(Parameter_array_1_01(251, 0) / Parameter_array_1_01(251, 5))
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = Convert.ToDouble(Parameter_array_1_01(252, 0) / Parameter_array_1_01(252, 5))
            ' Row 257 is the last row written, and entry 253 is the last entry before the ID block
            ' at 254. Together with the ID and the three numbers, this means the array is read
            ' without gaps from entry 0 to entry 294.
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = Convert.ToDouble(Parameter_array_1_01(253, 0) / Parameter_array_1_01(253, 5))
            ' Binding happens only when every row above was written without an exception. The grid
            ' shows the table object itself, so later writes to that table also appear in the
            ' grid.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' The same message appears for every exception, whatever its cause, and the exception
            ' object itself is neither shown nor kept.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            ' In this case the binding step was skipped, so the grid keeps whatever data source it
            ' had before the call.
            Return False
        End Try
        ' Reached only after the normal path.
        Return True
    End Function
#End Region

End Class
