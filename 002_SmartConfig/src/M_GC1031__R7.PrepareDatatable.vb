Imports System.IO
Imports System.IO.Ports
Imports System.Text


Partial Module M_GC1031__R7


    ' ----------------------------------------------------------------------
    ' Prepare DATATABLE after load from file
    ' ----------------------------------------------------------------------
    Public Function PrepareDatatable_GC1031_R7() As Boolean
        ' Fills column 3 of the parameter table from Parameter_array_GC1031_R7 and then binds the
        ' table to the review grid. Column 0 of each array entry holds the stored value, and
        ' column 5 holds its divisor. Any exception ends the work at the failing row and returns
        ' False. Rows written before that point keep their new values and are not undone.
        Try

            ' The table is renamed on every call, before any value is written. A call that later
            ' fails still leaves this name in place.
            frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC1031_R7"

            ' ----------------------------------------------------------------
            ' Basic settings
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(0, 0), 193)
            ' Coded entries pass the stored value plus a list number to GetStringFromInteger, and
            ' its text result goes into the row. Many rows share list 151. Changing a list number
            ' changes which names every row using that number shows.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(1, 0), 151)
            ' Rows 3 to 5 follow the pattern of row 2. In this opening block the row number is the
            ' entry number plus one, because row 0 is filled from Aux_Inputs_Strings32 at the very
            ' end. The entries routed through NumberOfAuxiliaryStings1X are the exception. For
            ' example, entry 2 lands in row 3 and entry 4 in row 5.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(2, 0), 151)
            ' GetStringFromInteger alone decides the text shown for entry 3. This function does no
            ' range check of its own, so a stored value outside list 151 is written as whatever
            ' that call returns.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(3, 0), 151)
            ' Row 5 closes the run of list-151 rows 2 to 5, which read entries 1 to 4 in order.
            ' Inserting a row here would shift every later literal row number in the opening block
            ' by one.
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(4, 0), 151)
            ' Only row 6 uses list 150 in this function, so it is the only place that list's names
            ' appear. The row is fed from entry 5.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(5, 0), 150)
            ' The scaled-value pattern divides the stored value by its own divisor in column 5. In
            ' VB, / always divides in floating point, so 7 / 2 gives 3.5 rather than 3. For
            ' example, 2305 with divisor 10 shows 230.5. Column 5 must be nonzero for a usable
            ' result.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(6, 0) / Parameter_array_GC1031_R7(6, 5))
            ' Row 8 reads entry 7 through list 151, the same list as rows 2 to 5. Row 7, between
            ' them, is the one scaled entry in this stretch.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(7, 0), 151)
            ' Only row 9 uses list 182, fed from entry 8. No line in this function writes row 10
            ' by a literal index. The next line can reach it, but only when
            ' NumberOfAuxiliaryStings1X is 10.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(8, 0), 182)
            ' Here the row number comes from NumberOfAuxiliaryStings1X, and in the next line the
            ' array index does too. Changing that value moves both the row that gets this ratio
            ' and the entry that feeds row 11.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(9, 0) / Parameter_array_GC1031_R7(9, 5))
            ' The array index is NumberOfAuxiliaryStings1X, not 10, so row 11 follows whatever
            ' that value is.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(NumberOfAuxiliaryStings1X, 0), 184)
            ' From row 12 the literal mapping is back to entry number plus one. Entry 11 feeds row
            ' 12 through list 198, whatever NumberOfAuxiliaryStings1X holds.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(11, 0), 198)
            ' Lists 207 and 208 are each used once here, for rows 13 and 14 in that order.
            ' Swapping the two list numbers would swap the names shown in both rows.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(12, 0), 207)
            ' Row 14 takes entry 13 through list 208. Nothing later reads this result back.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(13, 0), 208)
            ' Row 15 has to be written before the If below. That test reads back the text stored
            ' here, not entry 14 itself. If this line were moved after the If, row 16 would depend
            ' on whatever row 15 held from an earlier load. Row 15 is the only row that uses list
            ' 200.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(14, 0), 200)
            ' The check compares the lookup result for list 200 with the literal "Weekly", so it
            ' depends on that list's exact wording. If the wording changed, every value would take
            ' the Else branch. Item(3) is typed Object, so this comparison is resolved at run
            ' time.
            If frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = "Weekly" Then
                ' In the weekly case, entry 15 is read as a code in list 199, which is used only
                ' here. In the other case the same stored number is shown as a plain number. Row
                ' 16 therefore holds either a lookup result or a Double, depending on row 15.
                frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(15, 0), 199)
            Else
                ' Here the stored value is shown unscaled, with no divisor applied.
                frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(15, 0))
            End If
            ' The scale is a fixed 100 rather than the divisor in column 5. For example, 1250
            ' shows 12.5. The 100.0 literal keeps the division in floating point.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = (Convert.ToDouble(Parameter_array_GC1031_R7(16, 0)) / 100.0)
            ' Rows 18 and 19 read entries 17 and 18 through list 151 and keep the one-row offset
            ' of the opening block.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(17, 0), 151)
            ' Unlike row 15, neither this result nor row 18's is read back anywhere else in the
            ' function. Their order relative to each other has no effect.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(18, 0), 151)
            ' Row 20 is the only row that uses list 209. It is fed from entry 19.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(19, 0), 209)
            ' The value is shown as stored, with no divisor applied.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(20, 0))
            ' Like row 17, row 22 divides entry 21 by a fixed 100 rather than by its column-5
            ' divisor. For example, a stored 305 shows 3.05 and a stored -50 shows -0.5.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = (Convert.ToDouble(Parameter_array_GC1031_R7(21, 0)) / 100.0)
            ' Row 23 is the only row that uses list 210. It reads entry 22.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(22, 0), 210)
            ' Row 24 shows entry 23 as a plain number, the same way as row 21. Neither the
            ' column-5 divisor nor the fixed 100 is applied, so a stored 42 shows 42.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(23, 0))
            ' Row 25, entry 24 divided by 100, is the last row of the opening block. The function
            ' now jumps to rows 63 and 91 onward and only later comes back to entry 25 at row 26.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = (Convert.ToDouble(Parameter_array_GC1031_R7(24, 0)) / 100.0)
            ' Rows 63 and 91 onward are filled before rows 26 to 62 are. The order of writes does
            ' not matter except for rows 15 and 16.
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(56, 0), 157)
            ' Rows 91 to 99 read entries 83 to 91. Here the row number is the entry number plus 8,
            ' because the eight rows 0, 27, 33, 39, 45, 51, 58 and 86 below this point are filled
            ' from Aux_Inputs_Strings32 instead. For example, entry 85 goes to row 93.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(83, 0), 151)
            ' Row 92 is the first ratio in this run. Entry 84's divisor in column 5 applies only
            ' to entry 84's own value, as in every ratio row.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(84, 0) / Parameter_array_GC1031_R7(84, 5))
            ' Row 93 takes entry 85 through list 151. This list-151 row sits between two ratio
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(85, 0), 151)
            ' Rows 94 and 95 are consecutive ratios, each with its own divisor. For example, a
            ' stored 1500 with a divisor of 100 shows 15.
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(86, 0) / Parameter_array_GC1031_R7(86, 5))
            ' Entry 87's ratio does not depend on entry 86's divisor, even though the two rows are
            ' adjacent.
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(87, 0) / Parameter_array_GC1031_R7(87, 5))
            ' Row 96 reads entry 88 through list 151, in the same pattern as row 93.
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(88, 0), 151)
            ' Row 97 is the last ratio of this run and is fed from entry 89.
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(89, 0) / Parameter_array_GC1031_R7(89, 5))
            ' Rows 98, 131 and 163 each end a run of this kind with list 157. They read entries
            ' 90, 122 and 153, at offsets 8, 9 and 10.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(90, 0), 157)
            ' Row 99 is the only row that uses list 204. Entry 91 ends this run. Entries 92 onward
            ' are written further down, starting at row 100, with the same offset of 8.
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(91, 0), 204)
            ' Rows 127 to 131 read entries 118 to 122. The offset is now 9, because row 122 is
            ' also filled from Aux_Inputs_Strings32. For example, entry 120 goes to row 129.
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(118, 0), 151)
            ' Row 128 is the ratio of entry 119 over its own column-5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(119, 0) / Parameter_array_GC1031_R7(119, 5))
            ' Row 129 takes entry 120 through list 151. This matches the second list-151 row of
            ' the rows 91 to 99 run.
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(120, 0), 151)
            ' Row 130 is the ratio of entry 121. The run ends on the next row with list 157.
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(121, 0) / Parameter_array_GC1031_R7(121, 5))
            ' Entry 122 ends this run. Entry 123 is written later, at row 132, with the same
            ' offset of 9.
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(122, 0), 157)
            ' Rows 159 to 163 read entries 149 to 153 at an offset of 10, since row 154 is also
            ' filled from Aux_Inputs_Strings32. The layout repeats rows 127 to 131.
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(149, 0), 151)
            ' Row 160 is the ratio of entry 150.
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(150, 0) / Parameter_array_GC1031_R7(150, 5))
            ' Row 161 reads entry 151 through list 151. Like row 129, it sits between two ratios.
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(151, 0), 151)
            ' Row 162 is the ratio of entry 152.
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(152, 0) / Parameter_array_GC1031_R7(152, 5))
            ' Entry 153 ends this run at row 163. Entry 154 continues at row 164 further down.
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(153, 0), 157)

            ' From here on, array 25 onward maps to row 26 and later rows, but the gap between row
            ' and array index widens at each row filled from Aux_Inputs_Strings32. Groups of six
            ' entries repeat the lists 25, 166, 157 and 55 and then a ratio.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(25, 0), 25)
            ' Entry 26 goes to row 28, not row 27, because row 27 is filled from
            ' Aux_Inputs_Strings32(0) at the end. From here the offset is 2.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(26, 0), 166)
            ' Row 29, entry 27, is the list-157 row of the first group, rows 26 to 31.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(27, 0), 157)
            ' Row 30 reads entry 28 through list 55. List 55 fills the fifth row of every group.
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(28, 0), 55)
            ' Row 31 closes the first group with the ratio of entry 29. The next group starts at
            ' row 32 with entry 30.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(29, 0) / Parameter_array_GC1031_R7(29, 5))
            ' Row 32 opens the second group, rows 32 to 37, with entry 30 through list 25. The
            ' offset is still 2 here.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(30, 0), 25)
            ' Entry 31 goes to row 34 because row 33 takes Aux_Inputs_Strings32(1). The offset
            ' rises to 3.
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(31, 0), 166)
            ' Row 35 reads entry 32 through list 157, in the same position as row 29.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(32, 0), 157)
            ' Row 36 reads entry 33 through list 55.
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(33, 0), 55)
            ' Row 37 is the ratio of entry 34 and closes the second group.
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(34, 0) / Parameter_array_GC1031_R7(34, 5))
            ' Row 38 opens the third group, rows 38 to 43, with entry 35. The offset is still 3.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(35, 0), 25)
            ' Entry 36 goes to row 40 because row 39 takes Aux_Inputs_Strings32(2). The offset
            ' rises to 4.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(36, 0), 166)
            ' Row 41 reads entry 37 through list 157.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(37, 0), 157)
            ' Row 42 reads entry 38 through list 55.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(38, 0), 55)
            ' Row 43 is the ratio of entry 39 and closes the third group.
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(39, 0) / Parameter_array_GC1031_R7(39, 5))
            ' Row 44 opens the fourth group, rows 44 to 49, with entry 40.
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(40, 0), 25)
            ' Entry 41 goes to row 46 because row 45 takes Aux_Inputs_Strings32(3). The offset
            ' becomes 5.
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(41, 0), 166)
            ' Row 47 reads entry 42 through list 157.
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(42, 0), 157)
            ' Row 48 reads entry 43 through list 55.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(43, 0), 55)
            ' Row 49 is the ratio of entry 44 and closes the fourth group.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(44, 0) / Parameter_array_GC1031_R7(44, 5))
            ' Row 50 opens the fifth group, rows 50 to 55, with entry 45.
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(45, 0), 25)
            ' Entry 46 goes to row 52 because row 51 takes Aux_Inputs_Strings32(4). The offset
            ' becomes 6.
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(46, 0), 166)
            ' Row 53 reads entry 47 through list 157.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(47, 0), 157)
            ' Row 54 reads entry 48 through list 55.
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(48, 0), 55)
            ' Row 55, the ratio of entry 49, closes the last group without a heading row. The
            ' groups starting at rows 56, 84, 120 and 152 each add one coded row in front.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(49, 0) / Parameter_array_GC1031_R7(49, 5))
            ' List 57 is used only for row 56.
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(50, 0), 57)
            ' Row 57 reads entry 51 through list 25. It is the second row of the group headed by
            ' row 56.
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(51, 0), 25)
            ' Entry 52 goes to row 59 because row 58 takes Aux_Inputs_Strings32(6), not index 5.
            ' The offset becomes 7.
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(52, 0), 166)
            ' Row 60 reads entry 53 through list 157.
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(53, 0), 157)
            ' Row 61 reads entry 54 through list 55.
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(54, 0), 55)
            ' Row 62, the ratio of entry 55, ends this group. Row 63, entry 56, was already
            ' written earlier with list 157. Entries 57 onward fill rows 64 and up further down.
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(55, 0) / Parameter_array_GC1031_R7(55, 5))
            ' List 58 appears only here, at the head of the group for rows 84 to 90.
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(77, 0), 58)
            ' Row 85 reads entry 78 through list 25. The offset is still 7 here, since entry 77
            ' went to row 84.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(78, 0), 25)
            ' Entry 79 goes to row 87 because row 86 takes Aux_Inputs_Strings32(7). The offset
            ' becomes 8.
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(79, 0), 166)
            ' Row 88 reads entry 80 through list 157.
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(80, 0), 157)
            ' Row 89 reads entry 81 through list 55.
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(81, 0), 55)
            ' Row 90 is the ratio of entry 82. Entry 83 was already written to row 91 earlier.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(82, 0) / Parameter_array_GC1031_R7(82, 5))
            ' List 78 appears only here, at the head of the group for rows 152 to 158.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(143, 0), 78)
            ' Row 153 reads entry 144 through list 25. The offset here is 9.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(144, 0), 25)
            ' Entry 145 goes to row 155 because row 154 takes Aux_Inputs_Strings32(8). The offset
            ' becomes 10 and stays 10 for every remaining entry, up to 313.
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(145, 0), 166)
            ' Row 156 reads entry 146 through list 157.
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(146, 0), 157)
            ' Row 157 reads entry 147 through list 55.
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(147, 0), 55)
            ' Row 158 is the ratio of entry 148. Entry 149 was already written to row 159 earlier.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(148, 0) / Parameter_array_GC1031_R7(148, 5))
            ' List 56 appears only here, at the head of the group for rows 120 to 126.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(112, 0), 56)
            ' Row 121 reads entry 113 through list 25. The offset is 8 at this point.
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(113, 0), 25)
            ' Entry 114 goes to row 123 because row 122 takes Aux_Inputs_Strings32(5). The offset
            ' becomes 9.
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(114, 0), 166)
            ' Row 124 reads entry 115 through list 157.
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(115, 0), 157)
            ' Row 125 reads entry 116 through list 55.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(116, 0), 55)
            ' Row 126 is the ratio of entry 117. Entries 118 to 122 were already written to rows
            ' 127 to 131 earlier.
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(117, 0) / Parameter_array_GC1031_R7(117, 5))
            ' Array entries 154 to 173 are all scaled ratios, filling rows 164 to 183. They follow
            ' the same row offset of 10.
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(154, 0) / Parameter_array_GC1031_R7(154, 5))
            ' Row 165 is the ratio of entry 155. For example, a stored 480 with a divisor of 10
            ' shows 48.
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(155, 0) / Parameter_array_GC1031_R7(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(156, 0) / Parameter_array_GC1031_R7(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(157, 0) / Parameter_array_GC1031_R7(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(158, 0) / Parameter_array_GC1031_R7(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(159, 0) / Parameter_array_GC1031_R7(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(160, 0) / Parameter_array_GC1031_R7(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(161, 0) / Parameter_array_GC1031_R7(161, 5))
            ' Entry 162 feeds row 172. The offset of 10 holds across this whole run.
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(162, 0) / Parameter_array_GC1031_R7(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(163, 0) / Parameter_array_GC1031_R7(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(164, 0) / Parameter_array_GC1031_R7(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(165, 0) / Parameter_array_GC1031_R7(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(166, 0) / Parameter_array_GC1031_R7(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(167, 0) / Parameter_array_GC1031_R7(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(168, 0) / Parameter_array_GC1031_R7(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(169, 0) / Parameter_array_GC1031_R7(169, 5))
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(170, 0) / Parameter_array_GC1031_R7(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(171, 0) / Parameter_array_GC1031_R7(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(172, 0) / Parameter_array_GC1031_R7(172, 5))
            ' Row 183, entry 173, ends the run. Entry 174 continues at row 184 further down.
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(173, 0) / Parameter_array_GC1031_R7(173, 5))

            ' Array entries 57 to 76 alternate between a scaled ratio and a temperature, filling
            ' rows 64 to 83 in pairs. The temperature is always the odd-numbered row of each pair.
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(57, 0) / Parameter_array_GC1031_R7(57, 5))
            ' The fixed offset of 273 turns the stored value into whole degrees Celsius. For
            ' example, 358 shows 85. No divisor is applied, so a fractional part cannot appear.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(58, 0) - 273)
            ' Each ratio row comes right before its temperature row. For example, entries 59 and
            ' 60 fill rows 66 and 67.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(59, 0) / Parameter_array_GC1031_R7(59, 5))
            ' A stored value below 273 gives a negative result. For example, 250 shows -23, and
            ' exactly 273 shows 0.
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(60, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(61, 0) / Parameter_array_GC1031_R7(61, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(62, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(63, 0) / Parameter_array_GC1031_R7(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(64, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(65, 0) / Parameter_array_GC1031_R7(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(66, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(67, 0) / Parameter_array_GC1031_R7(67, 5))
            ' Row 75 is the sixth temperature row, fed from entry 68.
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(68, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(69, 0) / Parameter_array_GC1031_R7(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(70, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(71, 0) / Parameter_array_GC1031_R7(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(72, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(73, 0) / Parameter_array_GC1031_R7(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(74, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(75, 0) / Parameter_array_GC1031_R7(75, 5))
            ' Row 83 holds the tenth and last temperature, from entry 76. Entry 77 heads row 84,
            ' which was already written.
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(76, 0) - 273)

            ' Array entries 92 to 111 are all scaled ratios, filling rows 100 to 119 with an
            ' offset of 8.
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(92, 0) / Parameter_array_GC1031_R7(92, 5))
            ' Row 101 is the ratio of entry 93, with the offset of 8 used in this run.
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(93, 0) / Parameter_array_GC1031_R7(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(94, 0) / Parameter_array_GC1031_R7(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(95, 0) / Parameter_array_GC1031_R7(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(96, 0) / Parameter_array_GC1031_R7(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(97, 0) / Parameter_array_GC1031_R7(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(98, 0) / Parameter_array_GC1031_R7(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(99, 0) / Parameter_array_GC1031_R7(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(100, 0) / Parameter_array_GC1031_R7(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(101, 0) / Parameter_array_GC1031_R7(101, 5))
            ' Entry 102 feeds row 110.
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(102, 0) / Parameter_array_GC1031_R7(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(103, 0) / Parameter_array_GC1031_R7(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(104, 0) / Parameter_array_GC1031_R7(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(105, 0) / Parameter_array_GC1031_R7(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(106, 0) / Parameter_array_GC1031_R7(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(107, 0) / Parameter_array_GC1031_R7(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(108, 0) / Parameter_array_GC1031_R7(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(109, 0) / Parameter_array_GC1031_R7(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(110, 0) / Parameter_array_GC1031_R7(110, 5))
            ' Row 119, entry 111, ends this run. Entry 112 heads row 120, which was already
            ' written above.
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(111, 0) / Parameter_array_GC1031_R7(111, 5))

            ' Array entries 123 to 142 are all scaled ratios, filling rows 132 to 151 with an
            ' offset of 9.
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(123, 0) / Parameter_array_GC1031_R7(123, 5))
            ' Row 133 is the ratio of entry 124, with the offset of 9 used in this run.
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(124, 0) / Parameter_array_GC1031_R7(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(125, 0) / Parameter_array_GC1031_R7(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(126, 0) / Parameter_array_GC1031_R7(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(127, 0) / Parameter_array_GC1031_R7(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(128, 0) / Parameter_array_GC1031_R7(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(129, 0) / Parameter_array_GC1031_R7(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(130, 0) / Parameter_array_GC1031_R7(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(131, 0) / Parameter_array_GC1031_R7(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(132, 0) / Parameter_array_GC1031_R7(132, 5))
            ' Entry 133 feeds row 142.
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(133, 0) / Parameter_array_GC1031_R7(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(134, 0) / Parameter_array_GC1031_R7(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(135, 0) / Parameter_array_GC1031_R7(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(136, 0) / Parameter_array_GC1031_R7(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(137, 0) / Parameter_array_GC1031_R7(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(138, 0) / Parameter_array_GC1031_R7(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(139, 0) / Parameter_array_GC1031_R7(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(140, 0) / Parameter_array_GC1031_R7(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(141, 0) / Parameter_array_GC1031_R7(141, 5))
            ' Row 151, entry 142, ends this run. Entry 143 heads row 152, which was already
            ' written above.
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(142, 0) / Parameter_array_GC1031_R7(142, 5))

            ' Array entries 174 to 185 alternate between lists 109 and 167, filling rows 184 to
            ' 195 in pairs.
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(174, 0), 109)
            ' Row 185 reads entry 175 through list 167. Each list-109 row is paired with the
            ' list-167 row right after it.
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(175, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(176, 0), 109)
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(177, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(178, 0), 109)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(179, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(180, 0), 109)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(181, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(182, 0), 109)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(183, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(184, 0), 109)
            ' Row 195, entry 185, completes the sixth and last pair.
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(185, 0), 167)
            ' Rows 196 to 213 take entries 186 to 203 as ratios, with an offset of 10. For
            ' example, entry 190 feeds row 200.
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(186, 0) / Parameter_array_GC1031_R7(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(187, 0) / Parameter_array_GC1031_R7(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(188, 0) / Parameter_array_GC1031_R7(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(189, 0) / Parameter_array_GC1031_R7(189, 5))
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(190, 0) / Parameter_array_GC1031_R7(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(191, 0) / Parameter_array_GC1031_R7(191, 5))
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(192, 0) / Parameter_array_GC1031_R7(192, 5))
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(193, 0) / Parameter_array_GC1031_R7(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(194, 0) / Parameter_array_GC1031_R7(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(195, 0) / Parameter_array_GC1031_R7(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(196, 0) / Parameter_array_GC1031_R7(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(197, 0) / Parameter_array_GC1031_R7(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(198, 0) / Parameter_array_GC1031_R7(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(199, 0) / Parameter_array_GC1031_R7(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(200, 0) / Parameter_array_GC1031_R7(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(201, 0) / Parameter_array_GC1031_R7(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(202, 0) / Parameter_array_GC1031_R7(202, 5))
            ' Row 213, entry 203, ends this run of ratios. Coded rows follow.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(203, 0) / Parameter_array_GC1031_R7(203, 5))
            ' List 168 is first used here, for row 214 from entry 204. It is used again for the
            ' even rows 224 to 238.
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(204, 0), 168)
            ' Row 215 is the only row that uses list 172. It reads entry 205.
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(205, 0), 172)
            ' List 195 is used twice in this function, here for row 216 and again for row 255.
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(206, 0), 195)
            ' Row 217 stores the ratio of entry 207 as a Double. The next row, 218, stores its
            ' ratio as text.
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(207, 0) / Parameter_array_GC1031_R7(207, 5))
            ' Unlike its neighbours, this row receives the ratio as text, not as a Double.
            ' Convert.ToString formats the number with the current culture, so the decimal
            ' separator can be a point or a comma depending on the machine.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToString(Parameter_array_GC1031_R7(208, 0) / Parameter_array_GC1031_R7(208, 5))
            ' Rows 219 to 221 read entries 209 to 211 through lists 151, 157 and 151.
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(209, 0), 151)
            ' Row 220, entry 210, is the list-157 row between the two list-151 rows.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(210, 0), 157)
            ' Row 221 reads entry 211 through list 151.
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(211, 0), 151)
            ' Row 222 stores the ratio of entry 212 as a Double, while row 223 after it stores its
            ' ratio as text.
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(212, 0) / Parameter_array_GC1031_R7(212, 5))
            ' This row is also stored as culture-formatted text, the same way as row 218.
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToString(Parameter_array_GC1031_R7(213, 0) / Parameter_array_GC1031_R7(213, 5))
            ' From here, rows 224 to 239 alternate between a list 168 code and a scaled ratio.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(214, 0), 168)
            ' Each list-168 code row in this stretch is followed by the ratio of the next entry.
            ' Here entry 215 follows entry 214.
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(215, 0) / Parameter_array_GC1031_R7(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(216, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(217, 0) / Parameter_array_GC1031_R7(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(218, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(219, 0) / Parameter_array_GC1031_R7(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(220, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(221, 0) / Parameter_array_GC1031_R7(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(222, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(223, 0) / Parameter_array_GC1031_R7(223, 5))
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(224, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(225, 0) / Parameter_array_GC1031_R7(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(226, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(227, 0) / Parameter_array_GC1031_R7(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(228, 0), 168)
            ' Row 239, entry 229, completes the eighth and last pair of this alternation.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(229, 0) / Parameter_array_GC1031_R7(229, 5))
            ' Row 240, the ratio of entry 230, stands outside the pairs. Row 241, written later,
            ' is a code row.
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(230, 0) / Parameter_array_GC1031_R7(230, 5))

            ' Rows 242 and 243 take entries 232 and 233. Row 241, entry 231, which sits between
            ' them by number, is written after these two.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(232, 0) / Parameter_array_GC1031_R7(232, 5))
            ' Row 243 is the second of the two ratios that follow row 241's code.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(233, 0) / Parameter_array_GC1031_R7(233, 5))
            ' Row 241 is written after rows 242 and 243. The values do not depend on each other,
            ' so the order has no effect.
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(231, 0), 157)

            ' Row 244 is the only row that uses list 169. It reads entry 234, and the ratio of
            ' entry 235 follows on row 245.
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(234, 0), 169)
            ' Row 245 is the single ratio that follows row 244.
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(235, 0) / Parameter_array_GC1031_R7(235, 5))

            ' Rows 247 and 248 take entries 237 and 238. Row 246, entry 236, is written right
            ' after them.
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(237, 0) / Parameter_array_GC1031_R7(237, 5))
            ' Row 248 is the second ratio in the code-then-two-ratios shape shared by rows 241 to
            ' 243 and 249 to 251.
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(238, 0) / Parameter_array_GC1031_R7(238, 5))
            ' Row 246 is written after rows 247 and 248. The values do not depend on each other,
            ' so the order has no effect.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(236, 0), 157)

            ' Row 249, entry 239, uses list 157 and is followed by two ratios. This is the same
            ' shape as rows 241 to 243 and 246 to 248, but here it is written in row order.
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(239, 0), 157)
            ' Row 250 is the ratio of entry 240.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(240, 0) / Parameter_array_GC1031_R7(240, 5))
            ' Row 251 is the ratio of entry 241. It ends the code-then-two-ratios stretch.
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(241, 0) / Parameter_array_GC1031_R7(241, 5))

            ' Row 252 reads entry 242 through list 151.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(242, 0), 151)
            ' System.Convert is the same class as the Convert used everywhere else. The full
            ' qualification does not change the result.
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = System.Convert.ToDouble(Parameter_array_GC1031_R7(243, 0) / Parameter_array_GC1031_R7(243, 5))
            ' Row 254 reads entry 244 through list 151.
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(244, 0), 151)
            ' Row 255 reads entry 245 through list 195, the second use of that list after row 216.
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(245, 0), 195)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(246, 0), 151)
            ' Row 257 is the only row that uses list 156. It reads entry 247.
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(247, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(248, 0), 151)
            ' Rows 259 and 260 are ratios of entries 249 and 250, each over its own divisor.
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(249, 0) / Parameter_array_GC1031_R7(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(250, 0) / Parameter_array_GC1031_R7(250, 5))
            ' Row 261 reads entry 251 through list 151. A list-151 row followed by two ratios
            ' repeats at rows 264 and 267.
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(251, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(252, 0) / Parameter_array_GC1031_R7(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(253, 0) / Parameter_array_GC1031_R7(253, 5))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(254, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(255, 0) / Parameter_array_GC1031_R7(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(256, 0) / Parameter_array_GC1031_R7(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(257, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(258, 0) / Parameter_array_GC1031_R7(258, 5))
            ' Row 269, entry 259, is a ratio. The next row, 270, holds entry 260 as unscaled text.
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(259, 0) / Parameter_array_GC1031_R7(259, 5))
            ' The stored value is written as text, unscaled and without a divisor.
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToString(Parameter_array_GC1031_R7(260, 0))
            ' Row 271 reads entry 261 through list 151.
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(261, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(262, 0) / Parameter_array_GC1031_R7(262, 5))
            ' Rows 273 to 275 read entries 263 to 265, all through list 151.
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(263, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(264, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(265, 0), 151)
            ' Rows 276 to 279 are ratios of entries 266 to 269.
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(266, 0) / Parameter_array_GC1031_R7(266, 5))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(267, 0) / Parameter_array_GC1031_R7(267, 5))
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(268, 0) / Parameter_array_GC1031_R7(268, 5))
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(269, 0) / Parameter_array_GC1031_R7(269, 5))
            ' Row 280 is the only row that uses list 177. It reads entry 270.
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(270, 0), 177)
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(271, 0) / Parameter_array_GC1031_R7(271, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(272, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(273, 0) / Parameter_array_GC1031_R7(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(274, 0) / Parameter_array_GC1031_R7(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(275, 0) / Parameter_array_GC1031_R7(275, 5))
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(276, 0) / Parameter_array_GC1031_R7(276, 5))
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(277, 0) / Parameter_array_GC1031_R7(277, 5))
            ' Row 288 reads entry 278 through list 157. The next list-157 row is 291.
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(278, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(279, 0) / Parameter_array_GC1031_R7(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(280, 0) / Parameter_array_GC1031_R7(280, 5))
            ' Row 291 reads entry 281 through list 157. Two ratios follow it, as after row 288.
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(281, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(282, 0) / Parameter_array_GC1031_R7(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(283, 0) / Parameter_array_GC1031_R7(283, 5))
            ' Row 294 is the only row that uses list 165. It reads entry 284.
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(284, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(285, 0) / Parameter_array_GC1031_R7(285, 5))
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(286, 0) / Parameter_array_GC1031_R7(286, 5))
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(287, 0) / Parameter_array_GC1031_R7(287, 5))
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(288, 0) / Parameter_array_GC1031_R7(288, 5))
            ' Row 299 is the only row that uses list 201. It reads entry 289.
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(289, 0), 201)
            ' Rows 300 to 315, apart from the coded rows 301, 311 and 313, show the stored value
            ' as a plain number with no divisor.
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(290, 0))
            ' Row 301 is the only row that uses list 171. It reads entry 291.
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(291, 0), 171)
            ' Like row 300, row 302 shows entry 292 unchanged as a Double. For example, a stored
            ' 42 shows 42.
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(292, 0))
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(293, 0))
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(294, 0))
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(295, 0))
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(296, 0))
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(297, 0))
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(298, 0))
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(299, 0))
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(300, 0))
            ' Row 311 reads entry 301 through list 151, inside the run of unscaled rows.
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(301, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(302, 0))
            ' Row 313 is the only row that uses list 202. It reads entry 303.
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R7(303, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(304, 0))
            ' Row 315, entry 305, is the last unscaled row of this run. Row 316 goes back to
            ' ratios.
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(305, 0))
            ' Rows 316 to 322 are ratios of entries 306 to 312, still at an offset of 10. For
            ' example, entry 310 feeds row 320.
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(306, 0) / Parameter_array_GC1031_R7(306, 5))
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(307, 0) / Parameter_array_GC1031_R7(307, 5))
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(308, 0) / Parameter_array_GC1031_R7(308, 5))
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(309, 0) / Parameter_array_GC1031_R7(309, 5))
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(310, 0) / Parameter_array_GC1031_R7(310, 5))
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(311, 0) / Parameter_array_GC1031_R7(311, 5))
            ' Parameter_array_GC1031_R7 needs first-dimension indices up to 313 and
            ' second-dimension indices up to 5. The table needs at least 324 rows. Otherwise an
            ' index exception ends the work at the first row out of range, and the function
            ' returns False.
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(312, 0) / Parameter_array_GC1031_R7(312, 5))
            ' The last row, 323, takes entry 313 unscaled. It is the highest row this function
            ' writes.
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R7(313, 0))

            ' The rows filled here from Aux_Inputs_Strings32 are exactly the rows skipped in the
            ' numbering above: 0, 27, 33, 39, 45, 51, 58, 86, 122 and 154. Each skipped row adds
            ' one to the gap between row number and array index. For example, array 25 goes to row
            ' 26, but array 26 goes to row 28; array 56 goes to row 63, and array 313 goes to row
            ' 323. Adding or removing one of these rows shifts every row mapping after it.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Aux_Inputs_Strings32(0)
            ' Aux_Inputs_Strings32 must hold at least ten elements, indices 0 to 9. A shorter
            ' array throws at the first missing index, so row 0 stays unwritten and the grid is
            ' not bound. These values are stored as they are, with no lookup or scaling.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Aux_Inputs_Strings32(1)
            ' Index 2 fills row 39, the slot from Aux_Inputs_Strings32 in the third group, rows 38
            ' to 43.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Aux_Inputs_Strings32(2)
            ' Index 3 fills row 45, the matching slot in the fourth group.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Aux_Inputs_Strings32(3)
            ' Index 4 fills row 51, the matching slot in the fifth group.
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Aux_Inputs_Strings32(4)
            ' Index 5 goes to row 122, the slot in the group headed by row 120, not to row 58. For
            ' this reason the indices do not rise with the row numbers.
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Aux_Inputs_Strings32(5)
            ' Index 6 fills row 58, the slot in the group headed by row 56.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Aux_Inputs_Strings32(6)
            ' Index 7 fills row 86, the slot in the group headed by row 84.
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Aux_Inputs_Strings32(7)
            ' Index 8 fills row 154, the slot in the group headed by row 152. Only index 9, for
            ' row 0, remains after this.
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Aux_Inputs_Strings32(8)
            ' Row 0 takes the last element, index 9, so this list does not run in row order. The
            ' index-to-row pairs must be kept exactly as written.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings32(9)

            ' The grid is bound to the same DataTable object, so it shows every value written
            ' above. Any later change to Tables(0) also appears in the grid. The binding is
            ' reached only when no row threw.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
            ' ----------------------------------------------------------------

            Return True
        Catch ex As Exception
            ' The exception itself is dropped. Callers only see False and cannot tell which row
            ' failed.
            Return False
        End Try

    End Function

End Module
