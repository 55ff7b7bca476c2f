Option Strict Off
Option Explicit On

Partial Module M_GC2111_31__R1

#Region "Import Configuration Dialog Code "
	''' <summary>
	''' Copies the configuration read from the device (Parameter_array_2_1) into column 3 of the
	''' first table of frmMain.DataSet_string. It then binds that table to the grid on frmFinalise.
	''' It returns True only when every row was written and the grid bound, and False on any
	''' exception. The table must already hold at least 362 rows and four columns.
	''' Parameter_array_2_1 must have at least 345 rows and six columns, and Aux_Inputs_Strings at
	''' least 17 entries. If any of them is shorter, the method throws and returns False. It sets a
	''' DataGridView's source, so under Windows Forms rules it belongs on the UI thread.
	''' </summary>
	Public Function PrepareDatatable_2_1() As Boolean

		' Every write below stands alone. A failure part-way keeps the rows already written and
		' leaves the later rows with their old values. Nothing is rolled back.
		Try

			' Table names must be unique inside a DataSet. If another table there is already
			' called "v2_1", this throws DuplicateNameException and the method returns False
			' before any value is written.
			frmMain.DataSet_string.Tables(0).TableName = "v2_1"

			#Region "General"

			' Row 0 always gets the constant 1.0, never a value from the device.
			frmMain.DataSet_string.Tables(0).Rows(0)(3) = Convert.ToDouble(1)
			#End Region

			#Region "Generator Transformer Protection"

			' Each row reads the array row at its own index minus an offset. The offset starts at
			' 1, so row 2 reads index 1. It grows by one after each row that takes a text from
			' Aux_Inputs_Strings instead. For example, row 19 reads index 17 because row 18 holds
			' aux text 0, and row 213 reads index 196 after sixteen aux rows. Keep this in step
			' when inserting a row or a parameter, or every later value shifts. The second
			' argument to GetStringFromInteger is a fixed number for each row and must move with
			' the row.
			frmMain.DataSet_string.Tables(0).Rows(2)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(1, 0), 193)
			' Row 3 reads index 2 and still uses offset 1. Up to row 17 every row reads the array
			' index one below its own number, so rows 2 to 17 read indices 1 to 16 with no gaps.
			' Rows 3, 5, 10 and 14 all pass 151, so they go through the same conversion call.
			frmMain.DataSet_string.Tables(0).Rows(3)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(2, 0), 151)
			' Scaled settings divide the raw value in column 0 by the divisor in column 5 of the
			' same array row. For example, raw 125 with divisor 10 shows 12.5. The VB "/" operator
			' always divides in floating point, so the fraction is kept even for whole-number
			' operands. If column 5 is 0 and the elements are integral or Double, the result is
			' Infinity or NaN. That result is stored as is and never reaches the Catch.
			frmMain.DataSet_string.Tables(0).Rows(4)(3) = Convert.ToDouble(Parameter_array_2_1(3, 0) / Parameter_array_2_1(3, 5))
			' Row 5 reads index 4. Text rows read only column 0 of their array row. Column 5 is
			' read only by the scaled rows, so a text row's divisor is never used in this method.
			frmMain.DataSet_string.Tables(0).Rows(5)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(4, 0), 151)
			' Row 6 reads index 5. It is the only row in the method that passes 182, so changing
			' that number changes only this row's text.
			frmMain.DataSet_string.Tables(0).Rows(6)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(5, 0), 182)
			' Row 7 reads index 6 and divides column 0 of array row 6 by column 5 of that same
			' row. Each scaled row carries its own divisor, so neighbouring rows can show
			' different precision. For example, raw 75 over 10 gives 7.5, while raw 75 over 100
			' gives 0.75.
			frmMain.DataSet_string.Tables(0).Rows(7)(3) = Convert.ToDouble(Parameter_array_2_1(6, 0) / Parameter_array_2_1(6, 5))
			' Row 8 reads index 7. No other row passes 184.
			frmMain.DataSet_string.Tables(0).Rows(8)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(7, 0), 184)
			' Row 9 reads index 8. 198 is also used only here.
			frmMain.DataSet_string.Tables(0).Rows(9)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(8, 0), 198)
			' Row 10 reads index 9 and passes 151, the number that more rows in this method share
			' than any other.
			frmMain.DataSet_string.Tables(0).Rows(10)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(9, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(11)(3) = Convert.ToDouble(Parameter_array_2_1(10, 0) / Parameter_array_2_1(10, 5))
			frmMain.DataSet_string.Tables(0).Rows(12)(3) = Convert.ToDouble(Parameter_array_2_1(11, 0) / Parameter_array_2_1(11, 5))
			frmMain.DataSet_string.Tables(0).Rows(13)(3) = Convert.ToDouble(Parameter_array_2_1(12, 0) / Parameter_array_2_1(12, 5))
			' Row 14 reads index 13 and passes 151.
			frmMain.DataSet_string.Tables(0).Rows(14)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(13, 0), 151)
			' Row 15 reads index 14. Scaled Doubles and text results share column 3, so that
			' column's data type must accept both. A value the column cannot take makes the
			' assignment throw. The method then returns False, and every row before it has already
			' been written.
			frmMain.DataSet_string.Tables(0).Rows(15)(3) = Convert.ToDouble(Parameter_array_2_1(14, 0) / Parameter_array_2_1(14, 5))
			' Row 16 reads index 15 and is the last row before the repeating blocks. Index 16 goes
			' to row 17, where offset 1 still holds.
			frmMain.DataSet_string.Tables(0).Rows(16)(3) = Convert.ToDouble(Parameter_array_2_1(15, 0) / Parameter_array_2_1(15, 5))
			' Rows 17 to 70 repeat a six-row block: a text (9), an aux text row, texts (166),
			' (159) and (55), then one scaled value. Block k starts at row 17 + 6k. The nine
			' blocks end at row 70.
			frmMain.DataSet_string.Tables(0).Rows(17)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(16, 0), 9)
			' The offset is now 2 because row 18 is the aux text row of the first block.
			frmMain.DataSet_string.Tables(0).Rows(19)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(17, 0), 166)
			' Row 20 reads index 18 and passes 159. It uses offset 2 because the first block's aux
			' row, 18, sits above it.
			frmMain.DataSet_string.Tables(0).Rows(20)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(18, 0), 159)
			' Row 21 reads index 19. Inside a block the texts pass 9, 166, 159 and 55 in that
			' order. A setting moved within a block must take its number with it.
			frmMain.DataSet_string.Tables(0).Rows(21)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(19, 0), 55)
			' Row 22 reads index 20 and closes the first block. Every block ends on one scaled
			' value.
			frmMain.DataSet_string.Tables(0).Rows(22)(3) = Convert.ToDouble(Parameter_array_2_1(20, 0) / Parameter_array_2_1(20, 5))
			' The second block starts at row 23 = 17 + 6 × 1 and reads index 21. Its offset is
			' still 2, because its own aux row, 24, comes after this row.
			frmMain.DataSet_string.Tables(0).Rows(23)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(21, 0), 9)
			' Row 25 reads index 22, since aux row 24 raised the offset to 3. In every block, the
			' rows after the aux row sit one step further from their index than the block's first
			' row.
			frmMain.DataSet_string.Tables(0).Rows(25)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(22, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(26)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(23, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(27)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(24, 0), 55)
			frmMain.DataSet_string.Tables(0).Rows(28)(3) = Convert.ToDouble(Parameter_array_2_1(25, 0) / Parameter_array_2_1(25, 5))
			' The third block starts at row 29 = 17 + 6 × 2 and reads index 26 with offset 3.
			frmMain.DataSet_string.Tables(0).Rows(29)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(26, 0), 9)
			' Row 31 reads index 27 with offset 4, after aux row 30.
			frmMain.DataSet_string.Tables(0).Rows(31)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(27, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(32)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(28, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(33)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(29, 0), 55)
			frmMain.DataSet_string.Tables(0).Rows(34)(3) = Convert.ToDouble(Parameter_array_2_1(30, 0) / Parameter_array_2_1(30, 5))
			' The fourth block starts at row 35 and reads index 31. Its aux row is 36, and row 37
			' then reads index 32.
			frmMain.DataSet_string.Tables(0).Rows(35)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(31, 0), 9)
			frmMain.DataSet_string.Tables(0).Rows(37)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(32, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(38)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(33, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(39)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(34, 0), 55)
			frmMain.DataSet_string.Tables(0).Rows(40)(3) = Convert.ToDouble(Parameter_array_2_1(35, 0) / Parameter_array_2_1(35, 5))
			' The fifth block starts at row 41 and reads index 36. The offset is 5 before aux row
			' 42 and 6 after it, so row 43 reads index 37.
			frmMain.DataSet_string.Tables(0).Rows(41)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(36, 0), 9)
			frmMain.DataSet_string.Tables(0).Rows(43)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(37, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(44)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(38, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(45)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(39, 0), 55)
			frmMain.DataSet_string.Tables(0).Rows(46)(3) = Convert.ToDouble(Parameter_array_2_1(40, 0) / Parameter_array_2_1(40, 5))
			' The sixth block starts at row 47 and reads index 41. Its aux row is 48.
			frmMain.DataSet_string.Tables(0).Rows(47)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(41, 0), 9)
			frmMain.DataSet_string.Tables(0).Rows(49)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(42, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(50)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(43, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(51)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(44, 0), 55)
			frmMain.DataSet_string.Tables(0).Rows(52)(3) = Convert.ToDouble(Parameter_array_2_1(45, 0) / Parameter_array_2_1(45, 5))
			' The seventh block starts at row 53 and reads index 46. Its aux row is 54.
			frmMain.DataSet_string.Tables(0).Rows(53)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(46, 0), 9)
			frmMain.DataSet_string.Tables(0).Rows(55)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(47, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(56)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(48, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(57)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(49, 0), 55)
			frmMain.DataSet_string.Tables(0).Rows(58)(3) = Convert.ToDouble(Parameter_array_2_1(50, 0) / Parameter_array_2_1(50, 5))
			' The eighth block starts at row 59 and reads index 51. Its aux row is 60.
			frmMain.DataSet_string.Tables(0).Rows(59)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(51, 0), 9)
			frmMain.DataSet_string.Tables(0).Rows(61)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(52, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(62)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(53, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(63)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(54, 0), 55)
			frmMain.DataSet_string.Tables(0).Rows(64)(3) = Convert.ToDouble(Parameter_array_2_1(55, 0) / Parameter_array_2_1(55, 5))
			' The ninth and last plain block starts at row 65 and reads index 56. After aux row
			' 66, rows 67 to 70 read indices 57 to 60 with offset 10.
			frmMain.DataSet_string.Tables(0).Rows(65)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(56, 0), 9)
			frmMain.DataSet_string.Tables(0).Rows(67)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(57, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(68)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(58, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(69)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(59, 0), 55)
			' Row 70 reads index 60. The next index, 61, goes to row 71, so offset 10 carries
			' across into the next block.
			frmMain.DataSet_string.Tables(0).Rows(70)(3) = Convert.ToDouble(Parameter_array_2_1(60, 0) / Parameter_array_2_1(60, 5))
			' Row 71 puts an extra text (65) in front of the same block, so this block runs from
			' row 71 to 77 with its aux row at 73.
			frmMain.DataSet_string.Tables(0).Rows(71)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(61, 0), 65)
			' Row 72 reads index 62 and passes 9. The extra leading text at row 71 pushes this
			' block's aux row to 73. The six-row step of the earlier blocks would have put it at
			' 72.
			frmMain.DataSet_string.Tables(0).Rows(72)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(62, 0), 9)
			' Row 74 reads index 63 with offset 11, after aux row 73.
			frmMain.DataSet_string.Tables(0).Rows(74)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(63, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(75)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(64, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(76)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(65, 0), 55)
			' Row 77 reads index 66 and closes this seven-row block.
			frmMain.DataSet_string.Tables(0).Rows(77)(3) = Convert.ToDouble(Parameter_array_2_1(66, 0) / Parameter_array_2_1(66, 5))
			' Rows 78 to 82 alternate texts (151) and scaled values. After them the next rows, 83
			' to 102, are filled in the System Transformer part below.
			frmMain.DataSet_string.Tables(0).Rows(78)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(67, 0), 151)
			' Row 79 reads index 68 and row 81 reads index 70. Each takes its divisor from column
			' 5 of its own array row.
			frmMain.DataSet_string.Tables(0).Rows(79)(3) = Convert.ToDouble(Parameter_array_2_1(68, 0) / Parameter_array_2_1(68, 5))
			frmMain.DataSet_string.Tables(0).Rows(80)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(69, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(81)(3) = Convert.ToDouble(Parameter_array_2_1(70, 0) / Parameter_array_2_1(70, 5))
			' Row 82 reads index 71. Indices 72 to 91 are used by rows 83 to 102 in the System
			' Transformer part, and this part picks up again at row 103 with index 92.
			frmMain.DataSet_string.Tables(0).Rows(82)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(71, 0), 151)
			' The block returns at row 103 with a leading text (67) and its aux row at 105. From
			' here the offset is 11, so row 103 reads index 92.
			frmMain.DataSet_string.Tables(0).Rows(103)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(92, 0), 67)
			' Row 104 reads index 93 and passes 9. The offset is still 11 because the block's aux
			' row, 105, comes next.
			frmMain.DataSet_string.Tables(0).Rows(104)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(93, 0), 9)
			' Row 106 reads index 94 with offset 12, after aux row 105.
			frmMain.DataSet_string.Tables(0).Rows(106)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(94, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(107)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(95, 0), 159)
			' Row 108 reads index 96 and passes 55, the last text of the block's standard
			' sequence.
			frmMain.DataSet_string.Tables(0).Rows(108)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(96, 0), 55)
			' Rows 109 to 117 read indices 97 to 105 with offset 12, after the aux row at 105.
			frmMain.DataSet_string.Tables(0).Rows(109)(3) = Convert.ToDouble(Parameter_array_2_1(97, 0) / Parameter_array_2_1(97, 5))
			' Row 110 reads index 98 and passes 151. From here to row 118, texts with 151 and
			' scaled values mix with no fixed rhythm. Check each row's kind before editing it.
			frmMain.DataSet_string.Tables(0).Rows(110)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(98, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(111)(3) = Convert.ToDouble(Parameter_array_2_1(99, 0) / Parameter_array_2_1(99, 5))
			frmMain.DataSet_string.Tables(0).Rows(112)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(100, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(113)(3) = Convert.ToDouble(Parameter_array_2_1(101, 0) / Parameter_array_2_1(101, 5))
			' Rows 113 and 114 are consecutive scaled rows that read indices 101 and 102.
			frmMain.DataSet_string.Tables(0).Rows(114)(3) = Convert.ToDouble(Parameter_array_2_1(102, 0) / Parameter_array_2_1(102, 5))
			frmMain.DataSet_string.Tables(0).Rows(115)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(103, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(Parameter_array_2_1(104, 0) / Parameter_array_2_1(104, 5))
			frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(Parameter_array_2_1(105, 0) / Parameter_array_2_1(105, 5))
			' Row 118 reads index 106 and is the last row here before rows 119 to 138. Their
			' indices, 107 to 126, are written in the System Transformer part.
			frmMain.DataSet_string.Tables(0).Rows(118)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(106, 0), 151)
			' The same leading-text block again, with (68), its aux row at 141 and offset 12. Rows
			' 119 to 138 in between are filled in the System Transformer part.
			frmMain.DataSet_string.Tables(0).Rows(139)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(127, 0), 68)
			' Row 140 reads index 128 and passes 9, with offset 12.
			frmMain.DataSet_string.Tables(0).Rows(140)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(128, 0), 9)
			' Row 142 reads index 129 with offset 13, after aux row 141.
			frmMain.DataSet_string.Tables(0).Rows(142)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(129, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(143)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(130, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(144)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(131, 0), 55)
			' Row 145 reads index 132 and closes the block. Rows 146 to 148 follow with two texts
			' and one scaled value.
			frmMain.DataSet_string.Tables(0).Rows(145)(3) = Convert.ToDouble(Parameter_array_2_1(132, 0) / Parameter_array_2_1(132, 5))
			' Row 146 reads index 133 and passes 153, a number that only row 300 also passes.
			frmMain.DataSet_string.Tables(0).Rows(146)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(133, 0), 153)
			frmMain.DataSet_string.Tables(0).Rows(147)(3) = Convert.ToDouble(Parameter_array_2_1(134, 0) / Parameter_array_2_1(134, 5))
			' Row 148 reads index 135. Indices 136 to 155 belong to the Busbar rows 149 to 168,
			' and this part picks up again at row 169 with index 156.
			frmMain.DataSet_string.Tables(0).Rows(148)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(135, 0), 151)
			' The block again with (62) and its aux row at 171. Rows 149 to 168 before it are
			' filled in the Busbar part.
			frmMain.DataSet_string.Tables(0).Rows(169)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(156, 0), 62)
			' Row 170 reads index 157 and passes 9, with offset 13.
			frmMain.DataSet_string.Tables(0).Rows(170)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(157, 0), 9)
			' Row 172 reads index 158 with offset 14, after aux row 171.
			frmMain.DataSet_string.Tables(0).Rows(172)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(158, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(173)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(159, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(174)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(160, 0), 55)
			' Row 175 reads index 161 and closes the block.
			frmMain.DataSet_string.Tables(0).Rows(175)(3) = Convert.ToDouble(Parameter_array_2_1(161, 0) / Parameter_array_2_1(161, 5))
			' Rows 176 to 179 read indices 162 to 165 with offset 14. Row 180 is an aux text row,
			' so the Line part below starts at offset 15.
			frmMain.DataSet_string.Tables(0).Rows(176)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(162, 0), 154)
			' Row 177 reads index 163. It is a scaled value between the texts that pass 154 and
			' 203.
			frmMain.DataSet_string.Tables(0).Rows(177)(3) = Convert.ToDouble(Parameter_array_2_1(163, 0) / Parameter_array_2_1(163, 5))
			frmMain.DataSet_string.Tables(0).Rows(178)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(164, 0), 203)
			' Row 179 reads index 165. Row 180 is filled from Aux_Inputs_Strings(14), so row 181
			' reads index 166.
			frmMain.DataSet_string.Tables(0).Rows(179)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(165, 0), 151)
			' The last block of this part, with (63), its aux row at 203 and offset 15. Rows 204
			' to 211 then use offset 16.
			frmMain.DataSet_string.Tables(0).Rows(201)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(186, 0), 63)
			' Row 202 reads index 187 and passes 9, with offset 15.
			frmMain.DataSet_string.Tables(0).Rows(202)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(187, 0), 9)
			' Row 204 reads index 188 with offset 16, after aux row 203.
			frmMain.DataSet_string.Tables(0).Rows(204)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(188, 0), 166)
			frmMain.DataSet_string.Tables(0).Rows(205)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(189, 0), 159)
			' Row 206 reads index 190 and passes 55. It holds the same place in its block as rows
			' 144 and 174 do in theirs.
			frmMain.DataSet_string.Tables(0).Rows(206)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(190, 0), 55)
			frmMain.DataSet_string.Tables(0).Rows(207)(3) = Convert.ToDouble(Parameter_array_2_1(191, 0) / Parameter_array_2_1(191, 5))
			' Rows 208 to 211 repeat the pattern of rows 176 to 179: a text with 154, a scaled
			' value, a text with 203 and a text with 151. They read indices 192 to 195, each 16
			' below its row number.
			frmMain.DataSet_string.Tables(0).Rows(208)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(192, 0), 154)
			frmMain.DataSet_string.Tables(0).Rows(209)(3) = Convert.ToDouble(Parameter_array_2_1(193, 0) / Parameter_array_2_1(193, 5))
			frmMain.DataSet_string.Tables(0).Rows(210)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(194, 0), 203)
			' Row 211 reads index 195. Rows 201 to 212 hold ten settings and two aux texts, so
			' those twelve rows use only ten indices, 186 to 195.
			frmMain.DataSet_string.Tables(0).Rows(211)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(195, 0), 151)

			#End Region

			#Region "System Transformer Protection"

			' Rows 83 to 102 read indices 72 to 91 with offset 11. Rows 119 to 138 read indices
			' 107 to 126 with offset 12. All of them are scaled by column 5. The parts are grouped
			' by kind of setting, not by row order, so rows from different parts interleave.
			frmMain.DataSet_string.Tables(0).Rows(83)(3) = Convert.ToDouble(Parameter_array_2_1(72, 0) / Parameter_array_2_1(72, 5))
			' Row 84 reads index 73. Across this run, row r reads index r − 11. For example, row
			' 95 reads index 84.
			frmMain.DataSet_string.Tables(0).Rows(84)(3) = Convert.ToDouble(Parameter_array_2_1(73, 0) / Parameter_array_2_1(73, 5))
			frmMain.DataSet_string.Tables(0).Rows(85)(3) = Convert.ToDouble(Parameter_array_2_1(74, 0) / Parameter_array_2_1(74, 5))
			frmMain.DataSet_string.Tables(0).Rows(86)(3) = Convert.ToDouble(Parameter_array_2_1(75, 0) / Parameter_array_2_1(75, 5))
			frmMain.DataSet_string.Tables(0).Rows(87)(3) = Convert.ToDouble(Parameter_array_2_1(76, 0) / Parameter_array_2_1(76, 5))
			frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(Parameter_array_2_1(77, 0) / Parameter_array_2_1(77, 5))
			frmMain.DataSet_string.Tables(0).Rows(89)(3) = Convert.ToDouble(Parameter_array_2_1(78, 0) / Parameter_array_2_1(78, 5))
			frmMain.DataSet_string.Tables(0).Rows(90)(3) = Convert.ToDouble(Parameter_array_2_1(79, 0) / Parameter_array_2_1(79, 5))
			frmMain.DataSet_string.Tables(0).Rows(91)(3) = Convert.ToDouble(Parameter_array_2_1(80, 0) / Parameter_array_2_1(80, 5))
			frmMain.DataSet_string.Tables(0).Rows(92)(3) = Convert.ToDouble(Parameter_array_2_1(81, 0) / Parameter_array_2_1(81, 5))
			frmMain.DataSet_string.Tables(0).Rows(93)(3) = Convert.ToDouble(Parameter_array_2_1(82, 0) / Parameter_array_2_1(82, 5))
			frmMain.DataSet_string.Tables(0).Rows(94)(3) = Convert.ToDouble(Parameter_array_2_1(83, 0) / Parameter_array_2_1(83, 5))
			frmMain.DataSet_string.Tables(0).Rows(95)(3) = Convert.ToDouble(Parameter_array_2_1(84, 0) / Parameter_array_2_1(84, 5))
			frmMain.DataSet_string.Tables(0).Rows(96)(3) = Convert.ToDouble(Parameter_array_2_1(85, 0) / Parameter_array_2_1(85, 5))
			frmMain.DataSet_string.Tables(0).Rows(97)(3) = Convert.ToDouble(Parameter_array_2_1(86, 0) / Parameter_array_2_1(86, 5))
			frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(Parameter_array_2_1(87, 0) / Parameter_array_2_1(87, 5))
			frmMain.DataSet_string.Tables(0).Rows(99)(3) = Convert.ToDouble(Parameter_array_2_1(88, 0) / Parameter_array_2_1(88, 5))
			frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(Parameter_array_2_1(89, 0) / Parameter_array_2_1(89, 5))
			frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(Parameter_array_2_1(90, 0) / Parameter_array_2_1(90, 5))
			' Row 102 reads index 91 and is the last of this run. The fifteen indices 92 to 106
			' went to rows 103 to 118, which include one aux row, 105. That aux row is why the
			' next run starts at row 119 with index 107.
			frmMain.DataSet_string.Tables(0).Rows(102)(3) = Convert.ToDouble(Parameter_array_2_1(91, 0) / Parameter_array_2_1(91, 5))
			' Row 119 reads index 107 with offset 12, one more than the run above, because of aux
			' row 105.
			frmMain.DataSet_string.Tables(0).Rows(119)(3) = Convert.ToDouble(Parameter_array_2_1(107, 0) / Parameter_array_2_1(107, 5))
			frmMain.DataSet_string.Tables(0).Rows(120)(3) = Convert.ToDouble(Parameter_array_2_1(108, 0) / Parameter_array_2_1(108, 5))
			frmMain.DataSet_string.Tables(0).Rows(121)(3) = Convert.ToDouble(Parameter_array_2_1(109, 0) / Parameter_array_2_1(109, 5))
			frmMain.DataSet_string.Tables(0).Rows(122)(3) = Convert.ToDouble(Parameter_array_2_1(110, 0) / Parameter_array_2_1(110, 5))
			frmMain.DataSet_string.Tables(0).Rows(123)(3) = Convert.ToDouble(Parameter_array_2_1(111, 0) / Parameter_array_2_1(111, 5))
			frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(Parameter_array_2_1(112, 0) / Parameter_array_2_1(112, 5))
			frmMain.DataSet_string.Tables(0).Rows(125)(3) = Convert.ToDouble(Parameter_array_2_1(113, 0) / Parameter_array_2_1(113, 5))
			frmMain.DataSet_string.Tables(0).Rows(126)(3) = Convert.ToDouble(Parameter_array_2_1(114, 0) / Parameter_array_2_1(114, 5))
			frmMain.DataSet_string.Tables(0).Rows(127)(3) = Convert.ToDouble(Parameter_array_2_1(115, 0) / Parameter_array_2_1(115, 5))
			frmMain.DataSet_string.Tables(0).Rows(128)(3) = Convert.ToDouble(Parameter_array_2_1(116, 0) / Parameter_array_2_1(116, 5))
			' Row 129 reads index 117.
			frmMain.DataSet_string.Tables(0).Rows(129)(3) = Convert.ToDouble(Parameter_array_2_1(117, 0) / Parameter_array_2_1(117, 5))
			frmMain.DataSet_string.Tables(0).Rows(130)(3) = Convert.ToDouble(Parameter_array_2_1(118, 0) / Parameter_array_2_1(118, 5))
			frmMain.DataSet_string.Tables(0).Rows(131)(3) = Convert.ToDouble(Parameter_array_2_1(119, 0) / Parameter_array_2_1(119, 5))
			frmMain.DataSet_string.Tables(0).Rows(132)(3) = Convert.ToDouble(Parameter_array_2_1(120, 0) / Parameter_array_2_1(120, 5))
			frmMain.DataSet_string.Tables(0).Rows(133)(3) = Convert.ToDouble(Parameter_array_2_1(121, 0) / Parameter_array_2_1(121, 5))
			frmMain.DataSet_string.Tables(0).Rows(134)(3) = Convert.ToDouble(Parameter_array_2_1(122, 0) / Parameter_array_2_1(122, 5))
			frmMain.DataSet_string.Tables(0).Rows(135)(3) = Convert.ToDouble(Parameter_array_2_1(123, 0) / Parameter_array_2_1(123, 5))
			frmMain.DataSet_string.Tables(0).Rows(136)(3) = Convert.ToDouble(Parameter_array_2_1(124, 0) / Parameter_array_2_1(124, 5))
			frmMain.DataSet_string.Tables(0).Rows(137)(3) = Convert.ToDouble(Parameter_array_2_1(125, 0) / Parameter_array_2_1(125, 5))
			' Row 138 reads index 126 and is the last row of this part. Index 127 goes to row 139
			' in the generator part.
			frmMain.DataSet_string.Tables(0).Rows(138)(3) = Convert.ToDouble(Parameter_array_2_1(126, 0) / Parameter_array_2_1(126, 5))
			#End Region

			#Region "Busbar Protection"

			' Even rows from 149 to 167 are scaled by column 5 as usual. The odd rows from 150 to
			' 168 follow a different rule.
			frmMain.DataSet_string.Tables(0).Rows(149)(3) = Convert.ToDouble(Parameter_array_2_1(136, 0) / Parameter_array_2_1(136, 5))
			' Subtracts 273 from the raw value instead of dividing. For example, raw 313 shows 40.
			' The column 5 divisor is not used for these rows.
			frmMain.DataSet_string.Tables(0).Rows(150)(3) = Convert.ToDouble(Parameter_array_2_1(137, 0) - 273)
			' Row 151 reads index 138 with offset 13. Column 5 of the odd-indexed array rows 137
			' to 155 is never read, because their rows subtract a constant instead.
			frmMain.DataSet_string.Tables(0).Rows(151)(3) = Convert.ToDouble(Parameter_array_2_1(138, 0) / Parameter_array_2_1(138, 5))
			' Row 152 reads index 139 and subtracts 273. Raw values below 273 give negative
			' results. For example, raw 250 shows −23, and raw 273 shows 0.
			frmMain.DataSet_string.Tables(0).Rows(152)(3) = Convert.ToDouble(Parameter_array_2_1(139, 0) - 273)
			frmMain.DataSet_string.Tables(0).Rows(153)(3) = Convert.ToDouble(Parameter_array_2_1(140, 0) / Parameter_array_2_1(140, 5))
			frmMain.DataSet_string.Tables(0).Rows(154)(3) = Convert.ToDouble(Parameter_array_2_1(141, 0) - 273)
			frmMain.DataSet_string.Tables(0).Rows(155)(3) = Convert.ToDouble(Parameter_array_2_1(142, 0) / Parameter_array_2_1(142, 5))
			frmMain.DataSet_string.Tables(0).Rows(156)(3) = Convert.ToDouble(Parameter_array_2_1(143, 0) - 273)
			frmMain.DataSet_string.Tables(0).Rows(157)(3) = Convert.ToDouble(Parameter_array_2_1(144, 0) / Parameter_array_2_1(144, 5))
			frmMain.DataSet_string.Tables(0).Rows(158)(3) = Convert.ToDouble(Parameter_array_2_1(145, 0) - 273)
			frmMain.DataSet_string.Tables(0).Rows(159)(3) = Convert.ToDouble(Parameter_array_2_1(146, 0) / Parameter_array_2_1(146, 5))
			' Row 160 reads index 147.
			frmMain.DataSet_string.Tables(0).Rows(160)(3) = Convert.ToDouble(Parameter_array_2_1(147, 0) - 273)
			frmMain.DataSet_string.Tables(0).Rows(161)(3) = Convert.ToDouble(Parameter_array_2_1(148, 0) / Parameter_array_2_1(148, 5))
			frmMain.DataSet_string.Tables(0).Rows(162)(3) = Convert.ToDouble(Parameter_array_2_1(149, 0) - 273)
			frmMain.DataSet_string.Tables(0).Rows(163)(3) = Convert.ToDouble(Parameter_array_2_1(150, 0) / Parameter_array_2_1(150, 5))
			frmMain.DataSet_string.Tables(0).Rows(164)(3) = Convert.ToDouble(Parameter_array_2_1(151, 0) - 273)
			frmMain.DataSet_string.Tables(0).Rows(165)(3) = Convert.ToDouble(Parameter_array_2_1(152, 0) / Parameter_array_2_1(152, 5))
			frmMain.DataSet_string.Tables(0).Rows(166)(3) = Convert.ToDouble(Parameter_array_2_1(153, 0) - 273)
			frmMain.DataSet_string.Tables(0).Rows(167)(3) = Convert.ToDouble(Parameter_array_2_1(154, 0) / Parameter_array_2_1(154, 5))
			' Row 168 reads index 155 and is the last Busbar row. Index 156 goes to row 169 in the
			' generator part.
			frmMain.DataSet_string.Tables(0).Rows(168)(3) = Convert.ToDouble(Parameter_array_2_1(155, 0) - 273)
			#End Region

			#Region "Line Protection"

			' Rows 181 to 200 read indices 166 to 185 with offset 15. Rows 213 to 232 read indices
			' 196 to 215 with offset 17, after the aux rows at 203 and 212. Rows 201 to 211
			' between them belong to the generator part above.
			frmMain.DataSet_string.Tables(0).Rows(181)(3) = Convert.ToDouble(Parameter_array_2_1(166, 0) / Parameter_array_2_1(166, 5))
			' Row 182 reads index 167. Across rows 181 to 200, each row reads its row number minus
			' 15.
			frmMain.DataSet_string.Tables(0).Rows(182)(3) = Convert.ToDouble(Parameter_array_2_1(167, 0) / Parameter_array_2_1(167, 5))
			frmMain.DataSet_string.Tables(0).Rows(183)(3) = Convert.ToDouble(Parameter_array_2_1(168, 0) / Parameter_array_2_1(168, 5))
			frmMain.DataSet_string.Tables(0).Rows(184)(3) = Convert.ToDouble(Parameter_array_2_1(169, 0) / Parameter_array_2_1(169, 5))
			frmMain.DataSet_string.Tables(0).Rows(185)(3) = Convert.ToDouble(Parameter_array_2_1(170, 0) / Parameter_array_2_1(170, 5))
			frmMain.DataSet_string.Tables(0).Rows(186)(3) = Convert.ToDouble(Parameter_array_2_1(171, 0) / Parameter_array_2_1(171, 5))
			frmMain.DataSet_string.Tables(0).Rows(187)(3) = Convert.ToDouble(Parameter_array_2_1(172, 0) / Parameter_array_2_1(172, 5))
			frmMain.DataSet_string.Tables(0).Rows(188)(3) = Convert.ToDouble(Parameter_array_2_1(173, 0) / Parameter_array_2_1(173, 5))
			frmMain.DataSet_string.Tables(0).Rows(189)(3) = Convert.ToDouble(Parameter_array_2_1(174, 0) / Parameter_array_2_1(174, 5))
			frmMain.DataSet_string.Tables(0).Rows(190)(3) = Convert.ToDouble(Parameter_array_2_1(175, 0) / Parameter_array_2_1(175, 5))
			' Row 191 reads index 176.
			frmMain.DataSet_string.Tables(0).Rows(191)(3) = Convert.ToDouble(Parameter_array_2_1(176, 0) / Parameter_array_2_1(176, 5))
			frmMain.DataSet_string.Tables(0).Rows(192)(3) = Convert.ToDouble(Parameter_array_2_1(177, 0) / Parameter_array_2_1(177, 5))
			frmMain.DataSet_string.Tables(0).Rows(193)(3) = Convert.ToDouble(Parameter_array_2_1(178, 0) / Parameter_array_2_1(178, 5))
			frmMain.DataSet_string.Tables(0).Rows(194)(3) = Convert.ToDouble(Parameter_array_2_1(179, 0) / Parameter_array_2_1(179, 5))
			frmMain.DataSet_string.Tables(0).Rows(195)(3) = Convert.ToDouble(Parameter_array_2_1(180, 0) / Parameter_array_2_1(180, 5))
			frmMain.DataSet_string.Tables(0).Rows(196)(3) = Convert.ToDouble(Parameter_array_2_1(181, 0) / Parameter_array_2_1(181, 5))
			frmMain.DataSet_string.Tables(0).Rows(197)(3) = Convert.ToDouble(Parameter_array_2_1(182, 0) / Parameter_array_2_1(182, 5))
			frmMain.DataSet_string.Tables(0).Rows(198)(3) = Convert.ToDouble(Parameter_array_2_1(183, 0) / Parameter_array_2_1(183, 5))
			frmMain.DataSet_string.Tables(0).Rows(199)(3) = Convert.ToDouble(Parameter_array_2_1(184, 0) / Parameter_array_2_1(184, 5))
			' Row 200 reads index 185. Index 186 goes to row 201 in the generator part, and this
			' part picks up again at row 213.
			frmMain.DataSet_string.Tables(0).Rows(200)(3) = Convert.ToDouble(Parameter_array_2_1(185, 0) / Parameter_array_2_1(185, 5))
			frmMain.DataSet_string.Tables(0).Rows(213)(3) = Convert.ToDouble(Parameter_array_2_1(196, 0) / Parameter_array_2_1(196, 5))
			frmMain.DataSet_string.Tables(0).Rows(214)(3) = Convert.ToDouble(Parameter_array_2_1(197, 0) / Parameter_array_2_1(197, 5))
			frmMain.DataSet_string.Tables(0).Rows(215)(3) = Convert.ToDouble(Parameter_array_2_1(198, 0) / Parameter_array_2_1(198, 5))
			frmMain.DataSet_string.Tables(0).Rows(216)(3) = Convert.ToDouble(Parameter_array_2_1(199, 0) / Parameter_array_2_1(199, 5))
			frmMain.DataSet_string.Tables(0).Rows(217)(3) = Convert.ToDouble(Parameter_array_2_1(200, 0) / Parameter_array_2_1(200, 5))
			frmMain.DataSet_string.Tables(0).Rows(218)(3) = Convert.ToDouble(Parameter_array_2_1(201, 0) / Parameter_array_2_1(201, 5))
			frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(Parameter_array_2_1(202, 0) / Parameter_array_2_1(202, 5))
			frmMain.DataSet_string.Tables(0).Rows(220)(3) = Convert.ToDouble(Parameter_array_2_1(203, 0) / Parameter_array_2_1(203, 5))
			frmMain.DataSet_string.Tables(0).Rows(221)(3) = Convert.ToDouble(Parameter_array_2_1(204, 0) / Parameter_array_2_1(204, 5))
			frmMain.DataSet_string.Tables(0).Rows(222)(3) = Convert.ToDouble(Parameter_array_2_1(205, 0) / Parameter_array_2_1(205, 5))
			' Row 223 reads index 206.
			frmMain.DataSet_string.Tables(0).Rows(223)(3) = Convert.ToDouble(Parameter_array_2_1(206, 0) / Parameter_array_2_1(206, 5))
			frmMain.DataSet_string.Tables(0).Rows(224)(3) = Convert.ToDouble(Parameter_array_2_1(207, 0) / Parameter_array_2_1(207, 5))
			frmMain.DataSet_string.Tables(0).Rows(225)(3) = Convert.ToDouble(Parameter_array_2_1(208, 0) / Parameter_array_2_1(208, 5))
			frmMain.DataSet_string.Tables(0).Rows(226)(3) = Convert.ToDouble(Parameter_array_2_1(209, 0) / Parameter_array_2_1(209, 5))
			frmMain.DataSet_string.Tables(0).Rows(227)(3) = Convert.ToDouble(Parameter_array_2_1(210, 0) / Parameter_array_2_1(210, 5))
			frmMain.DataSet_string.Tables(0).Rows(228)(3) = Convert.ToDouble(Parameter_array_2_1(211, 0) / Parameter_array_2_1(211, 5))
			frmMain.DataSet_string.Tables(0).Rows(229)(3) = Convert.ToDouble(Parameter_array_2_1(212, 0) / Parameter_array_2_1(212, 5))
			frmMain.DataSet_string.Tables(0).Rows(230)(3) = Convert.ToDouble(Parameter_array_2_1(213, 0) / Parameter_array_2_1(213, 5))
			frmMain.DataSet_string.Tables(0).Rows(231)(3) = Convert.ToDouble(Parameter_array_2_1(214, 0) / Parameter_array_2_1(214, 5))
			' Row 232 reads index 215. Index 216 goes to row 233, the first of the text pairs.
			frmMain.DataSet_string.Tables(0).Rows(232)(3) = Convert.ToDouble(Parameter_array_2_1(215, 0) / Parameter_array_2_1(215, 5))
			#End Region

			#Region "Bus-Bus, Tie, Earth Fault Protection"

			' Rows 233 to 250 are nine pairs of texts (98) and (167). From here to the end the
			' offset stays at 17, because no aux text row comes later.
			frmMain.DataSet_string.Tables(0).Rows(233)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(216, 0), 98)
			' Row 234 reads index 217 and passes 167. The pairs alternate by row parity: odd rows
			' 233 to 249 pass 98, and even rows 234 to 250 pass 167.
			frmMain.DataSet_string.Tables(0).Rows(234)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(217, 0), 167)
			frmMain.DataSet_string.Tables(0).Rows(235)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(218, 0), 98)
			frmMain.DataSet_string.Tables(0).Rows(236)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(219, 0), 167)
			frmMain.DataSet_string.Tables(0).Rows(237)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(220, 0), 98)
			frmMain.DataSet_string.Tables(0).Rows(238)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(221, 0), 167)
			frmMain.DataSet_string.Tables(0).Rows(239)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(222, 0), 98)
			frmMain.DataSet_string.Tables(0).Rows(240)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(223, 0), 167)
			frmMain.DataSet_string.Tables(0).Rows(241)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(224, 0), 98)
			' Row 242 reads index 225.
			frmMain.DataSet_string.Tables(0).Rows(242)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(225, 0), 167)
			frmMain.DataSet_string.Tables(0).Rows(243)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(226, 0), 98)
			frmMain.DataSet_string.Tables(0).Rows(244)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(227, 0), 167)
			frmMain.DataSet_string.Tables(0).Rows(245)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(228, 0), 98)
			frmMain.DataSet_string.Tables(0).Rows(246)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(229, 0), 167)
			frmMain.DataSet_string.Tables(0).Rows(247)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(230, 0), 98)
			frmMain.DataSet_string.Tables(0).Rows(248)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(231, 0), 167)
			frmMain.DataSet_string.Tables(0).Rows(249)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(232, 0), 98)
			' Row 250 reads index 233 and closes the ninth pair.
			frmMain.DataSet_string.Tables(0).Rows(250)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(233, 0), 167)
			' Rows 251 to 268 are all scaled by column 5.
			frmMain.DataSet_string.Tables(0).Rows(251)(3) = Convert.ToDouble(Parameter_array_2_1(234, 0) / Parameter_array_2_1(234, 5))
			' Row 252 reads index 235.
			frmMain.DataSet_string.Tables(0).Rows(252)(3) = Convert.ToDouble(Parameter_array_2_1(235, 0) / Parameter_array_2_1(235, 5))
			frmMain.DataSet_string.Tables(0).Rows(253)(3) = Convert.ToDouble(Parameter_array_2_1(236, 0) / Parameter_array_2_1(236, 5))
			frmMain.DataSet_string.Tables(0).Rows(254)(3) = Convert.ToDouble(Parameter_array_2_1(237, 0) / Parameter_array_2_1(237, 5))
			frmMain.DataSet_string.Tables(0).Rows(255)(3) = Convert.ToDouble(Parameter_array_2_1(238, 0) / Parameter_array_2_1(238, 5))
			frmMain.DataSet_string.Tables(0).Rows(256)(3) = Convert.ToDouble(Parameter_array_2_1(239, 0) / Parameter_array_2_1(239, 5))
			frmMain.DataSet_string.Tables(0).Rows(257)(3) = Convert.ToDouble(Parameter_array_2_1(240, 0) / Parameter_array_2_1(240, 5))
			frmMain.DataSet_string.Tables(0).Rows(258)(3) = Convert.ToDouble(Parameter_array_2_1(241, 0) / Parameter_array_2_1(241, 5))
			frmMain.DataSet_string.Tables(0).Rows(259)(3) = Convert.ToDouble(Parameter_array_2_1(242, 0) / Parameter_array_2_1(242, 5))
			' Row 260 reads index 243.
			frmMain.DataSet_string.Tables(0).Rows(260)(3) = Convert.ToDouble(Parameter_array_2_1(243, 0) / Parameter_array_2_1(243, 5))
			frmMain.DataSet_string.Tables(0).Rows(261)(3) = Convert.ToDouble(Parameter_array_2_1(244, 0) / Parameter_array_2_1(244, 5))
			frmMain.DataSet_string.Tables(0).Rows(262)(3) = Convert.ToDouble(Parameter_array_2_1(245, 0) / Parameter_array_2_1(245, 5))
			frmMain.DataSet_string.Tables(0).Rows(263)(3) = Convert.ToDouble(Parameter_array_2_1(246, 0) / Parameter_array_2_1(246, 5))
			frmMain.DataSet_string.Tables(0).Rows(264)(3) = Convert.ToDouble(Parameter_array_2_1(247, 0) / Parameter_array_2_1(247, 5))
			frmMain.DataSet_string.Tables(0).Rows(265)(3) = Convert.ToDouble(Parameter_array_2_1(248, 0) / Parameter_array_2_1(248, 5))
			frmMain.DataSet_string.Tables(0).Rows(266)(3) = Convert.ToDouble(Parameter_array_2_1(249, 0) / Parameter_array_2_1(249, 5))
			frmMain.DataSet_string.Tables(0).Rows(267)(3) = Convert.ToDouble(Parameter_array_2_1(250, 0) / Parameter_array_2_1(250, 5))
			' Row 268 reads index 251 and is the last scaled row of this part. Index 252 goes to
			' row 269.
			frmMain.DataSet_string.Tables(0).Rows(268)(3) = Convert.ToDouble(Parameter_array_2_1(251, 0) / Parameter_array_2_1(251, 5))
			#End Region

			#Region "Shaft Generator Overruning Protection"

			' Rows 269 to 361 read indices 252 to 344, each row number minus 17.
			frmMain.DataSet_string.Tables(0).Rows(269)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(252, 0), 168)
			' Stores text, not a Double: the raw value plus one, times two. For example, raw 0
			' shows "2" and raw 3 shows "8". Any non-negative raw value gives an even number of at
			' least 2.
			frmMain.DataSet_string.Tables(0).Rows(270)(3) = Convert.ToString((Parameter_array_2_1(253, 0) + 1) * 2)
			' Row 271 reads index 254 and passes 194, which row 311 also passes.
			frmMain.DataSet_string.Tables(0).Rows(271)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(254, 0), 194)
			' Row 272 reads index 255 and stores a Double. Its neighbour, row 273, stores the text
			' form of the same kind of quotient.
			frmMain.DataSet_string.Tables(0).Rows(272)(3) = Convert.ToDouble(Parameter_array_2_1(255, 0) / Parameter_array_2_1(255, 5))
			' Uses the same division as its neighbours, but Convert.ToString turns the result into
			' text. That text follows the current culture, so its decimal separator can differ
			' from how the Double cells are shown.
			frmMain.DataSet_string.Tables(0).Rows(273)(3) = Convert.ToString(Parameter_array_2_1(256, 0) / Parameter_array_2_1(256, 5))
			' Row 274 reads index 257 and passes 151.
			frmMain.DataSet_string.Tables(0).Rows(274)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(257, 0), 151)
			' Row 275 reads index 258 and passes 154, as rows 176, 208, 295, 304 and 307 also do.
			frmMain.DataSet_string.Tables(0).Rows(275)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(258, 0), 154)
			frmMain.DataSet_string.Tables(0).Rows(276)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(259, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(277)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(260, 0), 151)
			' Row 278 reads index 261. Rows 278 to 293 form eight pairs of a text with 168 and a
			' scaled value, reading indices 261 to 276.
			frmMain.DataSet_string.Tables(0).Rows(278)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(261, 0), 168)
			frmMain.DataSet_string.Tables(0).Rows(279)(3) = Convert.ToDouble(Parameter_array_2_1(262, 0) / Parameter_array_2_1(262, 5))
			frmMain.DataSet_string.Tables(0).Rows(280)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(263, 0), 168)
			frmMain.DataSet_string.Tables(0).Rows(281)(3) = Convert.ToDouble(Parameter_array_2_1(264, 0) / Parameter_array_2_1(264, 5))
			frmMain.DataSet_string.Tables(0).Rows(282)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(265, 0), 168)
			frmMain.DataSet_string.Tables(0).Rows(283)(3) = Convert.ToDouble(Parameter_array_2_1(266, 0) / Parameter_array_2_1(266, 5))
			frmMain.DataSet_string.Tables(0).Rows(284)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(267, 0), 168)
			frmMain.DataSet_string.Tables(0).Rows(285)(3) = Convert.ToDouble(Parameter_array_2_1(268, 0) / Parameter_array_2_1(268, 5))
			' Row 286 reads index 269.
			frmMain.DataSet_string.Tables(0).Rows(286)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(269, 0), 168)
			frmMain.DataSet_string.Tables(0).Rows(287)(3) = Convert.ToDouble(Parameter_array_2_1(270, 0) / Parameter_array_2_1(270, 5))
			frmMain.DataSet_string.Tables(0).Rows(288)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(271, 0), 168)
			frmMain.DataSet_string.Tables(0).Rows(289)(3) = Convert.ToDouble(Parameter_array_2_1(272, 0) / Parameter_array_2_1(272, 5))
			frmMain.DataSet_string.Tables(0).Rows(290)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(273, 0), 168)
			frmMain.DataSet_string.Tables(0).Rows(291)(3) = Convert.ToDouble(Parameter_array_2_1(274, 0) / Parameter_array_2_1(274, 5))
			frmMain.DataSet_string.Tables(0).Rows(292)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(275, 0), 168)
			' Row 293 reads index 276 and ends the eight pairs.
			frmMain.DataSet_string.Tables(0).Rows(293)(3) = Convert.ToDouble(Parameter_array_2_1(276, 0) / Parameter_array_2_1(276, 5))
			' Row 294 reads index 277, a second scaled value right after row 293.
			frmMain.DataSet_string.Tables(0).Rows(294)(3) = Convert.ToDouble(Parameter_array_2_1(277, 0) / Parameter_array_2_1(277, 5))
			' Row 295 reads index 278 and passes 154.
			frmMain.DataSet_string.Tables(0).Rows(295)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(278, 0), 154)
			frmMain.DataSet_string.Tables(0).Rows(296)(3) = Convert.ToDouble(Parameter_array_2_1(279, 0) / Parameter_array_2_1(279, 5))
			frmMain.DataSet_string.Tables(0).Rows(297)(3) = Convert.ToDouble(Parameter_array_2_1(280, 0) / Parameter_array_2_1(280, 5))
			' Row 298 reads index 281 and is the only row that passes 169.
			frmMain.DataSet_string.Tables(0).Rows(298)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(281, 0), 169)
			frmMain.DataSet_string.Tables(0).Rows(299)(3) = Convert.ToDouble(Parameter_array_2_1(282, 0) / Parameter_array_2_1(282, 5))
			' Row 300 reads index 283 and passes 153, as row 146 also does.
			frmMain.DataSet_string.Tables(0).Rows(300)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(283, 0), 153)
			frmMain.DataSet_string.Tables(0).Rows(301)(3) = Convert.ToDouble(Parameter_array_2_1(284, 0) / Parameter_array_2_1(284, 5))
			frmMain.DataSet_string.Tables(0).Rows(302)(3) = Convert.ToDouble(Parameter_array_2_1(285, 0) / Parameter_array_2_1(285, 5))
			frmMain.DataSet_string.Tables(0).Rows(303)(3) = Convert.ToDouble(Parameter_array_2_1(286, 0) / Parameter_array_2_1(286, 5))
			' Row 304 reads index 287. Rows 304 to 309 form two groups of one text with 154
			' followed by two scaled values.
			frmMain.DataSet_string.Tables(0).Rows(304)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(287, 0), 154)
			frmMain.DataSet_string.Tables(0).Rows(305)(3) = Convert.ToDouble(Parameter_array_2_1(288, 0) / Parameter_array_2_1(288, 5))
			frmMain.DataSet_string.Tables(0).Rows(306)(3) = Convert.ToDouble(Parameter_array_2_1(289, 0) / Parameter_array_2_1(289, 5))
			frmMain.DataSet_string.Tables(0).Rows(307)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(290, 0), 154)
			frmMain.DataSet_string.Tables(0).Rows(308)(3) = Convert.ToDouble(Parameter_array_2_1(291, 0) / Parameter_array_2_1(291, 5))
			frmMain.DataSet_string.Tables(0).Rows(309)(3) = Convert.ToDouble(Parameter_array_2_1(292, 0) / Parameter_array_2_1(292, 5))
			' Rows 310 to 314 are five texts in a row that pass 151, 194, 151, 156 and 151. They
			' read indices 293 to 297.
			frmMain.DataSet_string.Tables(0).Rows(310)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(293, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(311)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(294, 0), 194)
			frmMain.DataSet_string.Tables(0).Rows(312)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(295, 0), 151)
			' Row 313 reads index 296. No other row passes 156.
			frmMain.DataSet_string.Tables(0).Rows(313)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(296, 0), 156)
			frmMain.DataSet_string.Tables(0).Rows(314)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(297, 0), 151)
			' From row 315 to row 325, pairs of scaled values alternate with single texts that
			' pass 151, at rows 317, 320 and 323. Row 315 reads index 298.
			frmMain.DataSet_string.Tables(0).Rows(315)(3) = Convert.ToDouble(Parameter_array_2_1(298, 0) / Parameter_array_2_1(298, 5))
			frmMain.DataSet_string.Tables(0).Rows(316)(3) = Convert.ToDouble(Parameter_array_2_1(299, 0) / Parameter_array_2_1(299, 5))
			frmMain.DataSet_string.Tables(0).Rows(317)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(300, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(318)(3) = Convert.ToDouble(Parameter_array_2_1(301, 0) / Parameter_array_2_1(301, 5))
			frmMain.DataSet_string.Tables(0).Rows(319)(3) = Convert.ToDouble(Parameter_array_2_1(302, 0) / Parameter_array_2_1(302, 5))
			frmMain.DataSet_string.Tables(0).Rows(320)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(303, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(321)(3) = Convert.ToDouble(Parameter_array_2_1(304, 0) / Parameter_array_2_1(304, 5))
			frmMain.DataSet_string.Tables(0).Rows(322)(3) = Convert.ToDouble(Parameter_array_2_1(305, 0) / Parameter_array_2_1(305, 5))
			frmMain.DataSet_string.Tables(0).Rows(323)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(306, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(324)(3) = Convert.ToDouble(Parameter_array_2_1(307, 0) / Parameter_array_2_1(307, 5))
			' Row 325 reads index 308. The raw-text row 326 follows and reads index 309.
			frmMain.DataSet_string.Tables(0).Rows(325)(3) = Convert.ToDouble(Parameter_array_2_1(308, 0) / Parameter_array_2_1(308, 5))
			' Shows the raw value as text, with no division and no mapping.
			frmMain.DataSet_string.Tables(0).Rows(326)(3) = Convert.ToString(Parameter_array_2_1(309, 0))
			' Row 327 reads index 310 and passes 151.
			frmMain.DataSet_string.Tables(0).Rows(327)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(310, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(328)(3) = Convert.ToDouble(Parameter_array_2_1(311, 0) / Parameter_array_2_1(311, 5))
			frmMain.DataSet_string.Tables(0).Rows(329)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(312, 0), 151)
			' Rows 329 to 331 are three texts in a row that pass 151, reading indices 312 to 314.
			frmMain.DataSet_string.Tables(0).Rows(330)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(313, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(331)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(314, 0), 151)
			' Rows 332 to 334 are scaled and read indices 315 to 317.
			frmMain.DataSet_string.Tables(0).Rows(332)(3) = Convert.ToDouble(Parameter_array_2_1(315, 0) / Parameter_array_2_1(315, 5))
			frmMain.DataSet_string.Tables(0).Rows(333)(3) = Convert.ToDouble(Parameter_array_2_1(316, 0) / Parameter_array_2_1(316, 5))
			frmMain.DataSet_string.Tables(0).Rows(334)(3) = Convert.ToDouble(Parameter_array_2_1(317, 0) / Parameter_array_2_1(317, 5))
			frmMain.DataSet_string.Tables(0).Rows(335)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(318, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(336)(3) = Convert.ToDouble(Parameter_array_2_1(319, 0) / Parameter_array_2_1(319, 5))
			' Row 337 reads index 320 and is the only row that passes 175.
			frmMain.DataSet_string.Tables(0).Rows(337)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(320, 0), 175)
			frmMain.DataSet_string.Tables(0).Rows(338)(3) = Convert.ToDouble(Parameter_array_2_1(321, 0) / Parameter_array_2_1(321, 5))
			frmMain.DataSet_string.Tables(0).Rows(339)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(322, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(340)(3) = Convert.ToDouble(Parameter_array_2_1(323, 0) / Parameter_array_2_1(323, 5))
			frmMain.DataSet_string.Tables(0).Rows(341)(3) = Convert.ToDouble(Parameter_array_2_1(324, 0) / Parameter_array_2_1(324, 5))
			frmMain.DataSet_string.Tables(0).Rows(342)(3) = Convert.ToDouble(Parameter_array_2_1(325, 0) / Parameter_array_2_1(325, 5))
			frmMain.DataSet_string.Tables(0).Rows(343)(3) = Convert.ToDouble(Parameter_array_2_1(326, 0) / Parameter_array_2_1(326, 5))
			frmMain.DataSet_string.Tables(0).Rows(344)(3) = Convert.ToDouble(Parameter_array_2_1(327, 0) / Parameter_array_2_1(327, 5))
			' Rows 345 to 353 repeat one text with 159 followed by two scaled values, three times
			' over. They read indices 328 to 336.
			frmMain.DataSet_string.Tables(0).Rows(345)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(328, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(346)(3) = Convert.ToDouble(Parameter_array_2_1(329, 0) / Parameter_array_2_1(329, 5))
			frmMain.DataSet_string.Tables(0).Rows(347)(3) = Convert.ToDouble(Parameter_array_2_1(330, 0) / Parameter_array_2_1(330, 5))
			frmMain.DataSet_string.Tables(0).Rows(348)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(331, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(349)(3) = Convert.ToDouble(Parameter_array_2_1(332, 0) / Parameter_array_2_1(332, 5))
			frmMain.DataSet_string.Tables(0).Rows(350)(3) = Convert.ToDouble(Parameter_array_2_1(333, 0) / Parameter_array_2_1(333, 5))
			frmMain.DataSet_string.Tables(0).Rows(351)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(334, 0), 159)
			frmMain.DataSet_string.Tables(0).Rows(352)(3) = Convert.ToDouble(Parameter_array_2_1(335, 0) / Parameter_array_2_1(335, 5))
			frmMain.DataSet_string.Tables(0).Rows(353)(3) = Convert.ToDouble(Parameter_array_2_1(336, 0) / Parameter_array_2_1(336, 5))
			frmMain.DataSet_string.Tables(0).Rows(354)(3) = Convert.ToDouble(Parameter_array_2_1(337, 0) / Parameter_array_2_1(337, 5))
			' Row 355 reads index 338 and passes 151.
			frmMain.DataSet_string.Tables(0).Rows(355)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(338, 0), 151)
			frmMain.DataSet_string.Tables(0).Rows(356)(3) = Convert.ToDouble(Parameter_array_2_1(339, 0) / Parameter_array_2_1(339, 5))
			' Row 357 reads index 340 and is the only row that passes 155.
			frmMain.DataSet_string.Tables(0).Rows(357)(3) = MyFunctions.GetStringFromInteger(Parameter_array_2_1(340, 0), 155)
			frmMain.DataSet_string.Tables(0).Rows(358)(3) = Convert.ToDouble(Parameter_array_2_1(341, 0) / Parameter_array_2_1(341, 5))
			frmMain.DataSet_string.Tables(0).Rows(359)(3) = Convert.ToDouble(Parameter_array_2_1(342, 0) / Parameter_array_2_1(342, 5))
			frmMain.DataSet_string.Tables(0).Rows(360)(3) = Convert.ToDouble(Parameter_array_2_1(343, 0) / Parameter_array_2_1(343, 5))
			' Row 361 reads index 344 and is the last parameter row. It is why the table needs at
			' least 362 rows and the array at least 345. A shorter array throws here, after every
			' earlier row has already been written.
			frmMain.DataSet_string.Tables(0).Rows(361)(3) = Convert.ToDouble(Parameter_array_2_1(344, 0) / Parameter_array_2_1(344, 5))
			#End Region

			#Region "Aux_Inputs_strings"

			' Each aux text fills a row left free among the parameter rows above. These positions
			' set the row-to-index offset, so moving an aux row means renumbering the array
			' indices of the rows after it.
			frmMain.DataSet_string.Tables(0).Rows(18)(3) = myDefinitions.Aux_Inputs_Strings(0)
			' Aux indices 0 to 8 step by six rows, one per plain block: index i lands on row 18 +
			' 6i. For example, index 1 lands on row 24 and index 8 on row 66.
			frmMain.DataSet_string.Tables(0).Rows(24)(3) = myDefinitions.Aux_Inputs_Strings(1)
			frmMain.DataSet_string.Tables(0).Rows(30)(3) = myDefinitions.Aux_Inputs_Strings(2)
			frmMain.DataSet_string.Tables(0).Rows(36)(3) = myDefinitions.Aux_Inputs_Strings(3)
			frmMain.DataSet_string.Tables(0).Rows(42)(3) = myDefinitions.Aux_Inputs_Strings(4)
			frmMain.DataSet_string.Tables(0).Rows(48)(3) = myDefinitions.Aux_Inputs_Strings(5)
			frmMain.DataSet_string.Tables(0).Rows(54)(3) = myDefinitions.Aux_Inputs_Strings(6)
			frmMain.DataSet_string.Tables(0).Rows(60)(3) = myDefinitions.Aux_Inputs_Strings(7)
			frmMain.DataSet_string.Tables(0).Rows(66)(3) = myDefinitions.Aux_Inputs_Strings(8)
			' Aux index 9 lands on row 73, not 72, because row 71 holds the extra leading text of
			' that block.
			frmMain.DataSet_string.Tables(0).Rows(73)(3) = myDefinitions.Aux_Inputs_Strings(9)
			' Aux indices 10, 11 and 12 land on rows 105, 141 and 171. Each is the third row of a
			' block that starts with a leading text, at rows 103, 139 and 169.
			frmMain.DataSet_string.Tables(0).Rows(105)(3) = myDefinitions.Aux_Inputs_Strings(10)
			frmMain.DataSet_string.Tables(0).Rows(141)(3) = myDefinitions.Aux_Inputs_Strings(11)
			frmMain.DataSet_string.Tables(0).Rows(171)(3) = myDefinitions.Aux_Inputs_Strings(12)
			' Aux index 13 lands on row 203, while index 14 lands on the earlier row 180, so the
			' aux indices do not follow row order. Read the row number on each line rather than
			' counting indices.
			frmMain.DataSet_string.Tables(0).Rows(203)(3) = myDefinitions.Aux_Inputs_Strings(13)
			frmMain.DataSet_string.Tables(0).Rows(180)(3) = myDefinitions.Aux_Inputs_Strings(14)
			' Aux index 15 lands on row 212, the last aux row, and after it every parameter row
			' reads its row number minus 17. These aux writes run after all the parameter rows. If
			' Aux_Inputs_Strings is too short, every parameter value is already in the table when
			' the exception is thrown.
			frmMain.DataSet_string.Tables(0).Rows(212)(3) = myDefinitions.Aux_Inputs_Strings(15)

			#End Region

			#Region "FIXED: General Settings"

			'General Settings (I am no longer sure if this is comtrade setting or software version
			frmMain.DataSet_string.Tables(0).Rows(1)(3) = myDefinitions.Aux_Inputs_Strings(16)
			#End Region

			' Bound only after every write has succeeded. On an exception the grid keeps the
			' source it had before.
			frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)


			' Option Strict Off lets the integer 1 convert to the Boolean return type as True.
			Return 1
		Catch
			' Takes every exception, records nothing and returns 0, which converts to False. The
			' caller cannot tell a short table, a bad index or a duplicate table name apart.
			Return 0
		End Try
	End Function

#End Region

End Module
