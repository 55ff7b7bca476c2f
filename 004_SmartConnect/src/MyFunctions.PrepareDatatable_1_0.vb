Option Strict Off
Imports System.Data.OleDb
Partial Public Class MyFunctions
    ''' <summary>
    ''' Fills column 3 of the first table in frmMain.DataSet_string from Parameter_array, then binds
    ''' that table to the grid on frmFinalise. Column 0 of a parameter row holds the stored value
    ''' and column 5 the divisor used to scale it. The table needs at least 253 rows with a column
    ''' 3, and Parameter_array at least 290 rows and 6 columns, because indices up to 252 and 289
    ''' are used.
    ''' </summary>
    Friend Shared Function PrepareDatatable_1_0() As Boolean
        ' Any exception stops the fill at the row that raised it. Rows written before it keep
        ' their new values, later rows keep whatever they held, and the grid binding below is
        ' skipped.
        Try
            ' tempchar is shared by all four loops below and holds only the character for the
            ' current position; it is assigned before every use, so nothing from one string's last
            ' position carries into the next string.
            Dim tempchar As Char
            ' Only the lengths of these templates matter, 11 and 10 characters. Each loop
            ' overwrites every position before the string is stored, and an exception skips the
            ' store, so the template characters never reach the table.
            Dim EngineId As String = "ABC123DE456"
            ' Ten characters match the bound 0 To 9 used by the three loops below; if this
            ' template were shorter, Remove(i, 1) would throw ArgumentOutOfRangeException once i
            ' reached its length, and the Catch would end the fill before row 9 is written.
            Dim PhoneNumber As String = "0000000000"
            ' Rows 0 to 7 take parameters 0 to 7 at the same index. Rows 8 to 11 hold ID and phone
            ' strings built from parameters 249 to 289, so from row 12 on the row index is the
            ' parameter index plus 4. Inserting or removing a row here shifts every later pairing.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = GetStringFromInteger(Parameter_array(0, 0), 21)
            ' The second argument is a fixed code chosen per row and passed unchanged along with
            ' the stored value. Rows 0 to 2 already use three different codes (21, 33, 22), so a
            ' line copied to another row must take that row's own code with it.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array(1, 0), 33)
            ' Rows 2 to 5 and 7 all pass code 22, with row 6 between them scaled instead; the code
            ' is the only thing that differs between these calls and the ones using 21 or 33.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array(2, 0), 22)

            ' Rows that call GetStringFromInteger read only column 0 of their parameter row;
            ' column 5 is read only by scaled rows such as row 6.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array(3, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array(4, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array(5, 0), 22)
            ' VB's / operator does not truncate, so a stored 1234 with a divisor of 10 shows as
            ' 123.4, not 123.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Convert.ToDouble(Parameter_array(6, 0) / Parameter_array(6, 5))
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array(7, 0), 22)
            ' Builds the 11-character engine ID from parameters 249 to 259, one character per
            ' parameter, in order.
            For i As Integer = 0 To 10
                ' Each value is taken as a character code. For an integer below 0 or above 65535,
                ' Convert.ToChar throws OverflowException, which ends the whole fill through the
                ' Catch.
                tempchar = Convert.ToChar(Parameter_array(249 + i, 0))
                ' Remove then Insert at the same index replaces one character and keeps the length
                ' at 11, so the next index stays in range.
                EngineId = EngineId.Remove(i, 1)
                ' Char to String is a widening conversion, so Insert receives a one-character
                ' string. Tracing i = 0 with a stored 90: Convert.ToChar gives "Z", Remove(0, 1)
                ' turns "ABC123DE456" into "BC123DE456", and Insert(0, "Z") gives "ZBC123DE456",
                ' back to 11 characters.
                EngineId = EngineId.Insert(i, tempchar)
            Next
            ' Row 8 receives a String while row 6 received a Double, and other rows take whatever
            ' GetStringFromInteger returns, so column 3 is given values of several types; any
            ' value its column type cannot take throws and ends the fill through the Catch.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = EngineId

            ' Three 10-character strings follow. They come from parameters 260 to 269, 270 to 279
            ' and 280 to 289, and are written to rows 9, 10 and 11.
            For i As Integer = 0 To 9
                ' Here the value becomes decimal text, and under Option Strict Off it is narrowed
                ' to its first character. Each position therefore expects a single digit 0 to 9: a
                ' stored 7 gives "7", while 12 gives "1" and -3 gives "-".
                tempchar = Convert.ToString(Parameter_array(260 + i, 0))
                ' With parameters 260 to 269 holding 0, 1, 2 and so on up to 9 in order, the ten
                ' passes turn "0000000000" into "0123456789", one position per pass.
                PhoneNumber = PhoneNumber.Remove(i, 1)
                ' The narrowed one-character text in tempchar goes back in at position i, so the
                ' string returns to 10 characters before i advances and Remove(i + 1, 1) on the
                ' next pass stays in range.
                PhoneNumber = PhoneNumber.Insert(i, tempchar)
            Next
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = PhoneNumber

            ' The same variable is reused for rows 10 and 11. Remove and Insert return new
            ' strings, so the value already stored in row 9 is not changed. All ten positions are
            ' overwritten before each store, so nothing from the previous number carries over.
            For i As Integer = 0 To 9
                ' The start 270 is exactly 10 above the previous loop's 260, because each loop
                ' consumes ten consecutive parameters; a smaller gap would reuse digits already
                ' placed in row 9.
                tempchar = Convert.ToString(Parameter_array(270 + i, 0))
                PhoneNumber = PhoneNumber.Remove(i, 1)
                PhoneNumber = PhoneNumber.Insert(i, tempchar)
            Next
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = PhoneNumber

            For i As Integer = 0 To 9
                tempchar = Convert.ToString(Parameter_array(280 + i, 0))
                PhoneNumber = PhoneNumber.Remove(i, 1)
                PhoneNumber = PhoneNumber.Insert(i, tempchar)
            Next
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = PhoneNumber

            ' Parameter 8 lands in row 12. From here to row 252 the row index is always the
            ' parameter index plus 4.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array(8, 0), 23)
            ' If the stored values are integer types, / converts both to Double before dividing,
            ' so a stored 250 with a divisor of 100 gives 2.5. With a zero divisor such a division
            ' yields Infinity, or NaN for 0 / 0, instead of throwing, so those values reach the
            ' table rather than the Catch.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Convert.ToDouble(Parameter_array(9, 0) / Parameter_array(9, 5))
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array(10, 0), 22)
            ' Rows 12 to 18 repeat code 23, a scaled value and code 22 in turn for parameters 8 to
            ' 14; keeping that rhythm is how each code stays with its parameter.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array(11, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array(12, 0) / Parameter_array(12, 5))
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array(13, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array(14, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(Parameter_array(15, 0) / Parameter_array(15, 5))
            ' Two scaled rows in a row here, parameters 15 and 16, break the three-row rhythm
            ' above, so row 21 resumes with code 22 rather than code 23.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = Convert.ToDouble(Parameter_array(16, 0) / Parameter_array(16, 5))
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array(17, 0), 22)
            ' Row 22 with parameter 18 is the last row before the five-row blocks; the first block
            ' begins with parameter 19 in row 23.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(Parameter_array(18, 0), 23)
            ' Parameters 19 to 43 form five identical blocks of five rows: codes 2, 29, 24 and 6,
            ' then a scaled value. Keep this order within a block, since each code stays tied to
            ' its parameter position.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array(19, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array(20, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array(21, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array(22, 0), 6)
            ' Each block ends with a scaled value divided by its own parameter's column-5 divisor;
            ' here only parameter 23's divisor is read, not one shared across the block.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array(23, 0) / Parameter_array(23, 5))
            ' Second block, parameters 24 to 28 in rows 28 to 32. Each block starts five
            ' parameters after the previous one, so block n counted from 0 starts at parameter 19
            ' + 5n; block 3 therefore starts at 34.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array(24, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array(25, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array(26, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array(27, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = Convert.ToDouble(Parameter_array(28, 0) / Parameter_array(28, 5))
            ' Third block, parameters 29 to 33 in rows 33 to 37.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array(29, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array(30, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array(31, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array(32, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Convert.ToDouble(Parameter_array(33, 0) / Parameter_array(33, 5))
            ' Fourth block, parameters 34 to 38 in rows 38 to 42, matching 19 + 5 × 3 = 34.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array(34, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array(35, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array(36, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array(37, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = Convert.ToDouble(Parameter_array(38, 0) / Parameter_array(38, 5))
            ' Fifth and last plain block, parameters 39 to 43 in rows 43 to 47.
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array(39, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array(40, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array(41, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array(42, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Convert.ToDouble(Parameter_array(43, 0) / Parameter_array(43, 5))
            ' The blocks starting at parameters 44, 50 and 56 repeat the same five rows, each led
            ' by one extra row with its own code (7, 8 and 9).
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array(44, 0), 7)
            ' After its lead row, each of these blocks repeats codes 2, 29, 24, 6 and a scaled
            ' value, so a block here spans six parameters: 44 to 49, 50 to 55 and 56 to 61.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array(45, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array(46, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array(47, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array(48, 0), 6)
            ' Parameter 49 in row 53 closes the code-7 block; the next block's lead row follows
            ' immediately.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(Parameter_array(49, 0) / Parameter_array(49, 5))
            ' The code-8 block leads at parameter 50, six after the code-7 lead at 44.
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array(50, 0), 8)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array(51, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array(52, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array(53, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array(54, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(Parameter_array(55, 0) / Parameter_array(55, 5))
            ' The code-9 block leads at parameter 56, again six after the previous lead.
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array(56, 0), 9)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array(57, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array(58, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array(59, 0), 24)
            ' This block's scaled fifth member is parameter 61 in row 65, which also opens the run
            ' of scaled rows below, so the code-9 block ends inside that run rather than before
            ' it.
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array(60, 0), 6)
            ' Parameters 61 to 121 are all scaled by their column-5 divisor, with no lookups in
            ' between.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array(61, 0) / Parameter_array(61, 5))
            ' Row 66 divides parameter 62 by its own divisor; in this run the row index minus 4
            ' gives the parameter index used in both columns 0 and 5 of that line.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array(62, 0) / Parameter_array(62, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array(63, 0) / Parameter_array(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array(64, 0) / Parameter_array(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array(65, 0) / Parameter_array(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array(66, 0) / Parameter_array(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array(67, 0) / Parameter_array(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array(68, 0) / Parameter_array(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array(69, 0) / Parameter_array(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array(70, 0) / Parameter_array(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array(71, 0) / Parameter_array(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array(72, 0) / Parameter_array(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array(73, 0) / Parameter_array(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array(74, 0) / Parameter_array(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array(75, 0) / Parameter_array(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array(76, 0) / Parameter_array(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array(77, 0) / Parameter_array(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array(78, 0) / Parameter_array(78, 5))
            ' A negative stored value keeps its sign through the division, so -75 with a divisor
            ' of 10 shows as -7.5.
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array(79, 0) / Parameter_array(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array(80, 0) / Parameter_array(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array(81, 0) / Parameter_array(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array(82, 0) / Parameter_array(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array(83, 0) / Parameter_array(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array(84, 0) / Parameter_array(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array(85, 0) / Parameter_array(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array(86, 0) / Parameter_array(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array(87, 0) / Parameter_array(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array(88, 0) / Parameter_array(88, 5))
            ' Column 5 is read afresh for every parameter, so neighbouring rows may use different
            ' divisors: 50 with a divisor of 10 gives 5, while 50 with a divisor of 100 in the
            ' next row gives 0.5.
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array(89, 0) / Parameter_array(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array(90, 0) / Parameter_array(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array(91, 0) / Parameter_array(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array(92, 0) / Parameter_array(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array(93, 0) / Parameter_array(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array(94, 0) / Parameter_array(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array(95, 0) / Parameter_array(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array(96, 0) / Parameter_array(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array(97, 0) / Parameter_array(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array(98, 0) / Parameter_array(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array(99, 0) / Parameter_array(99, 5))
            ' A divisor of 1 leaves the stored value unchanged apart from becoming a Double, so a
            ' stored 42 shows as 42; a divisor of 1000 turns the same 42 into 0.042.
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array(100, 0) / Parameter_array(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array(101, 0) / Parameter_array(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array(102, 0) / Parameter_array(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array(103, 0) / Parameter_array(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array(104, 0) / Parameter_array(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array(105, 0) / Parameter_array(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array(106, 0) / Parameter_array(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array(107, 0) / Parameter_array(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array(108, 0) / Parameter_array(108, 5))
            ' Results are Doubles, so some show binary rounding; a stored 1 with a divisor of 10
            ' is held as the Double nearest to 0.1.
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array(109, 0) / Parameter_array(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array(110, 0) / Parameter_array(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array(111, 0) / Parameter_array(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array(112, 0) / Parameter_array(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array(113, 0) / Parameter_array(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array(114, 0) / Parameter_array(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array(115, 0) / Parameter_array(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array(116, 0) / Parameter_array(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array(117, 0) / Parameter_array(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array(118, 0) / Parameter_array(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array(119, 0) / Parameter_array(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array(120, 0) / Parameter_array(120, 5))
            ' Row 125, from parameter 121, ends the scaled run; the next row switches to calls
            ' with alternating codes.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array(121, 0) / Parameter_array(121, 5))
            ' Parameters 122 to 133 alternate between codes 14 and 30, giving six pairs.
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array(122, 0), 14)
            ' Code 30 always follows code 14 here, so the even parameters 122 to 132 take code 14
            ' and the odd ones 123 to 133 take code 30.
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array(123, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(Parameter_array(124, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array(125, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array(126, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = GetStringFromInteger(Parameter_array(127, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array(128, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = GetStringFromInteger(Parameter_array(129, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = GetStringFromInteger(Parameter_array(130, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = GetStringFromInteger(Parameter_array(131, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = GetStringFromInteger(Parameter_array(132, 0), 14)
            ' Parameters 132 and 133 in rows 136 and 137 form the sixth and last pair.
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = GetStringFromInteger(Parameter_array(133, 0), 30)
            ' Parameters 134 to 147 go to rows 138 to 151, fourteen scaled rows in a row with no
            ' calls to GetStringFromInteger.
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array(134, 0) / Parameter_array(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array(135, 0) / Parameter_array(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array(136, 0) / Parameter_array(136, 5))
            ' Every line in this run has the same shape, so moving a parameter by one here only
            ' shifts numbers between rows; no row's kind of conversion changes.
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array(137, 0) / Parameter_array(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array(138, 0) / Parameter_array(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array(139, 0) / Parameter_array(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array(140, 0) / Parameter_array(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array(141, 0) / Parameter_array(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array(142, 0) / Parameter_array(142, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array(143, 0) / Parameter_array(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array(144, 0) / Parameter_array(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array(145, 0) / Parameter_array(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array(146, 0) / Parameter_array(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array(147, 0) / Parameter_array(147, 5))
            ' Parameter 148 in row 152 uses code 31, the same code that leads each pair in rows
            ' 159 to 173.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = GetStringFromInteger(Parameter_array(148, 0), 31)
            ' This value is not scaled by column 5; it is shown as (value + 1) * 2, so a stored 3
            ' shows as "8".
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToString((Parameter_array(149, 0) + 1) * 2)
            ' Code 19 is used here for parameter 150 and again in row 188 for parameter 184.
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array(150, 0), 19)
            ' Row 155 stores the Double itself, while row 156 right after it stores
            ' culture-formatted text of the same kind of quotient.
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array(151, 0) / Parameter_array(151, 5))
            ' Unlike the other scaled rows, this one stores text made by Convert.ToString, which
            ' uses the current culture. So 12.5 may show as "12,5" on some systems, while
            ' neighbouring rows store the Double itself.
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToString(Parameter_array(152, 0) / Parameter_array(152, 5))
            ' Code 34 is used here for parameter 153 and again in row 234 for parameter 230.
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array(153, 0), 34)
            ' Row 158 with code 22 is the last row before the eight code-31 pairs.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array(154, 0), 22)
            ' Parameters 155 to 170 alternate a code-31 lookup with a scaled value, giving eight
            ' pairs.
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array(155, 0), 31)
            ' Within the pairs the code-31 calls take the odd parameters 155 to 169 and the scaled
            ' values the even parameters 156 to 170.
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array(156, 0) / Parameter_array(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array(157, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array(158, 0) / Parameter_array(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array(159, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array(160, 0) / Parameter_array(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array(161, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array(162, 0) / Parameter_array(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = GetStringFromInteger(Parameter_array(163, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array(164, 0) / Parameter_array(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = GetStringFromInteger(Parameter_array(165, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array(166, 0) / Parameter_array(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = GetStringFromInteger(Parameter_array(167, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array(168, 0) / Parameter_array(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(Parameter_array(169, 0), 31)
            ' Parameter 170 in row 174 is the eighth and last scaled value of the pairs; rows 175
            ' to 178 continue with four more scaled values from parameters 171 to 174.
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array(170, 0) / Parameter_array(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array(171, 0) / Parameter_array(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array(172, 0) / Parameter_array(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array(173, 0) / Parameter_array(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array(174, 0) / Parameter_array(174, 5))
            ' Rows 179 and 180 use codes 24 and 32 one after the other; code 24 also appears in
            ' every five-row block above.
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(Parameter_array(175, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(Parameter_array(176, 0), 32)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array(177, 0) / Parameter_array(177, 5))
            ' Rows 181 to 183 hold three scaled values from parameters 177 to 179.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array(178, 0) / Parameter_array(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array(179, 0) / Parameter_array(179, 5))
            ' Codes 23 and 22 follow each other here for parameters 180 and 181.
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(Parameter_array(180, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array(181, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array(182, 0) / Parameter_array(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array(183, 0) / Parameter_array(183, 5))
            ' Code 19 recurs here for parameter 184, the same code as row 154.
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array(184, 0), 19)
            ' Stored unscaled and as text; the divisor in column 5 is not read for this row.
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToString(Parameter_array(185, 0))
            ' Row 190 resumes code 22 directly after the unscaled text in row 189.
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array(186, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(Parameter_array(187, 0) / Parameter_array(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array(188, 0), 22)
            ' Parameters 188 and 189 both use code 22 back to back, followed by three scaled rows
            ' from parameters 190 to 192.
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array(189, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array(190, 0) / Parameter_array(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array(191, 0) / Parameter_array(191, 5))
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array(192, 0) / Parameter_array(192, 5))
            ' Code 37 is passed only here, for parameter 193 in row 197.
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array(193, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array(194, 0) / Parameter_array(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array(195, 0) / Parameter_array(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array(196, 0), 22)
            ' Parameters 197 to 200 form a run of four scaled rows, 201 to 204, before code 23
            ' returns.
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array(197, 0) / Parameter_array(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array(198, 0) / Parameter_array(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array(199, 0) / Parameter_array(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array(200, 0) / Parameter_array(200, 5))
            ' From parameter 201 code 23 recurs at 201, 204 and 207; the first two are each
            ' followed by two scaled rows and the last by three.
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(Parameter_array(201, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array(202, 0) / Parameter_array(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array(203, 0) / Parameter_array(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(Parameter_array(204, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array(205, 0) / Parameter_array(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array(206, 0) / Parameter_array(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array(207, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array(208, 0) / Parameter_array(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array(209, 0) / Parameter_array(209, 5))
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array(210, 0) / Parameter_array(210, 5))
            ' Code 36 recurs at parameters 211, 214 and 218, separated first by two scaled rows
            ' and then by three.
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array(211, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array(212, 0) / Parameter_array(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array(213, 0) / Parameter_array(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = GetStringFromInteger(Parameter_array(214, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array(215, 0) / Parameter_array(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(Parameter_array(216, 0) / Parameter_array(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array(217, 0) / Parameter_array(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array(218, 0), 36)
            ' Parameters 219 and 221 use code 22, each followed by one scaled value.
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array(219, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array(220, 0) / Parameter_array(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array(221, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array(222, 0) / Parameter_array(222, 5))
            ' Code 25 at parameters 223, 225 and 227 each precedes one scaled row, three pairs
            ' ending at row 232.
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array(223, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array(224, 0) / Parameter_array(224, 5))
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array(225, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array(226, 0) / Parameter_array(226, 5))
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = GetStringFromInteger(Parameter_array(227, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array(228, 0) / Parameter_array(228, 5))
            ' Rows 233, 236, 237 and 245 take the raw value as a Double without dividing by column
            ' 5.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array(229, 0))
            ' Codes 34 and 41 sit between the unscaled rows 233 and 236; code 41 is passed only
            ' for parameter 231.
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array(230, 0), 34)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(Parameter_array(231, 0), 41)
            ' Without the division a stored 1234 shows as 1234, and whatever divisor column 5
            ' holds for parameters 232 and 233 has no effect on these rows.
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array(232, 0))
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array(233, 0))
            ' Parameters 234 to 240 are scaled normally in rows 238 to 244; only parameter 241 in
            ' row 245 breaks the run.
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array(234, 0) / Parameter_array(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array(235, 0) / Parameter_array(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array(236, 0) / Parameter_array(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array(237, 0) / Parameter_array(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array(238, 0) / Parameter_array(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array(239, 0) / Parameter_array(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array(240, 0) / Parameter_array(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array(241, 0))
            ' Scaling resumes at parameter 242 and continues without a break through parameter 248
            ' in row 252.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array(242, 0) / Parameter_array(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array(243, 0) / Parameter_array(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array(244, 0) / Parameter_array(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array(245, 0) / Parameter_array(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array(246, 0) / Parameter_array(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array(247, 0) / Parameter_array(247, 5))
            ' Row 252 with parameter 248 is the last row filled. Parameters 249 and above are used
            ' only for the ID and phone strings in rows 8 to 11.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array(248, 0) / Parameter_array(248, 5))

            ' This binding runs only when every row above was written without an exception.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The same message appears for any exception above, whatever its cause: a missing
            ' table row, an index past the end of Parameter_array, or a conversion overflow. The
            ' exception itself is neither shown nor kept.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            ' Returning here leaves the function at once, so frmFinalise.DataGridView1 keeps
            ' whatever DataSource it had before this call, and False alone does not tell the
            ' caller which row failed.
            Return False
        End Try
        ' True is returned only when the table was filled and bound; the Catch returns False.
        Return True
    End Function
End Class
