Partial Module M_GC500__R2

    ''' <summary>
    ''' Loads every setting from column 3 of the first table in frmMain.DataSet_string into column 0
    ''' of Parameter_array_GC500_R2, copies that column into column 1, then builds the label
    ''' strings. Returns True only when all of this completes. Any exception stops the work where it
    ''' happened and returns False. Entries already written keep their new values. Column 1 is
    ''' refreshed only if every parameter read succeeded, even when a later label step then fails.
    ''' </summary>
    Function ReadFromFile_GC500_R2() As Boolean
        ' Parameter_array_GC500_R2 and Aux_Inputs_Strings are not declared in this function, so
        ' each write below changes state that stays after the call, whether it returns True or
        ' False. Only columns 0 and 1 of the array are written here, and column 5 is only read, as
        ' the factor for each entry.
        Try

            ' BLOQUE B_Application Setup

            Parameter_array_GC500_R2(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            ' Up to entry 26 the table row is the array index plus 1, so entry 1 comes from row 2
            ' and entry 26 from row 27. Row 0 is used only by label slot 9 at the end.
            Parameter_array_GC500_R2(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            ' Entries 1 to 4 all pass 151 as the second argument. This function passes that
            ' literal on unchanged and never compares or stores it.
            Parameter_array_GC500_R2(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC500_R2(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC500_R2(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            ' Entry 5 is the only read in this function that passes 149.
            Parameter_array_GC500_R2(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)
            ' Column 5 holds the scale factor for each entry. The cell is parsed with the current
            ' thread culture and multiplied by the factor. Convert.ToUInt16 then rounds to the
            ' nearest integer, with halves going to the even neighbour. For example, 12.5 with a
            ' factor of 10 gives 125, and 0.25 with a factor of 10 gives 2. A negative result or
            ' one above 65535 throws and ends the load.
            Parameter_array_GC500_R2(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC500_R2(6, 5))
            ' Entry 7 follows the same row-plus-one rule. It sits between the scaled entries 6 and
            ' 9 but reads neither of them.
            Parameter_array_GC500_R2(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            ' Entry 8 is the only read in this function that passes 182.
            Parameter_array_GC500_R2(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            ' Like entry 6, entry 9 is scaled by its own column-5 value. With a factor of 100, a
            ' cell of 1.234 gives 123.4, which is stored as 123. If the cell text does not parse
            ' as a number, the load returns False with entries 0 to 8 already updated.
            Parameter_array_GC500_R2(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_GC500_R2(9, 5))
            ' Entries 10 and 11 pass 184 and 198, and no other read in this function passes either
            ' value.
            Parameter_array_GC500_R2(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_GC500_R2(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            ' Entry 12 goes back to 151, the argument shared by many of the integer reads here.
            Parameter_array_GC500_R2(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            ' Entry 13 passes 200, as entry 19 does further down.
            Parameter_array_GC500_R2(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200)
            ' Entry 13 must already hold the value from row 14, because it decides how row 15 is
            ' read. When it is 1 the row goes through GetIntegerFromString; otherwise it is scaled
            ' as a number.
            If (Parameter_array_GC500_R2(13, 0) = 1) Then
                ' In this branch the column-5 factor of entry 14 is never read. The argument 199
                ' is used only here and for entry 20.
                Parameter_array_GC500_R2(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199)
            Else
                Parameter_array_GC500_R2(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC500_R2(14, 5))
            End If
            ' Entries 15 and 16 are always scaled, whatever entry 13 holds. With a factor of 1, a
            ' cell of 65535.4 rounds to 65535 and is kept, while 65536 throws and ends the load.
            Parameter_array_GC500_R2(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC500_R2(15, 5))
            ' Entry 16 reads row 17 with the same rounding as entry 15. The two rows are
            ' independent, so a failure on row 17 leaves entry 15 already set.
            Parameter_array_GC500_R2(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC500_R2(16, 5))
            ' Entries 17 and 18 go back to plain integer reads with 151, from rows 18 and 19.
            Parameter_array_GC500_R2(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            Parameter_array_GC500_R2(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)
            ' Entry 19 plays the role of entry 13 for the second pair, with the same 200, and the
            ' block below repeats 199 and the scaled fallback. The two pairs share no code, so
            ' editing one leaves the other as it was.
            Parameter_array_GC500_R2(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200)
            ' Same rule as above: entry 19 must be read first, because it decides how row 21 is
            ' read into entry 20.
            If (Parameter_array_GC500_R2(19, 0) = 1) Then
                ' When entry 19 is 1, the column-5 factor of entry 20 is left unused, as with
                ' entry 14.
                Parameter_array_GC500_R2(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199)
            Else
                ' For any other value of entry 19 the cell is scaled. With a factor of 1, a cell
                ' of 2.5 is stored as 2 and a cell of 3.5 as 4.
                Parameter_array_GC500_R2(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC500_R2(20, 5))
            End If
            ' Entries 21 and 22 read rows 22 and 23 and are always scaled, with the same UInt16
            ' range check as entry 15.
            Parameter_array_GC500_R2(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC500_R2(21, 5))
            Parameter_array_GC500_R2(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC500_R2(22, 5))
            ' Entries 23 and 24 are plain integer reads from rows 24 and 25.
            Parameter_array_GC500_R2(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151)
            Parameter_array_GC500_R2(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            Parameter_array_GC500_R2(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_GC500_R2(25, 5))
            ' Entry 26 from row 27 ends the run where the row is the index plus one. Row 28 is
            ' read next, by the first pass of the loop below.
            Parameter_array_GC500_R2(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_GC500_R2(26, 5))

            ' Five blocks of five entries each, at indexes 27 to 51. The table uses six rows per
            ' block, because the row at 29 + 6n is the input's label, which is read later into
            ' Aux_Inputs_Strings(n). For n = 2, entries 37 to 41 come from rows 40 and 42 to 45,
            ' and row 41 is the label.
            For n As Integer = 0 To 4
                ' For n = 0 this reads row 28 into entry 27, and for n = 4 row 52 into entry 47.
                ' The last pass ends on row 57, so the five passes together cover rows 28 to 57
                ' except the five label rows.
                Parameter_array_GC500_R2(27 + (5 * n), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + (6 * n)).Item(3), 15)
                ' For n = 4, row 54 goes into entry 48, and the label row 53 goes to slot 4.
                Parameter_array_GC500_R2(28 + (5 * n), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + (6 * n)).Item(3), 166)
                ' Every block passes 157 here and 55 on the next line, so the five blocks cannot
                ' differ in how they are parsed.
                Parameter_array_GC500_R2(29 + (5 * n), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + (6 * n)).Item(3), 157)
                ' For n = 3, row 50 goes into entry 45.
                Parameter_array_GC500_R2(30 + (5 * n), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + (6 * n)).Item(3), 55)
                ' Unlike the Convert.ToUInt16 lines, the multiplication here is applied to the
                ' cell object itself. The Double result goes into the array with no range check or
                ' rounding at this step.
                Parameter_array_GC500_R2(31 + (5 * n), 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + (6 * n)).Item(3) * Parameter_array_GC500_R2(31 + (5 * n), 5))
            Next

            ' Four more blocks follow the same six-row pattern, each skipping its label row: 128
            ' here, then 60, 92 and 160. They are read in the order 118, 52, 83, 149, which is
            ' also the order of Aux_Inputs_Strings slots 5 to 8.
            Parameter_array_GC500_R2(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 56)
            ' Entry 118 above is an extra leading entry that the loop blocks do not have. From
            ' here the block follows the loop pattern: 15, a skipped label row, then 166, 157, 55
            ' and a scaled value.
            Parameter_array_GC500_R2(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 15)
            ' Row 128 is skipped between entry 119 and this one, and it is read later as the label
            ' for slot 5.
            Parameter_array_GC500_R2(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 166)
            Parameter_array_GC500_R2(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)
            Parameter_array_GC500_R2(122, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 55)
            ' Entry 123 ends this block at row 132. The next reads jump back down the table to row
            ' 58, so rows are not visited in ascending order.
            Parameter_array_GC500_R2(123, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC500_R2(123, 5))

            ' Entry 52 is the extra leading entry of this block, with 57 as argument. Its row 58
            ' comes directly after row 57, the last row of the loop above.
            Parameter_array_GC500_R2(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 57)
            Parameter_array_GC500_R2(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 15)
            ' Row 60 is skipped between entries 53 and 54, and it becomes the label for slot 6.
            Parameter_array_GC500_R2(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)
            Parameter_array_GC500_R2(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            Parameter_array_GC500_R2(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)
            ' Entry 57 ends this block at row 64. Its tail, entries 58 to 62, is read a few lines
            ' below from rows 65 to 69.
            Parameter_array_GC500_R2(57, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_GC500_R2(57, 5))

            ' Entry 83 leads this block with 58. Rows 90 to 96 feed entries 83 to 88, and row 92
            ' is kept for slot 7.
            Parameter_array_GC500_R2(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 58)
            Parameter_array_GC500_R2(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 15)
            Parameter_array_GC500_R2(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)
            Parameter_array_GC500_R2(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)
            Parameter_array_GC500_R2(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)
            ' Entry 88 ends this block at row 96, and its tail of entries 89 to 97 continues from
            ' row 97.
            Parameter_array_GC500_R2(88, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC500_R2(88, 5))

            ' Entry 149 must be read before the branch further down that chooses how entries 160
            ' to 179 are filled.
            Parameter_array_GC500_R2(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 78)
            ' Entries 150 to 154 come from rows 159 and 161 to 164, and row 160 is left for slot
            ' 8.
            Parameter_array_GC500_R2(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 15)
            Parameter_array_GC500_R2(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 166)
            Parameter_array_GC500_R2(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 157)
            Parameter_array_GC500_R2(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 55)
            ' Entry 154 ends the block at row 164, and its tail of entries 155 to 159 continues
            ' from row 165.
            Parameter_array_GC500_R2(154, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164).Item(3) * Parameter_array_GC500_R2(154, 5))

            ' Each block has a tail read here, directly after it in the table. Entries 58 to 62
            ' come from rows 65 to 69 in the order 151, scaled, 151, scaled, 157.
            Parameter_array_GC500_R2(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)
            ' Entry 59 reads row 66. If its column-5 factor is 0, the stored value is 0 for any
            ' cell that converts to a number.
            Parameter_array_GC500_R2(59, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_GC500_R2(59, 5))
            Parameter_array_GC500_R2(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)
            Parameter_array_GC500_R2(61, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_GC500_R2(61, 5))
            ' Entry 62 ends this tail at row 69. Row 70 starts the 63 to 82 table, which the pair
            ' loop below fills.
            Parameter_array_GC500_R2(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 157)

            ' The second tail is longer: nine entries, 89 to 97, from rows 97 to 105, with two
            ' scaled entries in a row at 92 and 93.
            Parameter_array_GC500_R2(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            Parameter_array_GC500_R2(90, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_GC500_R2(90, 5))
            Parameter_array_GC500_R2(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)
            Parameter_array_GC500_R2(92, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_GC500_R2(92, 5))
            Parameter_array_GC500_R2(93, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101).Item(3) * Parameter_array_GC500_R2(93, 5))
            Parameter_array_GC500_R2(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102).Item(3), 151)
            Parameter_array_GC500_R2(95, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(103).Item(3) * Parameter_array_GC500_R2(95, 5))
            Parameter_array_GC500_R2(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 157)
            ' Entry 97 is the only read in this function that passes 204. Row 106, after it,
            ' starts the 98 to 117 table.
            Parameter_array_GC500_R2(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 204)

            ' The third tail, entries 124 to 128 from rows 133 to 137, repeats the five-entry
            ' pattern of entries 58 to 62.
            Parameter_array_GC500_R2(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            Parameter_array_GC500_R2(125, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC500_R2(125, 5))
            Parameter_array_GC500_R2(126, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135).Item(3), 151)
            Parameter_array_GC500_R2(127, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(136).Item(3) * Parameter_array_GC500_R2(127, 5))
            ' Row 138, after entry 128, starts the 129 to 148 table.
            Parameter_array_GC500_R2(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137).Item(3), 157)

            ' The fourth tail, entries 155 to 159 from rows 165 to 169, has the same pattern. Row
            ' 170, after it, starts the rows handled by the branch on entry 149.
            Parameter_array_GC500_R2(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 151)
            Parameter_array_GC500_R2(156, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_GC500_R2(156, 5))
            Parameter_array_GC500_R2(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)
            Parameter_array_GC500_R2(158, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168).Item(3) * Parameter_array_GC500_R2(158, 5))
            Parameter_array_GC500_R2(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 157)

            ' Six pairs: entries 180 to 191 come from rows 190 to 201.
            For n As Integer = 0 To 5
                ' For n = 0 this reads row 190 into entry 180. Every even entry in this loop
                ' passes 101.
                Parameter_array_GC500_R2(180 + (2 * n), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190 + (2 * n)).Item(3), 101)
                ' For n = 5 this reads row 201 into entry 191, and every odd entry passes 167. No
                ' entry here depends on another, so the pair order only affects how far a failing
                ' load gets.
                Parameter_array_GC500_R2(181 + (2 * n), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191 + (2 * n)).Item(3), 167)
            Next

            ' Each pass fills one pair in three separate 20-entry tables: 129 to 148 from rows 138
            ' to 157, 63 to 82 from rows 70 to 89, and 98 to 117 from rows 106 to 125. All go
            ' through Convert.ToUInt16, so each scaled value has to fit between 0 and 65535.
            For n As Integer = 0 To 9
                ' The row offset for this table is 9, so entry 129 + 2n always comes from row 138
                ' + 2n. For n = 9 that is row 156 into entry 147.
                Parameter_array_GC500_R2(129 + (2 * n), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + (2 * n)).Item(3)) * Parameter_array_GC500_R2(129 + (2 * n), 5))
                ' For n = 9 the last read of this table is row 157 into entry 148.
                Parameter_array_GC500_R2(130 + (2 * n), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + (2 * n)).Item(3)) * Parameter_array_GC500_R2(130 + (2 * n), 5))
                ' The offset here is 7: for n = 0 entry 63 reads row 70, and for n = 9 entry 81
                ' reads row 88.
                Parameter_array_GC500_R2(63 + (2 * n), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + (2 * n)).Item(3)) * Parameter_array_GC500_R2(63 + (2 * n), 5))
                ' For n = 9 entry 82 reads row 89. Row 90 after it was already read into entry 83.
                Parameter_array_GC500_R2(64 + (2 * n), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + (2 * n)).Item(3)) * Parameter_array_GC500_R2(64 + (2 * n), 5))
                ' The offset here is 8: entry 98 reads row 106, and for n = 9 entry 116 reads row
                ' 124.
                Parameter_array_GC500_R2(98 + (2 * n), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + (2 * n)).Item(3)) * Parameter_array_GC500_R2(98 + (2 * n), 5))
                ' The three tables are filled pass by pass. A throw in one pass leaves the pairs
                ' of the earlier passes updated in all three tables, not one table complete.
                Parameter_array_GC500_R2(99 + (2 * n), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + (2 * n)).Item(3)) * Parameter_array_GC500_R2(99 + (2 * n), 5))
            Next

            ' The value of entry 149 selects how the ten pairs at 160 to 179 are read. With 2 or
            ' 4, the even entries take the file value with no factor, still rounded to an integer.
            ' With 3, they take the value times a fixed 10, so 4.5 becomes 45. In both cases the
            ' odd entries use their column-5 factor.
            If (Parameter_array_GC500_R2(149, 0) = 2 Or Parameter_array_GC500_R2(149, 0) = 4) Then
                ' Values 2 and 4 are handled the same way, so nothing stored in these entries
                ' shows which of the two entry 149 held. Rows 170 to 189 are read only in this
                ' branch and the next.
                For n As Integer = 0 To 9
                    ' No factor is applied here. A cell of 36.5 is stored as 36 and 37.5 as 38,
                    ' and values outside the UInt16 range still throw.
                    Parameter_array_GC500_R2(160 + (2 * n), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + (2 * n)).Item(3)))
                    ' The odd entries keep their column-5 factor in both branches that read the
                    ' file. For n = 0 this is entry 161 from row 171.
                    Parameter_array_GC500_R2(161 + (2 * n), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + (2 * n)).Item(3)) * Parameter_array_GC500_R2(161 + (2 * n), 5))
                Next
            ElseIf (Parameter_array_GC500_R2(149, 0) = 3) Then
                For n As Integer = 0 To 9
                    ' Here a cell of 2.5 gives 25, while 6553.6 gives about 65536 and throws.
                    Parameter_array_GC500_R2(160 + (2 * n), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + (2 * n)).Item(3)) * 10)
                    ' This line matches the odd-entry line of the first branch, so only the even
                    ' entries differ between the values 2, 3 and 4.
                    Parameter_array_GC500_R2(161 + (2 * n), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + (2 * n)).Item(3)) * Parameter_array_GC500_R2(161 + (2 * n), 5))
                Next
            Else
                ' Any other value of entry 149 ignores rows 170 to 189 and writes 40 and 100 into
                ' every pair, so the file contents of those rows are not kept.
                For n As Integer = 0 To 9
                    ' Column 1 also receives 40 for these entries, because the copy below runs
                    ' after this branch.
                    Parameter_array_GC500_R2(160 + (2 * n), 0) = 40
                    ' With entry 149 at 0 or 5, for example, all ten odd entries become 100.
                    Parameter_array_GC500_R2(161 + (2 * n), 0) = 100
                Next
            End If


            ' From entry 155 to the end, the table row is always the array index plus 10: entry
            ' 192 comes from row 202 and entry 330 from row 340. The table must therefore hold at
            ' least 341 rows.
            Parameter_array_GC500_R2(192, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC500_R2(192, 5))
            ' From entry 192 to entry 209, rows 202 to 219, every read is a scaled Double
            ' expression and none goes through Convert.ToUInt16.
            Parameter_array_GC500_R2(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC500_R2(193, 5))
            Parameter_array_GC500_R2(194, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC500_R2(194, 5))
            Parameter_array_GC500_R2(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC500_R2(195, 5))
            Parameter_array_GC500_R2(196, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC500_R2(196, 5))
            Parameter_array_GC500_R2(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC500_R2(197, 5))
            Parameter_array_GC500_R2(198, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC500_R2(198, 5))
            Parameter_array_GC500_R2(199, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC500_R2(199, 5))
            Parameter_array_GC500_R2(200, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC500_R2(200, 5))
            ' Entry 201 reads row 211. With a factor of 0.1, a cell of 25 makes the expression
            ' yield 2.5.
            Parameter_array_GC500_R2(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC500_R2(201, 5))
            Parameter_array_GC500_R2(202, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC500_R2(202, 5))
            Parameter_array_GC500_R2(203, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC500_R2(203, 5))
            Parameter_array_GC500_R2(204, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC500_R2(204, 5))
            Parameter_array_GC500_R2(205, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_GC500_R2(205, 5))
            Parameter_array_GC500_R2(206, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC500_R2(206, 5))
            Parameter_array_GC500_R2(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC500_R2(207, 5))
            Parameter_array_GC500_R2(208, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC500_R2(208, 5))
            ' Entry 209 from row 219 ends the scaled run.
            Parameter_array_GC500_R2(209, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC500_R2(209, 5))
            ' Entries 210 to 212 go back to integer reads with 168, 172 and 194. The value 172 is
            ' passed only here.
            Parameter_array_GC500_R2(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168)
            Parameter_array_GC500_R2(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 172)
            ' Entry 212 passes 194, as entry 250 does further down.
            Parameter_array_GC500_R2(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 194)
            Parameter_array_GC500_R2(213, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC500_R2(213, 5))
            Parameter_array_GC500_R2(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC500_R2(214, 5))
            ' Entries 215 to 217 read rows 225 to 227 with 151, 157 and 151.
            Parameter_array_GC500_R2(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 151)
            Parameter_array_GC500_R2(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 157)
            Parameter_array_GC500_R2(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)
            ' Entries 218 to 233 form eight pairs. Each pair is an integer read passing 168
            ' followed by a scaled read of the next row, starting with entries 218 and 219 from
            ' rows 228 and 229.
            Parameter_array_GC500_R2(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168)
            Parameter_array_GC500_R2(219, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC500_R2(219, 5))
            ' The second pair is entry 220 from row 230 and entry 221 from row 231.
            Parameter_array_GC500_R2(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_GC500_R2(221, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC500_R2(221, 5))
            Parameter_array_GC500_R2(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 168)
            Parameter_array_GC500_R2(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC500_R2(223, 5))
            Parameter_array_GC500_R2(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 168)
            Parameter_array_GC500_R2(225, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC500_R2(225, 5))
            Parameter_array_GC500_R2(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 168)
            Parameter_array_GC500_R2(227, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC500_R2(227, 5))
            ' The sixth pair starts with entry 228 from row 238.
            Parameter_array_GC500_R2(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 168)
            Parameter_array_GC500_R2(229, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC500_R2(229, 5))
            Parameter_array_GC500_R2(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 168)
            Parameter_array_GC500_R2(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC500_R2(231, 5))
            ' The eighth and last pair is entry 232 from row 242 and entry 233 from row 243.
            Parameter_array_GC500_R2(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 168)
            Parameter_array_GC500_R2(233, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC500_R2(233, 5))
            ' Entry 234 from row 244 is scaled and breaks the pair pattern.
            Parameter_array_GC500_R2(234, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC500_R2(234, 5))
            Parameter_array_GC500_R2(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 157)
            Parameter_array_GC500_R2(236, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC500_R2(236, 5))
            Parameter_array_GC500_R2(237, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC500_R2(237, 5))
            Parameter_array_GC500_R2(238, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC500_R2(238, 5))
            ' Entry 239 is the only read in this function that passes 169.
            Parameter_array_GC500_R2(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 169)
            Parameter_array_GC500_R2(240, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC500_R2(240, 5))
            ' Entries 241 and 244 both pass 157, and each is followed by two scaled reads.
            Parameter_array_GC500_R2(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 157)
            Parameter_array_GC500_R2(242, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC500_R2(242, 5))
            Parameter_array_GC500_R2(243, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC500_R2(243, 5))
            Parameter_array_GC500_R2(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 157)
            Parameter_array_GC500_R2(245, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_GC500_R2(245, 5))
            Parameter_array_GC500_R2(246, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_GC500_R2(246, 5))
            ' Entries 247 to 254 are mostly integer reads with 151, broken by 194 at entry 250 and
            ' 156 at entry 252.
            Parameter_array_GC500_R2(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 151)
            Parameter_array_GC500_R2(248, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_GC500_R2(248, 5))
            Parameter_array_GC500_R2(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            Parameter_array_GC500_R2(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 194)
            Parameter_array_GC500_R2(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 151)
            ' The value 156 is passed only for entry 252.
            Parameter_array_GC500_R2(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 156)
            Parameter_array_GC500_R2(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_GC500_R2(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 151)
            ' Entries 255 and 256 are scaled, from rows 265 and 266.
            Parameter_array_GC500_R2(255, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC500_R2(255, 5))
            Parameter_array_GC500_R2(256, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC500_R2(256, 5))
            ' Entries 257 to 265 are three groups, each an integer read with 151 followed by two
            ' scaled reads.
            Parameter_array_GC500_R2(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_GC500_R2(258, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC500_R2(258, 5))
            Parameter_array_GC500_R2(259, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC500_R2(259, 5))
            Parameter_array_GC500_R2(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 151)
            Parameter_array_GC500_R2(261, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC500_R2(261, 5))
            Parameter_array_GC500_R2(262, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC500_R2(262, 5))
            Parameter_array_GC500_R2(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 151)
            Parameter_array_GC500_R2(264, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_GC500_R2(264, 5))
            ' Entry 265 ends the last group at row 275. Entry 266 after it skips the factor.
            Parameter_array_GC500_R2(265, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC500_R2(265, 5))
            ' Entry 266 is taken from the file without the column-5 factor.
            Parameter_array_GC500_R2(266, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3))
            ' Entry 267 from row 277 goes back to the usual forms, and the factor applies again
            ' from entry 268.
            Parameter_array_GC500_R2(267, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277).Item(3), 151)
            Parameter_array_GC500_R2(268, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC500_R2(268, 5))
            ' Entries 269 to 271, from rows 279 to 281, are three integer reads in a row, all with
            ' 151.
            Parameter_array_GC500_R2(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279).Item(3), 151)
            Parameter_array_GC500_R2(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 151)
            Parameter_array_GC500_R2(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(281).Item(3), 151)
            Parameter_array_GC500_R2(272, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC500_R2(272, 5))
            Parameter_array_GC500_R2(273, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC500_R2(273, 5))
            Parameter_array_GC500_R2(274, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC500_R2(274, 5))
            Parameter_array_GC500_R2(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 151)
            Parameter_array_GC500_R2(276, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC500_R2(276, 5))
            ' Entry 277 is the only read that passes 175.
            Parameter_array_GC500_R2(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287).Item(3), 175)
            Parameter_array_GC500_R2(278, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC500_R2(278, 5))
            Parameter_array_GC500_R2(279, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_GC500_R2(279, 5))
            Parameter_array_GC500_R2(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290).Item(3), 151)
            ' Entries 281 to 285, from rows 291 to 295, are five scaled reads in a row.
            Parameter_array_GC500_R2(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC500_R2(281, 5))
            Parameter_array_GC500_R2(282, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC500_R2(282, 5))
            Parameter_array_GC500_R2(283, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC500_R2(283, 5))
            Parameter_array_GC500_R2(284, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC500_R2(284, 5))
            Parameter_array_GC500_R2(285, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC500_R2(285, 5))
            ' Entries 286, 289 and 292 each pass 157 and are followed by two scaled reads. This
            ' three-entry group repeats from row 296 to row 304.
            Parameter_array_GC500_R2(286, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 157)
            Parameter_array_GC500_R2(287, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC500_R2(287, 5))
            Parameter_array_GC500_R2(288, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC500_R2(288, 5))
            Parameter_array_GC500_R2(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)
            Parameter_array_GC500_R2(290, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC500_R2(290, 5))
            Parameter_array_GC500_R2(291, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC500_R2(291, 5))
            Parameter_array_GC500_R2(292, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 157)
            Parameter_array_GC500_R2(293, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC500_R2(293, 5))
            Parameter_array_GC500_R2(294, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC500_R2(294, 5))
            ' Entry 295 from row 305 is scaled, and entry 296 after it reads with 151.
            Parameter_array_GC500_R2(295, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC500_R2(295, 5))
            Parameter_array_GC500_R2(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 151)
            Parameter_array_GC500_R2(297, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC500_R2(297, 5))
            ' Entry 298 is the only read that passes 165.
            Parameter_array_GC500_R2(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), 165)
            Parameter_array_GC500_R2(299, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC500_R2(299, 5))
            Parameter_array_GC500_R2(300, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC500_R2(300, 5))
            Parameter_array_GC500_R2(301, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC500_R2(301, 5))
            Parameter_array_GC500_R2(302, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(312).Item(3) * Parameter_array_GC500_R2(302, 5))
            ' Entry 303 is the only read that passes 201.
            Parameter_array_GC500_R2(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313).Item(3), 201)
            Parameter_array_GC500_R2(304, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC500_R2(304, 5))
            ' Entry 305 is the only read that passes 171, and entry 306 after it skips the factor.
            Parameter_array_GC500_R2(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315).Item(3), 171)
            ' Entry 306 is taken from the file without the column-5 factor.
            Parameter_array_GC500_R2(306, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3))
            ' Entries 307 to 310 are scaled reads from rows 317 to 320.
            Parameter_array_GC500_R2(307, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC500_R2(307, 5))
            Parameter_array_GC500_R2(308, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC500_R2(308, 5))
            Parameter_array_GC500_R2(309, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC500_R2(309, 5))
            Parameter_array_GC500_R2(310, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC500_R2(310, 5))

            ' Entries 311 and 312 do not read each other, so their order here has no effect on the
            ' stored values.
            Parameter_array_GC500_R2(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322).Item(3), 202)
            ' Entry 311 reads row 321 after entry 312 has read row 322. This is the one place from
            ' entry 192 onward where the row order steps backwards.
            Parameter_array_GC500_R2(311, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_GC500_R2(311, 5))
            ' From entry 313 to entry 330 every read is scaled, from rows 323 to 340.
            Parameter_array_GC500_R2(313, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_GC500_R2(313, 5))
            Parameter_array_GC500_R2(314, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_GC500_R2(314, 5))
            Parameter_array_GC500_R2(315, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_GC500_R2(315, 5))
            Parameter_array_GC500_R2(316, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_GC500_R2(316, 5))
            Parameter_array_GC500_R2(317, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(327).Item(3) * Parameter_array_GC500_R2(317, 5))
            Parameter_array_GC500_R2(318, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(328).Item(3) * Parameter_array_GC500_R2(318, 5))
            Parameter_array_GC500_R2(319, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_GC500_R2(319, 5))
            Parameter_array_GC500_R2(320, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_GC500_R2(320, 5))
            Parameter_array_GC500_R2(321, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_GC500_R2(321, 5))
            ' Each of these uses its own column-5 factor, and a factor of 1 passes the converted
            ' cell value through unchanged.
            Parameter_array_GC500_R2(322, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_GC500_R2(322, 5))
            Parameter_array_GC500_R2(323, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_GC500_R2(323, 5))
            Parameter_array_GC500_R2(324, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_GC500_R2(324, 5))
            Parameter_array_GC500_R2(325, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_GC500_R2(325, 5))
            Parameter_array_GC500_R2(326, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336).Item(3) * Parameter_array_GC500_R2(326, 5))
            Parameter_array_GC500_R2(327, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_GC500_R2(327, 5))
            Parameter_array_GC500_R2(328, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_GC500_R2(328, 5))
            Parameter_array_GC500_R2(329, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_GC500_R2(329, 5))
            ' This is the last and highest row read into the array. A table that ends early stops
            ' the load at its first missing row in reading order, with every earlier entry already
            ' written and column 1 left as it was.
            Parameter_array_GC500_R2(330, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_GC500_R2(330, 5))


            ' Column 1 keeps the values as loaded, separate from column 0. This copy has to come
            ' after every read above, and it covers entries 0 to 330 only.
            For n As Integer = 0 To 330
                ' Right after a successful load, columns 0 and 1 agree for entries 0 to 330. This
                ' includes the fixed 40 and 100 of the default branch and the unscaled entries 266
                ' and 306.
                Parameter_array_GC500_R2(n, 1) = Parameter_array_GC500_R2(n, 0)
            Next


            ' Each slot starts as 20 spaces, so a label can be written over its centre while the
            ' length stays 20. Slots 0 to 9 are all reset here.
            For n As Integer = 0 To 9
                ' Without this reset, a slot would keep the text of a previous call outside the
                ' span the new label covers, because the Remove and Insert below replace only the
                ' centre.
                Aux_Inputs_Strings(n) = "                    "
            Next

            ' texto holds the current label text and is reassigned before each slot, so nothing
            ' carries over from one slot to the next.
            Dim texto As String
            ' centro ends up as the start index of the label inside its 20-character slot.
            Dim centro As Integer


            'Aux Inputs
            texto = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString
            ' Length / 2 is a floating division, and the result is rounded when stored in an
            ' Integer, with halves going to even. A 7-character text gives 4 and a 5-character
            ' text gives 2. After subtracting from 10, a 7-character text starts at 6 and occupies
            ' 6 to 12, and a 5-character text starts at 8.
            centro = texto.Length / 2
            ' For a 10-character text, Length / 2 is 5, so centro is 5 and the text fills indexes
            ' 5 to 14 with five spaces on each side. A 3-character text gives 1.5, rounded to 2,
            ' so it starts at 8. A 20-character text starts at 0 and fills the slot.
            centro = 10 - centro
            ' Remove takes out exactly as many spaces as Insert puts back, which keeps the string
            ' at 20 characters. An empty text leaves 20 spaces. Texts of up to 20 characters fit.
            ' With 21 or more, the start drops to 0 or below, or the range runs past the end, and
            ' Remove throws. The function then returns False after the parameters and column 1
            ' have already been updated.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(centro, texto.Length)
            ' Insert has to come after Remove. If Insert ran first, the string would grow, and
            ' Remove at the same start would then cut out the new text instead of the spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(centro, texto)


            ' Slot 1 takes row 35, the label row of loop block n = 1.
            texto = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString
            centro = texto.Length / 2
            centro = 10 - centro
            ' Each slot repeats the same steps; only the row and the slot index change from one
            ' block to the next.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(centro, texto.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(centro, texto)


            ' Slot 2 takes row 41, the label row of loop block n = 2.
            texto = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString
            centro = texto.Length / 2
            centro = 10 - centro
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(centro, texto.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(centro, texto)


            ' Slot 3 takes row 47, the label row of loop block n = 3. A 4-character text there
            ' gives centro 8 and fills indexes 8 to 11.
            texto = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString
            centro = texto.Length / 2
            centro = 10 - centro
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(centro, texto.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(centro, texto)

            ' Slot 4 takes row 53, the last label row of the five loop blocks.
            texto = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString
            centro = texto.Length / 2
            centro = 10 - centro
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(centro, texto.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(centro, texto)


            'Aux Out
            texto = frmMain.DataSet_string.Tables(0).Rows(128).Item(3).ToString
            ' For a 9-character label, Length / 2 is 4.5, which rounds to 4, so centro becomes 6
            ' and the text fills indexes 6 to 14.
            centro = texto.Length / 2
            centro = 10 - centro
            ' Slot 5 is the label for the block of entries 118 to 123, whose label row 128 was
            ' skipped when those entries were read.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(centro, texto.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(centro, texto)

            ' Slot 6 labels the block of entries 52 to 57, using the row skipped between entries
            ' 53 and 54.
            texto = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            centro = texto.Length / 2
            centro = 10 - centro
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(centro, texto.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(centro, texto)

            ' Slot 7 labels the block of entries 83 to 88, using row 92.
            texto = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString
            centro = texto.Length / 2
            centro = 10 - centro
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(centro, texto.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(centro, texto)


            ' Slot 8 labels the block of entries 149 to 154, using row 160. Entry 149 in that
            ' block chose how entries 160 to 179 were read.
            texto = frmMain.DataSet_string.Tables(0).Rows(160).Item(3).ToString
            ' An 11-character label gives 5.5, which rounds to 6, so centro is 4 and the text
            ' fills indexes 4 to 14.
            centro = texto.Length / 2
            centro = 10 - centro
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(centro, texto.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(centro, texto)


            ' Slot 9 takes row 0, the one row that is not a parameter.
            texto = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            ' Row 0 is never read into the parameter array, so this slot is its only use.
            centro = texto.Length / 2
            centro = 10 - centro
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(centro, texto.Length)
            ' After the tenth slot the Try block ends, and control reaches the Return True below.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(centro, texto)

        Catch ex As Exception
            ' Every failure ends up here and is reported only as False. This includes a missing
            ' row, a cell that does not parse as a number, and a scaled value out of UInt16 range.
            Return (False)
        End Try
        ' This line is reached only when every read, the column-1 copy and all ten labels finished
        ' without an exception, since the Catch returns before it.
        Return (True)
    End Function

End Module
