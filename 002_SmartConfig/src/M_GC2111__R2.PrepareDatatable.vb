Option Strict Off
Option Explicit On
Partial Module M_GC2111__R2
    ''' <summary>
    ''' Fills column 3 of the first table in frmMain.DataSet_string from ParameterArray_GC2111_R2
    ''' and then binds that table to the grid on frmFinalise. Each array entry keeps its raw value
    ''' in column 0 and, for scaled values, its divisor in column 5. Option values go through
    ''' GetStringFromInteger, and rows of the same kind pass the same second argument. Returns True
    ''' only when every assignment and the binding ran without an exception.
    ''' </summary>
    Public Function PrepareDatatable_GC2111_R2() As Boolean
        ' The highest row written is 379 and the highest entry read is 361. The table therefore
        ' needs at least 380 rows and four columns. The array needs at least 362 entries in its
        ' first dimension and 6 in its second, and Aux_Inputs_Strings needs at least 18 elements.
        ' Anything smaller ends the fill part-way through with a False result.
        Try
            ' The table is renamed on every call, so any later lookup by name has to use this
            ' exact string.
            frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC2111_R2"
            ' Row 0 always gets the constant 1.0, whatever was read from the controller.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Convert.ToDouble(1)

            '------------- Communication settings
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(1, 0), 193)
            ' In this section the row number runs one ahead of the array index, so row 3 reads
            ' entry 2. The gap grows by one each time a row is skipped for a name that
            ' Aux_Inputs_Strings fills at the end. Adding or removing a parameter therefore shifts
            ' every later row/entry pair in this method.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(3, 0), 151)
            ' The VB / operator never truncates, and the divisor comes from column 5 of the same
            ' entry. Raw 125 with divisor 10 gives 12.5, and raw 3 with divisor 10 gives 0.3
            ' rather than 0. With Integer or Double operands, a zero divisor gives infinity or NaN
            ' instead of an exception, so such a row shows that value and the function still
            ' returns True.
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(4, 0) / ParameterArray_GC2111_R2(4, 5))
            ' Row 6 reads entry 5. Row 5 above it holds a scaled number and this row holds option
            ' text, so column 3 ends up with both Double and String objects unless the column's
            ' DataType forces one type. A DataRow converts each assigned value to its column's
            ' DataType.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(5, 0), 151)
            ' Row 7 is the only place in this method that passes list 182, so a change to that
            ' list affects just this cell, which reads entry 6.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(6, 0), 182)
            ' Row 8 reads both column 0 and column 5 of entry 7. A raw 2300 with divisor 100
            ' stores 23, and the same raw value with divisor 1 stores 2300, so the stored divisor
            ' alone decides the decimal position shown in the grid.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(7, 0) / ParameterArray_GC2111_R2(7, 5))
            ' Lists 184 on row 9 and 198 on row 10 each appear only once in this method, reading
            ' entries 8 and 9.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(8, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(9, 0), 198)
            ' Row 11 reads entry 10 through list 151. List 151 is the most frequent second
            ' argument in this method and recurs on option rows in most sections, down to row 373.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(10, 0), 151)
            ' Rows 12, 13 and 14 are consecutive scaled values from entries 11, 12 and 13, each
            ' with its own divisor. Raw 50 shows as 5 with a divisor of 10 and as 0.5 with a
            ' divisor of 100.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(11, 0) / ParameterArray_GC2111_R2(11, 5))
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(12, 0) / ParameterArray_GC2111_R2(12, 5))
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(13, 0) / ParameterArray_GC2111_R2(13, 5))
            ' Row 15 reads entry 14 as list-151 text. It is the only option row between the three
            ' scaled rows above and the two below.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(14, 0), 151)
            ' Rows 16 and 17 scale entries 15 and 16. Row 17 is the last literal row before
            ' NumberOfAuxiliaryStings steers the row of the next statement and the entry of the
            ' one after it.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(15, 0) / ParameterArray_GC2111_R2(15, 5))
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(16, 0) / ParameterArray_GC2111_R2(16, 5))
            ' This row number comes from NumberOfAuxiliaryStings rather than a literal, so
            ' changing that variable moves where this option text lands.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(17, 0), 26)

            ' The array entry read here is also chosen by NumberOfAuxiliaryStings, so changing
            ' that variable changes which raw value appears on row 20. From here the auxiliary
            ' inputs repeat as six-row blocks: a list-26 entry, a name row left empty for now,
            ' then list-166, list-159 and list-55 entries and one scaled value.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(NumberOfAuxiliaryStings, 0), 166)
            ' Row 21 reads entry 19, so the lead is now two. Entry 18 appears in no literal index
            ' in this method, and it is read only when NumberOfAuxiliaryStings equals 18, through
            ' the row-20 statement above.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(19, 0), 159)
            ' Row 22 takes entry 20 through list 55, the fifth row of the first six-row block that
            ' began at row 18.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(20, 0), 55)
            ' Row 23 scales entry 21 and closes the first block. That block spans rows 18 to 23
            ' but reads only five entries, because row 19 is a name row.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(21, 0) / ParameterArray_GC2111_R2(21, 5))
            ' Row 24 opens the second block with entry 22 through list 26. Its name row 25 is left
            ' for Aux_Inputs_Strings(1).
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(22, 0), 26)
            ' Row 25 is skipped, and so is every sixth row after it (31, 37, 43 and so on up to
            ' 67). Those rows hold auxiliary input names written at the end of the method, and any
            ' value written there now would be replaced. Row 26 reads entry 23, so the row/entry
            ' gap is already three.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(23, 0), 166)
            ' Rows 27 and 28 read entries 24 and 25 through lists 159 and 55, keeping the same
            ' list order as rows 21 and 22 in the first block.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(24, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(25, 0), 55)
            ' Row 29 scales entry 26 and ends the second block. Row 30 then reads entry 27, the
            ' first entry of the third block.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(26, 0) / ParameterArray_GC2111_R2(26, 5))
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(27, 0), 26)
            ' Each regular block uses five entries for six rows, so block k, counted from 0,
            ' starts at row 18 + 6k and entry 17 + 5k. For k = 2 that gives row 30 and entry 27,
            ' and here row 32 follows name row 31 with entry 28.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(28, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(29, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(30, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(31, 0) / ParameterArray_GC2111_R2(31, 5))
            ' Row 36 with entry 32 starts block 3, matching 18 + 6 × 3 and 17 + 5 × 3. Its name
            ' row 37 takes Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(32, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(33, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(34, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(35, 0), 55)
            ' Row 41 scales entry 36 and closes block 3. The lead between row and entry has
            ' reached five.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(36, 0) / ParameterArray_GC2111_R2(36, 5))
            ' Block 4 starts at row 42 with entry 37. Its name row 43 is written last, with
            ' Aux_Inputs_Strings(4).
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(37, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(38, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(39, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(40, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(41, 0) / ParameterArray_GC2111_R2(41, 5))
            ' Block 5 starts at row 48 with entry 42, six rows and five entries after the start of
            ' block 4.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(42, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(43, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(44, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(45, 0), 55)
            ' Row 53 scales entry 46. It is the final row of block 5, where the lead is seven.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(46, 0) / ParameterArray_GC2111_R2(46, 5))
            ' Block 6 starts at row 54 with entry 47. Rows 56 to 58 then take entries 48 to 50
            ' through lists 166, 159 and 55.
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(47, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(48, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(49, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(50, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(51, 0) / ParameterArray_GC2111_R2(51, 5))
            ' Block 7 starts at row 60 with entry 52, and its name row 61 takes
            ' Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(52, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(53, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(54, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(55, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(56, 0) / ParameterArray_GC2111_R2(56, 5))
            ' Block 8 starts at row 66 with entry 57 and is the last block that follows the 18 +
            ' 6k spacing. Its name row is 67.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(57, 0), 26)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(58, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(59, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(60, 0), 55)
            ' Row 71 scales entry 61 and ends block 8 with a lead of ten. The next block breaks
            ' the six-row spacing.
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(61, 0) / ParameterArray_GC2111_R2(61, 5))
            ' This block has an extra list-65 entry at row 72 before its list-26 entry. Its name
            ' row therefore falls at 74 instead of 73, and from here the row numbers sit one
            ' further ahead of the entries.
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(62, 0), 65)
            ' Row 73 reads entry 63 through list 26. It sits one row later than the spacing above
            ' would place it, because row 72 took entry 62 first.
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(63, 0), 26)
            ' Row 75 reads entry 64 after name row 74, so the lead rises to eleven and stays there
            ' through row 105.
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(64, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(65, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(66, 0), 55)
            ' Row 78 scales entry 67 and ends this seven-row block, which runs from row 72 to row
            ' 78.
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(67, 0) / ParameterArray_GC2111_R2(67, 5))
            ' Rows 79 to 83 alternate list-151 text and scaled values from entries 68 to 72. Entry
            ' 73, the next in sequence, is read in the alarms section for row 84.
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(68, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(69, 0) / ParameterArray_GC2111_R2(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(70, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(71, 0) / ParameterArray_GC2111_R2(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(72, 0), 151)

            ' Rows 84 to 103 are skipped here and filled in the alarms section further down. The
            ' order of statements does not matter because each one writes a different row. This
            ' block starts with a list-67 entry and a list-26 entry, and row 106 is its name row.
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(93, 0), 67)
            ' Row 105 reads entry 94 through list 26. Row 106 is this block's name row, which
            ' moves the lead from eleven to twelve at row 107.
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(94, 0), 26)
            ' Row 107 reads entry 95 with a lead of twelve. Entries 73 to 92, which lie between
            ' rows 83 and 104 in entry order, go to alarm rows 84 to 103 further down.
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(95, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(96, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(97, 0), 55)
            ' Row 110 scales entry 98 and ends the input part of this block. The rows that follow,
            ' up to 119, mix list-151 text and scaled values.
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(98, 0) / ParameterArray_GC2111_R2(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(99, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(100, 0) / ParameterArray_GC2111_R2(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(101, 0), 151)
            ' Rows 114 and 115 are two scaled values in a row, from entries 102 and 103. Rows 117
            ' and 118 repeat that pattern with entries 105 and 106.
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(102, 0) / ParameterArray_GC2111_R2(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(103, 0) / ParameterArray_GC2111_R2(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(104, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(105, 0) / ParameterArray_GC2111_R2(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(106, 0) / ParameterArray_GC2111_R2(106, 5))
            ' Row 119 reads entry 107, the last entry before the jump to entry 128 at row 140.
            ' Entries 108 to 127 fill alarm rows 120 to 139.
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(107, 0), 151)

            ' Rows 120 to 139 are filled later in the alarms section. Row 142 is this block's name
            ' row, and from row 140 the row number runs twelve ahead of the entry.
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(128, 0), 68)
            ' Row 141 reads entry 129 through list 26. It is the second row of the block led by
            ' list 68.
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(129, 0), 26)
            ' Row 143 reads entry 130. Past name row 142 the lead is thirteen, and it stays
            ' thirteen until row 171.
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(130, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(131, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(132, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(133, 0) / ParameterArray_GC2111_R2(133, 5))
            ' Row 147 is the only row in this method that passes list 153. It reads entry 134,
            ' between two scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(134, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(135, 0) / ParameterArray_GC2111_R2(135, 5))
            ' Row 149 reads entry 136. Entry 137 belongs to row 150, which is written further down
            ' together with the temperature rows.
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(136, 0), 151)

            ' Row 170 reads entry 157 through list 75 and leads the block whose name row 172 takes
            ' Aux_Inputs_Strings(12). Rows 150 to 169 before it are filled further down from
            ' entries 137 to 156.
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(157, 0), 75)
            Dim checkText As String = GetStringFromInteger(ParameterArray_GC2111_R2(157, 0), 75)
            Dim checkValue As Object = frmMain.DataSet_string.Tables(0).Rows(170).Item(3)
            ' Row 171 takes entry 158 through list 26. It is the last row with a lead of thirteen
            ' before the name row.
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(158, 0), 26)
            ' Row 173 reads entry 159, so the lead is fourteen from here until row 203.
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(159, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(160, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(161, 0), 55)
            ' Rows 176 to 180 are five scaled values in a row, from entries 162 to 166.
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(162, 0) / ParameterArray_GC2111_R2(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(163, 0) / ParameterArray_GC2111_R2(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(164, 0) / ParameterArray_GC2111_R2(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(165, 0) / ParameterArray_GC2111_R2(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(166, 0) / ParameterArray_GC2111_R2(166, 5))
            ' Row 181 reads entry 167 through list 151. The next entry, 168, goes to row 182 at
            ' the start of the second temperature run.
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(167, 0), 151)
            ' Rows 182 to 201 are filled later as scaled/temperature pairs. Row 204 is this
            ' block's name row. Row 213, just after the block, receives Aux_Inputs_Strings(16) at
            ' the end of the method.
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(188, 0), 63)
            ' Row 203 reads entry 189 through list 26. It is the last row with a lead of fourteen.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(189, 0), 26)
            ' Row 205 reads entry 190 after name row 204, giving a lead of fifteen through row
            ' 212.
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(190, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(191, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(192, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(193, 0) / ParameterArray_GC2111_R2(193, 5))
            ' Row 209 passes list 154, which also appears on rows 290, 310, 322 and 325 in the
            ' genset features section.
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(194, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(195, 0) / ParameterArray_GC2111_R2(195, 5))
            ' Row 211 is the only row in this method that passes list 203, and it reads entry 196.
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(196, 0), 203)
            ' Row 212 reads entry 197 through list 151. No parameter statement writes row 213, so
            ' that cell keeps whatever value it held before this call until the name assignments
            ' at the end.
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(197, 0), 151)

            ' Rows 214 to 233 are filled later in the alarms section. This stretch holds two
            ' blocks, each led by its own list entry (73 and 74) and followed by list 26. Their
            ' name rows are 236 and 243.
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(218, 0), 73)
            ' Row 235 reads entry 219 through list 26. The list-73 block spans rows 234 to 240.
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(219, 0), 26)
            ' Row 237 reads entry 220, a lead of seventeen once name row 236 is passed.
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(220, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(221, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(222, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(223, 0) / ParameterArray_GC2111_R2(223, 5))
            ' Row 241 opens the second block of this stretch with list 74 and entry 224, still at
            ' a lead of seventeen.
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(224, 0), 74)
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(225, 0), 26)
            ' Row 244 reads entry 226 after name row 243, so the lead becomes eighteen, the value
            ' it keeps down to row 379.
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(226, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(227, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(228, 0), 55)
            ' Row 247 scales entry 229, the last entry of the auxiliary input blocks. Entry 230
            ' starts the multi input rows at 248.
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(229, 0) / ParameterArray_GC2111_R2(229, 5))

            'Alarms
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(73, 0) / ParameterArray_GC2111_R2(73, 5))
            ' Every alarm row is a scaled number. These statements fill the rows skipped above:
            ' rows 84 to 103 take entries 73 to 92 (row = entry + 11), and rows 120 to 139 take
            ' entries 108 to 127 (row = entry + 12).
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(74, 0) / ParameterArray_GC2111_R2(74, 5))
            ' Row 86 reads entry 75. With raw 950 and divisor 10 the cell holds 95, and with
            ' divisor 1 it holds 950, so every alarm row depends on column 5 of its own entry.
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(75, 0) / ParameterArray_GC2111_R2(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(76, 0) / ParameterArray_GC2111_R2(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(77, 0) / ParameterArray_GC2111_R2(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(78, 0) / ParameterArray_GC2111_R2(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(79, 0) / ParameterArray_GC2111_R2(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(80, 0) / ParameterArray_GC2111_R2(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(81, 0) / ParameterArray_GC2111_R2(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(82, 0) / ParameterArray_GC2111_R2(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(83, 0) / ParameterArray_GC2111_R2(83, 5))
            ' Row 95 takes entry 84. The lead of eleven is the starting lead of one plus the ten
            ' name rows 19, 25, 31, 37, 43, 49, 55, 61, 67 and 74 that lie above row 84.
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(84, 0) / ParameterArray_GC2111_R2(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(85, 0) / ParameterArray_GC2111_R2(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(86, 0) / ParameterArray_GC2111_R2(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(87, 0) / ParameterArray_GC2111_R2(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(88, 0) / ParameterArray_GC2111_R2(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(89, 0) / ParameterArray_GC2111_R2(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(90, 0) / ParameterArray_GC2111_R2(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(91, 0) / ParameterArray_GC2111_R2(91, 5))
            ' Row 103 reads entry 92, the last of the first alarm run. Row 104, already filled
            ' above, continues with entry 93.
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(92, 0) / ParameterArray_GC2111_R2(92, 5))
            ' Row 120 reads entry 108. The lead is twelve here because name row 106 lies between
            ' this run and the first one, adding one to the lead of eleven.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(108, 0) / ParameterArray_GC2111_R2(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(109, 0) / ParameterArray_GC2111_R2(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(110, 0) / ParameterArray_GC2111_R2(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(111, 0) / ParameterArray_GC2111_R2(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(112, 0) / ParameterArray_GC2111_R2(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(113, 0) / ParameterArray_GC2111_R2(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(114, 0) / ParameterArray_GC2111_R2(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(115, 0) / ParameterArray_GC2111_R2(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(116, 0) / ParameterArray_GC2111_R2(116, 5))
            ' Row 129 reads entry 117, in the middle of the second alarm run.
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(117, 0) / ParameterArray_GC2111_R2(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(118, 0) / ParameterArray_GC2111_R2(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(119, 0) / ParameterArray_GC2111_R2(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(120, 0) / ParameterArray_GC2111_R2(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(121, 0) / ParameterArray_GC2111_R2(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(122, 0) / ParameterArray_GC2111_R2(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(123, 0) / ParameterArray_GC2111_R2(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(124, 0) / ParameterArray_GC2111_R2(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(125, 0) / ParameterArray_GC2111_R2(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(126, 0) / ParameterArray_GC2111_R2(126, 5))
            ' Row 139 reads entry 127, the last entry of this alarm run. Entry 128 was read for
            ' row 140 above.
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(127, 0) / ParameterArray_GC2111_R2(127, 5))

            ' Row 150 takes entry 137 with its divisor and starts the twenty-row run up to 169.
            ' The lead is thirteen throughout that run, so row 151 reads entry 138.
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(137, 0) / ParameterArray_GC2111_R2(137, 5))
            ' The odd rows from 151 to 169 hold temperatures read in Kelvin. They are shifted by a
            ' whole 273 and do not use the divisor, so raw 353 shows as 80 and raw 263 as -10. The
            ' even rows between them are divided by their divisor as usual, so the run alternates
            ' between a scaled value and a temperature.
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(138, 0) - 273)
            ' Row 152 scales entry 139. The even rows from 150 to 168 give ten scaled values,
            ' interleaved with ten temperatures on the odd rows from 151 to 169.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(139, 0) / ParameterArray_GC2111_R2(139, 5))
            ' Row 153 reads entry 140 without its divisor. Whatever column 5 holds for entry 140,
            ' or for any other temperature entry, has no effect on what the grid shows.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(140, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(141, 0) / ParameterArray_GC2111_R2(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(142, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(143, 0) / ParameterArray_GC2111_R2(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(144, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(145, 0) / ParameterArray_GC2111_R2(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(146, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(147, 0) / ParameterArray_GC2111_R2(147, 5))
            ' Row 161 reads entry 148. A raw value of 273 shows as 0 and a raw value of 0 shows as
            ' -273, because the subtraction applies whatever the raw value is.
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(148, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(149, 0) / ParameterArray_GC2111_R2(149, 5))
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(150, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(151, 0) / ParameterArray_GC2111_R2(151, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(152, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(153, 0) / ParameterArray_GC2111_R2(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(154, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(155, 0) / ParameterArray_GC2111_R2(155, 5))
            ' Row 169 reads entry 156, the last temperature of the first run. Entry 157 was read
            ' for row 170 above.
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(156, 0) - 273)
            ' Rows 182 to 201 repeat the same alternation from entries 168 to 187: even rows are
            ' scaled by the divisor, and odd rows are the raw Kelvin value minus 273.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(168, 0) / ParameterArray_GC2111_R2(168, 5))
            ' Row 183 reads entry 169 as a temperature. In this run the temperatures sit on the
            ' odd rows 183 to 201 and read entries 169 to 187 in steps of two, with a lead of
            ' fourteen.
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(169, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(170, 0) / ParameterArray_GC2111_R2(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(171, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(172, 0) / ParameterArray_GC2111_R2(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(173, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(174, 0) / ParameterArray_GC2111_R2(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(175, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(176, 0) / ParameterArray_GC2111_R2(176, 5))
            ' Row 191 takes entry 177, so a raw value of 298 shows as 25.
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(177, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(178, 0) / ParameterArray_GC2111_R2(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(179, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(180, 0) / ParameterArray_GC2111_R2(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(181, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(182, 0) / ParameterArray_GC2111_R2(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(183, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(184, 0) / ParameterArray_GC2111_R2(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(185, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(186, 0) / ParameterArray_GC2111_R2(186, 5))
            ' Row 201 reads entry 187, the last temperature. Entry 188 went to row 202 above,
            ' which starts the list-63 block.
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(187, 0) - 273)


            ' Rows 214 to 233 take entries 198 to 217, so here the row number is sixteen ahead of
            ' the entry.
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(198, 0) / ParameterArray_GC2111_R2(198, 5))
            ' Row 215 scales entry 199. The lead of sixteen is the fifteen from the block above
            ' plus one for row 213, whose name is written at the end.
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(199, 0) / ParameterArray_GC2111_R2(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(200, 0) / ParameterArray_GC2111_R2(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(201, 0) / ParameterArray_GC2111_R2(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(202, 0) / ParameterArray_GC2111_R2(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(203, 0) / ParameterArray_GC2111_R2(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(204, 0) / ParameterArray_GC2111_R2(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(205, 0) / ParameterArray_GC2111_R2(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(206, 0) / ParameterArray_GC2111_R2(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(207, 0) / ParameterArray_GC2111_R2(207, 5))
            ' Row 224 reads entry 208, in the middle of the third alarm run.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(208, 0) / ParameterArray_GC2111_R2(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(209, 0) / ParameterArray_GC2111_R2(209, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(210, 0) / ParameterArray_GC2111_R2(210, 5))
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(211, 0) / ParameterArray_GC2111_R2(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(212, 0) / ParameterArray_GC2111_R2(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(213, 0) / ParameterArray_GC2111_R2(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(214, 0) / ParameterArray_GC2111_R2(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(215, 0) / ParameterArray_GC2111_R2(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(216, 0) / ParameterArray_GC2111_R2(216, 5))
            ' Row 233 reads entry 217 and ends the run. Entry 218 was already read for row 234.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(217, 0) / ParameterArray_GC2111_R2(217, 5))

            '------------- Multi input
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(230, 0), 122)
            ' Rows 248 to 265 alternate between lists 122 and 167, one pair per multi input. That
            ' gives nine pairs over entries 230 to 247, and row = entry + 18 from here on.
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(231, 0), 167)
            ' Row 249 reads entry 231 through list 167. On the multi input rows, even rows use
            ' list 122 and odd rows use list 167, so every even entry here pairs with list 122.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(232, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(233, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(234, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(235, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(236, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(237, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(238, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(239, 0), 167)
            ' Row 258 reads entry 240. It is the sixth of the nine list-122 rows.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(240, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(241, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(242, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(243, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(244, 0), 122)
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(245, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(246, 0), 122)
            ' Row 265 reads entry 247 through list 167 and ends the ninth pair. Entries 248 to 265
            ' then follow as scaled values.
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(247, 0), 167)

            ' Rows 266 to 283 are plain scaled values from entries 248 to 265, and this part has
            ' no name rows, so the offset stays at 18.
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(248, 0) / ParameterArray_GC2111_R2(248, 5))
            ' Row 267 scales entry 249. Rows 266 to 283 contain no option rows, so each of these
            ' cells holds a Double unless the column's DataType converts it.
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(249, 0) / ParameterArray_GC2111_R2(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(250, 0) / ParameterArray_GC2111_R2(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(251, 0) / ParameterArray_GC2111_R2(251, 5))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(252, 0) / ParameterArray_GC2111_R2(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(253, 0) / ParameterArray_GC2111_R2(253, 5))
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(254, 0) / ParameterArray_GC2111_R2(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(255, 0) / ParameterArray_GC2111_R2(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(256, 0) / ParameterArray_GC2111_R2(256, 5))
            ' Row 275 scales entry 257, in the middle of this run.
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(257, 0) / ParameterArray_GC2111_R2(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(258, 0) / ParameterArray_GC2111_R2(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(259, 0) / ParameterArray_GC2111_R2(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(260, 0) / ParameterArray_GC2111_R2(260, 5))
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(261, 0) / ParameterArray_GC2111_R2(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(262, 0) / ParameterArray_GC2111_R2(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(263, 0) / ParameterArray_GC2111_R2(263, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(264, 0) / ParameterArray_GC2111_R2(264, 5))
            ' Row 283 scales entry 265. It closes the eighteen scaled rows that match the eighteen
            ' option rows of the multi input pairs.
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(265, 0) / ParameterArray_GC2111_R2(265, 5))
            '------------- Genset features
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(266, 0), 168)
            ' In the genset features section the row is still entry + 18, and the option lists and
            ' scaled values are interleaved row by row. Whether a row is text or a number depends
            ' only on which call writes it.
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(267, 0), 172)
            ' Row 286 reads entry 268 through list 194, a list used again only on row 329.
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(268, 0), 194)
            ' Row 287 scales entry 269 and stores the result as a Double.
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(269, 0) / ParameterArray_GC2111_R2(269, 5))
            ' Unlike its neighbours, this row stores the scaled value as a string.
            ' Convert.ToString formats it with the current culture, so raw 15 over divisor 10
            ' becomes "1.5" or "1,5" depending on the machine's regional settings. Code that reads
            ' this cell as a number has to parse it.
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToString(ParameterArray_GC2111_R2(270, 0) / ParameterArray_GC2111_R2(270, 5))
            ' Row 289 reads entry 271 through list 151. It is the first of four consecutive option
            ' rows down to row 292, which use lists 151, 154, 151 and 151.
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(271, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(272, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(273, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(274, 0), 151)
            ' From row 293 to row 308, list-168 rows alternate with scaled values, giving eight
            ' pairs over entries 275 to 290. Row 284 at the start of the section uses the same
            ' list.
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(275, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(276, 0) / ParameterArray_GC2111_R2(276, 5))
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(277, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(278, 0) / ParameterArray_GC2111_R2(278, 5))
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(279, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(280, 0) / ParameterArray_GC2111_R2(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(281, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(282, 0) / ParameterArray_GC2111_R2(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(283, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(284, 0) / ParameterArray_GC2111_R2(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(285, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(286, 0) / ParameterArray_GC2111_R2(286, 5))
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(287, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(288, 0) / ParameterArray_GC2111_R2(288, 5))
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(289, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(290, 0) / ParameterArray_GC2111_R2(290, 5))
            ' Row 309 scales entry 291 and ends the list-168 alternation, which puts two scaled
            ' values in a row on rows 308 and 309.
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(291, 0) / ParameterArray_GC2111_R2(291, 5))
            ' Row 310 reads entry 292 through list 154, and scaled rows 311 and 312 follow it.
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(292, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(293, 0) / ParameterArray_GC2111_R2(293, 5))
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(294, 0) / ParameterArray_GC2111_R2(294, 5))
            ' Row 313 is the only row in this method that passes list 169, and it reads entry 295.
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(295, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(296, 0), 151)
            ' Row 315 scales entry 297. The next two pairs of statements fill rows 316 to 319 from
            ' entries 298 to 301.
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(297, 0) / ParameterArray_GC2111_R2(297, 5))
            ' Rows 317 and 316 are written in reverse order, and so are 319 and 318. This is
            ' harmless because each statement targets its own row and reads its own entry, so no
            ' value depends on another.
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(299, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(298, 0) / ParameterArray_GC2111_R2(298, 5))
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(301, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(300, 0) / ParameterArray_GC2111_R2(300, 5))
            ' Rows 320 and 321 scale entries 302 and 303. The run from 320 to 327 goes scaled,
            ' scaled, list 154 twice over, then ends with two more scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(302, 0) / ParameterArray_GC2111_R2(302, 5))
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(303, 0) / ParameterArray_GC2111_R2(303, 5))
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(304, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(305, 0) / ParameterArray_GC2111_R2(305, 5))
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(306, 0) / ParameterArray_GC2111_R2(306, 5))
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(307, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(308, 0) / ParameterArray_GC2111_R2(308, 5))
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(309, 0) / ParameterArray_GC2111_R2(309, 5))

            ' Row 328 reads entry 310 through list 151. It is the first of three option rows, 328
            ' to 330, that read entries 310 to 312.
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(310, 0), 151)
            ' Row 329 is the second and last use of list 194, after row 286.
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(311, 0), 194)

            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(312, 0), 151)
            ' Here and in the rows that follow, option rows and pairs of scaled values alternate.
            ' Each row still reads the entry eighteen below it, so row 333 reads entry 315.
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(313, 0), 156)
            ' Row 332 reads entry 314 through list 151, and rows 333 and 334 then scale entries
            ' 315 and 316.
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(314, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(315, 0) / ParameterArray_GC2111_R2(315, 5))
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(316, 0) / ParameterArray_GC2111_R2(316, 5))
            ' Row 335 reads entry 317. List-151 rows fall on 335, 338 and 341, and each is
            ' followed by two scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(317, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(318, 0) / ParameterArray_GC2111_R2(318, 5))
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(319, 0) / ParameterArray_GC2111_R2(319, 5))
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(320, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(321, 0) / ParameterArray_GC2111_R2(321, 5))
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(322, 0) / ParameterArray_GC2111_R2(322, 5))
            ' Row 341 reads entry 323. It is the last option row in that pattern before the
            ' plain-text row 344.
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(323, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(324, 0) / ParameterArray_GC2111_R2(324, 5))
            ' Row 343 scales entry 325. Entry 326 on the next row is stored as text without its
            ' divisor.
            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(325, 0) / ParameterArray_GC2111_R2(325, 5))
            ' This row holds the raw value turned into text, with no divisor applied and no option
            ' lookup.
            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = Convert.ToString(ParameterArray_GC2111_R2(326, 0))
            ' Row 345 reads entry 327 through list 151, directly after the text row 344.
            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(327, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(328, 0) / ParameterArray_GC2111_R2(328, 5))
            ' Row 347 reads entry 329. Rows 348 and 349 continue with list 151 for entries 330 and
            ' 331.
            frmMain.DataSet_string.Tables(0).Rows(347).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(329, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(348).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(330, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(349).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(331, 0), 151)
            ' Rows 350 to 352 are three consecutive scaled values from entries 332 to 334.
            frmMain.DataSet_string.Tables(0).Rows(350).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(332, 0) / ParameterArray_GC2111_R2(332, 5))
            frmMain.DataSet_string.Tables(0).Rows(351).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(333, 0) / ParameterArray_GC2111_R2(333, 5))
            frmMain.DataSet_string.Tables(0).Rows(352).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(334, 0) / ParameterArray_GC2111_R2(334, 5))
            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(335, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(354).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(336, 0) / ParameterArray_GC2111_R2(336, 5))
            ' Row 355 is the only row that passes list 175 and the last row of the genset features
            ' section. It reads entry 337.
            frmMain.DataSet_string.Tables(0).Rows(355).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(337, 0), 175)

            '------------- Auto start
            frmMain.DataSet_string.Tables(0).Rows(356).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(338, 0) / ParameterArray_GC2111_R2(338, 5))
            ' Auto start rows 356 to 379 read entries 338 to 361. Row 379, with entry 361, is the
            ' last parameter row and entry used.
            frmMain.DataSet_string.Tables(0).Rows(357).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(339, 0), 151)
            ' Row 358 scales entry 340. Rows 358 to 362 form a run of five scaled values from
            ' entries 340 to 344.
            frmMain.DataSet_string.Tables(0).Rows(358).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(340, 0) / ParameterArray_GC2111_R2(340, 5))
            frmMain.DataSet_string.Tables(0).Rows(359).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(341, 0) / ParameterArray_GC2111_R2(341, 5))
            frmMain.DataSet_string.Tables(0).Rows(360).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(342, 0) / ParameterArray_GC2111_R2(342, 5))
            frmMain.DataSet_string.Tables(0).Rows(361).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(343, 0) / ParameterArray_GC2111_R2(343, 5))
            frmMain.DataSet_string.Tables(0).Rows(362).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(344, 0) / ParameterArray_GC2111_R2(344, 5))
            ' Row 363 reads entry 345 through list 159. In this section, list-159 rows fall on
            ' 363, 366 and 369, and each is preceded by two scaled values.
            frmMain.DataSet_string.Tables(0).Rows(363).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(345, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(364).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(346, 0) / ParameterArray_GC2111_R2(346, 5))
            frmMain.DataSet_string.Tables(0).Rows(365).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(347, 0) / ParameterArray_GC2111_R2(347, 5))
            frmMain.DataSet_string.Tables(0).Rows(366).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(348, 0), 159)

            frmMain.DataSet_string.Tables(0).Rows(367).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(349, 0) / ParameterArray_GC2111_R2(349, 5))
            frmMain.DataSet_string.Tables(0).Rows(368).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(350, 0) / ParameterArray_GC2111_R2(350, 5))
            frmMain.DataSet_string.Tables(0).Rows(369).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(351, 0), 159)

            ' Rows 370 to 372 scale entries 352 to 354, and row 373 reads entry 355 through list
            ' 151.
            frmMain.DataSet_string.Tables(0).Rows(370).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(352, 0) / ParameterArray_GC2111_R2(352, 5))
            frmMain.DataSet_string.Tables(0).Rows(371).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(353, 0) / ParameterArray_GC2111_R2(353, 5))
            frmMain.DataSet_string.Tables(0).Rows(372).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(354, 0) / ParameterArray_GC2111_R2(354, 5))
            frmMain.DataSet_string.Tables(0).Rows(373).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(355, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(374).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(356, 0) / ParameterArray_GC2111_R2(356, 5))
            ' Row 375 is the only row that passes list 155, and it reads entry 357.
            frmMain.DataSet_string.Tables(0).Rows(375).Item(3) = GetStringFromInteger(ParameterArray_GC2111_R2(357, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(376).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(358, 0) / ParameterArray_GC2111_R2(358, 5))
            frmMain.DataSet_string.Tables(0).Rows(377).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(359, 0) / ParameterArray_GC2111_R2(359, 5))
            frmMain.DataSet_string.Tables(0).Rows(378).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(360, 0) / ParameterArray_GC2111_R2(360, 5))
            ' Row 379 scales entry 361, so raw 45 with divisor 10 gives 4.5.
            frmMain.DataSet_string.Tables(0).Rows(379).Item(3) = Convert.ToDouble(ParameterArray_GC2111_R2(361, 0) / ParameterArray_GC2111_R2(361, 5))

            ' These rows were skipped above and get their text here, after every parameter row. If
            ' an earlier statement targeted one of them, the name written here replaces it.
            ' Elements 0 to 9 go to the name rows 19, 25 and so on to 67, then 74 after the extra
            ' list-65 row. Elements 10 to 17 are not in row order: 16 lands on row 213, after 13
            ' on row 204, and 17 goes to row 1. Any change to the order of Aux_Inputs_Strings must
            ' be matched here.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Aux_Inputs_Strings(0)
            ' Row 25 is the name row of the second block. Aux_Inputs_Strings(n) for n from 0 to 8
            ' lands on row 19 + 6n, so element 1 goes to row 25 and element 8 to row 67.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Aux_Inputs_Strings(8)
            ' Row 74 breaks the 19 + 6n rule, which would give 73, because the list-65 row 72
            ' pushed this block one row down.
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Aux_Inputs_Strings(9)
            ' Row 106 is the name row of the block led by list 67 at row 104.
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Aux_Inputs_Strings(10)
            ' Row 142 is the name row of the block led by list 68 at row 140.
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Aux_Inputs_Strings(11)
            ' Row 172 is the name row of the block led by list 75 at row 170.
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Aux_Inputs_Strings(12)
            ' Row 204 is the name row of the block led by list 63 at row 202.
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Aux_Inputs_Strings(13)
            ' Rows 236 and 243 are the name rows of the blocks led by lists 73 and 74 at rows 234
            ' and 241.
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Aux_Inputs_Strings(14)
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Aux_Inputs_Strings(15)
            ' Row 213 sits between row 212, the last list-151 row of the list-63 block, and the
            ' alarm run that starts at row 214.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Aux_Inputs_Strings(16)
            ' Row 1 lies between the constant on row 0 and the first communication setting on row
            ' 2. Element 17 is the only name placed above the parameter rows.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Aux_Inputs_Strings(17)
            ' Binding is the last step and runs only when every row above was filled without an
            ' exception. On failure this line is skipped and the grid keeps whatever data source
            ' it had before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is discarded, so the False result is the only sign of failure. Rows
            ' already written before the failing statement stay changed.
            Return False
        End Try
        ' This line is reached only when the whole Try block ran, including the binding. A True
        ' result therefore means DataGridView1 now shows the table renamed
        ' "ParameterSet_GC2111_R2".
        Return True

    End Function

End Module
