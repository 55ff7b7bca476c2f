Imports System.Threading.Thread
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles
Imports System.Runtime.CompilerServices
Imports System.Reflection

Partial Module M_GC2111__R4
    ''' <summary>
    ''' Copies the device values held in ParameterArray_GC2111_R4 into column 3 of the first table
    ''' of frmMain.DataSet_string, then binds that table to the grid of frmFinalise. Column 0 of the
    ''' array is read as the raw value and column 5 as its divisor. Returns True when every cell was
    ''' written and the grid was bound, and False as soon as any step throws.
    ''' </summary>
    Function PrepareDatatable_GC2111_R4() As Boolean
        ' One Try covers every assignment. Cells written before a failing line keep their new
        ' values because nothing is rolled back, so after a False result the table can hold a mix
        ' of new and earlier values.
        Try
            ' Row 0 gets the constant 1, whatever the device returned.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = Convert.ToDouble(1)  'System info
            ' Rows follow the array index plus a shift. The shift counts row 1 and every auxiliary
            ' name row above the target row, because those rows are filled with names further down
            ' and hold no device value. Here only row 1 lies above, so index 1 goes to row 2.
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(1, 0), 193)  'Battery charger enable (Byte 002)
            ' Each GetStringFromInteger call takes the raw value from column 0 of the array and a
            ' second number that selects the conversion, and the call's result goes into the cell
            ' unchanged. In this head block the number 151 recurs on rows 3, 4, 6, 11 and 15 and
            ' on the row chosen by NumberOfAuxiliaryStings, so a change to that one conversion
            ' alters all of those cells together. Rows 2 to 20 have no name rows between them, so
            ' each index here is the row minus 1.
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(2, 0), 151)  'G12 selected RO (Byte 003)
            ' The value returned by GetStringFromInteger is handed to the DataRow indexer as it
            ' is. If the type of column 3 cannot take that value, the assignment throws, the
            ' remaining lines are skipped, and the method returns False with every earlier row of
            ' this block already written.
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(3, 0), 151)  'G12 deselected rotations (Byte 004)
            ' Scaled values are the raw value divided by the divisor in column 5 of the same array
            ' index. For example, a raw 505 with a divisor of 10 gives 50.5.
            frmMain.DataSet_string.Tables(0).Rows(5)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(4, 0) / ParameterArray_GC2111_R4(4, 5))  'G12 deselected hz (Byte 005-006)
            ' In rows 2 to 21 the trailing byte labels follow one rule. Every field marked with a
            ' single byte goes through GetStringFromInteger, and every field marked with two
            ' bytes, such as 005-006 on row 5, is divided by its own column 5 entry. If a field's
            ' byte width changes, the line has to switch between the two forms as well as getting
            ' a new label.
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(5, 0), 151)  'G12 rated voltage (Byte 007)
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(6, 0), 182)  'PLC (Byte 008)
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(7, 0) / ParameterArray_GC2111_R4(7, 5))   'Max change (Byte 009-010)
            ' The codes 193, 182, 184 and 198 on rows 2, 7, 9 and 10 are each passed on one row
            ' only in this method. Editing one of them changes a single cell, unlike a shared code
            ' such as 151, which changes several rows at once.
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(8, 0), 184) 'Mains fault rotation (Byte 011)
            frmMain.DataSet_string.Tables(0).Rows(10)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(9, 0), 198)  'GB closure (Byte 012)
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(10, 0), 151)  'G12 delay (Byte 013)
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(11, 0) / ParameterArray_GC2111_R4(11, 5))   'Reverse power (Byte 014-015)
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(12, 0) / ParameterArray_GC2111_R4(12, 5))   'Rated power (Byte 016-017)
            ' Rows 12, 13 and 14 are three consecutive scaled rows. Each divides by the column 5
            ' entry of its own index, 11, 12 and 13, so neighbouring rows can use different
            ' divisors. For example, a raw 1500 on all three, with divisors 10, 1 and 100, stores
            ' 150, 1500 and 15.
            frmMain.DataSet_string.Tables(0).Rows(14)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(13, 0) / ParameterArray_GC2111_R4(13, 5))   'Break power (Byte 018-019)
            frmMain.DataSet_string.Tables(0).Rows(15)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(14, 0), 151)  'G12 break RO (Byte 020)
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(15, 0) / ParameterArray_GC2111_R4(15, 5))   'Break hz (Byte 021-022)
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(16, 0) / ParameterArray_GC2111_R4(16, 5))   'Break current protection (Byte 023-024)
            ' This line and the next take a row or an array index from NumberOfAuxiliaryStings
            ' instead of a literal, unlike every other value line. This line writes column 0 of
            ' index 17 into the row that the value names. The next line reads the raw value and
            ' the divisor at the index that the value names and writes row 19. If the value is at
            ' or past the table's row count or the array's first dimension, the lookup throws and
            ' the method returns False.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(17, 0), 151)  'G12 sovrapotenza RO (Byte 025)
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(NumberOfAuxiliaryStings, 0) / ParameterArray_GC2111_R4(NumberOfAuxiliaryStings, 5))   'Sovrapotenza delay (Byte 026-027)
            ' Row 20 closes the head block at index 19, still at a shift of 1. The next line is
            ' the first row that belongs to an auxiliary-input group, and from there the shift
            ' grows by one with each name row.
            frmMain.DataSet_string.Tables(0).Rows(20)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(19, 0) / ParameterArray_GC2111_R4(19, 5))   'Low g12 pu power threshold 1 (Byte 028-029)
            ' A repeating group for one auxiliary input starts here. Each group has a selection
            ' row (27), an unwritten name row, three option rows (166, 159, 55) and one scaled
            ' row, six rows in all.
            frmMain.DataSet_string.Tables(0).Rows(21)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(20, 0), 27)  'Low g12 pu power princile function 1 (Byte 030)
            ' Row 22 is the name row of the group above, so the shift is now 2 and index 21 lands
            ' on row 23.
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(21, 0), 166)
            ' Every group in this method uses the option codes 166, 159 and 55, in that order, on
            ' three consecutive rows, followed by one scaled row. Here indices 21 to 24 land on
            ' rows 23 to 26 at a shift of 2, and the group ends just before the next 27 selection
            ' row.
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(22, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(23, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(24, 0) / ParameterArray_GC2111_R4(24, 5))
            ' The selection rows of the first nine groups sit every six rows: 21, 27, 33 and so on
            ' up to 69. Their array indices step by five: 20, 25, 30 and so on up to 60. The
            ' difference of one per group is the name row, which takes a table row but has no
            ' array entry.
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(25, 0), 27)
            ' Each name row raises the shift by one. Index 26 lands on row 29 because rows 1, 22
            ' and 28 sit above it.
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(26, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(27, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(28, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(29, 0) / ParameterArray_GC2111_R4(29, 5))
            ' In this run the shift is one plus the number of name rows above. For row 33 the name
            ' rows 22 and 28 lie above it, so the shift is 3 and the array index is 30.
            frmMain.DataSet_string.Tables(0).Rows(33)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(30, 0), 27)
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(31, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(32, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(33, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(38)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(34, 0) / ParameterArray_GC2111_R4(34, 5))
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(35, 0), 27)
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(36, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(37, 0), 159)
            ' Rows 41 to 44 repeat the group's option codes and its scaled row. Indices 36 to 39
            ' sit at a shift of 5, because row 1 and the name rows 22, 28, 34 and 40 lie above
            ' them.
            frmMain.DataSet_string.Tables(0).Rows(43)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(38, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(39, 0) / ParameterArray_GC2111_R4(39, 5))
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(40, 0), 27)
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(41, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(42, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(43, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(44, 0) / ParameterArray_GC2111_R4(44, 5))
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(45, 0), 27)
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(46, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(54)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(47, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(48, 0), 55)
            ' Adding a group in this run needs six new table rows but only five new array entries.
            ' Every literal row number below it then has to rise by six and every index by five,
            ' because nothing in the method works out rows from indices. One missed line would
            ' write a value into the wrong cell without raising any error.
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(49, 0) / ParameterArray_GC2111_R4(49, 5))
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(50, 0), 27)
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(51, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(52, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(53, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(54, 0) / ParameterArray_GC2111_R4(54, 5))
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(55, 0), 27)
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(56, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(57, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(58, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(59, 0) / ParameterArray_GC2111_R4(59, 5))
            ' Row 69, index 60, is the last selection row that keeps the six-row spacing, at shift
            ' 9 from row 1 and the eight name rows 22 to 64. Its group ends with the scaled row
            ' 74.
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(60, 0), 27)
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(61, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(62, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(63, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(64, 0) / ParameterArray_GC2111_R4(64, 5))
            ' This group has one extra row (row 75, from code 65) before its selection row. Its
            ' name row is therefore row 77, not row 76, and the groups after it start one row
            ' later.
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(65, 0), 65)
            ' Row 76 takes the usual selection code 27 from index 66, at shift 10 like row 75 just
            ' before it. Row 77 after it is left free here and receives the tenth name string near
            ' the end of the method.
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(66, 0), 27)
            ' Index 67 lands on row 78, a shift of 11, because there are ten name rows plus row 1
            ' above it.
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(67, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(68, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(69, 0), 55)
            ' Row 81, index 70, ends the tenth group with its scaled row. The three option rows
            ' before it use the same codes 166, 159 and 55 as the shorter groups, so the extra
            ' head row changes only the row numbers, not the conversions.
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(70, 0) / ParameterArray_GC2111_R4(70, 5))
            ' Rows 82 to 86 alternate between an option row and a scaled row.
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(71, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(72, 0) / ParameterArray_GC2111_R4(72, 5))
            ' At a shift of 11, the option rows 82, 84 and 86 take indices 71, 73 and 75, and the
            ' scaled rows 83 and 85 take indices 72 and 74. Each scaled row reads the divisor from
            ' column 5 of its own index, so there is no shared divisor for the stretch.
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(73, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(74, 0) / ParameterArray_GC2111_R4(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(75, 0), 151)
            ' The code jumps from row 86 to row 107 here. Rows 87 to 106 (indices 76 to 95) are
            ' filled in a later block, and the row for each index is the same as it would be in
            ' order.
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(96, 0), 67)
            ' Each head row after a skipped range is followed at once by a 27 selection row and
            ' then a name row. The sets are 107 and 108 before 109, 143 and 144 before 145, 173
            ' and 174 before 175, 205 and 206 before 207, 237 and 238 before 239, and 269 and 270
            ' before 271.
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(97, 0), 27)
            ' Row 109 is a name row, so index 98 lands on row 110, a shift of 12.
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(98, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(99, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(100, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(101, 0) / ParameterArray_GC2111_R4(101, 5))
            ' After the group on rows 110 to 113, rows 114 to 122 stay at shift 12 and mix code
            ' 151 rows with scaled rows. Rows 117 and 118 are two scaled rows in a row, and so are
            ' rows 120 and 121. The pattern is not a strict alternation, so each line's form has
            ' to be checked on its own.
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(102, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(103, 0) / ParameterArray_GC2111_R4(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(104, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(105, 0) / ParameterArray_GC2111_R4(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(106, 0) / ParameterArray_GC2111_R4(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(107, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(108, 0) / ParameterArray_GC2111_R4(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(109, 0) / ParameterArray_GC2111_R4(109, 5))
            ' Row 122, index 110, is the last cell before the range that is filled later. Index
            ' 131 on the next line picks up at row 143, still at shift 12, because the skipped
            ' rows 123 to 142 hold values, not names.
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(110, 0), 151)
            ' Rows 123 to 142 (indices 111 to 130) are skipped here and filled later. Each group
            ' head (68, 75, 63, 64, 74 in the groups that follow) uses its own first conversion
            ' and is then followed by the shared 27 selection row.
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(131, 0), 68)
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(132, 0), 27)
            ' Row 145 is a name row, so the shift becomes 13.
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(133, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(134, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(135, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(136, 0) / ParameterArray_GC2111_R4(136, 5))
            ' Code 153 appears only on row 150. That row sits between the group's scaled row 149
            ' and the scaled row 151, all at shift 13.
            frmMain.DataSet_string.Tables(0).Rows(150)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(137, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(151)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(138, 0) / ParameterArray_GC2111_R4(138, 5))
            ' Row 152, index 139, ends this stretch. The gap from row 153 to row 172 takes indices
            ' 140 to 159 at shift 13 in the later pass, and index 160 picks up at row 173.
            frmMain.DataSet_string.Tables(0).Rows(152)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(139, 0), 151)
            ' Rows 153 to 172 are skipped here and filled later.
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(160, 0), 75)
            GetStringFromInteger(ParameterArray_GC2111_R4(160, 0), 75)
            Dim aux_value As Object = frmMain.DataSet_string.Tables(0).Rows(173)(3)
            ' Row 174 is the 27 selection row for the head on row 173, at index 161 and shift 13.
            ' The name row 175 lies directly below it.
            frmMain.DataSet_string.Tables(0).Rows(174)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(161, 0), 27)
            ' Row 175 is a name row, so the shift becomes 14.
            frmMain.DataSet_string.Tables(0).Rows(176)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(162, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(163, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(164, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(165, 0) / ParameterArray_GC2111_R4(165, 5))
            ' Rows 179 to 183 are five scaled rows in a row, from indices 165 to 169, each with
            ' its own divisor. Row 184 closes the stretch with code 151 just before the skipped
            ' range 185 to 204.
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(166, 0) / ParameterArray_GC2111_R4(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(167, 0) / ParameterArray_GC2111_R4(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(168, 0) / ParameterArray_GC2111_R4(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(169, 0) / ParameterArray_GC2111_R4(169, 5))
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(170, 0), 151)
            ' Rows 185 to 204 are skipped here and filled later.
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(191, 0), 63)
            ' Row 206 takes code 27 from index 192 at shift 14. The name row 207 follows, so the
            ' group's option rows start one shift higher, at row 208.
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(192, 0), 27)
            ' Row 207 is a name row, so the shift becomes 15.
            frmMain.DataSet_string.Tables(0).Rows(208)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(193, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(194, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(195, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(196, 0) / ParameterArray_GC2111_R4(196, 5))
            ' Code 154 on row 212 is also used on rows 318, 338, 351 and 354. Code 203 on row 214
            ' is used on that row only.
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(197, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(198, 0) / ParameterArray_GC2111_R4(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(199, 0), 203)
            ' Row 215 is followed by name row 216, which sits inside this block rather than at the
            ' head of a group. Rows 217 to 236 are therefore at a shift of 16 and are filled
            ' later.
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(200, 0), 151)
            ' The name rows 216 and 239 are both above row 240, so index 223 lands there at a
            ' shift of 17.
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(221, 0), 64)
            ' Rows 237 and 238, with indices 221 and 222, are at shift 16. Row 1, the fourteen
            ' name rows up to 207 and name row 216 lie above them, while name row 239 lies below.
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(222, 0), 27)
            frmMain.DataSet_string.Tables(0).Rows(240)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(223, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(224, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(225, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(243)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(226, 0) / ParameterArray_GC2111_R4(226, 5))
            ' Rows 244 to 248 alternate between code 151 and scaled rows at shift 17, with indices
            ' 227 to 231. This is the same option-then-value layout as rows 114 to 116.
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(227, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(228, 0) / ParameterArray_GC2111_R4(228, 5))
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(229, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(247)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(230, 0) / ParameterArray_GC2111_R4(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(231, 0), 151)
            ' Rows 249 to 268 are skipped here and filled later.
            frmMain.DataSet_string.Tables(0).Rows(269)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(252, 0), 74)
            ' Row 270, index 253, is the last row at shift 17. Name row 271 lifts every later row
            ' to shift 18, which holds all the way to the last value at row 409, index 391.
            frmMain.DataSet_string.Tables(0).Rows(270)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(253, 0), 27)
            ' Row 271 is a name row, so from here on the shift is 18, which is row 1 plus all
            ' seventeen name rows.
            frmMain.DataSet_string.Tables(0).Rows(272)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(254, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(273)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(255, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(274)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(256, 0), 55)
            ' Row 275, index 257, is the last grouped row before the fill-in lines. The grouped
            ' order picks up again at row 276 with index 258 further down, once every skipped
            ' range has been filled.
            frmMain.DataSet_string.Tables(0).Rows(275)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(257, 0) / ParameterArray_GC2111_R4(257, 5))
            ' These lines fill the row ranges skipped above. No row is written by both passes, so
            ' the order of the two passes does not change the result.
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(76, 0) / ParameterArray_GC2111_R4(76, 5))
            ' All twenty rows from 87 to 106 are scaled, and each index is the row minus 11.
            ' Indices 76 to 95 therefore fill exactly the gap between rows 86 and 107 at the shift
            ' of the stretch around them.
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(77, 0) / ParameterArray_GC2111_R4(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(78, 0) / ParameterArray_GC2111_R4(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(79, 0) / ParameterArray_GC2111_R4(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(80, 0) / ParameterArray_GC2111_R4(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(81, 0) / ParameterArray_GC2111_R4(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(82, 0) / ParameterArray_GC2111_R4(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(83, 0) / ParameterArray_GC2111_R4(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(84, 0) / ParameterArray_GC2111_R4(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(85, 0) / ParameterArray_GC2111_R4(85, 5))
            ' The fill-in lines run after the rows up to 275 are already set. A failure anywhere
            ' here returns False while the grouped rows are updated and rows 276 onward, along
            ' with all the name rows, still hold their earlier contents.
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(86, 0) / ParameterArray_GC2111_R4(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(87, 0) / ParameterArray_GC2111_R4(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(88, 0) / ParameterArray_GC2111_R4(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(89, 0) / ParameterArray_GC2111_R4(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(90, 0) / ParameterArray_GC2111_R4(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(91, 0) / ParameterArray_GC2111_R4(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(92, 0) / ParameterArray_GC2111_R4(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(93, 0) / ParameterArray_GC2111_R4(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(94, 0) / ParameterArray_GC2111_R4(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(95, 0) / ParameterArray_GC2111_R4(95, 5))
            ' This fills rows 123 to 142, which were skipped in the grouped pass. The shift is 12
            ' because rows 1, the ten name rows up to row 77 and row 109 lie above.
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(111, 0) / ParameterArray_GC2111_R4(111, 5))
            ' Like the first fill-in, this run is twenty scaled rows with no conversion code. Each
            ' cell divides by its own column 5 entry; for example, index 111 with a raw 230 and a
            ' divisor of 10 stores 23 on row 123.
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(112, 0) / ParameterArray_GC2111_R4(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(113, 0) / ParameterArray_GC2111_R4(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(114, 0) / ParameterArray_GC2111_R4(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(115, 0) / ParameterArray_GC2111_R4(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(116, 0) / ParameterArray_GC2111_R4(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(117, 0) / ParameterArray_GC2111_R4(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(118, 0) / ParameterArray_GC2111_R4(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(119, 0) / ParameterArray_GC2111_R4(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(120, 0) / ParameterArray_GC2111_R4(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(121, 0) / ParameterArray_GC2111_R4(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(122, 0) / ParameterArray_GC2111_R4(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(123, 0) / ParameterArray_GC2111_R4(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(124, 0) / ParameterArray_GC2111_R4(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(125, 0) / ParameterArray_GC2111_R4(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(126, 0) / ParameterArray_GC2111_R4(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(127, 0) / ParameterArray_GC2111_R4(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(128, 0) / ParameterArray_GC2111_R4(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(129, 0) / ParameterArray_GC2111_R4(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(130, 0) / ParameterArray_GC2111_R4(130, 5))
            ' Rows 153 to 172 alternate between a scaled value and a value offset by 273.
            frmMain.DataSet_string.Tables(0).Rows(153)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(140, 0) / ParameterArray_GC2111_R4(140, 5))
            ' This value is offset, not divided, and the divisor in column 5 is not read. For
            ' example, a raw 300 gives 27.
            frmMain.DataSet_string.Tables(0).Rows(154)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(141, 0) - 273)
            ' In this run the divided rows take the even indices 140 to 158 and the offset rows
            ' take the odd indices 141 to 159. In the table the divided rows are the odd rows 153
            ' to 171 and the offset rows the even rows 154 to 172, because the shift of 13 is odd.
            frmMain.DataSet_string.Tables(0).Rows(155)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(142, 0) / ParameterArray_GC2111_R4(142, 5))
            ' For the offset rows only column 0 is read, so their divisor entries have no effect.
            ' A raw 0 gives -273 and a raw 273 gives 0, so these cells can hold negative numbers,
            ' while the scaled rows next to them use a divisor instead.
            frmMain.DataSet_string.Tables(0).Rows(156)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(143, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(157)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(144, 0) / ParameterArray_GC2111_R4(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(158)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(145, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(159)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(146, 0) / ParameterArray_GC2111_R4(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(160)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(147, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(161)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(148, 0) / ParameterArray_GC2111_R4(148, 5))
            frmMain.DataSet_string.Tables(0).Rows(162)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(149, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(163)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(150, 0) / ParameterArray_GC2111_R4(150, 5))
            frmMain.DataSet_string.Tables(0).Rows(164)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(151, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(165)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(152, 0) / ParameterArray_GC2111_R4(152, 5))
            frmMain.DataSet_string.Tables(0).Rows(166)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(153, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(167)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(154, 0) / ParameterArray_GC2111_R4(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(168)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(155, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(169)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(156, 0) / ParameterArray_GC2111_R4(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(170)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(157, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(171)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(158, 0) / ParameterArray_GC2111_R4(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(172)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(159, 0) - 273)
            ' Rows 185 to 204 repeat the same alternating pattern of scaled value and 273 offset,
            ' at a shift of 14.
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(171, 0) / ParameterArray_GC2111_R4(171, 5))
            ' In this second alternating run, indices 171 to 190 go to rows 185 to 204. The
            ' divided rows have odd indices and the offset rows even ones, which is the reverse of
            ' the run above. The reason is the shift of 14, which is even, so a divided row on an
            ' odd row number now also has an odd index.
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(172, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(173, 0) / ParameterArray_GC2111_R4(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(174, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(175, 0) / ParameterArray_GC2111_R4(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(176, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(177, 0) / ParameterArray_GC2111_R4(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(178, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(179, 0) / ParameterArray_GC2111_R4(179, 5))
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(180, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(195)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(181, 0) / ParameterArray_GC2111_R4(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(182, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(183, 0) / ParameterArray_GC2111_R4(183, 5))
            frmMain.DataSet_string.Tables(0).Rows(198)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(184, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(185, 0) / ParameterArray_GC2111_R4(185, 5))
            frmMain.DataSet_string.Tables(0).Rows(200)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(186, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(187, 0) / ParameterArray_GC2111_R4(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(188, 0) - 273)
            frmMain.DataSet_string.Tables(0).Rows(203)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(189, 0) / ParameterArray_GC2111_R4(189, 5))
            ' Row 204, index 190, is the last offset row; each of the two runs has ten, for twenty
            ' in all. The next fill-in begins at row 217, because rows 205 to 215 were written in
            ' the grouped pass and row 216 takes a name.
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(190, 0) - 273)
            ' This fills rows 217 to 236 at a shift of 16, because name row 216 lies directly
            ' above.
            frmMain.DataSet_string.Tables(0).Rows(217)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(201, 0) / ParameterArray_GC2111_R4(201, 5))
            ' Index 201 on row 217 follows index 200 on row 215 from the grouped pass, so the
            ' array has no gap where name row 216 sits. For example, a raw 1200 with a divisor of
            ' 100 at index 201 stores 12.
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(202, 0) / ParameterArray_GC2111_R4(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(203, 0) / ParameterArray_GC2111_R4(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(204, 0) / ParameterArray_GC2111_R4(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(205, 0) / ParameterArray_GC2111_R4(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(206, 0) / ParameterArray_GC2111_R4(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(223)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(207, 0) / ParameterArray_GC2111_R4(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(224)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(208, 0) / ParameterArray_GC2111_R4(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(225)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(209, 0) / ParameterArray_GC2111_R4(209, 5))
            frmMain.DataSet_string.Tables(0).Rows(226)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(210, 0) / ParameterArray_GC2111_R4(210, 5))
            frmMain.DataSet_string.Tables(0).Rows(227)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(211, 0) / ParameterArray_GC2111_R4(211, 5))
            frmMain.DataSet_string.Tables(0).Rows(228)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(212, 0) / ParameterArray_GC2111_R4(212, 5))
            frmMain.DataSet_string.Tables(0).Rows(229)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(213, 0) / ParameterArray_GC2111_R4(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(230)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(214, 0) / ParameterArray_GC2111_R4(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(231)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(215, 0) / ParameterArray_GC2111_R4(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(232)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(216, 0) / ParameterArray_GC2111_R4(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(217, 0) / ParameterArray_GC2111_R4(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(218, 0) / ParameterArray_GC2111_R4(218, 5))
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(219, 0) / ParameterArray_GC2111_R4(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(220, 0) / ParameterArray_GC2111_R4(220, 5))
            ' This fills rows 249 to 268 at a shift of 17.
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(232, 0) / ParameterArray_GC2111_R4(232, 5))
            ' Indices 232 to 251 go to rows 249 to 268, twenty scaled rows. They pick up straight
            ' after index 231 on row 248 in the grouped pass.
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(233, 0) / ParameterArray_GC2111_R4(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(234, 0) / ParameterArray_GC2111_R4(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(235, 0) / ParameterArray_GC2111_R4(235, 5))
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(236, 0) / ParameterArray_GC2111_R4(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(254)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(237, 0) / ParameterArray_GC2111_R4(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(238, 0) / ParameterArray_GC2111_R4(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(239, 0) / ParameterArray_GC2111_R4(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(240, 0) / ParameterArray_GC2111_R4(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(258)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(241, 0) / ParameterArray_GC2111_R4(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(259)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(242, 0) / ParameterArray_GC2111_R4(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(260)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(243, 0) / ParameterArray_GC2111_R4(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(261)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(244, 0) / ParameterArray_GC2111_R4(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(262)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(245, 0) / ParameterArray_GC2111_R4(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(263)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(246, 0) / ParameterArray_GC2111_R4(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(264)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(247, 0) / ParameterArray_GC2111_R4(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(265)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(248, 0) / ParameterArray_GC2111_R4(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(266)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(249, 0) / ParameterArray_GC2111_R4(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(267)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(250, 0) / ParameterArray_GC2111_R4(250, 5))
            ' Row 268, index 251, is the last fill-in line. The head on row 269 already holds
            ' index 252, so the indices run on without a break across the two passes.
            frmMain.DataSet_string.Tables(0).Rows(268)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(251, 0) / ParameterArray_GC2111_R4(251, 5))
            ' From row 276 the shift stays at 18 to the end. Rows 276 to 293 alternate between two
            ' conversions (123 and 167) in pairs.
            frmMain.DataSet_string.Tables(0).Rows(276)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(258, 0), 123)
            ' Code 123 goes to the even rows 276 to 292 from the even indices 258 to 274. Code 167
            ' goes to the odd rows 277 to 293 from the odd indices 259 to 275. That gives nine
            ' pairs in all, and the pairing only works because the shift of 18 is even.
            frmMain.DataSet_string.Tables(0).Rows(277)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(259, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(278)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(260, 0), 123)
            frmMain.DataSet_string.Tables(0).Rows(279)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(261, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(280)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(262, 0), 123)
            frmMain.DataSet_string.Tables(0).Rows(281)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(263, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(282)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(264, 0), 123)
            frmMain.DataSet_string.Tables(0).Rows(283)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(265, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(284)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(266, 0), 123)
            frmMain.DataSet_string.Tables(0).Rows(285)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(267, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(286)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(268, 0), 123)
            frmMain.DataSet_string.Tables(0).Rows(287)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(269, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(288)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(270, 0), 123)
            frmMain.DataSet_string.Tables(0).Rows(289)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(271, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(290)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(272, 0), 123)
            frmMain.DataSet_string.Tables(0).Rows(291)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(273, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(292)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(274, 0), 123)
            frmMain.DataSet_string.Tables(0).Rows(293)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(275, 0), 167)
            ' Rows 294 to 311 are all scaled values.
            frmMain.DataSet_string.Tables(0).Rows(294)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(276, 0) / ParameterArray_GC2111_R4(276, 5))
            ' These eighteen scaled rows use no conversion code. Each index is the row minus 18;
            ' for example, index 276 with a raw 50 and a divisor of 10 stores 5 on row 294.
            frmMain.DataSet_string.Tables(0).Rows(295)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(277, 0) / ParameterArray_GC2111_R4(277, 5))
            frmMain.DataSet_string.Tables(0).Rows(296)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(278, 0) / ParameterArray_GC2111_R4(278, 5))
            frmMain.DataSet_string.Tables(0).Rows(297)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(279, 0) / ParameterArray_GC2111_R4(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(298)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(280, 0) / ParameterArray_GC2111_R4(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(299)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(281, 0) / ParameterArray_GC2111_R4(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(300)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(282, 0) / ParameterArray_GC2111_R4(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(301)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(283, 0) / ParameterArray_GC2111_R4(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(302)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(284, 0) / ParameterArray_GC2111_R4(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(303)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(285, 0) / ParameterArray_GC2111_R4(285, 5))
            frmMain.DataSet_string.Tables(0).Rows(304)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(286, 0) / ParameterArray_GC2111_R4(286, 5))
            frmMain.DataSet_string.Tables(0).Rows(305)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(287, 0) / ParameterArray_GC2111_R4(287, 5))
            frmMain.DataSet_string.Tables(0).Rows(306)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(288, 0) / ParameterArray_GC2111_R4(288, 5))
            frmMain.DataSet_string.Tables(0).Rows(307)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(289, 0) / ParameterArray_GC2111_R4(289, 5))
            frmMain.DataSet_string.Tables(0).Rows(308)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(290, 0) / ParameterArray_GC2111_R4(290, 5))
            frmMain.DataSet_string.Tables(0).Rows(309)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(291, 0) / ParameterArray_GC2111_R4(291, 5))
            frmMain.DataSet_string.Tables(0).Rows(310)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(292, 0) / ParameterArray_GC2111_R4(292, 5))
            frmMain.DataSet_string.Tables(0).Rows(311)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(293, 0) / ParameterArray_GC2111_R4(293, 5))
            ' From here each row is converted one by one, so the conversion code or scaling has to
            ' match the meaning of that single row.
            frmMain.DataSet_string.Tables(0).Rows(312)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(294, 0), 168)
            ' Code 172 appears only on row 313, between code 168 on row 312 and code 194 on row
            ' 314. Code 194 is used again on row 358.
            frmMain.DataSet_string.Tables(0).Rows(313)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(295, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(314)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(296, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(315)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(297, 0) / ParameterArray_GC2111_R4(297, 5))
            ' Unlike the scaled rows around it, this quotient goes through Convert.ToString. The
            ' value handed to the cell is a String formatted with the current culture, not a
            ' Double, so a raw 25 with a divisor of 10 arrives as the text for 2.5 with the local
            ' decimal separator.
            frmMain.DataSet_string.Tables(0).Rows(316)(3) = Convert.ToString(ParameterArray_GC2111_R4(298, 0) / ParameterArray_GC2111_R4(298, 5))
            frmMain.DataSet_string.Tables(0).Rows(317)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(299, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(318)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(300, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(319)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(301, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(320)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(302, 0), 151)
            ' From row 321 to row 336, code 168 rows and scaled rows alternate. Code 168 falls on
            ' the eight odd rows 321 to 335 and the scaled values on the eight even rows 322 to
            ' 336, all with an index of the row minus 18. Row 337 then adds a second scaled row in
            ' a row.
            frmMain.DataSet_string.Tables(0).Rows(321)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(303, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(322)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(304, 0) / ParameterArray_GC2111_R4(304, 5))
            frmMain.DataSet_string.Tables(0).Rows(323)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(305, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(324)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(306, 0) / ParameterArray_GC2111_R4(306, 5))
            frmMain.DataSet_string.Tables(0).Rows(325)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(307, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(326)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(308, 0) / ParameterArray_GC2111_R4(308, 5))
            frmMain.DataSet_string.Tables(0).Rows(327)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(309, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(328)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(310, 0) / ParameterArray_GC2111_R4(310, 5))
            frmMain.DataSet_string.Tables(0).Rows(329)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(311, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(330)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(312, 0) / ParameterArray_GC2111_R4(312, 5))
            frmMain.DataSet_string.Tables(0).Rows(331)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(313, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(332)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(314, 0) / ParameterArray_GC2111_R4(314, 5))
            frmMain.DataSet_string.Tables(0).Rows(333)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(315, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(334)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(316, 0) / ParameterArray_GC2111_R4(316, 5))
            frmMain.DataSet_string.Tables(0).Rows(335)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(317, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(336)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(318, 0) / ParameterArray_GC2111_R4(318, 5))
            frmMain.DataSet_string.Tables(0).Rows(337)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(319, 0) / ParameterArray_GC2111_R4(319, 5))
            ' Code 154 on row 338 is followed by three scaled rows, 339 to 341. Then comes code
            ' 169 on row 342, which appears on that row only.
            frmMain.DataSet_string.Tables(0).Rows(338)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(320, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(339)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(321, 0) / ParameterArray_GC2111_R4(321, 5))
            frmMain.DataSet_string.Tables(0).Rows(340)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(322, 0) / ParameterArray_GC2111_R4(322, 5))
            frmMain.DataSet_string.Tables(0).Rows(341)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(323, 0) / ParameterArray_GC2111_R4(323, 5))
            frmMain.DataSet_string.Tables(0).Rows(342)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(324, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(343)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(325, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(344)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(326, 0) / ParameterArray_GC2111_R4(326, 5))
            ' These two pairs are written out of row order. The index-to-row mapping still holds
            ' (index 328 to row 346, index 327 to row 345), and because each cell is independent
            ' the order has no effect.
            frmMain.DataSet_string.Tables(0).Rows(346)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(328, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(345)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(327, 0) / ParameterArray_GC2111_R4(327, 5))
            frmMain.DataSet_string.Tables(0).Rows(348)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(330, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(347)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(329, 0) / ParameterArray_GC2111_R4(329, 5))
            ' After the swapped pairs the lines return to ascending order. Rows 349 and 350, with
            ' indices 331 and 332, are scaled at the usual shift of 18.
            frmMain.DataSet_string.Tables(0).Rows(349)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(331, 0) / ParameterArray_GC2111_R4(331, 5))
            frmMain.DataSet_string.Tables(0).Rows(350)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(332, 0) / ParameterArray_GC2111_R4(332, 5))
            ' Code 154 on rows 351 and 354 is in each case followed by two scaled rows, 352 and
            ' 353 and then 355 and 356. Code 151 on row 357 comes after them.
            frmMain.DataSet_string.Tables(0).Rows(351)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(333, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(352)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(334, 0) / ParameterArray_GC2111_R4(334, 5))
            frmMain.DataSet_string.Tables(0).Rows(353)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(335, 0) / ParameterArray_GC2111_R4(335, 5))
            frmMain.DataSet_string.Tables(0).Rows(354)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(336, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(355)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(337, 0) / ParameterArray_GC2111_R4(337, 5))
            frmMain.DataSet_string.Tables(0).Rows(356)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(338, 0) / ParameterArray_GC2111_R4(338, 5))
            frmMain.DataSet_string.Tables(0).Rows(357)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(339, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(358)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(340, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(359)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(341, 0), 151)
            ' Code 156 appears only on row 360, between two code 151 rows at 359 and 361.
            frmMain.DataSet_string.Tables(0).Rows(360)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(342, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(361)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(343, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(362)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(344, 0) / ParameterArray_GC2111_R4(344, 5))
            frmMain.DataSet_string.Tables(0).Rows(363)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(345, 0) / ParameterArray_GC2111_R4(345, 5))
            frmMain.DataSet_string.Tables(0).Rows(364)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(346, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(365)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(347, 0) / ParameterArray_GC2111_R4(347, 5))
            frmMain.DataSet_string.Tables(0).Rows(366)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(348, 0) / ParameterArray_GC2111_R4(348, 5))
            frmMain.DataSet_string.Tables(0).Rows(367)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(349, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(368)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(350, 0) / ParameterArray_GC2111_R4(350, 5))
            frmMain.DataSet_string.Tables(0).Rows(369)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(351, 0) / ParameterArray_GC2111_R4(351, 5))
            frmMain.DataSet_string.Tables(0).Rows(370)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(352, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(371)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(353, 0) / ParameterArray_GC2111_R4(353, 5))
            frmMain.DataSet_string.Tables(0).Rows(372)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(354, 0) / ParameterArray_GC2111_R4(354, 5))
            ' The raw value is turned into text with no divisor applied.
            frmMain.DataSet_string.Tables(0).Rows(373)(3) = Convert.ToString(ParameterArray_GC2111_R4(355, 0))
            frmMain.DataSet_string.Tables(0).Rows(374)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(356, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(375)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(357, 0) / ParameterArray_GC2111_R4(357, 5))
            frmMain.DataSet_string.Tables(0).Rows(376)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(358, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(377)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(359, 0), 151)
            ' Rows 376, 377 and 378 are three code 151 rows in a row, with indices 358 to 360.
            ' Three scaled rows, 379 to 381, follow them.
            frmMain.DataSet_string.Tables(0).Rows(378)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(360, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(379)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(361, 0) / ParameterArray_GC2111_R4(361, 5))
            frmMain.DataSet_string.Tables(0).Rows(380)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(362, 0) / ParameterArray_GC2111_R4(362, 5))
            frmMain.DataSet_string.Tables(0).Rows(381)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(363, 0) / ParameterArray_GC2111_R4(363, 5))
            frmMain.DataSet_string.Tables(0).Rows(382)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(364, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(383)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(365, 0) / ParameterArray_GC2111_R4(365, 5))
            ' Conversion 175 appears only on this row.
            frmMain.DataSet_string.Tables(0).Rows(384)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(366, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(385)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(367, 0) / ParameterArray_GC2111_R4(367, 5))
            frmMain.DataSet_string.Tables(0).Rows(386)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(368, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(387)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(369, 0) / ParameterArray_GC2111_R4(369, 5))
            frmMain.DataSet_string.Tables(0).Rows(388)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(370, 0) / ParameterArray_GC2111_R4(370, 5))
            frmMain.DataSet_string.Tables(0).Rows(389)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(371, 0) / ParameterArray_GC2111_R4(371, 5))
            frmMain.DataSet_string.Tables(0).Rows(390)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(372, 0) / ParameterArray_GC2111_R4(372, 5))
            frmMain.DataSet_string.Tables(0).Rows(391)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(373, 0) / ParameterArray_GC2111_R4(373, 5))
            ' Code 159 on rows 392, 395 and 398 is the same code that the middle option row of
            ' every group uses. Rows 392 and 395 are each followed by two scaled rows, and row 398
            ' by three.
            frmMain.DataSet_string.Tables(0).Rows(392)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(374, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(393)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(375, 0) / ParameterArray_GC2111_R4(375, 5))
            frmMain.DataSet_string.Tables(0).Rows(394)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(376, 0) / ParameterArray_GC2111_R4(376, 5))
            frmMain.DataSet_string.Tables(0).Rows(395)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(377, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(396)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(378, 0) / ParameterArray_GC2111_R4(378, 5))
            frmMain.DataSet_string.Tables(0).Rows(397)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(379, 0) / ParameterArray_GC2111_R4(379, 5))
            frmMain.DataSet_string.Tables(0).Rows(398)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(380, 0), 159)
            frmMain.DataSet_string.Tables(0).Rows(399)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(381, 0) / ParameterArray_GC2111_R4(381, 5))
            frmMain.DataSet_string.Tables(0).Rows(400)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(382, 0) / ParameterArray_GC2111_R4(382, 5))
            frmMain.DataSet_string.Tables(0).Rows(401)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(383, 0) / ParameterArray_GC2111_R4(383, 5))
            frmMain.DataSet_string.Tables(0).Rows(402)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(384, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(403)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(385, 0) / ParameterArray_GC2111_R4(385, 5))
            frmMain.DataSet_string.Tables(0).Rows(404)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(386, 0), 151)
            ' Conversion 155 appears only on this row.
            frmMain.DataSet_string.Tables(0).Rows(405)(3) = GetStringFromInteger(ParameterArray_GC2111_R4(387, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(406)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(388, 0) / ParameterArray_GC2111_R4(388, 5))
            frmMain.DataSet_string.Tables(0).Rows(407)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(389, 0) / ParameterArray_GC2111_R4(389, 5))
            frmMain.DataSet_string.Tables(0).Rows(408)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(390, 0) / ParameterArray_GC2111_R4(390, 5))
            ' Row 409 with index 391 is the last value cell. Apart from the index taken from
            ' NumberOfAuxiliaryStings, the largest array index read is 391. The array therefore
            ' needs at least 392 entries in its first dimension and six in its second, because
            ' column 5 is read. The table needs at least 410 rows and four columns, or a lookup
            ' throws and the method returns False.
            frmMain.DataSet_string.Tables(0).Rows(409)(3) = Convert.ToDouble(ParameterArray_GC2111_R4(391, 0) / ParameterArray_GC2111_R4(391, 5))

            'Here I check correctness of sequence assumption
            Dim aux_test As Double
            aux_test = Convert.ToDouble(ParameterArray_GC2111_R4(391, 0) / ParameterArray_GC2111_R4(391, 5))

            ' Auxiliary input names go into the rows that the value pass left untouched, so no
            ' device value is overwritten. Rows 22 to 70 are spaced six rows apart, one per group.
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' The names are read by literal index 0 to 17, so Aux_Inputs_Strings must hold at
            ' least 18 entries. A shorter array throws here, after every value cell is already
            ' written, and the method returns False without binding the grid.
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = myDefinitions.Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = myDefinitions.Aux_Inputs_Strings(8)
            ' The name of the tenth input goes to row 77, not row 76, because of the extra row 75
            ' in that group.
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = myDefinitions.Aux_Inputs_Strings(9)
            ' From row 109 on, the name rows are no longer evenly spaced. Rows 109, 145, 175, 207,
            ' 239 and 271 each sit directly after a 27 selection row written above, as rows 22 to
            ' 77 do. Moving a group therefore means moving its name line here to match.
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = myDefinitions.Aux_Inputs_Strings(10)
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = myDefinitions.Aux_Inputs_Strings(11)
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = myDefinitions.Aux_Inputs_Strings(12)
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = myDefinitions.Aux_Inputs_Strings(13)
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = myDefinitions.Aux_Inputs_Strings(14)
            frmMain.DataSet_string.Tables(0).Rows(271)(3) = myDefinitions.Aux_Inputs_Strings(15)
            ' String 16 goes to row 216, which lies between rows 207 and 239 in row order. The
            ' string index order therefore does not follow the row order, and a new name row has
            ' to shift every value row below it.
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = myDefinitions.Aux_Inputs_Strings(16)

            ' Row 1 holds the last string. That row is why index 1 starts at row 2 and the shift
            ' begins at 1 rather than 0.
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = myDefinitions.Aux_Inputs_Strings(17)

            ' The table is bound only after every cell has been set. If any earlier line throws,
            ' this line is skipped and the grid keeps whatever source it had before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch
            ' Every exception ends here and the caller sees only False, with no detail of which
            ' row or index failed.
            Return False
        End Try
        ' This is reached only when all assignments and the binding have finished.
        Return True
    End Function
End Module
