' Copies the GC1203 R3 parameter array into column 3 of the first table of frmMain.DataSet_string,
' one parameter per row, and then gives that table to the grid on frmFinalise. Each numeric
' parameter is written in one of a few ways. It can be passed with a per-row second number to
' GetStringFromInteger, divided by the value in column 5 of its own entry, or converted directly.
' After the numeric rows, parameters 259 to 299 are built up character by character into an engine
' ID and three ten-character phone numbers, which fill rows 6 to 9. The function returns True when
' every step completes and False as soon as any step throws.
Partial Module M_GC1203__R3
    ''' <summary>
    ''' Table 0 needs at least 263 rows, since index 262 is written, and the array must accept first
    ''' indexes up to 299 and second index 5. Column 0 of each entry holds the value and column 5
    ''' holds the divisor for scaled rows. A shorter table or array throws inside the Try, and the
    ''' function then returns False.
    ''' </summary>
    Public Function PrepareDataTable_GC1203_R3() As Boolean
        ' One Try covers every write, so a failure partway through leaves the rows already written
        ' as they are. Nothing is rolled back, and the table name set below stays changed.
        Try
            ' Holds one character at a time for the engine ID and phone number loops. Its Char
            ' type decides how each parameter becomes text there.
            Dim Change As Char
            ' Eleven characters, matching the loop bound 0 to 10 below. Every character is
            ' overwritten, so only the length matters. With fewer than eleven, Remove at position
            ' 10 would throw.
            Dim engineId As String = "ABC123DE456"
            ' These ten characters only set the length shared by the three phone number loops.
            ' Remove at position 9 needs at least ten characters, and all ten are replaced
            ' each time.
            Dim phoneNumber As String = "0000000000"
            'prepare table
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName


            ' Rows 0 to 5 each show the parameter with the same index. GetStringFromInteger
            ' receives the raw value and a second number set for that row alone, so changing that
            ' number affects only this row.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(0, 0), 170)
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(1, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(3, 0), 151)
            ' Scaled rows divide column 0 by column 5 of the same entry. The / operator in Visual
            ' Basic gives a floating result, so a value of 25 with a divisor of 10 stores 2.5, not
            ' 2.
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = (ParameterArray_GC1203_R3(4, 0) / ParameterArray_GC1203_R3(4, 5))
            frmMain.DataSet_string.Tables(0).Rows(5)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(5, 0), 151)
            ' Row 2 is written after row 5. The order has no effect, because each statement writes
            ' a different cell.
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(2, 0), 182)

            ' From here on, row n shows parameter n − 4, so row 10 shows parameter 6. Rows 6
            ' to 9 are taken by the engine ID and phone numbers, which are filled at the end.
            frmMain.DataSet_string.Tables(0).Rows(10)(3) = (ParameterArray_GC1203_R3(6, 0) / ParameterArray_GC1203_R3(6, 5))
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(7, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(8, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(9, 0), 153)
            ' Up to row 22, scaled rows and GetStringFromInteger rows follow no fixed pattern, so
            ' check each row's kind on its own before editing it.
            frmMain.DataSet_string.Tables(0).Rows(14)(3) = (ParameterArray_GC1203_R3(10, 0) / ParameterArray_GC1203_R3(10, 5))
            frmMain.DataSet_string.Tables(0).Rows(15)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(11, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(12, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = (ParameterArray_GC1203_R3(13, 0) / ParameterArray_GC1203_R3(13, 5))
            frmMain.DataSet_string.Tables(0).Rows(18)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(14, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(15, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(20)(3) = (ParameterArray_GC1203_R3(16, 0) / ParameterArray_GC1203_R3(16, 5))
            frmMain.DataSet_string.Tables(0).Rows(21)(3) = (ParameterArray_GC1203_R3(17, 0) / ParameterArray_GC1203_R3(17, 5))
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(18, 0), 151)
            ' Rows 23 to 47 form five matching groups of five rows. The first four rows of each
            ' group are passed with 36, 166, 154 and 55, in that order, and the fifth is scaled.
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(19, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(20, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(21, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(22, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = (ParameterArray_GC1203_R3(23, 0) / ParameterArray_GC1203_R3(23, 5))

            ' Second of those groups, parameters 24 to 28. Each later group moves five parameters
            ' and five rows further on.
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(24, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(25, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(26, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(27, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = (ParameterArray_GC1203_R3(28, 0) / ParameterArray_GC1203_R3(28, 5))

            frmMain.DataSet_string.Tables(0).Rows(33)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(29, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(30, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(31, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(32, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = (ParameterArray_GC1203_R3(33, 0) / ParameterArray_GC1203_R3(33, 5))

            frmMain.DataSet_string.Tables(0).Rows(38)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(34, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(35, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(36, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(37, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = (ParameterArray_GC1203_R3(38, 0) / ParameterArray_GC1203_R3(38, 5))

            frmMain.DataSet_string.Tables(0).Rows(43)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(39, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(40, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(41, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(42, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = (ParameterArray_GC1203_R3(43, 0) / ParameterArray_GC1203_R3(43, 5))

            ' From row 48 each group gains a leading sixth row, passed with 56 here and with 57
            ' and 58 in the next two groups. Rows 48 to 65 therefore hold three groups of six.
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(44, 0), 56)
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(45, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(46, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(47, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(48, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = (ParameterArray_GC1203_R3(49, 0) / ParameterArray_GC1203_R3(49, 5))

            frmMain.DataSet_string.Tables(0).Rows(54)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(50, 0), 57)
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(51, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(52, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(53, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(54, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = (ParameterArray_GC1203_R3(55, 0) / ParameterArray_GC1203_R3(55, 5))

            frmMain.DataSet_string.Tables(0).Rows(60)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(56, 0), 58)
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(57, 0), 36)
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(58, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(59, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(60, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = (ParameterArray_GC1203_R3(61, 0) / ParameterArray_GC1203_R3(61, 5))
            ' Rows 66 to 125 (parameters 62 to 121) are all scaled. Each divides by the column 5
            ' value of its own entry, not by a shared divisor.
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = (ParameterArray_GC1203_R3(62, 0) / ParameterArray_GC1203_R3(62, 5))
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = (ParameterArray_GC1203_R3(63, 0) / ParameterArray_GC1203_R3(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = (ParameterArray_GC1203_R3(64, 0) / ParameterArray_GC1203_R3(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = (ParameterArray_GC1203_R3(65, 0) / ParameterArray_GC1203_R3(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = (ParameterArray_GC1203_R3(66, 0) / ParameterArray_GC1203_R3(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = (ParameterArray_GC1203_R3(67, 0) / ParameterArray_GC1203_R3(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = (ParameterArray_GC1203_R3(68, 0) / ParameterArray_GC1203_R3(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = (ParameterArray_GC1203_R3(69, 0) / ParameterArray_GC1203_R3(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = (ParameterArray_GC1203_R3(70, 0) / ParameterArray_GC1203_R3(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = (ParameterArray_GC1203_R3(71, 0) / ParameterArray_GC1203_R3(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = (ParameterArray_GC1203_R3(72, 0) / ParameterArray_GC1203_R3(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = (ParameterArray_GC1203_R3(73, 0) / ParameterArray_GC1203_R3(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = (ParameterArray_GC1203_R3(74, 0) / ParameterArray_GC1203_R3(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = (ParameterArray_GC1203_R3(75, 0) / ParameterArray_GC1203_R3(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = (ParameterArray_GC1203_R3(76, 0) / ParameterArray_GC1203_R3(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = (ParameterArray_GC1203_R3(77, 0) / ParameterArray_GC1203_R3(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = (ParameterArray_GC1203_R3(78, 0) / ParameterArray_GC1203_R3(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = (ParameterArray_GC1203_R3(79, 0) / ParameterArray_GC1203_R3(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = (ParameterArray_GC1203_R3(80, 0) / ParameterArray_GC1203_R3(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = (ParameterArray_GC1203_R3(81, 0) / ParameterArray_GC1203_R3(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = (ParameterArray_GC1203_R3(82, 0) / ParameterArray_GC1203_R3(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = (ParameterArray_GC1203_R3(83, 0) / ParameterArray_GC1203_R3(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = (ParameterArray_GC1203_R3(84, 0) / ParameterArray_GC1203_R3(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = (ParameterArray_GC1203_R3(85, 0) / ParameterArray_GC1203_R3(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = (ParameterArray_GC1203_R3(86, 0) / ParameterArray_GC1203_R3(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = (ParameterArray_GC1203_R3(87, 0) / ParameterArray_GC1203_R3(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = (ParameterArray_GC1203_R3(88, 0) / ParameterArray_GC1203_R3(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = (ParameterArray_GC1203_R3(89, 0) / ParameterArray_GC1203_R3(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = (ParameterArray_GC1203_R3(90, 0) / ParameterArray_GC1203_R3(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = (ParameterArray_GC1203_R3(91, 0) / ParameterArray_GC1203_R3(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = (ParameterArray_GC1203_R3(92, 0) / ParameterArray_GC1203_R3(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = (ParameterArray_GC1203_R3(93, 0) / ParameterArray_GC1203_R3(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = (ParameterArray_GC1203_R3(94, 0) / ParameterArray_GC1203_R3(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = (ParameterArray_GC1203_R3(95, 0) / ParameterArray_GC1203_R3(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = (ParameterArray_GC1203_R3(96, 0) / ParameterArray_GC1203_R3(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = (ParameterArray_GC1203_R3(97, 0) / ParameterArray_GC1203_R3(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = (ParameterArray_GC1203_R3(98, 0) / ParameterArray_GC1203_R3(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = (ParameterArray_GC1203_R3(99, 0) / ParameterArray_GC1203_R3(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = (ParameterArray_GC1203_R3(100, 0) / ParameterArray_GC1203_R3(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = (ParameterArray_GC1203_R3(101, 0) / ParameterArray_GC1203_R3(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = (ParameterArray_GC1203_R3(102, 0) / ParameterArray_GC1203_R3(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = (ParameterArray_GC1203_R3(103, 0) / ParameterArray_GC1203_R3(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = (ParameterArray_GC1203_R3(104, 0) / ParameterArray_GC1203_R3(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = (ParameterArray_GC1203_R3(105, 0) / ParameterArray_GC1203_R3(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = (ParameterArray_GC1203_R3(106, 0) / ParameterArray_GC1203_R3(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = (ParameterArray_GC1203_R3(107, 0) / ParameterArray_GC1203_R3(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = (ParameterArray_GC1203_R3(108, 0) / ParameterArray_GC1203_R3(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = (ParameterArray_GC1203_R3(109, 0) / ParameterArray_GC1203_R3(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = (ParameterArray_GC1203_R3(110, 0) / ParameterArray_GC1203_R3(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = (ParameterArray_GC1203_R3(111, 0) / ParameterArray_GC1203_R3(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = (ParameterArray_GC1203_R3(112, 0) / ParameterArray_GC1203_R3(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = (ParameterArray_GC1203_R3(113, 0) / ParameterArray_GC1203_R3(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = (ParameterArray_GC1203_R3(114, 0) / ParameterArray_GC1203_R3(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = (ParameterArray_GC1203_R3(115, 0) / ParameterArray_GC1203_R3(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = (ParameterArray_GC1203_R3(116, 0) / ParameterArray_GC1203_R3(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = (ParameterArray_GC1203_R3(117, 0) / ParameterArray_GC1203_R3(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = (ParameterArray_GC1203_R3(118, 0) / ParameterArray_GC1203_R3(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = (ParameterArray_GC1203_R3(119, 0) / ParameterArray_GC1203_R3(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = (ParameterArray_GC1203_R3(120, 0) / ParameterArray_GC1203_R3(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = (ParameterArray_GC1203_R3(121, 0) / ParameterArray_GC1203_R3(121, 5))
            ' Rows 126 to 137 alternate the second number between 130 and 167, giving six pairs
            ' for parameters 122 to 133.
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(122, 0), 130)
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(123, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(124, 0), 130)
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(125, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(126, 0), 130)
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(127, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(128, 0), 130)
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(129, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(130, 0), 130)
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(131, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(132, 0), 130)
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(133, 0), 167)
            ' Rows 138 to 156 (parameters 134 to 152) are scaled again, each by its own column 5.
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = (ParameterArray_GC1203_R3(134, 0) / ParameterArray_GC1203_R3(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = (ParameterArray_GC1203_R3(135, 0) / ParameterArray_GC1203_R3(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = (ParameterArray_GC1203_R3(136, 0) / ParameterArray_GC1203_R3(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = (ParameterArray_GC1203_R3(137, 0) / ParameterArray_GC1203_R3(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = (ParameterArray_GC1203_R3(138, 0) / ParameterArray_GC1203_R3(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = (ParameterArray_GC1203_R3(139, 0) / ParameterArray_GC1203_R3(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = (ParameterArray_GC1203_R3(140, 0) / ParameterArray_GC1203_R3(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = (ParameterArray_GC1203_R3(141, 0) / ParameterArray_GC1203_R3(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = (ParameterArray_GC1203_R3(142, 0) / ParameterArray_GC1203_R3(142, 5))
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = (ParameterArray_GC1203_R3(143, 0) / ParameterArray_GC1203_R3(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = (ParameterArray_GC1203_R3(144, 0) / ParameterArray_GC1203_R3(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = (ParameterArray_GC1203_R3(145, 0) / ParameterArray_GC1203_R3(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(150)(3) = (ParameterArray_GC1203_R3(146, 0) / ParameterArray_GC1203_R3(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(151)(3) = (ParameterArray_GC1203_R3(147, 0) / ParameterArray_GC1203_R3(147, 5))
            frmMain.DataSet_string.Tables(0).Rows(152)(3) = (ParameterArray_GC1203_R3(148, 0) / ParameterArray_GC1203_R3(148, 5))
            frmMain.DataSet_string.Tables(0).Rows(153)(3) = (ParameterArray_GC1203_R3(149, 0) / ParameterArray_GC1203_R3(149, 5))
            frmMain.DataSet_string.Tables(0).Rows(154)(3) = (ParameterArray_GC1203_R3(150, 0) / ParameterArray_GC1203_R3(150, 5))
            frmMain.DataSet_string.Tables(0).Rows(155)(3) = (ParameterArray_GC1203_R3(151, 0) / ParameterArray_GC1203_R3(151, 5))
            frmMain.DataSet_string.Tables(0).Rows(156)(3) = (ParameterArray_GC1203_R3(152, 0) / ParameterArray_GC1203_R3(152, 5))
            frmMain.DataSet_string.Tables(0).Rows(157)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(153, 0), 168)

            ' Row 158 is computed rather than copied. One is added to the parameter and the sum is
            ' doubled, so 0 gives "2" and 3 gives "8", stored as text by Convert.ToString.
            frmMain.DataSet_string.Tables(0).Rows(158)(3) = Convert.ToString((ParameterArray_GC1203_R3(154, 0) + 1) * 2)

            frmMain.DataSet_string.Tables(0).Rows(159)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(155, 0), 146)
            frmMain.DataSet_string.Tables(0).Rows(160)(3) = (ParameterArray_GC1203_R3(156, 0) / ParameterArray_GC1203_R3(156, 5))
            ' Unlike the rows around it, row 161 stores the quotient as text from
            ' Convert.ToString, which follows the current culture. 25 over 10 becomes "2.5" where
            ' the decimal separator is a point and "2,5" where it is a comma.
            frmMain.DataSet_string.Tables(0).Rows(161)(3) = Convert.ToString(ParameterArray_GC1203_R3(157, 0) / ParameterArray_GC1203_R3(157, 5))
            ' Rows 162 to 177 form eight pairs, parameters 158 to 173. The first row of each pair
            ' is passed with 168 and the second is scaled.
            frmMain.DataSet_string.Tables(0).Rows(162)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(158, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(163)(3) = (ParameterArray_GC1203_R3(159, 0) / ParameterArray_GC1203_R3(159, 5))

            frmMain.DataSet_string.Tables(0).Rows(164)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(160, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(165)(3) = (ParameterArray_GC1203_R3(161, 0) / ParameterArray_GC1203_R3(161, 5))

            frmMain.DataSet_string.Tables(0).Rows(166)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(162, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(167)(3) = (ParameterArray_GC1203_R3(163, 0) / ParameterArray_GC1203_R3(163, 5))

            frmMain.DataSet_string.Tables(0).Rows(168)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(164, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(169)(3) = (ParameterArray_GC1203_R3(165, 0) / ParameterArray_GC1203_R3(165, 5))

            frmMain.DataSet_string.Tables(0).Rows(170)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(166, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(171)(3) = (ParameterArray_GC1203_R3(167, 0) / ParameterArray_GC1203_R3(167, 5))

            frmMain.DataSet_string.Tables(0).Rows(172)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(168, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = (ParameterArray_GC1203_R3(169, 0) / ParameterArray_GC1203_R3(169, 5))

            frmMain.DataSet_string.Tables(0).Rows(174)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(170, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = (ParameterArray_GC1203_R3(171, 0) / ParameterArray_GC1203_R3(171, 5))

            frmMain.DataSet_string.Tables(0).Rows(176)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(172, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = (ParameterArray_GC1203_R3(173, 0) / ParameterArray_GC1203_R3(173, 5))

            ' Rows 178 to 181 are scaled. Rows 182 and 183 then pass parameters 178 and 179 with
            ' 154 and 169.
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = (ParameterArray_GC1203_R3(174, 0) / ParameterArray_GC1203_R3(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = (ParameterArray_GC1203_R3(175, 0) / ParameterArray_GC1203_R3(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = (ParameterArray_GC1203_R3(176, 0) / ParameterArray_GC1203_R3(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = (ParameterArray_GC1203_R3(177, 0) / ParameterArray_GC1203_R3(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(178, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(179, 0), 169)


            ' Rows 188 to 190 are written before rows 184 to 187. Each statement writes its own
            ' cell, so the order within this block does not change the result.
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(184, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = (ParameterArray_GC1203_R3(185, 0) / ParameterArray_GC1203_R3(185, 5))
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = (ParameterArray_GC1203_R3(186, 0) / ParameterArray_GC1203_R3(186, 5))


            ' Rows 184 to 186 are scaled and row 187 is passed with 153, which completes the run
            ' of rows 184 to 192 written out of order.
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = (ParameterArray_GC1203_R3(180, 0) / ParameterArray_GC1203_R3(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = (ParameterArray_GC1203_R3(181, 0) / ParameterArray_GC1203_R3(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = (ParameterArray_GC1203_R3(182, 0) / ParameterArray_GC1203_R3(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(183, 0), 153)
            ' Row 192 is written before row 191. As above, the order is immaterial.
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(188, 0), 146)
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = (ParameterArray_GC1203_R3(187, 0) / ParameterArray_GC1203_R3(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(189, 0), 151)
            ' Rows 193 and 194 carry on in order from parameter 189.
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(190, 0), 156)

            frmMain.DataSet_string.Tables(0).Rows(195)(3) = (ParameterArray_GC1203_R3(191, 0) / ParameterArray_GC1203_R3(191, 5))
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = (ParameterArray_GC1203_R3(192, 0) / ParameterArray_GC1203_R3(192, 5))
            ' Row 197 stores the raw parameter as text, with no division by column 5. A stored 25
            ' therefore shows as "25".
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = Convert.ToString(ParameterArray_GC1203_R3(193, 0))

            frmMain.DataSet_string.Tables(0).Rows(198)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(194, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = (ParameterArray_GC1203_R3(195, 0) / ParameterArray_GC1203_R3(195, 5))

            frmMain.DataSet_string.Tables(0).Rows(200)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(196, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(197, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = (ParameterArray_GC1203_R3(198, 0) / ParameterArray_GC1203_R3(198, 5))


            frmMain.DataSet_string.Tables(0).Rows(203)(3) = (ParameterArray_GC1203_R3(199, 0) / ParameterArray_GC1203_R3(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = (ParameterArray_GC1203_R3(200, 0) / ParameterArray_GC1203_R3(200, 5))

            ' Row 205 is the only row passed with 174, and it sits between scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(201, 0), 174)
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = (ParameterArray_GC1203_R3(202, 0) / ParameterArray_GC1203_R3(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = (ParameterArray_GC1203_R3(203, 0) / ParameterArray_GC1203_R3(203, 5))

            frmMain.DataSet_string.Tables(0).Rows(208)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(204, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = (ParameterArray_GC1203_R3(205, 0) / ParameterArray_GC1203_R3(205, 5))

            ' Rows 210 to 222 follow the pattern: four scaled rows, one row passed with 153, then
            ' three more runs of two scaled rows each followed by a 153 row, except the last run,
            ' which ends the block.
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = (ParameterArray_GC1203_R3(206, 0) / ParameterArray_GC1203_R3(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = (ParameterArray_GC1203_R3(207, 0) / ParameterArray_GC1203_R3(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = (ParameterArray_GC1203_R3(208, 0) / ParameterArray_GC1203_R3(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = (ParameterArray_GC1203_R3(209, 0) / ParameterArray_GC1203_R3(209, 5))
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(210, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = (ParameterArray_GC1203_R3(211, 0) / ParameterArray_GC1203_R3(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = (ParameterArray_GC1203_R3(212, 0) / ParameterArray_GC1203_R3(212, 5))

            frmMain.DataSet_string.Tables(0).Rows(217)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(213, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = (ParameterArray_GC1203_R3(214, 0) / ParameterArray_GC1203_R3(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = (ParameterArray_GC1203_R3(215, 0) / ParameterArray_GC1203_R3(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(216, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = (ParameterArray_GC1203_R3(217, 0) / ParameterArray_GC1203_R3(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = (ParameterArray_GC1203_R3(218, 0) / ParameterArray_GC1203_R3(218, 5))


            ' Rows 223 to 232 (parameters 219 to 228) are not written by this function. They keep
            ' whatever values they held before it ran.
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = (ParameterArray_GC1203_R3(229, 0) / ParameterArray_GC1203_R3(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(230, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = (ParameterArray_GC1203_R3(231, 0) / ParameterArray_GC1203_R3(231, 5))
            ' Rows 236, 238 and 240 pass their parameter with 165. Each is followed by a scaled
            ' row.
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(232, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = (ParameterArray_GC1203_R3(233, 0) / ParameterArray_GC1203_R3(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(234, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = (ParameterArray_GC1203_R3(235, 0) / ParameterArray_GC1203_R3(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(240)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(236, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = (ParameterArray_GC1203_R3(237, 0) / ParameterArray_GC1203_R3(237, 5))
            ' Rows 242, 245, 246, 247 and 255 store the raw parameter converted to Double without
            ' dividing by column 5, so 25 stays 25 rather than being scaled.
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = Convert.ToDouble(ParameterArray_GC1203_R3(238, 0))
            ' Rows 243 and 244 use 171 and 185. No other row in this function uses either second
            ' number.
            frmMain.DataSet_string.Tables(0).Rows(243)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(239, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = GetStringFromInteger(ParameterArray_GC1203_R3(240, 0), 185)
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = Convert.ToDouble(ParameterArray_GC1203_R3(241, 0))
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = Convert.ToDouble(ParameterArray_GC1203_R3(242, 0))
            frmMain.DataSet_string.Tables(0).Rows(247)(3) = Convert.ToDouble(ParameterArray_GC1203_R3(243, 0))
            ' Rows 248 to 254 are scaled. Row 255 then returns to a plain Double.
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = (ParameterArray_GC1203_R3(244, 0) / ParameterArray_GC1203_R3(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = (ParameterArray_GC1203_R3(245, 0) / ParameterArray_GC1203_R3(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = (ParameterArray_GC1203_R3(246, 0) / ParameterArray_GC1203_R3(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = (ParameterArray_GC1203_R3(247, 0) / ParameterArray_GC1203_R3(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = (ParameterArray_GC1203_R3(248, 0) / ParameterArray_GC1203_R3(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = (ParameterArray_GC1203_R3(249, 0) / ParameterArray_GC1203_R3(249, 5))

            frmMain.DataSet_string.Tables(0).Rows(254)(3) = (ParameterArray_GC1203_R3(250, 0) / ParameterArray_GC1203_R3(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = Convert.ToDouble(ParameterArray_GC1203_R3(251, 0))

            ' Rows 256 to 262 are scaled. Parameter 258 in row 262 is the last numeric one,
            ' because indexes 259 to 299 are read only by the character loops below.
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = (ParameterArray_GC1203_R3(252, 0) / ParameterArray_GC1203_R3(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = (ParameterArray_GC1203_R3(253, 0) / ParameterArray_GC1203_R3(253, 5))

            frmMain.DataSet_string.Tables(0).Rows(258)(3) = (ParameterArray_GC1203_R3(254, 0) / ParameterArray_GC1203_R3(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(259)(3) = (ParameterArray_GC1203_R3(255, 0) / ParameterArray_GC1203_R3(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(260)(3) = (ParameterArray_GC1203_R3(256, 0) / ParameterArray_GC1203_R3(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(261)(3) = (ParameterArray_GC1203_R3(257, 0) / ParameterArray_GC1203_R3(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(262)(3) = (ParameterArray_GC1203_R3(258, 0) / ParameterArray_GC1203_R3(258, 5))
            ' Parameters 259 to 269 build the eleven-character engine ID, one position per pass.
            For a = 0 To 10
                ' Convert.ToChar treats a whole-number value as a character code, so 65 gives 'A'.
                ' An integer code below 0 or above 65535 throws OverflowException, and a Double
                ' throws InvalidCastException. Either exception makes the function return False.
                Change = Convert.ToChar(ParameterArray_GC1203_R3(259 + a, 0))
                ' Remove and then Insert at the same index replace exactly one character and keep
                ' the length at eleven. Inserting first would push the old character to a + 1 and
                ' lengthen the string.
                engineId = engineId.Remove(a, 1)
                engineId = engineId.Insert(a, Change)
            Next
            ' Row 6 is set only after all eleven positions have been replaced.
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = engineId
            ' Parameters 270 to 279 fill the first phone number, position a taking parameter 270 +
            ' a.
            For a = 0 To 9
                ' Change is a Char, so the text of the value is cut to its first character. 7
                ' gives '7', but 12 gives '1' and -3 gives '-'. A phone number digit shows as
                ' itself only when it lies in 0 to 9. This differs from the serial loop above,
                ' which reads a character code.
                Change = Convert.ToString(ParameterArray_GC1203_R3(270 + a, 0))
                ' The same replace-at-index step as in the engine ID loop. The length stays at
                ' ten, so position a is in range for every a up to 9.
                phoneNumber = phoneNumber.Remove(a, 1)
                phoneNumber = phoneNumber.Insert(a, Change)
            Next
            ' Strings are immutable, so row 7 keeps this text even though the next loop
            ' reassigns phoneNumber. Rows 7, 8 and 9 each hold their own copy of the code.
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = phoneNumber

            ' phoneNumber is reused without a reset. Nothing carries over from the previous
            ' code, because all ten positions are overwritten. Parameters 280 to 289 fill row
            ' 8.
            For a = 0 To 9
                ' The first-character rule also holds here, so a stored 10 would show as '1' in
                ' this code.
                Change = Convert.ToString(ParameterArray_GC1203_R3(280 + a, 0))
                phoneNumber = phoneNumber.Remove(a, 1)
                phoneNumber = phoneNumber.Insert(a, Change)
            Next
            ' Row 8 holds the second code.
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = phoneNumber


            ' Parameters 290 to 299 fill the third code. Again every position left over from row
            ' 8's code is overwritten.
            For a = 0 To 9
                Change = Convert.ToString(ParameterArray_GC1203_R3(290 + a, 0))
                phoneNumber = phoneNumber.Remove(a, 1)
                phoneNumber = phoneNumber.Insert(a, Change)
            Next
            ' Rows 6 to 9 are the last rows written, after every numeric row has been filled.
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = phoneNumber
            ' Binding comes last. The grid receives the table only after every write above has
            ' succeeded, and if anything throws first it keeps its previous data source.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' Any exception ends up here, such as a row or array index out of range, a failed
            ' conversion or an error raised inside GetStringFromInteger. The exception is
            ' discarded, and the caller sees only False.
            Return False
        End Try
        ' Reached only when the whole Try block has finished without an exception.
        Return True
    End Function
End Module
