' Loads one configuration table into the module's parameter array and builds the centred display
' labels for the inputs. Each parameter value comes from column 3 of a row in
' frmMain.DataSet_string.Tables(0) and is written into column 0 of Parameter_array_1_23. The value
' is either passed through GetIntegerFromString with a fixed second argument, or converted to a
' number and scaled by that parameter's own column 5 multiplier. Once every value has been read,
' column 0 is copied into column 1. Nine label rows that the parameter reads skip over are then
' centred into 20-character slots in Aux_Inputs_Strings. Any exception along the way shows a
' message box and makes the function return False.
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Module M_GC1200_R3

    ''' <summary>
    ''' Returns True after filling all 295 entries of Parameter_array_1_23 column 0 (indices 0 to
    ''' 294), copying them to column 1, and building Aux_Inputs_Strings(0) to (8). It needs the
    ''' DataSet to be loaded and column 5 of the array to hold the multipliers before it is called,
    ''' because the scaled reads use those multipliers. Only column 3 of each table row is read; the
    ''' other columns are never touched here.
    ''' </summary>
    Function ReadFromFile_1_23() As Boolean
        ' All reads, the copy to column 1 and the label building share this single Try. A bad row
        ' therefore stops processing at that point. Entries already written to column 0 keep their
        ' new values, while column 1 and the labels keep whatever they held before.
        Try
            'Parameters_SmartConfig[*,0] - Parameter value
            'Parameters_SmartConfig[*,1] - Parameter value current
            'Parameters_SmartConfig[*,2] - Up limit
            'Parameters_SmartConfig[*,3] - Low limit
            'Parameters_SmartConfig[*,4] - Default value
            'Parameters_SmartConfig[*,5] - Multiplier value

            Parameter_array_1_23(0, 0) = 1

            ' Index 0 is set to the constant 1 just above rather than read from the table. For
            ' indices 1 to 26, row = index + 1, so this entry reads row 2. The number passed with
            ' each cell is handed to GetIntegerFromString unchanged and differs from entry to
            ' entry, so copy it exactly when editing a line.
            Parameter_array_1_23(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2 + 0).Item(3), 193)

            Parameter_array_1_23(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3 + 0).Item(3), 151)
            Parameter_array_1_23(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4 + 0).Item(3), 151)
            Parameter_array_1_23(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5 + 0).Item(3), 151)
            Parameter_array_1_23(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6 + 0).Item(3), 151)

            ' Scaled read: the cell text becomes a Double, is multiplied by column 5 of the same
            ' entry (7 - 1 is 6, the target index), and is converted with Convert.ToUInt16. That
            ' conversion rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4. A negative
            ' result or one above 65535 throws OverflowException, which ends in the corrupt-file
            ' message. For example, a cell of "1.5" with a multiplier of 10 stores 15.
            Parameter_array_1_23(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7 + 0).Item(3)) * Parameter_array_1_23(7 - 1, 5))
            Parameter_array_1_23(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8 + 0).Item(3), 151)
            Parameter_array_1_23(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9 + 0).Item(3), 182)

            Parameter_array_1_23(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10 + 0).Item(3)) * Parameter_array_1_23(10 - 1, 5))
            Parameter_array_1_23(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11 + 0).Item(3), 184)
            Parameter_array_1_23(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12 + 0).Item(3), 198)

            Parameter_array_1_23(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13 + 0).Item(3), 151)
            Parameter_array_1_23(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14 + 0).Item(3), 200)

            ' Index 13 is assigned on the line just above, so this test sees the freshly read
            ' value, not an older one. When it equals 1, index 14 is read through
            ' GetIntegerFromString. Otherwise it is read as a scaled number. Moving the read of
            ' index 13 below this block would make the branch depend on a stale value.
            If Parameter_array_1_23(14 - 1, 0) = 1 Then
                Parameter_array_1_23(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15 + 0).Item(3), 199)
            Else
                ' Numeric branch: the same Double × column 5 → UInt16 conversion used for index 6.
                ' With a multiplier of 10, a cell of "4.2" gives 42.
                Parameter_array_1_23(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15 + 0).Item(3)) * Parameter_array_1_23(15 - 1, 5))
            End If

            ' The start time and duration rows hold hhmm / 100 (12:30 shows as 12.3), so they are
            ' multiplied back by 100, not by column 5.
            Parameter_array_1_23(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16 + 0).Item(3)) * 100)
            Parameter_array_1_23(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17 + 0).Item(3)) * 100)
            Parameter_array_1_23(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18 + 0).Item(3), 151)

            Parameter_array_1_23(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19 + 0).Item(3), 151)
            Parameter_array_1_23(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20 + 0).Item(3), 200)

            ' Same two-way read as for indices 13 and 14. Index 19 is read just above and decides
            ' whether index 20 goes through GetIntegerFromString or is read as a scaled number.
            If Parameter_array_1_23(20 - 1, 0) = 1 Then
                Parameter_array_1_23(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21 + 0).Item(3), 199)
            Else
                Parameter_array_1_23(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21 + 0).Item(3)) * Parameter_array_1_23(21 - 1, 5))
            End If

            ' Same ×100 scaling as indices 15 and 16, with column 5 ignored. A cell of "8.45"
            ' becomes 845. Rounding to the nearest integer absorbs floating-point error such as
            ' 844.9999. Any cell above 655.35 overflows UInt16 and aborts the load.
            Parameter_array_1_23(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22 + 0).Item(3)) * 100)
            Parameter_array_1_23(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23 + 0).Item(3)) * 100)
            Parameter_array_1_23(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 0).Item(3), 151)

            Parameter_array_1_23(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25 + 0).Item(3), 151)
            ' Indices 25 and 26 are both scaled by their own column 5 multipliers. These are the
            ' last entries of the run where row = index + 1.
            Parameter_array_1_23(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26 + 0).Item(3)) * Parameter_array_1_23(26 - 1, 5))
            Parameter_array_1_23(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27 + 0).Item(3)) * Parameter_array_1_23(27 - 1, 5))

            '******************************************************************
            For i = 0 To 4
                ' Five repeating blocks of five entries fill indices 27 to 51. Each block spans
                ' six rows, and the second row of each block (29, 35, 41, 47, 53) is skipped
                ' because it is read later as a display label. Trace for i = 1: index 32 reads row
                ' 34, indices 33 to 35 read rows 36 to 38, and index 36 reads row 39 scaled by its
                ' own column 5.
                Parameter_array_1_23(27 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 0 + 6 * i).Item(3), 3)
                Parameter_array_1_23(28 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + 0 + 6 * i).Item(3), 166)
                Parameter_array_1_23(29 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 0 + 6 * i).Item(3), 157)
                Parameter_array_1_23(30 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 0 + 6 * i).Item(3), 55)
                Parameter_array_1_23(31 + 5 * i, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + 0 + 6 * i).Item(3) * Parameter_array_1_23(31 + 5 * i, 5)))
            Next

            ' A sixth block with the same shape as the loop, stored at indices 117 to 122. It
            ' reads rows 125 and 126, skips row 127 (the label for Aux_Inputs_Strings(5)), and
            ' then reads rows 128 to 131. Only the second argument of its first read differs from
            ' the loop.
            Parameter_array_1_23(117, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125 + 0).Item(3), 72)
            Parameter_array_1_23(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126 + 0).Item(3), 3)

            Parameter_array_1_23(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128 + 0).Item(3), 166)
            Parameter_array_1_23(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129 + 0).Item(3), 157)
            Parameter_array_1_23(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130 + 0).Item(3), 55)
            ' The multiplier index is written literally as 122 here, matching the target. Keep the
            ' two equal if this entry is renumbered.
            Parameter_array_1_23(122, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131 + 0).Item(3) * Parameter_array_1_23(122, 5)))

            ' A seventh block of the same shape at indices 52 to 57. It uses rows 58 and 59, skips
            ' row 60 (the label for Aux_Inputs_Strings(6)), and uses rows 61 to 64.
            Parameter_array_1_23(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58 + 0).Item(3), 70)
            Parameter_array_1_23(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59 + 0).Item(3), 3)

            Parameter_array_1_23(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61 + 0).Item(3), 166)
            Parameter_array_1_23(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62 + 0).Item(3), 157)
            Parameter_array_1_23(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63 + 0).Item(3), 55)
            ' Index 57 is the block's scaled entry, read from row 64 and multiplied by its own
            ' column 5.
            Parameter_array_1_23(57, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64 + 0).Item(3) * Parameter_array_1_23(57, 5)))

            ' An eighth block of the same shape at indices 83 to 88. It uses rows 90 and 91, skips
            ' row 92 (the label for Aux_Inputs_Strings(7)), and uses rows 93 to 96.
            Parameter_array_1_23(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90 + 0).Item(3), 71)
            Parameter_array_1_23(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91 + 0).Item(3), 3)

            Parameter_array_1_23(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93 + 0).Item(3), 166)
            Parameter_array_1_23(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94 + 0).Item(3), 157)
            Parameter_array_1_23(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95 + 0).Item(3), 55)
            Parameter_array_1_23(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96 + 0).Item(3) * Parameter_array_1_23(88, 5)))

            ' Indices 58 to 62 read rows 65 to 69, so row = index + 7 here. Plain and scaled
            ' entries alternate.
            Parameter_array_1_23(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65 + 0).Item(3), 151)
            Parameter_array_1_23(59, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66 + 0).Item(3) * Parameter_array_1_23(59, 5)))
            Parameter_array_1_23(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67 + 0).Item(3), 151)
            Parameter_array_1_23(61, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68 + 0).Item(3) * Parameter_array_1_23(61, 5)))
            Parameter_array_1_23(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69 + 0).Item(3), 151)

            ' Indices 89 to 96 read rows 97 to 104 (row = index + 8). Plain and scaled entries
            ' alternate up to index 94, and indices 95 and 96 are both plain.
            Parameter_array_1_23(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97 + 0).Item(3), 151)
            Parameter_array_1_23(90, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + 0).Item(3) * Parameter_array_1_23(90, 5)))
            Parameter_array_1_23(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99 + 0).Item(3), 151)
            Parameter_array_1_23(92, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100 + 0).Item(3) * Parameter_array_1_23(92, 5)))
            Parameter_array_1_23(93, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(101 + 0).Item(3), 151)
            Parameter_array_1_23(94, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(102 + 0).Item(3) * Parameter_array_1_23(94, 5)))
            Parameter_array_1_23(95, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(103 + 0).Item(3), 151)
            Parameter_array_1_23(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104 + 0).Item(3), 204)

            '******************************************************************
            Parameter_array_1_23(123, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(132 + 0).Item(3), 151)
            ' Indices 123 to 127 read rows 132 to 136 (row = index + 9). From here onward every
            ' direct read keeps that offset of 9.
            Parameter_array_1_23(124, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(133 + 0).Item(3) * Parameter_array_1_23(124, 5)))
            Parameter_array_1_23(125, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(134 + 0).Item(3), 151)
            Parameter_array_1_23(126, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(135 + 0).Item(3) * Parameter_array_1_23(126, 5)))
            Parameter_array_1_23(127, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(136 + 0).Item(3), 151)
            '******************************************************************
            For i = 0 To 5
                ' Six iterations fill indices 148 to 159 in pairs from rows 157 to 168. The even
                ' index of each pair always uses one second argument and the odd index another.
                ' For i = 5, index 158 reads row 167 and index 159 reads row 168.
                Parameter_array_1_23(148 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157 + 2 * i).Item(3), 93)
                Parameter_array_1_23(149 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * i).Item(3), 167)
            Next
            ' Ten iterations fill three ranges of 20 entries in step: indices 128 to 147 from rows
            ' 137 to 156 (offset 9), indices 63 to 82 from rows 70 to 89 (offset 7), and indices
            ' 97 to 116 from rows 105 to 124 (offset 8). Every entry here is a UInt16 scaled by
            ' its own column 5. For i = 9, index 147 reads row 156, index 82 reads row 89, and
            ' index 116 reads row 124.
            For i = 0 To 9
                Parameter_array_1_23(128 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(137 + 2 * i).Item(3)) * Parameter_array_1_23(128 + 2 * i, 5))
                Parameter_array_1_23(129 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + 2 * i).Item(3)) * Parameter_array_1_23(129 + 2 * i, 5))
                Parameter_array_1_23(63 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + 2 * i).Item(3)) * Parameter_array_1_23(63 + 2 * i, 5))
                Parameter_array_1_23(64 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + 2 * i).Item(3)) * Parameter_array_1_23(64 + 2 * i, 5))
                Parameter_array_1_23(97 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(105 + 2 * i).Item(3)) * Parameter_array_1_23(97 + 2 * i, 5))
                Parameter_array_1_23(98 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + 2 * i).Item(3)) * Parameter_array_1_23(98 + 2 * i, 5))
            Next

            '******************************************************************
            Parameter_array_1_23(160, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(169 + 0).Item(3) * Parameter_array_1_23(160, 5)))
            Parameter_array_1_23(161, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 0).Item(3) * Parameter_array_1_23(161, 5)))
            Parameter_array_1_23(162, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + 0).Item(3) * Parameter_array_1_23(162, 5)))
            Parameter_array_1_23(163, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(172 + 0).Item(3) * Parameter_array_1_23(163, 5)))
            Parameter_array_1_23(164, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(173 + 0).Item(3) * Parameter_array_1_23(164, 5)))
            Parameter_array_1_23(165, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(174 + 0).Item(3) * Parameter_array_1_23(165, 5)))
            Parameter_array_1_23(166, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(175 + 0).Item(3) * Parameter_array_1_23(166, 5)))
            Parameter_array_1_23(167, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(176 + 0).Item(3) * Parameter_array_1_23(167, 5)))
            Parameter_array_1_23(168, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(177 + 0).Item(3) * Parameter_array_1_23(168, 5)))
            Parameter_array_1_23(169, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(178 + 0).Item(3) * Parameter_array_1_23(169, 5)))
            Parameter_array_1_23(170, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(179 + 0).Item(3) * Parameter_array_1_23(170, 5)))
            Parameter_array_1_23(171, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(180 + 0).Item(3) * Parameter_array_1_23(171, 5)))
            Parameter_array_1_23(172, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(181 + 0).Item(3) * Parameter_array_1_23(172, 5)))
            Parameter_array_1_23(173, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182 + 0).Item(3) * Parameter_array_1_23(173, 5)))
            Parameter_array_1_23(174, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(183 + 0).Item(3) * Parameter_array_1_23(174, 5)))
            Parameter_array_1_23(175, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(184 + 0).Item(3) * Parameter_array_1_23(175, 5)))

            '******************************************************************
            Parameter_array_1_23(176, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(185 + 0).Item(3) * Parameter_array_1_23(176, 5)))
            Parameter_array_1_23(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186 + 0).Item(3), 168)
            ' Column 5 is not used here. The cell is halved and 1 is subtracted, so "8" stores 3.
            ' An odd cell such as "7" gives 2.5, which CInt rounds half to even to 2, and "9"
            ' gives 3.5, which rounds to 4.
            Parameter_array_1_23(178, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(187 + 0).Item(3) / 2 - 1))

            Parameter_array_1_23(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188 + 0).Item(3), 194)
            Parameter_array_1_23(180, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(189 + 0).Item(3) * Parameter_array_1_23(180, 5)))
            Parameter_array_1_23(181, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(190 + 0).Item(3) * Parameter_array_1_23(181, 5)))

            Parameter_array_1_23(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191 + 0).Item(3), 151)
            Parameter_array_1_23(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192 + 0).Item(3), 157)
            Parameter_array_1_23(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193 + 0).Item(3), 151)
            Parameter_array_1_23(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194 + 0).Item(3), 168)
            Parameter_array_1_23(186, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195 + 0).Item(3) * Parameter_array_1_23(186, 5)))
            ' Indices 185 to 200 alternate: each odd index goes through GetIntegerFromString with
            ' the same second argument, and the even index after it is scaled by column 5. The
            ' pattern repeats eight times, from rows 194 to 209.
            Parameter_array_1_23(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196 + 0).Item(3), 168)
            Parameter_array_1_23(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197 + 0).Item(3) * Parameter_array_1_23(188, 5)))
            Parameter_array_1_23(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198 + 0).Item(3), 168)
            Parameter_array_1_23(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199 + 0).Item(3) * Parameter_array_1_23(190, 5)))
            Parameter_array_1_23(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200 + 0).Item(3), 168)
            Parameter_array_1_23(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201 + 0).Item(3) * Parameter_array_1_23(192, 5)))
            Parameter_array_1_23(193, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202 + 0).Item(3), 168)
            Parameter_array_1_23(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203 + 0).Item(3) * Parameter_array_1_23(194, 5)))
            Parameter_array_1_23(195, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(204 + 0).Item(3), 168)
            Parameter_array_1_23(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205 + 0).Item(3) * Parameter_array_1_23(196, 5)))
            Parameter_array_1_23(197, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206 + 0).Item(3), 168)
            Parameter_array_1_23(198, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207 + 0).Item(3) * Parameter_array_1_23(198, 5)))
            Parameter_array_1_23(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208 + 0).Item(3), 168)
            Parameter_array_1_23(200, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209 + 0).Item(3) * Parameter_array_1_23(200, 5)))

            Parameter_array_1_23(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210 + 0).Item(3) * Parameter_array_1_23(201, 5)))
            ' Indices 201 to 216 mix plain and scaled reads in no fixed pattern. Each line's
            ' choice and second argument are specific to that entry, so nothing can be inferred
            ' from its neighbours.
            Parameter_array_1_23(202, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211 + 0).Item(3), 154)
            Parameter_array_1_23(203, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212 + 0).Item(3) * Parameter_array_1_23(203, 5)))
            Parameter_array_1_23(204, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213 + 0).Item(3) * Parameter_array_1_23(204, 5)))
            Parameter_array_1_23(205, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214 + 0).Item(3) * Parameter_array_1_23(205, 5)))
            Parameter_array_1_23(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215 + 0).Item(3), 169)
            Parameter_array_1_23(207, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216 + 0).Item(3) * Parameter_array_1_23(207, 5)))
            Parameter_array_1_23(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217 + 0).Item(3), 154)
            Parameter_array_1_23(209, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218 + 0).Item(3) * Parameter_array_1_23(209, 5)))
            Parameter_array_1_23(210, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219 + 0).Item(3) * Parameter_array_1_23(210, 5)))
            Parameter_array_1_23(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220 + 0).Item(3), 157)
            Parameter_array_1_23(212, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(221 + 0).Item(3) * Parameter_array_1_23(212, 5)))
            Parameter_array_1_23(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222 + 0).Item(3) * Parameter_array_1_23(213, 5)))
            Parameter_array_1_23(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223 + 0).Item(3), 151)
            Parameter_array_1_23(215, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224 + 0).Item(3) * Parameter_array_1_23(215, 5)))
            Parameter_array_1_23(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225 + 0).Item(3), 151)

            Parameter_array_1_23(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226 + 0).Item(3), 194)
            Parameter_array_1_23(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227 + 0).Item(3), 151)
            Parameter_array_1_23(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228 + 0).Item(3), 157)
            Parameter_array_1_23(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229 + 0).Item(3), 151)
            Parameter_array_1_23(221, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230 + 0).Item(3) * Parameter_array_1_23(221, 5)))
            Parameter_array_1_23(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231 + 0).Item(3) * Parameter_array_1_23(222, 5)))
            Parameter_array_1_23(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232 + 0).Item(3), 151)
            Parameter_array_1_23(224, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233 + 0).Item(3) * Parameter_array_1_23(224, 5)))
            Parameter_array_1_23(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234 + 0).Item(3) * Parameter_array_1_23(225, 5)))
            Parameter_array_1_23(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(235 + 0).Item(3), 151)
            Parameter_array_1_23(227, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236 + 0).Item(3) * Parameter_array_1_23(227, 5)))
            Parameter_array_1_23(228, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237 + 0).Item(3) * Parameter_array_1_23(228, 5)))
            Parameter_array_1_23(229, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238 + 0).Item(3), 151)
            Parameter_array_1_23(230, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239 + 0).Item(3) * Parameter_array_1_23(230, 5)))
            Parameter_array_1_23(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240 + 0).Item(3) * Parameter_array_1_23(231, 5)))
            ' Index 232 takes the cell value as is: no column 5 multiplier is applied, and CInt
            ' only rounds it, so "3.6" stores 4.
            Parameter_array_1_23(232, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241 + 0).Item(3)))
            Parameter_array_1_23(233, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242 + 0).Item(3), 151)
            Parameter_array_1_23(234, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243 + 0).Item(3) * Parameter_array_1_23(234, 5)))
            Parameter_array_1_23(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244 + 0).Item(3), 151)
            Parameter_array_1_23(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245 + 0).Item(3), 151)
            Parameter_array_1_23(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246 + 0).Item(3), 151)
            Parameter_array_1_23(238, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247 + 0).Item(3) * Parameter_array_1_23(238, 5)))

            Parameter_array_1_23(239, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248 + 0).Item(3) * Parameter_array_1_23(239, 5)))

            Parameter_array_1_23(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249 + 0).Item(3) * Parameter_array_1_23(240, 5)))
            Parameter_array_1_23(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250 + 0).Item(3), 151)
            Parameter_array_1_23(242, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251 + 0).Item(3) * Parameter_array_1_23(242, 5)))
            ' Same row = index + 9 rule; index 243 reads row 252 with its own second argument.
            Parameter_array_1_23(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252 + 0).Item(3), 175)
            Parameter_array_1_23(244, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253 + 0).Item(3) * Parameter_array_1_23(244, 5)))
            Parameter_array_1_23(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254 + 0).Item(3), 151)
            Parameter_array_1_23(246, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255 + 0).Item(3) * Parameter_array_1_23(246, 5)))
            Parameter_array_1_23(247, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256 + 0).Item(3) * Parameter_array_1_23(247, 5)))
            Parameter_array_1_23(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257 + 0).Item(3) * Parameter_array_1_23(248, 5)))
            Parameter_array_1_23(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258 + 0).Item(3) * Parameter_array_1_23(249, 5)))
            Parameter_array_1_23(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259 + 0).Item(3) * Parameter_array_1_23(250, 5)))
            Parameter_array_1_23(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260 + 0).Item(3), 157)
            Parameter_array_1_23(252, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261 + 0).Item(3) * Parameter_array_1_23(252, 5)))
            Parameter_array_1_23(253, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262 + 0).Item(3) * Parameter_array_1_23(253, 5)))
            Parameter_array_1_23(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263 + 0).Item(3), 157)
            Parameter_array_1_23(255, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264 + 0).Item(3) * Parameter_array_1_23(255, 5)))
            Parameter_array_1_23(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265 + 0).Item(3) * Parameter_array_1_23(256, 5)))
            ' Index 257 reads row 266; like the other plain reads, it is not multiplied by column
            ' 5.
            Parameter_array_1_23(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266 + 0).Item(3), 153)
            Parameter_array_1_23(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267 + 0).Item(3) * Parameter_array_1_23(258, 5)))
            Parameter_array_1_23(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268 + 0).Item(3) * Parameter_array_1_23(259, 5)))
            Parameter_array_1_23(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269 + 0).Item(3) * Parameter_array_1_23(260, 5)))
            Parameter_array_1_23(261, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270 + 0).Item(3), 151)
            Parameter_array_1_23(262, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271 + 0).Item(3) * Parameter_array_1_23(262, 5)))
            Parameter_array_1_23(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(272 + 0).Item(3), 155)
            Parameter_array_1_23(264, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273 + 0).Item(3) * Parameter_array_1_23(264, 5)))
            Parameter_array_1_23(265, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274 + 0).Item(3) * Parameter_array_1_23(265, 5)))
            Parameter_array_1_23(266, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275 + 0).Item(3) * Parameter_array_1_23(266, 5)))
            Parameter_array_1_23(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276 + 0).Item(3) * Parameter_array_1_23(267, 5)))
            Parameter_array_1_23(268, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277 + 0).Item(3), 201)
            Parameter_array_1_23(269, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278 + 0).Item(3) * Parameter_array_1_23(269, 5)))
            Parameter_array_1_23(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279 + 0).Item(3), 171)
            ' Like index 232, index 271 ignores column 5 and only rounds the cell with CInt.
            Parameter_array_1_23(271, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(280 + 0).Item(3)))
            Parameter_array_1_23(272, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281 + 0).Item(3) * Parameter_array_1_23(272, 5)))
            Parameter_array_1_23(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282 + 0).Item(3) * Parameter_array_1_23(273, 5)))
            Parameter_array_1_23(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283 + 0).Item(3) * Parameter_array_1_23(274, 5)))
            Parameter_array_1_23(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284 + 0).Item(3) * Parameter_array_1_23(275, 5)))
            ' Indices 276 to 294 keep the offset of 9. After index 276, every remaining entry is
            ' scaled by its own column 5.
            Parameter_array_1_23(276, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285 + 0).Item(3), 202)
            Parameter_array_1_23(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286 + 0).Item(3) * Parameter_array_1_23(277, 5)))
            Parameter_array_1_23(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287 + 0).Item(3) * Parameter_array_1_23(278, 5)))
            Parameter_array_1_23(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288 + 0).Item(3) * Parameter_array_1_23(279, 5)))
            Parameter_array_1_23(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289 + 0).Item(3) * Parameter_array_1_23(280, 5)))
            Parameter_array_1_23(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290 + 0).Item(3) * Parameter_array_1_23(281, 5)))
            Parameter_array_1_23(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291 + 0).Item(3) * Parameter_array_1_23(282, 5)))
            Parameter_array_1_23(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292 + 0).Item(3) * Parameter_array_1_23(283, 5)))
            Parameter_array_1_23(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293 + 0).Item(3) * Parameter_array_1_23(284, 5)))
            Parameter_array_1_23(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294 + 0).Item(3) * Parameter_array_1_23(285, 5)))
            Parameter_array_1_23(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295 + 0).Item(3) * Parameter_array_1_23(286, 5)))
            Parameter_array_1_23(287, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296 + 0).Item(3) * Parameter_array_1_23(287, 5)))
            Parameter_array_1_23(288, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297 + 0).Item(3) * Parameter_array_1_23(288, 5)))
            Parameter_array_1_23(289, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298 + 0).Item(3) * Parameter_array_1_23(289, 5)))
            Parameter_array_1_23(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(299 + 0).Item(3) * Parameter_array_1_23(290, 5)))
            Parameter_array_1_23(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300 + 0).Item(3) * Parameter_array_1_23(291, 5)))
            Parameter_array_1_23(292, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301 + 0).Item(3) * Parameter_array_1_23(292, 5)))
            Parameter_array_1_23(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302 + 0).Item(3) * Parameter_array_1_23(293, 5)))
            ' This last direct read uses row 303, so the table must have at least 304 rows. A
            ' shorter table throws when the row is indexed, and the load then reports the file as
            ' corrupted.
            Parameter_array_1_23(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303 + 0).Item(3) * Parameter_array_1_23(294, 5)))
            '******************************************************************
            'Parameters_SmartConfig[*,0] - Parameter value
            'Parameters_SmartConfig[*,1] - Parameter value current
            'Parameters_SmartConfig[*,2] - Up limit
            'Parameters_SmartConfig[*,3] - Low limit
            'Parameters_SmartConfig[*,4] - Default value
            'Parameters_SmartConfig[*,5] - Multiplier value

            For i As Integer = 0 To 294
                ' This copy is reached only after all 295 reads have succeeded, so column 1 is
                ' replaced as one complete set or not at all.
                Parameter_array_1_23(i, 1) = Parameter_array_1_23(i, 0) 'Parameters_SmartConfig[*,1] - Parameter value current
            Next

            'Inputs_SmartConfig[*] - Strings for input/output in Settings Display
            For i As Integer = 0 To 8
                ' Each label slot is reset to exactly 20 spaces. The centring below assumes this
                ' fixed width, because Remove takes out as many spaces as the label has characters
                ' and Insert puts the label back, keeping the total at 20.
                Aux_Inputs_Strings(i) = "                    " ' the Strings_description length (20 caractere)
            Next
            Dim Str As String
            Dim Pos As Integer
            'Inputs_SmartConfig[0]
            Str = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString

            ' CInt rounds half to even, so the start position depends on the label length. A
            ' 5-character label gives 2.5 → 2, so Pos = 8. A 7-character label gives 3.5 → 4, so
            ' Pos = 6. A 3-character label gives 1.5 → 2, so Pos = 8.
            Pos = CInt(Str.Length / 2)
            Pos = 10 - Pos

            ' For labels of 20 characters or fewer, Pos + length stays within 20, so Remove
            ' succeeds. A 21-character label gives Pos = 0 and asks Remove for 21 characters from
            ' a 20-character string, which throws ArgumentOutOfRangeException and fails the whole
            ' load.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Pos, Str.Length) ' Position center
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Pos, Str) ' insert string

            'Inputs_SmartConfig[1]
            Str = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString

            ' Row 35 is the row the five-block loop skips for i = 1. It is centred with the same
            ' steps as Aux_Inputs_Strings(0).
            Pos = CInt(Str.Length / 2)
            Pos = 10 - Pos

            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Pos, Str.Length) ' Position center
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Pos, Str) ' insert string

            'Inputs_SmartConfig[2]
            Str = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString

            ' Row 41 is the label row skipped for i = 2 of the five-block loop.
            Pos = CInt(Str.Length / 2)
            Pos = 10 - Pos

            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Pos, Str.Length) ' Position center
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Pos, Str) ' insert string

            'Inputs_SmartConfig[3]
            Str = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString

            ' Row 47 is the label row skipped for i = 3 of the five-block loop.
            Pos = CInt(Str.Length / 2)
            Pos = 10 - Pos

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Pos, Str.Length) ' Position center
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Pos, Str) ' insert string

            'Inputs_SmartConfig[4]
            Str = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString

            ' Row 53 is the label row skipped for i = 4 of the five-block loop.
            Pos = CInt(Str.Length / 2)
            Pos = 10 - Pos

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Pos, Str.Length) ' Position center
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Pos, Str) ' insert string

            'Inputs_SmartConfig[5]
            Str = frmMain.DataSet_string.Tables(0).Rows(127).Item(3).ToString

            ' Row 127 is the row skipped between the reads of indices 118 and 119.
            Pos = CInt(Str.Length / 2)
            Pos = 10 - Pos

            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Pos, Str.Length) ' Position center
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Pos, Str) ' insert string

            'Inputs_SmartConfig[6]
            Str = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString

            ' Row 60 is the row skipped between the reads of indices 53 and 54.
            Pos = CInt(Str.Length / 2)
            Pos = 10 - Pos

            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Pos, Str.Length) ' Position center
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Pos, Str) ' insert string

            'Inputs_SmartConfig[7]
            Str = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString

            ' Row 92 is the row skipped between the reads of indices 84 and 85.
            Pos = CInt(Str.Length / 2)
            Pos = 10 - Pos

            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Pos, Str.Length) ' Position center
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Pos, Str) ' insert string

            'Inputs_SmartConfig[8]
            Str = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString

            ' Row 0 is used only for this label; no parameter entry is read from it.
            Pos = CInt(Str.Length / 2)
            Pos = 10 - Pos

            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Pos, Str.Length) ' Position center
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Pos, Str) ' insert string

        Catch ex As Exception
            'Defaults file corrupt
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            ' 0 converts to False for the Boolean return, which tells the caller the load failed.
            ' Any exception ends up here, whether from a missing row, non-numeric text, a value
            ' too large for UInt16 or an over-long label.
            Return 0
        End Try
        ' 1 converts to True. The function reaches this line only when every read, the copy and
        ' all nine labels have completed without an exception.
        Return 1
    End Function

End Module
