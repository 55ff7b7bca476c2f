' Fills column 3 of the first table in frmMain.DataSet_string from Parameter_array_1_2, then binds
' that table to the grid on frmFinalise. Each row takes one element from column 0 of the array and
' stores it in one of several ways: text from GetStringFromInteger, the element divided by column
' 5 of the same array row, the element divided by a fixed 100, the raw value, or a 13-character
' string built one character per element. Nine rows take their text from
' myDefinitions.Aux_Inputs_Strings instead of the array. The array and the table's rows must
' already exist before the call. Any exception shows one message and returns False, and rows
' already written keep their new values.
Imports System.Math
Partial Module M_GC1200_R1
    ''' <summary>
    ''' Returns True once every row from 0 to 297 has a value in column 3 and the grid is bound.
    ''' Returns False if any statement throws. It reads array rows up to index 324, but only columns
    ''' 0 and 5. So the table needs at least 298 rows and four columns, and the array needs at least
    ''' 325 rows and six columns. Otherwise a Rows(n) or array access throws, and the Catch block
    ''' handles it.
    ''' </summary>
    Friend Function PrepareDatatable_1_2() As Boolean
        ''' <summary>
        ''' This function reads a array and fill into the dataset to show in the datagridview
        ''' </summary>
        ''' <remarks></remarks>
        Try
            ' Scratch buffer for rows 12 to 14. Its 13 characters match the 13 passes of each loop
            ' (count 0 to 12), so every position is replaced on each pass. Each Remove and Insert
            ' pair leaves the length at 13, so the index count always stays inside the string.
            Dim phoneNumber As String = "0000000000000"

            ' Holds one character per loop pass. When the String from Convert.ToString is assigned
            ' here, VB keeps only its first character. A single-digit value is copied exactly, but
            ' a value of 10 would give only "1".
            Dim a As Char
            ' Renames the table that the grid on frmFinalise shows once the binding at the end of
            ' this function runs.
            frmMain.DataSet_string.Tables(0).TableName = "GC 1200"
            ' row 1 - Nominal Current
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Convert.ToDouble(1)

            ' row 2 - Current Primary inputs
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_2(1, 0), 193)
            ' row 3 - Output connection
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_1_2(2, 0), 151)
            ' row 4 - Comms Boudary
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_2(3, 0), 151)
            ' row 5 - Comms Port
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_1_2(4, 0), 151)
            ' row 6 - Comms Baud Rate
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Convert.ToDouble(Parameter_array_1_2(5, 0) / Parameter_array_1_2(5, 5))
            ' row 7 - MODBUS Parity 
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_1_2(6, 0), 151)
            ' row 8 - Reliability Record period (15Minutes,1Hour,1Day,1Week etc)
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_1_2(7, 0), 182)
            ' row 9 - Alarm Debounce
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = Convert.ToDouble(Parameter_array_1_2(8, 0) / Parameter_array_1_2(8, 5))
            ' row 10 - Event log
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = GetStringFromInteger(Parameter_array_1_2(9, 0), 184)
            ' row 11 - KW/KVAR/KVAH pulse width
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_1_2(10, 0), 198)

            '  row 12 - Active Packages
            For count As Integer = 0 To 12
                ' Row 12 reads array indices 286 to 298: count 0 reads (286,0) and count 12 reads
                ' (298,0). Only column 0 is used, with no scaling, and the value's text is reduced
                ' to one character through the Char variable.
                a = Convert.ToString(Parameter_array_1_2(count + 286, 0))
                ' Removing the character at count and then inserting one there replaces exactly
                ' one position and keeps the length at 13. For example, with count 2 and a value
                ' of 5, "0000000000000" becomes "0050000000000".
                phoneNumber = phoneNumber.Remove(count, 1)
                ' Insert must come after Remove. Without the Remove, each pass would add a
                ' character, the length would grow past 13, and the new characters would land in
                ' front of the leftover zeros rather than in their place.
                phoneNumber = phoneNumber.Insert(count, a)
            Next
            ' .NET strings are immutable, so this row keeps its text even though phoneNumber is
            ' rebuilt by the next loop.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = phoneNumber
            '  row 13 - MODBUS - table 1 bits
            For count As Integer = 0 To 12
                ' Row 13 reads indices 299 to 311, the block right after row 12's 286 to 298. All
                ' 13 positions are replaced again, so no character from row 12 carries over into
                ' this row's text.
                a = Convert.ToString(Parameter_array_1_2(count + 299, 0))
                ' The buffer still holds row 12's digits when this loop starts. That is harmless
                ' only because every position from 0 to 12 is overwritten before the result is
                ' stored.
                phoneNumber = phoneNumber.Remove(count, 1)
                phoneNumber = phoneNumber.Insert(count, a)
            Next

            ' Stores the 13-character text built from array indices 299 to 311.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = phoneNumber

            ' row 14 - Proprietary Protocol Profiles
            For count As Integer = 0 To 12
                ' Row 14 reads indices 312 to 324, the highest array indices this function
                ' touches. The array therefore needs at least 325 rows in its first dimension.
                a = Convert.ToString(Parameter_array_1_2(count + 312, 0))
                phoneNumber = phoneNumber.Remove(count, 1)
                phoneNumber = phoneNumber.Insert(count, a)
            Next

            ' Last use of the buffer. After this line the rows are filled one element at a time,
            ' without the 13-character packing.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = phoneNumber
            ' row 15 - DDE Group A write / read enable
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_1_2(11, 0), 151)
            ' row 16 - Reliability Reset period
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(Parameter_array_1_2(12, 0), 200)

            ' This test reads back the value written on the line just before it, so row 16 must be
            ' filled before the check. The comparison is against the exact text "Weekly". Any
            ' other text from GetStringFromInteger, including a different spelling or case, takes
            ' the numeric branch.
            If (frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = "Weekly") Then
                ' Element (13,0) is shown in one of two ways depending on row 16. When row 16 is
                ' "Weekly", row 17 gets text from GetStringFromInteger with argument 199.
                ' Otherwise row 17 gets the raw number as a Double. Column 3 of this row can
                ' therefore hold either a String or a Double.
                frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_1_2(13, 0), 199)
            Else
                ' row 17 - Reliability Reset time
                frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_1_2(13, 0))
            End If
            ' row 18 - Voltage Deadband
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Convert.ToDouble(Parameter_array_1_2(14, 0)) / 100
            ' row 19 - current deadband
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(Parameter_array_1_2(15, 0)) / 100
            ' row 20 - DDE Group B enable
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_1_2(16, 0), 151)
            ' row 21 - DDE Group B write
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_1_2(17, 0), 151)
            ' row 22 - Reliability reset period(Weekly/daily)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(Parameter_array_1_2(18, 0), 200)
            ' row 23 - reliability reset time
            If (frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = "Weekly") Then
                ' Same two-way choice as rows 16 and 17, keyed on row 22, which was written just
                ' above. Element (19,0) becomes text from GetStringFromInteger with argument 199
                ' when row 22 is "Weekly".
                frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_1_2(19, 0), 199)
            Else
                ' Non-weekly case: the raw element is stored as a Double, with no divisor from
                ' column 5 and no fixed 100. A value of 6 shows as 6.
                frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_1_2(19, 0))
            End If
            ' row 24 - voltage deadband
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_1_2(20, 0)) / 100
            ' row 25 - current deadband
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(Parameter_array_1_2(21, 0)) / 100
            ' row 26 - DDE Group C enable
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_1_2(22, 0), 151)
            ' This block writes rows 64 to 66, 94 to 100 and 128 to 132 before rows 27 to 63. Each
            ' table row is written only once, so the order does not change the result. Here row 64
            ' reads index 54, ten lower than the row. Row 27 reads 23 (four lower), and each of
            ' the six Aux rows 28, 34, 40, 46, 52 and 59 adds one to the gap.
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_1_2(54, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_1_2(55, 0) / Parameter_array_1_2(55, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = GetStringFromInteger(Parameter_array_1_2(56, 0), 151)
            ' Row 94 reads index 83, eleven lower, because Aux row 89 sits between here and row
            ' 64.
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_1_2(83, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_1_2(84, 0) / Parameter_array_1_2(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = GetStringFromInteger(Parameter_array_1_2(85, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_1_2(86, 0) / Parameter_array_1_2(86, 5))
            ' Rows 94 to 100 alternate between text from GetStringFromInteger with argument 151
            ' and scaled values. Element 87 goes to row 98 and element 88 to row 99.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = GetStringFromInteger(Parameter_array_1_2(87, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_1_2(88, 0) / Parameter_array_1_2(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = GetStringFromInteger(Parameter_array_1_2(89, 0), 151)
            ' Row 128 reads index 116, twelve lower, after Aux row 123 adds one more to the gap.
            ' The gap stays at twelve through row 297.
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(Parameter_array_1_2(116, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_1_2(117, 0) / Parameter_array_1_2(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_1_2(118, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_1_2(119, 0) / Parameter_array_1_2(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array_1_2(120, 0), 151)
            'row 27 - 0-20mA Output 1 measurand
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_1_2(23, 0), 3)
            'row 29 - Output 1 type
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_1_2(24, 0), 166)
            'row 30 - Output 1 Precision
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_1_2(25, 0), 157)
            'row 31 - Output 1 Units Multiplier
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_1_2(26, 0), 55)
            '32 0-20mA Output 1: Full scale value
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = Convert.ToDouble(Parameter_array_1_2(27, 0) / Parameter_array_1_2(27, 5))
            '33 0-20mA Output 2 measurand
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_1_2(28, 0), 3)
            '35 0-20mA Output 2 type
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_1_2(29, 0), 166)
            '36- Output 2 Precision
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_1_2(30, 0), 157)
            '37 - Output 2, Units Multiplier
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_1_2(31, 0), 55)
            '38- 0-20mA Output 2: Full scale value
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = Convert.ToDouble(Parameter_array_1_2(32, 0) / Parameter_array_1_2(32, 5))
            ' row 39 0-20mA Output 3 measurand
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_1_2(33, 0), 3)
            '41- 0-20mA Output 3 type
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_1_2(34, 0), 166)
            '42- Output 3 Precision 
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_1_2(35, 0), 157)
            '43 - Output 3 Units Multiplier 
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_1_2(36, 0), 55)
            '44 - 0-20mA Output-3 Full scale value
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Convert.ToDouble(Parameter_array_1_2(37, 0) / Parameter_array_1_2(37, 5))
            '45 -0-20mA Output-4 measurand
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_1_2(38, 0), 3)
            '47-0-20mA Output 4 type
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_1_2(39, 0), 166)
            '48- Output 4 Precision
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_1_2(40, 0), 157)
            '49 - Output 4 Units Multiplier
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_1_2(41, 0), 55)
            '50 - 0-20mA Output 4: Full scale value
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = Convert.ToDouble(Parameter_array_1_2(42, 0) / Parameter_array_1_2(42, 5))
            '51 - 0-20mA Output 5 measurand
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_1_2(43, 0), 3)
            '53 - Output 5 type
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_1_2(44, 0), 166)
            '54 - Output 5 Precision 
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_1_2(45, 0), 157)
            '55 - Output 5 Units Multiplier
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_1_2(46, 0), 55)
            '56 - 0-20mA Output 5: full scale value
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(Parameter_array_1_2(47, 0) / Parameter_array_1_2(47, 5))
            ' Rows 57 to 63 follow the same per-output layout as rows 27 to 56: a measurand
            ' (argument 3), then a skipped Aux row, a type (166), a precision (157), a multiplier
            ' (55) and a scaled full-scale value. Row 57 is an extra leading field that uses
            ' argument 70. Rows 87 and 121 use 71 and 72 in the same slot.
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_1_2(48, 0), 70)
            ' Row 58 reads index 49 and the next write, row 60, reads index 50. Row 59 is skipped
            ' because it is an Aux row filled near the end.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_1_2(49, 0), 3)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_1_2(50, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_1_2(51, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_1_2(52, 0), 55)
            ' Full-scale value for this group: element 53 divided by its own column 5, as in the
            ' other scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_1_2(53, 0) / Parameter_array_1_2(53, 5))
            ' Same seven-row layout as rows 57 to 63, moved to rows 87 to 93. Row 89 is left for
            ' the Aux strings, so row 88 reads 78 and row 90 reads 79.
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_1_2(77, 0), 71)
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = GetStringFromInteger(Parameter_array_1_2(78, 0), 3)
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_1_2(79, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_1_2(80, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = GetStringFromInteger(Parameter_array_1_2(81, 0), 55)
            ' Row 93 reads index 82, and row 94 at the top of the out-of-order block reads 83, so
            ' the two blocks join without a gap.
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_1_2(82, 0) / Parameter_array_1_2(82, 5))
            ' Third copy of the layout, rows 121 to 127. Row 123 is left for
            ' Aux_Inputs_Strings(5), so rows 122 and 124 read adjacent indices 111 and 112.
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_1_2(110, 0), 72)
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_1_2(111, 0), 3)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = GetStringFromInteger(Parameter_array_1_2(112, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_1_2(113, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_1_2(114, 0), 55)
            ' Row 127 reads index 115, and row 128 in the earlier block reads 116, so the indices
            ' run on without a break.
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_1_2(115, 0) / Parameter_array_1_2(115, 5))

            ' Rows 67 to 86 are all scaled values, and each reads the index ten below its row
            ' number. For example, row 67 reads 57 and row 86 reads 76.
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_1_2(57, 0) / Parameter_array_1_2(57, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_1_2(58, 0) / Parameter_array_1_2(58, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_1_2(59, 0) / Parameter_array_1_2(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_1_2(60, 0) / Parameter_array_1_2(60, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_1_2(61, 0) / Parameter_array_1_2(61, 5))
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_1_2(62, 0) / Parameter_array_1_2(62, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_1_2(63, 0) / Parameter_array_1_2(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_1_2(64, 0) / Parameter_array_1_2(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_1_2(65, 0) / Parameter_array_1_2(65, 5))
            ' Like its neighbours, row 76 is column 0 divided by column 5 of element 66. A scale
            ' of 100 would turn 2500 into 25.
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_1_2(66, 0) / Parameter_array_1_2(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_1_2(67, 0) / Parameter_array_1_2(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_1_2(68, 0) / Parameter_array_1_2(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_1_2(69, 0) / Parameter_array_1_2(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_1_2(70, 0) / Parameter_array_1_2(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_1_2(71, 0) / Parameter_array_1_2(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_1_2(72, 0) / Parameter_array_1_2(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_1_2(73, 0) / Parameter_array_1_2(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_1_2(74, 0) / Parameter_array_1_2(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_1_2(75, 0) / Parameter_array_1_2(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_1_2(76, 0) / Parameter_array_1_2(76, 5))

            ' Rows 101 to 120 are all scaled, each reading the index eleven below its row number:
            ' row 101 reads 90 and row 120 reads 109.
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_1_2(90, 0) / Parameter_array_1_2(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_1_2(91, 0) / Parameter_array_1_2(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_1_2(92, 0) / Parameter_array_1_2(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_1_2(93, 0) / Parameter_array_1_2(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_1_2(94, 0) / Parameter_array_1_2(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_1_2(95, 0) / Parameter_array_1_2(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_1_2(96, 0) / Parameter_array_1_2(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_1_2(97, 0) / Parameter_array_1_2(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_1_2(98, 0) / Parameter_array_1_2(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_1_2(99, 0) / Parameter_array_1_2(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_1_2(100, 0) / Parameter_array_1_2(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_1_2(101, 0) / Parameter_array_1_2(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_1_2(102, 0) / Parameter_array_1_2(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_1_2(103, 0) / Parameter_array_1_2(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_1_2(104, 0) / Parameter_array_1_2(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_1_2(105, 0) / Parameter_array_1_2(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_1_2(106, 0) / Parameter_array_1_2(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_1_2(107, 0) / Parameter_array_1_2(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_1_2(108, 0) / Parameter_array_1_2(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_1_2(109, 0) / Parameter_array_1_2(109, 5))

            ' Rows 133 to 152 are all scaled and read the index twelve below the row number. That
            ' twelve-row gap holds for every remaining array-fed row up to 297.
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_1_2(121, 0) / Parameter_array_1_2(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_1_2(122, 0) / Parameter_array_1_2(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_1_2(123, 0) / Parameter_array_1_2(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_1_2(124, 0) / Parameter_array_1_2(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_1_2(125, 0) / Parameter_array_1_2(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_1_2(126, 0) / Parameter_array_1_2(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_1_2(127, 0) / Parameter_array_1_2(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_1_2(128, 0) / Parameter_array_1_2(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_1_2(129, 0) / Parameter_array_1_2(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_1_2(130, 0) / Parameter_array_1_2(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_1_2(131, 0) / Parameter_array_1_2(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_1_2(132, 0) / Parameter_array_1_2(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_1_2(133, 0) / Parameter_array_1_2(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_1_2(134, 0) / Parameter_array_1_2(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_1_2(135, 0) / Parameter_array_1_2(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_1_2(136, 0) / Parameter_array_1_2(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_1_2(137, 0) / Parameter_array_1_2(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_1_2(138, 0) / Parameter_array_1_2(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_1_2(139, 0) / Parameter_array_1_2(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_1_2(140, 0) / Parameter_array_1_2(140, 5))
            ' Rows 153 to 164 alternate between argument 92 on even array indices and 167 on odd
            ' ones. Elements pair up as (141,142) through (151,152), giving six pairs.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_1_2(141, 0), 92)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_1_2(142, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_1_2(143, 0), 92)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_1_2(144, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_1_2(145, 0), 92)
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_1_2(146, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_1_2(147, 0), 92)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_1_2(148, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_1_2(149, 0), 92)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_1_2(150, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_1_2(151, 0), 92)
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = GetStringFromInteger(Parameter_array_1_2(152, 0), 167)
            ' Rows 165 to 180 return to the scaled pattern, each column 0 divided by column 5 of
            ' its own element.
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_1_2(153, 0) / Parameter_array_1_2(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_1_2(154, 0) / Parameter_array_1_2(154, 5))

            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_1_2(155, 0) / Parameter_array_1_2(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_1_2(156, 0) / Parameter_array_1_2(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_1_2(157, 0) / Parameter_array_1_2(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_1_2(158, 0) / Parameter_array_1_2(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_1_2(159, 0) / Parameter_array_1_2(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_1_2(160, 0) / Parameter_array_1_2(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_1_2(161, 0) / Parameter_array_1_2(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_1_2(162, 0) / Parameter_array_1_2(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_1_2(163, 0) / Parameter_array_1_2(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_1_2(164, 0) / Parameter_array_1_2(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_1_2(165, 0) / Parameter_array_1_2(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_1_2(166, 0) / Parameter_array_1_2(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_1_2(167, 0) / Parameter_array_1_2(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_1_2(168, 0) / Parameter_array_1_2(168, 5))
            ' From row 181 to row 203, rows alternate between text from GetStringFromInteger with
            ' argument 168 and a scaled value, with a few other conversions mixed in.
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(Parameter_array_1_2(169, 0), 168)
            ' Row 182 is stored as text, not a Double. It is one more than the element, times two,
            ' so 0 shows as "2" and 3 shows as "8". Column 5 is not used for this row.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToString((Parameter_array_1_2(170, 0) + 1) * 2)
            ' Row 183 uses argument 194, which row 220 also uses.
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(Parameter_array_1_2(171, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_1_2(172, 0) / Parameter_array_1_2(172, 5))
            ' Row 185 is divided the same way as its neighbours but stored as a String.
            ' Convert.ToString formats with the current culture, so 9.6 may appear as "9,6" where
            ' a comma is the decimal separator.
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToString(Parameter_array_1_2(173, 0) / Parameter_array_1_2(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_1_2(174, 0), 151)
            ' Row 187 uses argument 157, the same as the precision rows of each output group
            ' above.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_1_2(175, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_1_2(176, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_1_2(177, 0), 168)

            ' Rows 190 to 203 pair a scaled value with text from GetStringFromInteger with
            ' argument 168. Element 178 goes to row 190 and element 179 to row 191.
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(Parameter_array_1_2(178, 0) / Parameter_array_1_2(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_1_2(179, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_1_2(180, 0) / Parameter_array_1_2(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_1_2(181, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array_1_2(182, 0) / Parameter_array_1_2(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = GetStringFromInteger(Parameter_array_1_2(183, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_1_2(184, 0) / Parameter_array_1_2(184, 5))

            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array_1_2(185, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_1_2(186, 0) / Parameter_array_1_2(186, 5))

            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_1_2(187, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_1_2(188, 0) / Parameter_array_1_2(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_1_2(189, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_1_2(190, 0) / Parameter_array_1_2(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = GetStringFromInteger(Parameter_array_1_2(191, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_1_2(192, 0) / Parameter_array_1_2(192, 5))
            ' Row 205 reads index 193, keeping the twelve-row gap.
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_1_2(193, 0) / Parameter_array_1_2(193, 5))
            ' Rows 207 and 208 are written before row 206, and rows 212 and 213 before row 211.
            ' Each row is still written only once, so the order does not change the final table.
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_1_2(195, 0) / Parameter_array_1_2(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_1_2(196, 0) / Parameter_array_1_2(196, 5))
            ' Row 206 reads index 194 with argument 154, filling the slot left between rows 205
            ' and 207.
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(Parameter_array_1_2(194, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_1_2(197, 0) / Parameter_array_1_2(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_1_2(198, 0) / Parameter_array_1_2(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_1_2(200, 0) / Parameter_array_1_2(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_1_2(201, 0) / Parameter_array_1_2(201, 5))
            ' Row 211 reads index 199 with argument 154, matching row 206's treatment five rows
            ' earlier.
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array_1_2(199, 0), 154)
            ' Row 214 uses argument 157. From here to row 245, rows mix argument 151 lookups with
            ' scaled values.
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(Parameter_array_1_2(202, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_1_2(203, 0) / Parameter_array_1_2(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_1_2(204, 0) / Parameter_array_1_2(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_1_2(205, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_1_2(206, 0) / Parameter_array_1_2(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = GetStringFromInteger(Parameter_array_1_2(207, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_1_2(208, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_1_2(209, 0), 151)
            ' Row 222 uses argument 156; no other row in this function uses it.
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_1_2(210, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_1_2(211, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_1_2(212, 0) / Parameter_array_1_2(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_1_2(213, 0) / Parameter_array_1_2(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_1_2(214, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_1_2(215, 0) / Parameter_array_1_2(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_1_2(216, 0) / Parameter_array_1_2(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_1_2(217, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_1_2(218, 0) / Parameter_array_1_2(218, 5))

            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_1_2(219, 0) / Parameter_array_1_2(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_1_2(220, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_1_2(221, 0) / Parameter_array_1_2(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_1_2(222, 0) / Parameter_array_1_2(222, 5))

            ' Row 235 is the raw element converted to text, with no divisor, so a value of 12
            ' shows as "12".
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToString(Parameter_array_1_2(223, 0))
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_1_2(224, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_1_2(225, 0) / Parameter_array_1_2(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_1_2(226, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(Parameter_array_1_2(227, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(Parameter_array_1_2(228, 0), 151)
            ' Rows 241 to 243 are three scaled values in a row, reading elements 229 to 231.
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_1_2(229, 0) / Parameter_array_1_2(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_1_2(230, 0) / Parameter_array_1_2(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_1_2(231, 0) / Parameter_array_1_2(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_1_2(232, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_1_2(233, 0) / Parameter_array_1_2(233, 5))

            ' Row 246 uses argument 175, and row 247 is its scaled companion.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_1_2(234, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_1_2(235, 0) / Parameter_array_1_2(235, 5))


            ' Row 248 is a lookup with argument 151, followed by five scaled rows, 249 to 253,
            ' from elements 237 to 241.
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = GetStringFromInteger(Parameter_array_1_2(236, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_1_2(237, 0) / Parameter_array_1_2(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_1_2(238, 0) / Parameter_array_1_2(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_1_2(239, 0) / Parameter_array_1_2(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_1_2(240, 0) / Parameter_array_1_2(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_1_2(241, 0) / Parameter_array_1_2(241, 5))

            ' Rows 254 and 257 use argument 157, and each is followed by two scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_1_2(242, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_1_2(243, 0) / Parameter_array_1_2(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_1_2(244, 0) / Parameter_array_1_2(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_1_2(245, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_1_2(246, 0) / Parameter_array_1_2(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_1_2(247, 0) / Parameter_array_1_2(247, 5))
            ' Row 260 uses argument 153 and is followed by two scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_1_2(248, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_1_2(249, 0) / Parameter_array_1_2(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_1_2(250, 0) / Parameter_array_1_2(250, 5))

            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_1_2(251, 0) / Parameter_array_1_2(251, 5))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_1_2(252, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_1_2(253, 0) / Parameter_array_1_2(253, 5))
            ' Row 266 uses argument 155, followed by four scaled rows, 267 to 270.
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_1_2(254, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_1_2(255, 0) / Parameter_array_1_2(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_1_2(256, 0) / Parameter_array_1_2(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_1_2(257, 0) / Parameter_array_1_2(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_1_2(258, 0) / Parameter_array_1_2(258, 5))
            ' Rows 271, 273 and 279 use arguments 201, 171 and 202, each of which appears only
            ' once in this function.
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(Parameter_array_1_2(259, 0), 201)
            ' Rows 272, 274 to 278, 280 and 281 copy the element as a Double with no divisor, so a
            ' value of 15 stays 15, not 1.5.
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_1_2(260, 0))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_1_2(261, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_1_2(262, 0))
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_1_2(263, 0))
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_1_2(264, 0))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_1_2(265, 0))
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_1_2(266, 0))
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(Parameter_array_1_2(267, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_1_2(268, 0))
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_1_2(269, 0))

            ' Rows 282 to 288 go back to dividing by column 5.
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_1_2(270, 0) / Parameter_array_1_2(270, 5))
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_1_2(271, 0) / Parameter_array_1_2(271, 5))
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_1_2(272, 0) / Parameter_array_1_2(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_1_2(273, 0) / Parameter_array_1_2(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_1_2(274, 0) / Parameter_array_1_2(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_1_2(275, 0) / Parameter_array_1_2(275, 5))
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_1_2(276, 0) / Parameter_array_1_2(276, 5))
            ' Row 289 is a raw Double with no divisor, inside a run of scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_1_2(277, 0))
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_1_2(278, 0) / Parameter_array_1_2(278, 5))

            ' Rows 291 to 296 are scaled and read elements 279 to 284.
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_1_2(279, 0) / Parameter_array_1_2(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_1_2(280, 0) / Parameter_array_1_2(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_1_2(281, 0) / Parameter_array_1_2(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_1_2(282, 0) / Parameter_array_1_2(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_1_2(283, 0) / Parameter_array_1_2(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_1_2(284, 0) / Parameter_array_1_2(284, 5))
            ' Row 297 is the last row fed from the array and reads index 285, the element just
            ' before the 286 to 324 range used by the packing loops for rows 12 to 14.
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_1_2(285, 0))

            ' Aux Input rows
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' These rows get their text from myDefinitions, not Parameter_array_1_2. Because they
            ' take no array element, the row-to-index gap grows by one after each of them.
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            ' The Aux strings do not follow row order: index 5 goes to row 123, while indices 6
            ' and 7 go to the lower rows 59 and 89.
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            ' Row 0 is filled last, from Aux_Inputs_Strings(8). It is the only row besides row 1
            ' that does not come from the array.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)
            ' The binding is done last, after every row is filled. If an earlier statement throws,
            ' this line is skipped and the grid keeps whatever source it had before. The grid and
            ' frmMain now share one DataTable object, so edits made in the grid change that table.
            My.Forms.frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

            ' Reached only if every row assignment and the binding completed without an exception.
            Return True
        Catch ex As Exception
            ' The same message is shown for every exception, whether from a row index, an array
            ' index or GetStringFromInteger. The exception itself is not shown, so the user does
            ' not see which statement failed.
            MsgBox("Error in reading some files. Please reinstall the software.")
            ' Returns False to the caller. Rows written before the failure keep their new values,
            ' and rows after it keep their old contents, so the table can be partly updated.
            Return False
        End Try
    End Function

End Module
