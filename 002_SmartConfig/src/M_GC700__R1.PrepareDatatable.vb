''' <summary>
''' Converts the GC700 R1 parameter array into display values in column 3 of the first table of
''' frmMain.DataSet_string. Each line pairs one table row with one parameter explicitly. No single
''' fixed offset links row and parameter indices, so a parameter's row can only be found by reading
''' its line.
''' </summary>
Module M_GC700__R1

#Region "Handling tables and datagridviews"
    ''' <summary>
    ''' Returns True only when every cell write and the grid binding succeed. The indices used set
    ''' the preconditions: the table needs at least 341 rows and 4 columns. Parameter_array_GC700_R1
    ''' needs at least 331 rows and 6 columns, because column 0 holds the raw value and column 5 the
    ''' scale factor.
    ''' </summary>
    Function PrepareDatatable_GC700_R1() As Boolean

        ' Any failure on the way, such as a row or array index out of range, jumps to the Catch.
        ' The table name is set before the first cell, so it changes even when the fill fails.
        Try

            '(refer to Param_arrayList.txt)

            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            'Group 0: Generator
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(Parameter_array_GC700_R1(0, 0), 193)
            ' Group 0 rows run one ahead of their parameter: row 2 takes parameter 1, and row 9
            ' takes parameter 8. Values passed to GetStringFromInteger are decoded to text, and
            ' the second argument must stay with its parameter when lines are moved.
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(Parameter_array_GC700_R1(1, 0), 151)
            ' Row 3 takes parameter 2 and keeps the one-row lead. Across the method, each row
            ' written from a literal index leads its parameter by the number of name rows at or
            ' before it. The name rows are 0, 29, 35, 41, 47, 53, 60, 92, 128 and 160, so row 1
            ' leads by one, row 30 by two, and rows from 161 onward by ten. Adding or removing a
            ' name row would shift every later pairing.
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(Parameter_array_GC700_R1(2, 0), 151)
            ' Rows 2 to 5 all pass 151 as the second argument, as do many later lines. The value
            ' is written out on each line rather than shared through one name, so a change to it
            ' has to be made line by line.
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(Parameter_array_GC700_R1(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5)(3) = GetStringFromInteger(Parameter_array_GC700_R1(4, 0), 151)
            ' Row 6 takes parameter 5. It is the only line in the method that passes 149, so this
            ' second argument cannot be copied from a neighbouring line when this one is edited.
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = GetStringFromInteger(Parameter_array_GC700_R1(5, 0), 149)
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = Convert.ToDouble(Parameter_array_GC700_R1(6, 0) / Parameter_array_GC700_R1(6, 5))
            ' Row 8 takes parameter 7 and goes back to 151, after the single scaled value in row
            ' 7.
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = GetStringFromInteger(Parameter_array_GC700_R1(7, 0), 151)
            ' Row 9 takes parameter 8 and passes 182. That argument appears only here.
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = GetStringFromInteger(Parameter_array_GC700_R1(8, 0), 182)
            ' The row index is whatever NumberOfAuxiliaryStings1X holds, not a literal. The
            ' neighbours write rows 9 and 11 and this line reads parameter 9, so the one-row lead
            ' would match row 10. The value still goes to whichever row the variable names.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X)(3) = Convert.ToDouble(Parameter_array_GC700_R1(9, 0) / Parameter_array_GC700_R1(9, 5))
            ' The same variable is used here as the parameter index. Under the one-row lead, row
            ' 11 pairs with parameter 10. This line and the one above both depend on
            ' NumberOfAuxiliaryStings1X, so changing it moves the row written above and the
            ' parameter read here together.
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(Parameter_array_GC700_R1(NumberOfAuxiliaryStings1X, 0), 184)
            ' Literal indices resume: row 12 takes parameter 11 and passes 198, used nowhere else
            ' in the method.
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(Parameter_array_GC700_R1(11, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = GetStringFromInteger(Parameter_array_GC700_R1(12, 0), 151)
            ' The test below reads back the text this line writes into row 14. The second argument
            ' 200 therefore affects two cells: a different argument can change the decoded text,
            ' and with it the branch that fills row 15.
            frmMain.DataSet_string.Tables(0).Rows(14)(3) = GetStringFromInteger(Parameter_array_GC700_R1(13, 0), 200)
            ' This test reads back the decoded text of row 14, so row 14 must be written before
            ' it. Only an exact "Weekly" result decodes parameter 14 as text. Any other result
            ' stores parameter 14 as a plain number with no scale factor applied.
            If frmMain.DataSet_string.Tables(0).Rows(14)(3) = "Weekly" Then
                ' Both branches write row 15 from parameter 14, so the cell is set once whichever
                ' branch runs. Only the conversion differs, and 199 is used only on this path.
                frmMain.DataSet_string.Tables(0).Rows(15)(3) = GetStringFromInteger(Parameter_array_GC700_R1(14, 0), 199)
            Else
                ' On this path the raw value is converted directly. A raw 3 stores the Double 3,
                ' even when column 5 of parameter 14 holds a factor other than 1.
                frmMain.DataSet_string.Tables(0).Rows(15)(3) = Convert.ToDouble(Parameter_array_GC700_R1(14, 0))
            End If
            ' These two use a fixed divisor of 100 instead of the scale column, so a raw 1250
            ' shows as 12.5. Here the value is converted to Double before the division, the
            ' reverse of the scaled lines.
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = Convert.ToDouble(Parameter_array_GC700_R1(15, 0)) / 100
            ' Row 17 takes parameter 16. As in row 16, the division comes after the conversion, so
            ' a raw 75 stores 0.75 whatever column 5 holds.
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = Convert.ToDouble(Parameter_array_GC700_R1(16, 0)) / 100
            ' Rows 18 and 19 take parameters 17 and 18, both decoded with 151. The same two-line
            ' run repeats at rows 24 and 25.
            frmMain.DataSet_string.Tables(0).Rows(18)(3) = GetStringFromInteger(Parameter_array_GC700_R1(17, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = GetStringFromInteger(Parameter_array_GC700_R1(18, 0), 151)
            ' Rows 20 to 23 repeat the shape of rows 14 to 17 six rows later. Parameters 19 to 22
            ' go through the same converters as parameters 13 to 16: a 200 decode, a
            ' "Weekly"-dependent cell, and two divisions by 100.
            frmMain.DataSet_string.Tables(0).Rows(20)(3) = GetStringFromInteger(Parameter_array_GC700_R1(19, 0), 200)
            ' Same dependency as for row 14: row 20 must already hold its decoded text before this
            ' check picks how row 21 is filled.
            If frmMain.DataSet_string.Tables(0).Rows(20)(3) = "Weekly" Then
                ' The choice works as it does for rows 14 and 15. Parameter 20 is decoded with 199
                ' only when the text already in row 20 matches.
                frmMain.DataSet_string.Tables(0).Rows(21)(3) = GetStringFromInteger(Parameter_array_GC700_R1(20, 0), 199)
            Else
                ' When there is no match, parameter 20 goes in unscaled, so a raw 12 stores 12.
                frmMain.DataSet_string.Tables(0).Rows(21)(3) = Convert.ToDouble(Parameter_array_GC700_R1(20, 0))
            End If
            ' Fixed divisor of 100 again, as for rows 16 and 17.
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = Convert.ToDouble(Parameter_array_GC700_R1(21, 0)) / 100
            ' Row 23 takes parameter 22. A raw 5 becomes 0.05, because the conversion happens
            ' before the division by 100.
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = Convert.ToDouble(Parameter_array_GC700_R1(22, 0)) / 100
            ' Rows 24 and 25 take parameters 23 and 24. Both are decoded with 151, like rows 18
            ' and 19.
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(Parameter_array_GC700_R1(23, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = GetStringFromInteger(Parameter_array_GC700_R1(24, 0), 151)
            ' Rows 26 and 27 close the generator group with two scaled values, parameters 25 and
            ' 26. Row 28 and parameter 27 are written much further down under Ext. Data 1, so the
            ' rows are not filled in index order.
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = Convert.ToDouble(Parameter_array_GC700_R1(25, 0) / Parameter_array_GC700_R1(25, 5))
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = Convert.ToDouble(Parameter_array_GC700_R1(26, 0) / Parameter_array_GC700_R1(26, 5))
            'Group 1 - Voltage regulation
            'Group 2 - Current/VAR compensation
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = GetStringFromInteger(Parameter_array_GC700_R1(58, 0), 151)
            ' Group 2 rows are seven ahead of their parameters: row 66 takes parameter 59. Decoded
            ' and scaled values alternate, and each scaled value uses the scale factor in column 5
            ' of its own parameter.
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = Convert.ToDouble(Parameter_array_GC700_R1(59, 0) / Parameter_array_GC700_R1(59, 5))
            ' Row 67 takes parameter 60, seven ahead. Name rows 0, 29, 35, 41, 47, 53 and 60 all
            ' lie before it.
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = GetStringFromInteger(Parameter_array_GC700_R1(60, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = Convert.ToDouble(Parameter_array_GC700_R1(61, 0) / Parameter_array_GC700_R1(61, 5))
            ' Row 69 ends group 2 with parameter 62 decoded with 157. Row 70 and parameter 63 are
            ' written later under Analog Gen 2, where the lead of seven continues.
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = GetStringFromInteger(Parameter_array_GC700_R1(62, 0), 157)
            'Group 3 - Excitation system
            'Group 4 - Prime mover
            'Group 5 - Load sharing options
            'Group 6 - Alarm setup
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = GetStringFromInteger(Parameter_array_GC700_R1(89, 0), 151)
            ' Group 6 rows are eight ahead: row 98 takes parameter 90.
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(Parameter_array_GC700_R1(90, 0) / Parameter_array_GC700_R1(90, 5))
            ' Row 99 takes parameter 91. Name row 92 lies before row 97, which raises the lead in
            ' this group to eight.
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = GetStringFromInteger(Parameter_array_GC700_R1(91, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(Parameter_array_GC700_R1(92, 0) / Parameter_array_GC700_R1(92, 5))
            ' Rows 100 and 101 are two scaled values in a row, parameters 92 and 93. This is where
            ' group 6 departs from the five-line shape of groups 2, 7 and 8.
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(Parameter_array_GC700_R1(93, 0) / Parameter_array_GC700_R1(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = GetStringFromInteger(Parameter_array_GC700_R1(94, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = Convert.ToDouble(Parameter_array_GC700_R1(95, 0) / Parameter_array_GC700_R1(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = GetStringFromInteger(Parameter_array_GC700_R1(96, 0), 157)
            ' Row 105 takes parameter 97 and passes 204, its only use. It is the last line of
            ' group 6, and row 106 continues with parameter 98 under Analog Mains 1.
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = GetStringFromInteger(Parameter_array_GC700_R1(97, 0), 204)
            'Group 7 - Mains failure settings
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = GetStringFromInteger(Parameter_array_GC700_R1(124, 0), 151)
            ' Group 7 rows are nine ahead: row 134 takes parameter 125.
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = Convert.ToDouble(Parameter_array_GC700_R1(125, 0) / Parameter_array_GC700_R1(125, 5))
            ' Groups 2, 7 and 8 share one five-line shape: decoded with 151, scaled, decoded with
            ' 151, scaled, then decoded with 157. Here row 135 takes parameter 126, nine ahead,
            ' because name row 128 comes before it.
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = GetStringFromInteger(Parameter_array_GC700_R1(126, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = Convert.ToDouble(Parameter_array_GC700_R1(127, 0) / Parameter_array_GC700_R1(127, 5))
            ' Row 137 closes group 7 with parameter 128 decoded with 157. Row 138 and parameter
            ' 129 follow under Analog Mains 2.
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = GetStringFromInteger(Parameter_array_GC700_R1(128, 0), 157)
            'Group 8 - Clock and timers
            frmMain.DataSet_string.Tables(0).Rows(165)(3) = GetStringFromInteger(Parameter_array_GC700_R1(155, 0), 151)
            ' Group 8 rows are ten ahead: row 166 takes parameter 156.
            frmMain.DataSet_string.Tables(0).Rows(166)(3) = Convert.ToDouble(Parameter_array_GC700_R1(156, 0) / Parameter_array_GC700_R1(156, 5))
            ' Row 167 takes parameter 157. The lead is ten because name row 160 comes before this
            ' group.
            frmMain.DataSet_string.Tables(0).Rows(167)(3) = GetStringFromInteger(Parameter_array_GC700_R1(157, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(168)(3) = Convert.ToDouble(Parameter_array_GC700_R1(158, 0) / Parameter_array_GC700_R1(158, 5))
            ' Row 169 ends group 8 with parameter 159. Row 170 continues with parameter 160 under
            ' Analog Gen 1.
            frmMain.DataSet_string.Tables(0).Rows(169)(3) = GetStringFromInteger(Parameter_array_GC700_R1(159, 0), 157)

            'Group 9 - Comms setup
            'Group 10 - External I/O data 
            'Screen 0 - EXT. MODB. C1+C2 - Ext. Data 1
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = GetStringFromInteger(Parameter_array_GC700_R1(27, 0), 33)
            ' Row 29 is skipped here and filled with Aux_Inputs_Strings(0) at the end. In this
            ' screen, rows 29, 35, 41, 47, 53 and 60 are reserved for auxiliary input names. Each
            ' gap moves the row index one further ahead of the parameter index: row 30 takes
            ' parameter 28, and row 36 takes parameter 33.
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(Parameter_array_GC700_R1(28, 0), 166)
            ' Row 31 takes parameter 29 with the 157 decode. The lead is two because name rows 0
            ' and 29 lie before it.
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = GetStringFromInteger(Parameter_array_GC700_R1(29, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = GetStringFromInteger(Parameter_array_GC700_R1(30, 0), 55)
            ' Row 33 takes parameter 31, the scaled value that closes the first block. The second
            ' block opens at row 34 with parameter 32, still two ahead.
            frmMain.DataSet_string.Tables(0).Rows(33)(3) = Convert.ToDouble(Parameter_array_GC700_R1(31, 0) / Parameter_array_GC700_R1(31, 5))
            ' Each block of this screen follows the same pattern. It writes a value decoded with
            ' 33, skips a name row, writes values decoded with 166, 157 and 55, and ends with one
            ' scaled value.
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = GetStringFromInteger(Parameter_array_GC700_R1(32, 0), 33)
            ' Row 36 takes parameter 33. Name rows 29 and 35 now both lie before it, so the lead
            ' becomes three.
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(Parameter_array_GC700_R1(33, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = GetStringFromInteger(Parameter_array_GC700_R1(34, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(38)(3) = GetStringFromInteger(Parameter_array_GC700_R1(35, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = Convert.ToDouble(Parameter_array_GC700_R1(36, 0) / Parameter_array_GC700_R1(36, 5))
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = GetStringFromInteger(Parameter_array_GC700_R1(37, 0), 33)
            ' Row 42 takes parameter 38. Name row 41 lifts the lead to four, and it stays four
            ' through row 46.
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(Parameter_array_GC700_R1(38, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(43)(3) = GetStringFromInteger(Parameter_array_GC700_R1(39, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = GetStringFromInteger(Parameter_array_GC700_R1(40, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = Convert.ToDouble(Parameter_array_GC700_R1(41, 0) / Parameter_array_GC700_R1(41, 5))
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = GetStringFromInteger(Parameter_array_GC700_R1(42, 0), 33)
            ' Row 48 takes parameter 43. Name row 47 lifts the lead to five.
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = GetStringFromInteger(Parameter_array_GC700_R1(43, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = GetStringFromInteger(Parameter_array_GC700_R1(44, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = GetStringFromInteger(Parameter_array_GC700_R1(45, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = Convert.ToDouble(Parameter_array_GC700_R1(46, 0) / Parameter_array_GC700_R1(46, 5))
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = GetStringFromInteger(Parameter_array_GC700_R1(47, 0), 33)
            ' Row 54 takes parameter 48. Name row 53 lifts the lead to six, which also holds for
            ' rows 58 and 59.
            frmMain.DataSet_string.Tables(0).Rows(54)(3) = GetStringFromInteger(Parameter_array_GC700_R1(48, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = GetStringFromInteger(Parameter_array_GC700_R1(49, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = GetStringFromInteger(Parameter_array_GC700_R1(50, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = Convert.ToDouble(Parameter_array_GC700_R1(51, 0) / Parameter_array_GC700_R1(51, 5))
            ' Row 58 is an extra field before the last block, which is why the next reserved name
            ' row is 60 and not 59.
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = GetStringFromInteger(Parameter_array_GC700_R1(52, 0), 57)
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = GetStringFromInteger(Parameter_array_GC700_R1(53, 0), 33)
            ' Row 61 takes parameter 54 with a lead of seven after name row 60. That lead carries
            ' on into group 2 at row 65.
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = GetStringFromInteger(Parameter_array_GC700_R1(54, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = GetStringFromInteger(Parameter_array_GC700_R1(55, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = GetStringFromInteger(Parameter_array_GC700_R1(56, 0), 55)
            ' Row 64 takes parameter 57 and ends this screen. Parameter 58 goes to row 65 in group
            ' 2, written earlier, so the parameter sequence jumps back and forth across the
            ' method.
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = Convert.ToDouble(Parameter_array_GC700_R1(57, 0) / Parameter_array_GC700_R1(57, 5))
            'Screen 1 - EXT. MODB. C3 - Ext. Data 2
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = GetStringFromInteger(Parameter_array_GC700_R1(83, 0), 58)
            ' Row 92 is left for Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = GetStringFromInteger(Parameter_array_GC700_R1(84, 0), 33)
            ' Row 93 takes parameter 85. Name row 92 raises the lead from seven to eight, matching
            ' row 97 and parameter 89 in group 6.
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = GetStringFromInteger(Parameter_array_GC700_R1(85, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = GetStringFromInteger(Parameter_array_GC700_R1(86, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = GetStringFromInteger(Parameter_array_GC700_R1(87, 0), 55)
            ' Row 96 takes parameter 88 and closes this block. Apart from its opening 58 line, the
            ' block follows the Ext. Data 1 pattern: 33, name row, 166, 157, 55, then one scaled
            ' value.
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = Convert.ToDouble(Parameter_array_GC700_R1(88, 0) / Parameter_array_GC700_R1(88, 5))
            ' The second block of this screen writes rows 158 to 164 from parameters 149 to 154,
            ' far from the first block. Row 160 is left for Aux_Inputs_Strings(8).
            frmMain.DataSet_string.Tables(0).Rows(158)(3) = GetStringFromInteger(Parameter_array_GC700_R1(149, 0), 78)
            ' Row 159 takes parameter 150 with a lead of nine. After name row 160, row 161 takes
            ' parameter 151 with a lead of ten.
            frmMain.DataSet_string.Tables(0).Rows(159)(3) = GetStringFromInteger(Parameter_array_GC700_R1(150, 0), 33)
            frmMain.DataSet_string.Tables(0).Rows(161)(3) = GetStringFromInteger(Parameter_array_GC700_R1(151, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(162)(3) = GetStringFromInteger(Parameter_array_GC700_R1(152, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(163)(3) = GetStringFromInteger(Parameter_array_GC700_R1(153, 0), 55)
            ' Row 164 takes parameter 154. Row 165 in group 8 takes parameter 155, so the two
            ' sections meet with no gap in either sequence.
            frmMain.DataSet_string.Tables(0).Rows(164)(3) = Convert.ToDouble(Parameter_array_GC700_R1(154, 0) / Parameter_array_GC700_R1(154, 5))
            'Screen 3 - ENG ANALOG - Analog Engine
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = GetStringFromInteger(Parameter_array_GC700_R1(118, 0), 56)
            ' Row 128 is left for Aux_Inputs_Strings(5).
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = GetStringFromInteger(Parameter_array_GC700_R1(119, 0), 33)
            ' Row 129 takes parameter 120. Name row 128 lifts the lead from eight to nine,
            ' matching group 7 at row 133.
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = GetStringFromInteger(Parameter_array_GC700_R1(120, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = GetStringFromInteger(Parameter_array_GC700_R1(121, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = GetStringFromInteger(Parameter_array_GC700_R1(122, 0), 55)
            ' Row 132 takes parameter 123 and closes the block. The block opens with a 56 decode
            ' and otherwise has the same shape as the Ext. Data blocks.
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = Convert.ToDouble(Parameter_array_GC700_R1(123, 0) / Parameter_array_GC700_R1(123, 5))
            'Screen 3 - GEN ANALOG - Analog Gen 1
            frmMain.DataSet_string.Tables(0).Rows(170)(3) = Convert.ToDouble(Parameter_array_GC700_R1(160, 0) / Parameter_array_GC700_R1(160, 5))
            ' Rows 170 to 189 take parameters 160 to 179, ten ahead. Every one is scaled by its
            ' own column 5 factor.
            frmMain.DataSet_string.Tables(0).Rows(171)(3) = Convert.ToDouble(Parameter_array_GC700_R1(161, 0) / Parameter_array_GC700_R1(161, 5))
            ' Every line in this run has the same form: the raw value in column 0 is divided by
            ' the factor in column 5 of the same parameter row. A parameter whose factor is 1
            ' stores its raw value unchanged, so 480 stays 480.
            frmMain.DataSet_string.Tables(0).Rows(172)(3) = Convert.ToDouble(Parameter_array_GC700_R1(162, 0) / Parameter_array_GC700_R1(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = Convert.ToDouble(Parameter_array_GC700_R1(163, 0) / Parameter_array_GC700_R1(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(174)(3) = Convert.ToDouble(Parameter_array_GC700_R1(164, 0) / Parameter_array_GC700_R1(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = Convert.ToDouble(Parameter_array_GC700_R1(165, 0) / Parameter_array_GC700_R1(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(176)(3) = Convert.ToDouble(Parameter_array_GC700_R1(166, 0) / Parameter_array_GC700_R1(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = Convert.ToDouble(Parameter_array_GC700_R1(167, 0) / Parameter_array_GC700_R1(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = Convert.ToDouble(Parameter_array_GC700_R1(168, 0) / Parameter_array_GC700_R1(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = Convert.ToDouble(Parameter_array_GC700_R1(169, 0) / Parameter_array_GC700_R1(169, 5))
            ' Row 180 takes parameter 170, halfway through the twenty scaled lines of this screen.
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = Convert.ToDouble(Parameter_array_GC700_R1(170, 0) / Parameter_array_GC700_R1(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = Convert.ToDouble(Parameter_array_GC700_R1(171, 0) / Parameter_array_GC700_R1(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = Convert.ToDouble(Parameter_array_GC700_R1(172, 0) / Parameter_array_GC700_R1(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = Convert.ToDouble(Parameter_array_GC700_R1(173, 0) / Parameter_array_GC700_R1(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = Convert.ToDouble(Parameter_array_GC700_R1(174, 0) / Parameter_array_GC700_R1(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = Convert.ToDouble(Parameter_array_GC700_R1(175, 0) / Parameter_array_GC700_R1(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = Convert.ToDouble(Parameter_array_GC700_R1(176, 0) / Parameter_array_GC700_R1(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = Convert.ToDouble(Parameter_array_GC700_R1(177, 0) / Parameter_array_GC700_R1(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = Convert.ToDouble(Parameter_array_GC700_R1(178, 0) / Parameter_array_GC700_R1(178, 5))
            ' Row 189 takes parameter 179. Row 190 continues with parameter 180 under Group 11,
            ' keeping the lead of ten.
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = Convert.ToDouble(Parameter_array_GC700_R1(179, 0) / Parameter_array_GC700_R1(179, 5))
            'Screen 3 - GEN. ANALOG - Analog Gen 2
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = Convert.ToDouble(Parameter_array_GC700_R1(63, 0) / Parameter_array_GC700_R1(63, 5))
            ' Rows 70 to 89 take parameters 63 to 82, seven ahead.
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = Convert.ToDouble(Parameter_array_GC700_R1(64, 0) / Parameter_array_GC700_R1(64, 5))
            ' Row 72 takes parameter 65, seven ahead. This run sits between name rows 60 and 92,
            ' so its lead never changes.
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = Convert.ToDouble(Parameter_array_GC700_R1(65, 0) / Parameter_array_GC700_R1(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = Convert.ToDouble(Parameter_array_GC700_R1(66, 0) / Parameter_array_GC700_R1(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = Convert.ToDouble(Parameter_array_GC700_R1(67, 0) / Parameter_array_GC700_R1(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = Convert.ToDouble(Parameter_array_GC700_R1(68, 0) / Parameter_array_GC700_R1(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = Convert.ToDouble(Parameter_array_GC700_R1(69, 0) / Parameter_array_GC700_R1(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = Convert.ToDouble(Parameter_array_GC700_R1(70, 0) / Parameter_array_GC700_R1(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = Convert.ToDouble(Parameter_array_GC700_R1(71, 0) / Parameter_array_GC700_R1(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = Convert.ToDouble(Parameter_array_GC700_R1(72, 0) / Parameter_array_GC700_R1(72, 5))
            ' Row 80 takes parameter 73, scaled in the same way as every other line in this
            ' screen.
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = Convert.ToDouble(Parameter_array_GC700_R1(73, 0) / Parameter_array_GC700_R1(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = Convert.ToDouble(Parameter_array_GC700_R1(74, 0) / Parameter_array_GC700_R1(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = Convert.ToDouble(Parameter_array_GC700_R1(75, 0) / Parameter_array_GC700_R1(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = Convert.ToDouble(Parameter_array_GC700_R1(76, 0) / Parameter_array_GC700_R1(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = Convert.ToDouble(Parameter_array_GC700_R1(77, 0) / Parameter_array_GC700_R1(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = Convert.ToDouble(Parameter_array_GC700_R1(78, 0) / Parameter_array_GC700_R1(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = Convert.ToDouble(Parameter_array_GC700_R1(79, 0) / Parameter_array_GC700_R1(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = Convert.ToDouble(Parameter_array_GC700_R1(80, 0) / Parameter_array_GC700_R1(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(Parameter_array_GC700_R1(81, 0) / Parameter_array_GC700_R1(81, 5))
            ' Row 89 takes parameter 82 and ends the run. Row 90 then takes parameter 83 in Ext.
            ' Data 2, still seven ahead, because name row 92 comes after both.
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = Convert.ToDouble(Parameter_array_GC700_R1(82, 0) / Parameter_array_GC700_R1(82, 5))
            'Screen 3 - MAINS ANALOG - Analog Mains 1
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = Convert.ToDouble(Parameter_array_GC700_R1(98, 0) / Parameter_array_GC700_R1(98, 5))
            ' Rows 106 to 125 take parameters 98 to 117, eight ahead.
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = Convert.ToDouble(Parameter_array_GC700_R1(99, 0) / Parameter_array_GC700_R1(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = Convert.ToDouble(Parameter_array_GC700_R1(100, 0) / Parameter_array_GC700_R1(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = Convert.ToDouble(Parameter_array_GC700_R1(101, 0) / Parameter_array_GC700_R1(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = Convert.ToDouble(Parameter_array_GC700_R1(102, 0) / Parameter_array_GC700_R1(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = Convert.ToDouble(Parameter_array_GC700_R1(103, 0) / Parameter_array_GC700_R1(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = Convert.ToDouble(Parameter_array_GC700_R1(104, 0) / Parameter_array_GC700_R1(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = Convert.ToDouble(Parameter_array_GC700_R1(105, 0) / Parameter_array_GC700_R1(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = Convert.ToDouble(Parameter_array_GC700_R1(106, 0) / Parameter_array_GC700_R1(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = Convert.ToDouble(Parameter_array_GC700_R1(107, 0) / Parameter_array_GC700_R1(107, 5))
            ' Row 116 takes parameter 108. Every line of this screen divides by the factor of its
            ' own parameter, so two neighbours can have different factors.
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(Parameter_array_GC700_R1(108, 0) / Parameter_array_GC700_R1(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(Parameter_array_GC700_R1(109, 0) / Parameter_array_GC700_R1(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = Convert.ToDouble(Parameter_array_GC700_R1(110, 0) / Parameter_array_GC700_R1(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = Convert.ToDouble(Parameter_array_GC700_R1(111, 0) / Parameter_array_GC700_R1(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = Convert.ToDouble(Parameter_array_GC700_R1(112, 0) / Parameter_array_GC700_R1(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = Convert.ToDouble(Parameter_array_GC700_R1(113, 0) / Parameter_array_GC700_R1(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = Convert.ToDouble(Parameter_array_GC700_R1(114, 0) / Parameter_array_GC700_R1(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = Convert.ToDouble(Parameter_array_GC700_R1(115, 0) / Parameter_array_GC700_R1(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(Parameter_array_GC700_R1(116, 0) / Parameter_array_GC700_R1(116, 5))
            ' Row 125 takes parameter 117 and ends the run. Row 126 takes parameter 118 in Analog
            ' Engine, with the lead unchanged until name row 128.
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = Convert.ToDouble(Parameter_array_GC700_R1(117, 0) / Parameter_array_GC700_R1(117, 5))
            'Screen 3 - MAINS ANALOG - Analog Mains 2
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = Convert.ToDouble(Parameter_array_GC700_R1(129, 0) / Parameter_array_GC700_R1(129, 5))
            ' Rows 138 to 157 take parameters 129 to 148, nine ahead.
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = Convert.ToDouble(Parameter_array_GC700_R1(130, 0) / Parameter_array_GC700_R1(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = Convert.ToDouble(Parameter_array_GC700_R1(131, 0) / Parameter_array_GC700_R1(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = Convert.ToDouble(Parameter_array_GC700_R1(132, 0) / Parameter_array_GC700_R1(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = Convert.ToDouble(Parameter_array_GC700_R1(133, 0) / Parameter_array_GC700_R1(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = Convert.ToDouble(Parameter_array_GC700_R1(134, 0) / Parameter_array_GC700_R1(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = Convert.ToDouble(Parameter_array_GC700_R1(135, 0) / Parameter_array_GC700_R1(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = Convert.ToDouble(Parameter_array_GC700_R1(136, 0) / Parameter_array_GC700_R1(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = Convert.ToDouble(Parameter_array_GC700_R1(137, 0) / Parameter_array_GC700_R1(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = Convert.ToDouble(Parameter_array_GC700_R1(138, 0) / Parameter_array_GC700_R1(138, 5))
            ' Row 148 takes parameter 139, nine ahead, as for the whole of this screen.
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = Convert.ToDouble(Parameter_array_GC700_R1(139, 0) / Parameter_array_GC700_R1(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = Convert.ToDouble(Parameter_array_GC700_R1(140, 0) / Parameter_array_GC700_R1(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(150)(3) = Convert.ToDouble(Parameter_array_GC700_R1(141, 0) / Parameter_array_GC700_R1(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(151)(3) = Convert.ToDouble(Parameter_array_GC700_R1(142, 0) / Parameter_array_GC700_R1(142, 5))
            frmMain.DataSet_string.Tables(0).Rows(152)(3) = Convert.ToDouble(Parameter_array_GC700_R1(143, 0) / Parameter_array_GC700_R1(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(153)(3) = Convert.ToDouble(Parameter_array_GC700_R1(144, 0) / Parameter_array_GC700_R1(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(154)(3) = Convert.ToDouble(Parameter_array_GC700_R1(145, 0) / Parameter_array_GC700_R1(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(155)(3) = Convert.ToDouble(Parameter_array_GC700_R1(146, 0) / Parameter_array_GC700_R1(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(156)(3) = Convert.ToDouble(Parameter_array_GC700_R1(147, 0) / Parameter_array_GC700_R1(147, 5))
            ' Row 157 takes parameter 148. Row 158 takes parameter 149 in the second Ext. Data 2
            ' block, still nine ahead until name row 160.
            frmMain.DataSet_string.Tables(0).Rows(157)(3) = Convert.ToDouble(Parameter_array_GC700_R1(148, 0) / Parameter_array_GC700_R1(148, 5))

            'Group 11 - Analog I/O configuration
            'Screen 0 - CONFIG. ANALOG - Analog Inputs 1
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = GetStringFromInteger(Parameter_array_GC700_R1(180, 0), 113)
            ' From here to the last parameter line, rows stay ten ahead of their parameters,
            ' ending with row 340 taking parameter 330. The first twelve rows alternate between
            ' decoding with 113 and with 167.
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = GetStringFromInteger(Parameter_array_GC700_R1(181, 0), 167)
            ' The alternation pairs up parameters: the even ones from 180 to 190 use 113 and the
            ' odd ones from 181 to 191 use 167. For example, parameters 182 and 183 land on rows
            ' 192 and 193.
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = GetStringFromInteger(Parameter_array_GC700_R1(182, 0), 113)
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = GetStringFromInteger(Parameter_array_GC700_R1(183, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = GetStringFromInteger(Parameter_array_GC700_R1(184, 0), 113)
            frmMain.DataSet_string.Tables(0).Rows(195)(3) = GetStringFromInteger(Parameter_array_GC700_R1(185, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = GetStringFromInteger(Parameter_array_GC700_R1(186, 0), 113)
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = GetStringFromInteger(Parameter_array_GC700_R1(187, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(198)(3) = GetStringFromInteger(Parameter_array_GC700_R1(188, 0), 113)
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = GetStringFromInteger(Parameter_array_GC700_R1(189, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(200)(3) = GetStringFromInteger(Parameter_array_GC700_R1(190, 0), 113)
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = GetStringFromInteger(Parameter_array_GC700_R1(191, 0), 167)
            ' Rows 202 to 219 take parameters 192 to 209, and each is scaled by its own factor. A
            ' raw 150 with a factor of 10 stores 15.
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = Convert.ToDouble(Parameter_array_GC700_R1(192, 0) / Parameter_array_GC700_R1(192, 5))
            frmMain.DataSet_string.Tables(0).Rows(203)(3) = Convert.ToDouble(Parameter_array_GC700_R1(193, 0) / Parameter_array_GC700_R1(193, 5))
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = Convert.ToDouble(Parameter_array_GC700_R1(194, 0) / Parameter_array_GC700_R1(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = Convert.ToDouble(Parameter_array_GC700_R1(195, 0) / Parameter_array_GC700_R1(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = Convert.ToDouble(Parameter_array_GC700_R1(196, 0) / Parameter_array_GC700_R1(196, 5))
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = Convert.ToDouble(Parameter_array_GC700_R1(197, 0) / Parameter_array_GC700_R1(197, 5))
            frmMain.DataSet_string.Tables(0).Rows(208)(3) = Convert.ToDouble(Parameter_array_GC700_R1(198, 0) / Parameter_array_GC700_R1(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = Convert.ToDouble(Parameter_array_GC700_R1(199, 0) / Parameter_array_GC700_R1(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = Convert.ToDouble(Parameter_array_GC700_R1(200, 0) / Parameter_array_GC700_R1(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = Convert.ToDouble(Parameter_array_GC700_R1(201, 0) / Parameter_array_GC700_R1(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = Convert.ToDouble(Parameter_array_GC700_R1(202, 0) / Parameter_array_GC700_R1(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = Convert.ToDouble(Parameter_array_GC700_R1(203, 0) / Parameter_array_GC700_R1(203, 5))
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = Convert.ToDouble(Parameter_array_GC700_R1(204, 0) / Parameter_array_GC700_R1(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = Convert.ToDouble(Parameter_array_GC700_R1(205, 0) / Parameter_array_GC700_R1(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = Convert.ToDouble(Parameter_array_GC700_R1(206, 0) / Parameter_array_GC700_R1(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(217)(3) = Convert.ToDouble(Parameter_array_GC700_R1(207, 0) / Parameter_array_GC700_R1(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = Convert.ToDouble(Parameter_array_GC700_R1(208, 0) / Parameter_array_GC700_R1(208, 5))
            ' Row 219 takes parameter 209, the last line of Analog Inputs 1. The next screen
            ' starts at row 220 with parameter 210.
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(Parameter_array_GC700_R1(209, 0) / Parameter_array_GC700_R1(209, 5))
            'Screen 1 - CONFIG. ANALOG - Analog Inputs 2
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = GetStringFromInteger(Parameter_array_GC700_R1(210, 0), 168)
            ' Row 221 takes parameter 211 and passes 172, used only on this line.
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = GetStringFromInteger(Parameter_array_GC700_R1(211, 0), 172)
            ' Row 222 takes parameter 212 decoded with 194. Row 260 passes the same argument for
            ' parameter 250.
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = GetStringFromInteger(Parameter_array_GC700_R1(212, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(223)(3) = Convert.ToDouble(Parameter_array_GC700_R1(213, 0) / Parameter_array_GC700_R1(213, 5))
            ' This cell gets the quotient as text instead of a Double. Convert.ToString formats it
            ' with the current culture, so the decimal separator follows the machine's settings.
            frmMain.DataSet_string.Tables(0).Rows(224)(3) = Convert.ToString(Parameter_array_GC700_R1(214, 0) / Parameter_array_GC700_R1(214, 5))
            ' Rows 225 to 227 take parameters 215 to 217 and pass 151, 157 and 151 in turn.
            frmMain.DataSet_string.Tables(0).Rows(225)(3) = GetStringFromInteger(Parameter_array_GC700_R1(215, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(226)(3) = GetStringFromInteger(Parameter_array_GC700_R1(216, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(227)(3) = GetStringFromInteger(Parameter_array_GC700_R1(217, 0), 151)
            ' From row 228 to row 243, each 168 decode is followed by one scaled value. Parameter
            ' 218 pairs with 219, 220 with 221, and so on up to 232 with 233.
            frmMain.DataSet_string.Tables(0).Rows(228)(3) = GetStringFromInteger(Parameter_array_GC700_R1(218, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(229)(3) = Convert.ToDouble(Parameter_array_GC700_R1(219, 0) / Parameter_array_GC700_R1(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(230)(3) = GetStringFromInteger(Parameter_array_GC700_R1(220, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(231)(3) = Convert.ToDouble(Parameter_array_GC700_R1(221, 0) / Parameter_array_GC700_R1(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(232)(3) = GetStringFromInteger(Parameter_array_GC700_R1(222, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = Convert.ToDouble(Parameter_array_GC700_R1(223, 0) / Parameter_array_GC700_R1(223, 5))
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = GetStringFromInteger(Parameter_array_GC700_R1(224, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = Convert.ToDouble(Parameter_array_GC700_R1(225, 0) / Parameter_array_GC700_R1(225, 5))
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = GetStringFromInteger(Parameter_array_GC700_R1(226, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = Convert.ToDouble(Parameter_array_GC700_R1(227, 0) / Parameter_array_GC700_R1(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = GetStringFromInteger(Parameter_array_GC700_R1(228, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = Convert.ToDouble(Parameter_array_GC700_R1(229, 0) / Parameter_array_GC700_R1(229, 5))
            frmMain.DataSet_string.Tables(0).Rows(240)(3) = GetStringFromInteger(Parameter_array_GC700_R1(230, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = Convert.ToDouble(Parameter_array_GC700_R1(231, 0) / Parameter_array_GC700_R1(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = GetStringFromInteger(Parameter_array_GC700_R1(232, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(243)(3) = Convert.ToDouble(Parameter_array_GC700_R1(233, 0) / Parameter_array_GC700_R1(233, 5))
            ' Row 244 takes parameter 234. Two scaled lines come in a row here, and they close the
            ' screen.
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = Convert.ToDouble(Parameter_array_GC700_R1(234, 0) / Parameter_array_GC700_R1(234, 5))
            'Screen 1 - CONFIG. ANALOG - Engine controller analog type
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = Convert.ToDouble(Parameter_array_GC700_R1(236, 0) / Parameter_array_GC700_R1(236, 5))
            ' Row 247 takes parameter 237. Row 246 and this one are written before row 245, which
            ' comes last in its screen.
            frmMain.DataSet_string.Tables(0).Rows(247)(3) = Convert.ToDouble(Parameter_array_GC700_R1(237, 0) / Parameter_array_GC700_R1(237, 5))
            ' Row 245 is written after rows 246 and 247. Each write hits a separate cell and none
            ' reads another cell, so the order does not matter here. Only the two "Weekly" checks
            ' depend on order.
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = GetStringFromInteger(Parameter_array_GC700_R1(235, 0), 157)
            'Screen 3 - CONFIG. ANALOG - Analog Outputs 1
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = Convert.ToDouble(Parameter_array_GC700_R1(238, 0) / Parameter_array_GC700_R1(238, 5))
            ' Row 249 takes parameter 239 decoded with 169, the only use of that argument. The
            ' scaled rows 248 and 250 sit on either side of it.
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = GetStringFromInteger(Parameter_array_GC700_R1(239, 0), 169)
            ' Row 250 takes parameter 240. Row 251 is written below, after rows 252 and 253.
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = Convert.ToDouble(Parameter_array_GC700_R1(240, 0) / Parameter_array_GC700_R1(240, 5))
            'Screen 4 - CONFIG. ANALOG - Analog Outputs 2
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = Convert.ToDouble(Parameter_array_GC700_R1(242, 0) / Parameter_array_GC700_R1(242, 5))
            ' Row 253 takes parameter 243. The lead stays ten throughout these out-of-order
            ' screens.
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = Convert.ToDouble(Parameter_array_GC700_R1(243, 0) / Parameter_array_GC700_R1(243, 5))
            ' Row 251 is written out of order in the same way as row 245.
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = GetStringFromInteger(Parameter_array_GC700_R1(241, 0), 157)
            'Screen 6 - CONFIG. ANALOG - Calibration Analog Inputs
            frmMain.DataSet_string.Tables(0).Rows(254)(3) = GetStringFromInteger(Parameter_array_GC700_R1(244, 0), 157)
            ' From here to the last parameter line, rows 254 to 340 are written strictly in order,
            ' from parameter 244 to parameter 330.
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = Convert.ToDouble(Parameter_array_GC700_R1(245, 0) / Parameter_array_GC700_R1(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = Convert.ToDouble(Parameter_array_GC700_R1(246, 0) / Parameter_array_GC700_R1(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = GetStringFromInteger(Parameter_array_GC700_R1(247, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(258)(3) = Convert.ToDouble(Parameter_array_GC700_R1(248, 0) / Parameter_array_GC700_R1(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(259)(3) = GetStringFromInteger(Parameter_array_GC700_R1(249, 0), 151)
            ' Row 260 takes parameter 250 and passes 194, the same argument as row 222.
            frmMain.DataSet_string.Tables(0).Rows(260)(3) = GetStringFromInteger(Parameter_array_GC700_R1(250, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(261)(3) = GetStringFromInteger(Parameter_array_GC700_R1(251, 0), 151)
            ' Row 262 takes parameter 252 and passes 156, its only use in the method.
            frmMain.DataSet_string.Tables(0).Rows(262)(3) = GetStringFromInteger(Parameter_array_GC700_R1(252, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(263)(3) = GetStringFromInteger(Parameter_array_GC700_R1(253, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(264)(3) = GetStringFromInteger(Parameter_array_GC700_R1(254, 0), 151)
            ' Rows 265 and 266 take parameters 255 and 256, both scaled. Each reads its own factor
            ' from column 5.
            frmMain.DataSet_string.Tables(0).Rows(265)(3) = Convert.ToDouble(Parameter_array_GC700_R1(255, 0) / Parameter_array_GC700_R1(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(266)(3) = Convert.ToDouble(Parameter_array_GC700_R1(256, 0) / Parameter_array_GC700_R1(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(267)(3) = GetStringFromInteger(Parameter_array_GC700_R1(257, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(268)(3) = Convert.ToDouble(Parameter_array_GC700_R1(258, 0) / Parameter_array_GC700_R1(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(269)(3) = Convert.ToDouble(Parameter_array_GC700_R1(259, 0) / Parameter_array_GC700_R1(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(270)(3) = GetStringFromInteger(Parameter_array_GC700_R1(260, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(271)(3) = Convert.ToDouble(Parameter_array_GC700_R1(261, 0) / Parameter_array_GC700_R1(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(272)(3) = Convert.ToDouble(Parameter_array_GC700_R1(262, 0) / Parameter_array_GC700_R1(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(273)(3) = GetStringFromInteger(Parameter_array_GC700_R1(263, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(274)(3) = Convert.ToDouble(Parameter_array_GC700_R1(264, 0) / Parameter_array_GC700_R1(264, 5))
            frmMain.DataSet_string.Tables(0).Rows(275)(3) = Convert.ToDouble(Parameter_array_GC700_R1(265, 0) / Parameter_array_GC700_R1(265, 5))
            ' Raw value written as text, with no scale factor.
            frmMain.DataSet_string.Tables(0).Rows(276)(3) = Convert.ToString(Parameter_array_GC700_R1(266, 0))
            ' Row 277 takes parameter 267, decoded with 151 after the unscaled text cell in row
            ' 276.
            frmMain.DataSet_string.Tables(0).Rows(277)(3) = GetStringFromInteger(Parameter_array_GC700_R1(267, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(278)(3) = Convert.ToDouble(Parameter_array_GC700_R1(268, 0) / Parameter_array_GC700_R1(268, 5))
            frmMain.DataSet_string.Tables(0).Rows(279)(3) = GetStringFromInteger(Parameter_array_GC700_R1(269, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(280)(3) = GetStringFromInteger(Parameter_array_GC700_R1(270, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(281)(3) = GetStringFromInteger(Parameter_array_GC700_R1(271, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(282)(3) = Convert.ToDouble(Parameter_array_GC700_R1(272, 0) / Parameter_array_GC700_R1(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(283)(3) = Convert.ToDouble(Parameter_array_GC700_R1(273, 0) / Parameter_array_GC700_R1(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(284)(3) = Convert.ToDouble(Parameter_array_GC700_R1(274, 0) / Parameter_array_GC700_R1(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(285)(3) = GetStringFromInteger(Parameter_array_GC700_R1(275, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(286)(3) = Convert.ToDouble(Parameter_array_GC700_R1(276, 0) / Parameter_array_GC700_R1(276, 5))
            ' Row 287 takes parameter 277 and passes 174, used nowhere else.
            frmMain.DataSet_string.Tables(0).Rows(287)(3) = GetStringFromInteger(Parameter_array_GC700_R1(277, 0), 174)
            frmMain.DataSet_string.Tables(0).Rows(288)(3) = Convert.ToDouble(Parameter_array_GC700_R1(278, 0) / Parameter_array_GC700_R1(278, 5))
            frmMain.DataSet_string.Tables(0).Rows(289)(3) = Convert.ToDouble(Parameter_array_GC700_R1(279, 0) / Parameter_array_GC700_R1(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(290)(3) = GetStringFromInteger(Parameter_array_GC700_R1(280, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(291)(3) = Convert.ToDouble(Parameter_array_GC700_R1(281, 0) / Parameter_array_GC700_R1(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(292)(3) = Convert.ToDouble(Parameter_array_GC700_R1(282, 0) / Parameter_array_GC700_R1(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(293)(3) = Convert.ToDouble(Parameter_array_GC700_R1(283, 0) / Parameter_array_GC700_R1(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(294)(3) = Convert.ToDouble(Parameter_array_GC700_R1(284, 0) / Parameter_array_GC700_R1(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(295)(3) = Convert.ToDouble(Parameter_array_GC700_R1(285, 0) / Parameter_array_GC700_R1(285, 5))
            ' Rows 296 to 304 repeat the sequence 157 decode, scaled, scaled three times, at rows
            ' 296, 299 and 302. Row 305 then adds one more scaled value.
            frmMain.DataSet_string.Tables(0).Rows(296)(3) = GetStringFromInteger(Parameter_array_GC700_R1(286, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(297)(3) = Convert.ToDouble(Parameter_array_GC700_R1(287, 0) / Parameter_array_GC700_R1(287, 5))
            frmMain.DataSet_string.Tables(0).Rows(298)(3) = Convert.ToDouble(Parameter_array_GC700_R1(288, 0) / Parameter_array_GC700_R1(288, 5))
            frmMain.DataSet_string.Tables(0).Rows(299)(3) = GetStringFromInteger(Parameter_array_GC700_R1(289, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(300)(3) = Convert.ToDouble(Parameter_array_GC700_R1(290, 0) / Parameter_array_GC700_R1(290, 5))
            frmMain.DataSet_string.Tables(0).Rows(301)(3) = Convert.ToDouble(Parameter_array_GC700_R1(291, 0) / Parameter_array_GC700_R1(291, 5))
            frmMain.DataSet_string.Tables(0).Rows(302)(3) = GetStringFromInteger(Parameter_array_GC700_R1(292, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(303)(3) = Convert.ToDouble(Parameter_array_GC700_R1(293, 0) / Parameter_array_GC700_R1(293, 5))
            frmMain.DataSet_string.Tables(0).Rows(304)(3) = Convert.ToDouble(Parameter_array_GC700_R1(294, 0) / Parameter_array_GC700_R1(294, 5))
            frmMain.DataSet_string.Tables(0).Rows(305)(3) = Convert.ToDouble(Parameter_array_GC700_R1(295, 0) / Parameter_array_GC700_R1(295, 5))
            frmMain.DataSet_string.Tables(0).Rows(306)(3) = GetStringFromInteger(Parameter_array_GC700_R1(296, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(307)(3) = Convert.ToDouble(Parameter_array_GC700_R1(297, 0) / Parameter_array_GC700_R1(297, 5))
            ' Row 308 takes parameter 298 and passes 165, its only use.
            frmMain.DataSet_string.Tables(0).Rows(308)(3) = GetStringFromInteger(Parameter_array_GC700_R1(298, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(309)(3) = Convert.ToDouble(Parameter_array_GC700_R1(299, 0) / Parameter_array_GC700_R1(299, 5))
            frmMain.DataSet_string.Tables(0).Rows(310)(3) = Convert.ToDouble(Parameter_array_GC700_R1(300, 0) / Parameter_array_GC700_R1(300, 5))
            frmMain.DataSet_string.Tables(0).Rows(311)(3) = Convert.ToDouble(Parameter_array_GC700_R1(301, 0) / Parameter_array_GC700_R1(301, 5))
            frmMain.DataSet_string.Tables(0).Rows(312)(3) = Convert.ToDouble(Parameter_array_GC700_R1(302, 0) / Parameter_array_GC700_R1(302, 5))
            ' Row 313 takes parameter 303 decoded with 201. Between rows 313 and 340, only this
            ' row and rows 315 and 322 hold decoded text.
            frmMain.DataSet_string.Tables(0).Rows(313)(3) = GetStringFromInteger(Parameter_array_GC700_R1(303, 0), 201)
            ' Rows 314, 316 to 321, 323, 324, 332 and 340 hold the raw value as a Double without
            ' dividing by column 5, so a raw 30 shows as 30.
            frmMain.DataSet_string.Tables(0).Rows(314)(3) = Convert.ToDouble(Parameter_array_GC700_R1(304, 0))
            ' Row 315 takes parameter 305 and passes 171, used only here. It sits between the
            ' unscaled rows 314 and 316.
            frmMain.DataSet_string.Tables(0).Rows(315)(3) = GetStringFromInteger(Parameter_array_GC700_R1(305, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(316)(3) = Convert.ToDouble(Parameter_array_GC700_R1(306, 0))
            frmMain.DataSet_string.Tables(0).Rows(317)(3) = Convert.ToDouble(Parameter_array_GC700_R1(307, 0))
            frmMain.DataSet_string.Tables(0).Rows(318)(3) = Convert.ToDouble(Parameter_array_GC700_R1(308, 0))
            frmMain.DataSet_string.Tables(0).Rows(319)(3) = Convert.ToDouble(Parameter_array_GC700_R1(309, 0))
            frmMain.DataSet_string.Tables(0).Rows(320)(3) = Convert.ToDouble(Parameter_array_GC700_R1(310, 0))
            frmMain.DataSet_string.Tables(0).Rows(321)(3) = Convert.ToDouble(Parameter_array_GC700_R1(311, 0))
            ' Row 322 takes parameter 312 and passes 202. It splits the unscaled rows into 316 to
            ' 321 and 323 to 324.
            frmMain.DataSet_string.Tables(0).Rows(322)(3) = GetStringFromInteger(Parameter_array_GC700_R1(312, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(323)(3) = Convert.ToDouble(Parameter_array_GC700_R1(313, 0))
            frmMain.DataSet_string.Tables(0).Rows(324)(3) = Convert.ToDouble(Parameter_array_GC700_R1(314, 0))
            ' Division by column 5 resumes for rows 325 to 331, which take parameters 315 to 321.
            frmMain.DataSet_string.Tables(0).Rows(325)(3) = Convert.ToDouble(Parameter_array_GC700_R1(315, 0) / Parameter_array_GC700_R1(315, 5))
            frmMain.DataSet_string.Tables(0).Rows(326)(3) = Convert.ToDouble(Parameter_array_GC700_R1(316, 0) / Parameter_array_GC700_R1(316, 5))
            frmMain.DataSet_string.Tables(0).Rows(327)(3) = Convert.ToDouble(Parameter_array_GC700_R1(317, 0) / Parameter_array_GC700_R1(317, 5))
            frmMain.DataSet_string.Tables(0).Rows(328)(3) = Convert.ToDouble(Parameter_array_GC700_R1(318, 0) / Parameter_array_GC700_R1(318, 5))
            frmMain.DataSet_string.Tables(0).Rows(329)(3) = Convert.ToDouble(Parameter_array_GC700_R1(319, 0) / Parameter_array_GC700_R1(319, 5))
            frmMain.DataSet_string.Tables(0).Rows(330)(3) = Convert.ToDouble(Parameter_array_GC700_R1(320, 0) / Parameter_array_GC700_R1(320, 5))
            frmMain.DataSet_string.Tables(0).Rows(331)(3) = Convert.ToDouble(Parameter_array_GC700_R1(321, 0) / Parameter_array_GC700_R1(321, 5))
            ' Row 332 takes parameter 322 unscaled, between two scaled runs. A raw 7 stores 7 even
            ' when column 5 holds 10.
            frmMain.DataSet_string.Tables(0).Rows(332)(3) = Convert.ToDouble(Parameter_array_GC700_R1(322, 0))
            ' Rows 333 to 339 take parameters 323 to 329, and all are scaled.
            frmMain.DataSet_string.Tables(0).Rows(333)(3) = Convert.ToDouble(Parameter_array_GC700_R1(323, 0) / Parameter_array_GC700_R1(323, 5))
            frmMain.DataSet_string.Tables(0).Rows(334)(3) = Convert.ToDouble(Parameter_array_GC700_R1(324, 0) / Parameter_array_GC700_R1(324, 5))
            frmMain.DataSet_string.Tables(0).Rows(335)(3) = Convert.ToDouble(Parameter_array_GC700_R1(325, 0) / Parameter_array_GC700_R1(325, 5))
            frmMain.DataSet_string.Tables(0).Rows(336)(3) = Convert.ToDouble(Parameter_array_GC700_R1(326, 0) / Parameter_array_GC700_R1(326, 5))
            frmMain.DataSet_string.Tables(0).Rows(337)(3) = Convert.ToDouble(Parameter_array_GC700_R1(327, 0) / Parameter_array_GC700_R1(327, 5))
            frmMain.DataSet_string.Tables(0).Rows(338)(3) = Convert.ToDouble(Parameter_array_GC700_R1(328, 0) / Parameter_array_GC700_R1(328, 5))
            frmMain.DataSet_string.Tables(0).Rows(339)(3) = Convert.ToDouble(Parameter_array_GC700_R1(329, 0) / Parameter_array_GC700_R1(329, 5))
            ' This is the last parameter write. If it or any line above throws, the ten name cells
            ' below are never written, because they all come after it.
            frmMain.DataSet_string.Tables(0).Rows(340)(3) = Convert.ToDouble(Parameter_array_GC700_R1(330, 0))

            'Auxiliary input strings
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' The name rows were left untouched above. The name index does not follow row order:
            ' index 5 goes to row 128, index 6 to row 60, and index 9 to row 0 at the top of the
            ' table.
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = myDefinitions.Aux_Inputs_Strings(1)
            ' The names for indices 0 to 4 are six rows apart, at rows 29, 35, 41, 47 and 53. The
            ' spacing matches the six-line blocks of Ext. Data 1.
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = myDefinitions.Aux_Inputs_Strings(4)
            ' Index 5 fills row 128, which was left empty inside the Analog Engine block between
            ' rows 127 and 129.
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = myDefinitions.Aux_Inputs_Strings(5)
            ' Index 6 fills row 60, between rows 59 and 61 in the last Ext. Data 1 block.
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = myDefinitions.Aux_Inputs_Strings(6)
            ' Index 7 fills row 92 in the first Ext. Data 2 block, and index 8 fills row 160 in
            ' its second block.
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = myDefinitions.Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(160)(3) = myDefinitions.Aux_Inputs_Strings(8)
            ' Reading index 9 needs Aux_Inputs_Strings to hold at least ten entries. A shorter
            ' collection throws here and sends control to the Catch, after every other cell has
            ' been written but before the grid is bound.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = myDefinitions.Aux_Inputs_Strings(9)

            '(final definitions)
            'Refresh DataGridView
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch
            ' The exception is discarded. Rows written before the failure keep their new values.
            ' The grid binding is the last step in the Try, so it does not happen, and frmFinalise
            ' keeps its earlier DataSource.
            Return False
        End Try

        ' Reached only when every write and the grid binding completed.
        Return True

    End Function


#End Region


End Module
