Imports System.Data.OleDb
Imports System.Collections.Generic
Imports System.IO.Ports
Imports System.Text
Partial Module M_GC1111_R1
#Region "Functions"

    ''' <summary>
    ''' Copies the parameter array into column 3 of the first table of frmMain.DataSet_string, then
    ''' binds that table to the grid on frmFinalise. The table must already hold at least 284 rows
    ''' with a column 3, because every write indexes an existing row and none are added. Returns
    ''' True only if every step ran without an exception.
    ''' </summary>
    Function PrepareDataTable_GC1111R1() As Boolean

        ' Any exception in this block, whether from a row index, a conversion or a code lookup,
        ' ends the fill at that point. Cells written before it keep their new values and later
        ' cells keep their old ones. The grid is not rebound.
        Try
            ' Declared at the top of the Try block but used only as the For counter near the end.
            ' There it indexes both the placeholder string and parameter entries 272 to 283. Its
            ' value after the loop, 12, is not read again.
            Dim i As Integer
            ' Only the length of this placeholder matters. The loop below overwrites all 12
            ' positions, so once it finishes none of these characters reach the table.
            Dim Serial_Number_Local As String = "ABC123DE4567"
            ' Holds one converted character per pass of the serial loop. A parameter value that
            ' Convert.ToChar rejects fails at the conversion line, before the placeholder string
            ' is touched in that pass.
            Dim Temp_Char As Char

            '################# put the data portion of the content into the string list control ############################

            ' alarm delays
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(0, 0), 148)
            ' The second argument picks the set of texts the raw code is turned into. Settings of
            ' the same kind pass the same number, which is why 151 recurs for many entries.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(1, 0), 170)
            ' Entries 2 to 4 land one row below their own index, so entry 2 fills row 3 and entry
            ' 4 fills row 5. From entry 5 onward the offset grows to two, because row 6 is held
            ' back for the serial number.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(2, 0), 151)
            ' Code entries hand only column 0 to GetStringFromInteger. Column 5, the divisor used
            ' by scaled rows, plays no part in how this cell is produced.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(3, 0), 151)
            ' This is the last of the three neighbouring list-151 cells. The next write in this
            ' block jumps to row 7, and row 6 stays untouched until the serial loop has finished.
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(4, 0), 151)
            ' A scaled entry divides the raw reading in column 0 by the divisor in column 5 of the
            ' same entry. For example, raw 2305 with divisor 10 shows 230.5. The VB "/" operator
            ' never truncates to a whole number, so raw 1 with divisor 1000 gives 0.001 rather
            ' than 0.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(5, 0) / ParameterArray_GC1111_R1(5, 5))

            ' alarm settings
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(6, 0), 151)
            ' Entry 7 goes to row 9 and is the only cell that uses list 182. No literal index
            ' writes row 10; the next fixed row written here is row 11.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(7, 0), 182)
            ' The row index here is NumberOfAuxiliaryStings, not a literal. Any change to that
            ' value moves the row this scaled entry lands in.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(8, 0) / ParameterArray_GC1111_R1(8, 5))

            ' alarm masks
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(9, 0), 184)
            ' The parameter entry read here is picked by NumberOfAuxiliaryStings. This cell
            ' therefore depends on that value as well as on the table layout.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(NumberOfAuxiliaryStings, 0), 153)
            ' Entry 11 in row 50 is the scaled middle cell of the 49-to-51 group. No line here
            ' reads entry 10 by a literal index; the entry read for row 49 just above comes from
            ' NumberOfAuxiliaryStings instead.
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(11, 0) / ParameterArray_GC1111_R1(11, 5))
            ' Entry 12 closes the group in row 51, right before the twenty scaled cells that start
            ' at row 52.
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(12, 0), 151)

            ' Rows 79 to 81 repeat the pattern of rows 49 to 51: a code from list 153, a scaled
            ' value, then a code from list 151. Rows 143 to 145 repeat it once more.
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(13, 0), 153)
            ' Entry 14 is divided by the value in column 5 of entry 14. Each scaled line reads
            ' both columns of the same entry, so copying such a line to a new row means changing
            ' the entry index in two places.
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(14, 0) / ParameterArray_GC1111_R1(14, 5))
            ' Entry 15 in row 81 ends this group. Rows 82 to 101 that follow are filled later by
            ' entries 95 to 114.
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(15, 0), 151)

            ' Rows 109 to 115 mix codes from list 151 with scaled values and sit between the input
            ' runs at rows 102 and 136.
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(16, 0), 151)
            ' Entries 16 to 22 map to rows 109 to 115, so in this group the row is always the
            ' entry plus 93. For example, entry 17 gives row 110.
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(17, 0) / ParameterArray_GC1111_R1(17, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(18, 0), 151)
            ' Entries 19 and 20 give two scaled cells in a row, rows 112 and 113. Each is divided
            ' by its own column-5 value, so neighbouring entries may use different divisors.
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(19, 0) / ParameterArray_GC1111_R1(19, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(20, 0) / ParameterArray_GC1111_R1(20, 5))
            ' Entry 21 is the last list-151 code in this group. Row 115 below holds the final
            ' scaled value before the twenty scaled rows that start at 116.
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(21, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(22, 0) / ParameterArray_GC1111_R1(22, 5))

            ' Entries 23 to 25 map to rows 143 to 145, the row being the entry plus 120. These are
            ' the last writes in the fixed-setting block before the auxiliary input runs begin.
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(23, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(24, 0) / ParameterArray_GC1111_R1(24, 5))
            ' Row 145 is the last row of the third repeat of the code, value, code group. Row 146
            ' onward is filled later by entries 135 to 154.
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(25, 0), 151)

            ' From here to entry 74 each auxiliary input fills a run of rows: a code from list 41,
            ' one row left empty for its name, codes from lists 166, 157 and 55, then one scaled
            ' value. For example, entries 26 to 30 fill rows 12 and 14 to 17, and row 13 gets the
            ' name further down.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(26, 0), 41)
            ' List 166 is the second code of each input run and sits one row below the name slot.
            ' Here entry 27 lands in row 14, while row 13 is still waiting for its name.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(27, 0), 166)
            ' List 157 sits between lists 166 and 55 in every run; here entry 28 gives row 15.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(28, 0), 157)
            ' List 55 is the last code of every input run and always sits in the row just above
            ' that run's scaled value.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(29, 0), 55)
            ' The scaled value closes the first run at row 17. The next run starts straight away
            ' at row 18, so each plain run takes exactly six rows for five entries.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(30, 0) / ParameterArray_GC1111_R1(30, 5))
            ' Second run: entries 31 to 35 fill rows 18 and 20 to 23. Each plain run adds 5 to the
            ' entry and 6 to the row, so the third run's list-41 code is entry 36 in row 24.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(31, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(32, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(33, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(34, 0), 55)
            ' Worked example: if entry 35 holds raw 150 with divisor 100, row 23 shows 1.5.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(35, 0) / ParameterArray_GC1111_R1(35, 5))
            ' Third run: entries 36 to 40 fill rows 24 and 26 to 29. Its name goes to row 25 from
            ' Aux_Inputs_Strings(2).
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(36, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(37, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(38, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(39, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(40, 0) / ParameterArray_GC1111_R1(40, 5))
            ' Fourth run: entries 41 to 45 fill rows 30 and 32 to 35, with row 31 left for
            ' Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(41, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(42, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(43, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(44, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(45, 0) / ParameterArray_GC1111_R1(45, 5))
            ' Fifth plain run: entries 46 to 50 fill rows 36 and 38 to 41. After it the six-row
            ' step stops, because the next run opens with an extra code and takes seven rows.
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(46, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(47, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(48, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(49, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(50, 0) / ParameterArray_GC1111_R1(50, 5))
            ' This input's run starts with an extra code from list 56 in row 42, so its name slot
            ' is row 44 and its scaled value row 48. The runs starting at rows 72, 102 and 136
            ' likewise open with their own extra code, from lists 57, 58 and 80.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(51, 0), 56)
            ' Entry 52, the list-41 code of this seven-row run, lands in row 43. It stays one row
            ' above the name slot at row 44, even though the run itself begins at row 42.
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(52, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(53, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(54, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(55, 0), 55)
            ' Entry 56 closes the run at row 48. Rows 49 to 51 were already filled above by the
            ' fixed settings, so this run ends right where they begin.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(56, 0) / ParameterArray_GC1111_R1(56, 5))
            ' The run from entry 57 begins at row 72, right after the first block of twenty scaled
            ' rows (52 to 71). Its remaining six entries keep the usual order, which puts the name
            ' slot at row 74.
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(57, 0), 57)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(58, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(59, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(60, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(61, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(62, 0) / ParameterArray_GC1111_R1(62, 5))
            ' The run from entry 63 begins at row 102, after the second twenty-row block ends at
            ' 101. Its name slot is row 104 and its scaled value is row 108, so it ends one row
            ' before the fixed settings at 109.
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(63, 0), 58)
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(64, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(65, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(66, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(67, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(68, 0) / ParameterArray_GC1111_R1(68, 5))
            ' The run from entry 69 begins at row 136, after the third twenty-row block. Its
            ' scaled value at row 142 sits directly above the list-153 cell at row 143.
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(69, 0), 80)
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(70, 0), 41)
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(71, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(72, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(73, 0), 55)
            ' Entry 74 is the last auxiliary-input entry. Entry 75 on the next line starts the
            ' scaled blocks at row 52.
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(74, 0) / ParameterArray_GC1111_R1(74, 5))

            ' Entries 75 to 154 are all scaled values. They fill rows 52 to 71, 82 to 101, 116 to
            ' 135 and 146 to 165, the gaps between the input runs, in blocks of twenty.
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(75, 0) / ParameterArray_GC1111_R1(75, 5))
            ' In the first block the row is the entry minus 23. Entry 75 went to row 52 and entry
            ' 76 goes to row 53; the block ends with entry 94 in row 71.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(76, 0) / ParameterArray_GC1111_R1(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(77, 0) / ParameterArray_GC1111_R1(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(78, 0) / ParameterArray_GC1111_R1(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(79, 0) / ParameterArray_GC1111_R1(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(80, 0) / ParameterArray_GC1111_R1(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(81, 0) / ParameterArray_GC1111_R1(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(82, 0) / ParameterArray_GC1111_R1(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(83, 0) / ParameterArray_GC1111_R1(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(84, 0) / ParameterArray_GC1111_R1(84, 5))
            ' An example from the middle of the first block: entry 85 minus 23 gives row 62.
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(85, 0) / ParameterArray_GC1111_R1(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(86, 0) / ParameterArray_GC1111_R1(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(87, 0) / ParameterArray_GC1111_R1(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(88, 0) / ParameterArray_GC1111_R1(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(89, 0) / ParameterArray_GC1111_R1(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(90, 0) / ParameterArray_GC1111_R1(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(91, 0) / ParameterArray_GC1111_R1(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(92, 0) / ParameterArray_GC1111_R1(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(93, 0) / ParameterArray_GC1111_R1(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(94, 0) / ParameterArray_GC1111_R1(94, 5))
            ' Second block: entries 95 to 114 go to rows 82 to 101, so the row is the entry minus
            ' 13. The jump from row 71 to row 82 passes over the run at rows 72 to 78 and the
            ' group at 79 to 81.
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(95, 0) / ParameterArray_GC1111_R1(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(96, 0) / ParameterArray_GC1111_R1(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(97, 0) / ParameterArray_GC1111_R1(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(98, 0) / ParameterArray_GC1111_R1(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(99, 0) / ParameterArray_GC1111_R1(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(100, 0) / ParameterArray_GC1111_R1(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(101, 0) / ParameterArray_GC1111_R1(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(102, 0) / ParameterArray_GC1111_R1(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(103, 0) / ParameterArray_GC1111_R1(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(104, 0) / ParameterArray_GC1111_R1(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(105, 0) / ParameterArray_GC1111_R1(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(106, 0) / ParameterArray_GC1111_R1(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(107, 0) / ParameterArray_GC1111_R1(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(108, 0) / ParameterArray_GC1111_R1(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(109, 0) / ParameterArray_GC1111_R1(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(110, 0) / ParameterArray_GC1111_R1(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(111, 0) / ParameterArray_GC1111_R1(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(112, 0) / ParameterArray_GC1111_R1(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(113, 0) / ParameterArray_GC1111_R1(113, 5))
            ' Entry 114 minus 13 gives row 101, the last row of the second block. Row 102 already
            ' holds the list-58 code from the auxiliary runs.
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(114, 0) / ParameterArray_GC1111_R1(114, 5))
            ' Third block: entries 115 to 134 go to rows 116 to 135, one row above the entry
            ' index. Rows 109 to 115 just before it hold the fixed settings from entries 16 to 22.
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(115, 0) / ParameterArray_GC1111_R1(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(116, 0) / ParameterArray_GC1111_R1(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(117, 0) / ParameterArray_GC1111_R1(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(118, 0) / ParameterArray_GC1111_R1(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(119, 0) / ParameterArray_GC1111_R1(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(120, 0) / ParameterArray_GC1111_R1(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(121, 0) / ParameterArray_GC1111_R1(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(122, 0) / ParameterArray_GC1111_R1(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(123, 0) / ParameterArray_GC1111_R1(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(124, 0) / ParameterArray_GC1111_R1(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(125, 0) / ParameterArray_GC1111_R1(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(126, 0) / ParameterArray_GC1111_R1(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(127, 0) / ParameterArray_GC1111_R1(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(128, 0) / ParameterArray_GC1111_R1(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(129, 0) / ParameterArray_GC1111_R1(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(130, 0) / ParameterArray_GC1111_R1(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(131, 0) / ParameterArray_GC1111_R1(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(132, 0) / ParameterArray_GC1111_R1(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(133, 0) / ParameterArray_GC1111_R1(133, 5))
            ' Entry 134 lands in row 135, the row just above the run that begins at row 136.
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(134, 0) / ParameterArray_GC1111_R1(134, 5))
            ' Fourth block: entries 135 to 154 go to rows 146 to 165, the row being the entry plus
            ' 11. This places it after the run at rows 136 to 142 and the group at 143 to 145.
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(135, 0) / ParameterArray_GC1111_R1(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(136, 0) / ParameterArray_GC1111_R1(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(137, 0) / ParameterArray_GC1111_R1(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(138, 0) / ParameterArray_GC1111_R1(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(139, 0) / ParameterArray_GC1111_R1(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(140, 0) / ParameterArray_GC1111_R1(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(141, 0) / ParameterArray_GC1111_R1(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(142, 0) / ParameterArray_GC1111_R1(142, 5))
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(143, 0) / ParameterArray_GC1111_R1(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(144, 0) / ParameterArray_GC1111_R1(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(145, 0) / ParameterArray_GC1111_R1(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(146, 0) / ParameterArray_GC1111_R1(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(147, 0) / ParameterArray_GC1111_R1(147, 5))
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(148, 0) / ParameterArray_GC1111_R1(148, 5))
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(149, 0) / ParameterArray_GC1111_R1(149, 5))
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(150, 0) / ParameterArray_GC1111_R1(150, 5))
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(151, 0) / ParameterArray_GC1111_R1(151, 5))
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(152, 0) / ParameterArray_GC1111_R1(152, 5))
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(153, 0) / ParameterArray_GC1111_R1(153, 5))
            ' Entry 154 in row 165 is the last of the eighty scaled cells. Rows 166 to 171 are not
            ' written anywhere in this function, so they keep whatever values they held before the
            ' call.
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(154, 0) / ParameterArray_GC1111_R1(154, 5))

            ' Entries 155 to 159 are not read by this function. From here to the end of the scalar
            ' block, entry n lands in row n + 12; for example, entry 160 goes to row 172 and entry
            ' 271 to row 283.
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(160, 0), 136)
            ' Entries 160 to 171 alternate between code lists 136 and 167, giving six pairs in
            ' rows 172 to 183.
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(161, 0), 167)
            ' The lists alternate, so entry 162 goes to row 174 with list 136 and entry 163 to row
            ' 175 with list 167. In this range an even entry uses list 136 and an odd one uses
            ' list 167.
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(162, 0), 136)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(163, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(164, 0), 136)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(165, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(166, 0), 136)
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(167, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(168, 0), 136)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(169, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(170, 0), 136)
            ' Entry 171 in row 183 ends the sixth pair. The fifteen scaled cells of the next group
            ' start at row 184.
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(171, 0), 167)
            ' Entries 172 to 186 are all scaled values, written to rows 184 to 198.
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(172, 0) / ParameterArray_GC1111_R1(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(173, 0) / ParameterArray_GC1111_R1(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(174, 0) / ParameterArray_GC1111_R1(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(175, 0) / ParameterArray_GC1111_R1(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(176, 0) / ParameterArray_GC1111_R1(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(177, 0) / ParameterArray_GC1111_R1(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(178, 0) / ParameterArray_GC1111_R1(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(179, 0) / ParameterArray_GC1111_R1(179, 5))
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(180, 0) / ParameterArray_GC1111_R1(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(181, 0) / ParameterArray_GC1111_R1(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(182, 0) / ParameterArray_GC1111_R1(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(183, 0) / ParameterArray_GC1111_R1(183, 5))
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(184, 0) / ParameterArray_GC1111_R1(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(185, 0) / ParameterArray_GC1111_R1(185, 5))
            ' Entry 186 in row 198 ends the run of fifteen scaled cells. The next row switches
            ' back to a code from list 168.
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(186, 0) / ParameterArray_GC1111_R1(186, 5))

            ' Entry 187 is the first of nine cells in this function that use list 168. The other
            ' eight are row 206 and the even rows from 208 to 220.
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(187, 0), 168)
            ' This entry ignores column 5. The shown value is (raw + 1) * 2, so raw 0 shows "2"
            ' and raw 3 shows "8". It is stored as text, unlike the Double cells around it.
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = System.Convert.ToString((ParameterArray_GC1111_R1(188, 0) + 1) * 2)
            ' Entry 189 uses list 146, which appears once more at row 234 for entry 222.
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(189, 0), 146)
            ' Entry 190 is stored as a Double, while entry 191 on the next line is stored as text
            ' already formatted. Rows 202 and 203 therefore hold values of different types in the
            ' same column.
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(190, 0) / ParameterArray_GC1111_R1(190, 5))
            ' Unlike its neighbours, this quotient goes into the cell as a String built by
            ' Convert.ToString. Its formatting therefore follows the current culture, and 12.5 may
            ' appear as "12,5".
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = System.Convert.ToString(ParameterArray_GC1111_R1(191, 0) / ParameterArray_GC1111_R1(191, 5))
            ' Entries 192 to 194 take three different lists, 151, 153 and 168, in rows 204 to 206.
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(192, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(193, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(194, 0), 168)
            ' Entry 195 in row 207 is a scaled value. The next line starts the seven
            ' code-and-value pairs, so row 208 holds a list-168 code.
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(195, 0) / ParameterArray_GC1111_R1(195, 5))
            ' Entries 196 to 209 come in pairs: a code from list 168, then a scaled value in the
            ' next row.
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(196, 0), 168)
            ' This is the second row of the first pair. Entry 197 is divided by its own column-5
            ' value and lands in row 209, directly below the code from entry 196.
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(197, 0) / ParameterArray_GC1111_R1(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(198, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(199, 0) / ParameterArray_GC1111_R1(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(200, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(201, 0) / ParameterArray_GC1111_R1(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(202, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(203, 0) / ParameterArray_GC1111_R1(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(204, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(205, 0) / ParameterArray_GC1111_R1(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(206, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(207, 0) / ParameterArray_GC1111_R1(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(208, 0), 168)
            ' Entry 209 in row 221 ends the last of the seven pairs. The four lines after it are
            ' plain scaled values for entries 210 to 213.
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(209, 0) / ParameterArray_GC1111_R1(209, 5))
            ' Entries 210 to 213 break the pair pattern. They give four scaled cells in rows 222
            ' to 225 with no code between them.
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(210, 0) / ParameterArray_GC1111_R1(210, 5))
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(211, 0) / ParameterArray_GC1111_R1(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(212, 0) / ParameterArray_GC1111_R1(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(213, 0) / ParameterArray_GC1111_R1(213, 5))
            ' Entries 214 and 215 both use code list 154, and the five scaled values after them
            ' fill rows 228 to 232.
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(214, 0), 154)
            ' Entry 215 is the second and last use of list 154; no other row in this function
            ' takes that list.
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(215, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(216, 0) / ParameterArray_GC1111_R1(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(217, 0) / ParameterArray_GC1111_R1(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(218, 0) / ParameterArray_GC1111_R1(218, 5))
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(219, 0) / ParameterArray_GC1111_R1(219, 5))
            ' Entry 220 in row 232 is the last of the five scaled values. From the next row on,
            ' codes and scaled values mix in changing orders.
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(220, 0) / ParameterArray_GC1111_R1(220, 5))
            ' Entry 221 uses list 153 and entry 222 on the next line uses list 146, so rows 233
            ' and 234 hold codes from two different lists.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(221, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(222, 0), 146)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(223, 0) / ParameterArray_GC1111_R1(223, 5))
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(224, 0), 151)
            ' Entry 225 in row 237 is the only cell that uses list 156. It sits between two
            ' list-151 cells in rows 236 and 238.
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(225, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(226, 0), 151)
            ' Rows 239 to 249 repeat a shape of two scaled values followed by one list-151 code,
            ' three times over. The stretch ends with two more scaled values in rows 248 and 249.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(227, 0) / ParameterArray_GC1111_R1(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(228, 0) / ParameterArray_GC1111_R1(228, 5))
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(229, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(230, 0) / ParameterArray_GC1111_R1(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(231, 0) / ParameterArray_GC1111_R1(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(232, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(233, 0) / ParameterArray_GC1111_R1(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(234, 0) / ParameterArray_GC1111_R1(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(235, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(236, 0) / ParameterArray_GC1111_R1(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(237, 0) / ParameterArray_GC1111_R1(237, 5))
            ' Entry 238 is shown as its raw value, as text, with no divisor applied.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = System.Convert.ToString(ParameterArray_GC1111_R1(238, 0))
            ' Entry 239 follows the raw text in row 250 and returns to a list-151 code. Rows 251,
            ' 253 and 254 all use that list.
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(239, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(240, 0) / ParameterArray_GC1111_R1(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(241, 0), 151)
            ' Entries 241 and 242 put two list-151 codes in neighbouring rows, 253 and 254. Three
            ' scaled values then follow in rows 255 to 257.
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(242, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(243, 0) / ParameterArray_GC1111_R1(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(244, 0) / ParameterArray_GC1111_R1(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(245, 0) / ParameterArray_GC1111_R1(245, 5))
            ' Entry 246 in row 258 is the only cell that uses list 174.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(246, 0), 174)
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(247, 0) / ParameterArray_GC1111_R1(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(248, 0) / ParameterArray_GC1111_R1(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(249, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(250, 0) / ParameterArray_GC1111_R1(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(251, 0) / ParameterArray_GC1111_R1(251, 5))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(252, 0) / ParameterArray_GC1111_R1(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(253, 0) / ParameterArray_GC1111_R1(253, 5))
            ' Entry 254 in row 266 opens three groups, each starting with a list-153 code, at rows
            ' 266, 269 and 272. The first two codes are each followed by two scaled values and the
            ' third by three.
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(254, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(255, 0) / ParameterArray_GC1111_R1(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(256, 0) / ParameterArray_GC1111_R1(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(257, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(258, 0) / ParameterArray_GC1111_R1(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(259, 0) / ParameterArray_GC1111_R1(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(260, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(261, 0) / ParameterArray_GC1111_R1(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(262, 0) / ParameterArray_GC1111_R1(262, 5))
            ' Entry 263 in row 275 is the third scaled value after the list-153 code at row 272,
            ' one more than in the two groups before it.
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(263, 0) / ParameterArray_GC1111_R1(263, 5))
            ' Entry 264 in row 276 is the last cell in this function that uses list 151.
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(264, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(265, 0) / ParameterArray_GC1111_R1(265, 5))
            ' Entries 266, 268 and 270 each take a code from list 155, each followed by a scaled
            ' value in the next row. Entry 271 in row 283 is the last table cell written before
            ' the serial and the names.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(266, 0), 155)
            ' Entry 267 is the scaled value paired with the list-155 code above it. Each pair here
            ' advances both the entry and the row by 2.
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(267, 0) / ParameterArray_GC1111_R1(267, 5))
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(268, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(269, 0) / ParameterArray_GC1111_R1(269, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R1(270, 0), 155)
            ' The divisor for this last scaled cell comes from column 5 of entry 271. Entries from
            ' 272 on are read only by the serial loop, and only from column 0.
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = System.Convert.ToDouble(ParameterArray_GC1111_R1(271, 0) / ParameterArray_GC1111_R1(271, 5))

            ' Twelve passes, with i running from 0 to 11, read parameter entries 272 to 283 in
            ' order. Entry 272 becomes the first character of the serial number and entry 283 the
            ' last.
            For i = 0 To 11
                ' Entries 272 to 283 each hold one character code. Convert.ToChar throws on a
                ' value it cannot turn into a Char. The Catch then makes the whole function return
                ' False, and the serial cell is never written.
                Temp_Char = Convert.ToChar(ParameterArray_GC1111_R1(272 + i, 0))
                ' Remove then Insert at the same position swaps exactly one character, so the
                ' string stays 12 characters long. A placeholder shorter than 12 would make Remove
                ' throw before the loop ends.
                Serial_Number_Local = Serial_Number_Local.Remove(i, 1)
                ' Temp_Char is widened to a one-character String for Insert, which puts it back at
                ' the position Remove just emptied.
                Serial_Number_Local = Serial_Number_Local.Insert(i, Temp_Char)
            Next i

            ' Row 6 is skipped by every block above and receives the rebuilt serial number here.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Serial_Number_Local

            ' The input names go into the rows each run above left empty: rows 13, 19, 25, 31, 37,
            ' 44, 74, 104 and 138, taking names 0 to 8 in that order. If a run moves, its slot
            ' here must move with it.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Aux_Inputs_Strings(0)
            ' The names are written after the serial loop. If Convert.ToChar rejects a character
            ' code, every name row and row 0 therefore keep their earlier values and the grid is
            ' not rebound. Aux_Inputs_Strings(1) fills row 19, between the list-41 and list-166
            ' codes of the run for entries 31 to 35.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Aux_Inputs_Strings(4)
            ' Aux_Inputs_Strings(5) goes to row 44, the name slot of the seven-row run that began
            ' at row 42. The six-row step alone would give row 43; that run's extra code moves the
            ' slot one row further.
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Aux_Inputs_Strings(5)
            ' Rows 74, 104 and 138 are each two rows below the first row of their run (72, 102 and
            ' 136). The gap matches the extra code each of those runs opens with.
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Aux_Inputs_Strings(7)
            ' Aux_Inputs_Strings(8) is the last name placed in an input run; the next write uses
            ' index 9 for row 0 instead.
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Aux_Inputs_Strings(8)

            ' Row 0 receives the tenth name, Aux_Inputs_Strings(9), so that array must hold at
            ' least ten entries.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(9)

            'now used the data table to fill the data grid view
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)


        Catch s As Exception
            ' False tells the caller the table may be only partly updated. The exception itself is
            ' discarded, so its message is not passed on.
            Return False
        End Try

        ' Reached only after every cell has been written and the grid has been bound to the table.
        Return True


    End Function


#End Region  'Functions

End Module
