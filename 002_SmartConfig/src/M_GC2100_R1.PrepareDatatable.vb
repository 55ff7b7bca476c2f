Partial Module M_GC2100_R1

    ''' <summary>
    ''' Copies every controller value in Parameter_array_2_0 into column 3 of the first table of
    ''' frmMain.DataSet_string, then binds that table to the finalisation grid. Column 0 of the
    ''' array holds the raw value and column 5 holds its divisor. The table must have rows 0 to 452
    ''' and at least four columns. The array must reach index 431 in its first dimension and 5 in
    ''' its second. Returns False if any step throws, and True otherwise.
    ''' </summary>
    Public Function PrepareDatatable_2_0() As Boolean
        ' Any exception in any row ends the whole fill at that point. Rows already written keep
        ' their new values, later rows keep their old ones, and the grid is not rebound.
        Try

            ' The table is renamed before any cell is written, so the new name is set even when
            ' the fill later fails.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v2_0"

            ' Row 0 is not set here; it gets a label near the end. The row index therefore runs
            ' one ahead of the array index, so row 1 takes index 0. The gap widens by one at every
            ' row skipped below for a label.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_2_0(0, 0), 193)

            ' Rows 2 to 5 all pass code 151 with consecutive array indices 1 to 4, so each keeps
            ' the one-ahead offset: row 2 reads index 1 and row 5 reads index 4. Only these
            ' literal pairs tie a controller value to its grid row. Inserting or reordering a line
            ' here moves values into the wrong rows, and nothing checks for it.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_2_0(1, 0), 151)

            ' Row 3 reads index 2 with code 151. Only column 0 of the array goes to
            ' GetStringFromInteger, so column 5 of index 2 is never read for this row.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_2_0(2, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_2_0(3, 0), 151)

            ' Row 5 closes the first run of code-151 rows. Row 6 then switches to a different code
            ' on index 5.
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_2_0(4, 0), 151)

            ' Code 149 appears on this row and on no other row of the method. Index 5 is passed to
            ' GetStringFromInteger without a divisor, like every text row.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_2_0(5, 0), 149)

            ' A plain number is shown as raw divided by its divisor from column 5; for example,
            ' raw 125 with divisor 10 shows as 12.5. GetStringFromInteger rows instead turn the
            ' raw value into text, using the second argument.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_2_0(6, 0) / Parameter_array_2_0(6, 5))

            ' Row 8 goes back to code 151 on index 7. Any divisor stored in column 5 of index 7
            ' has no effect on what the grid shows, because text rows read column 0 only.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_2_0(7, 0), 151)

            ' Code 182 is used only on row 9, for index 8. The text it produces lands in column 3
            ' alongside the Double cells written by the scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_2_0(8, 0), 182)

            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Convert.ToDouble(Parameter_array_2_0(9, 0) / Parameter_array_2_0(9, 5))

            ' Code 184 appears only here, on row 11 with index 10.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_2_0(10, 0), 184)

            ' Code 198 appears only here, on row 12 with index 11.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_2_0(11, 0), 198)

            ' Row 13 uses code 151 on index 12. The one-ahead offset still holds, because no label
            ' row has been skipped yet.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_2_0(12, 0), 151)

            ' Rows 14 to 16 read indices 13 to 15, each with its own column 5 divisor. For
            ' example, raw 50 shows as 50 with divisor 1 but as 0.5 with divisor 100.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Convert.ToDouble(Parameter_array_2_0(13, 0) / Parameter_array_2_0(13, 5))

            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_2_0(14, 0) / Parameter_array_2_0(14, 5))

            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_2_0(15, 0) / Parameter_array_2_0(15, 5))

            ' Row 17 is a code-151 text between two runs of scaled values, reading index 16.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_2_0(16, 0), 151)

            ' Rows 18 and 19 are scaled values from indices 17 and 18. Their column 5 entries must
            ' be set before this runs, because the quotient is taken at fill time.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Convert.ToDouble(Parameter_array_2_0(17, 0) / Parameter_array_2_0(17, 5))

            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(Parameter_array_2_0(18, 0) / Parameter_array_2_0(18, 5))

            ' Row 20 reads index 19, the last literal pair before the two lines that use
            ' NumberOfAuxiliaryStings.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_2_0(19, 0), 151)

            ' The row here, and the array index on the next line, come from
            ' NumberOfAuxiliaryStings rather than a literal. Changing that value moves which row
            ' and which array entry are used for this pair.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToDouble(Parameter_array_2_0(20, 0) / Parameter_array_2_0(20, 5))

            ' Row 22 takes its array index from NumberOfAuxiliaryStings, and the line above takes
            ' its row from the same value. When that value is 21, the pair reads indices 20 and 21
            ' into rows 21 and 22, matching the one-ahead pattern of rows 20 and 23. Any other
            ' value moves both the row written above and the index read here together.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_2_0(NumberOfAuxiliaryStings, 0) / Parameter_array_2_0(NumberOfAuxiliaryStings, 5))

            ' Row 23 returns to literal indices and reads index 22, one behind the row, the same
            ' offset as before the two NumberOfAuxiliaryStings lines.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_2_0(22, 0) / Parameter_array_2_0(22, 5))

            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_2_0(23, 0) / Parameter_array_2_0(23, 5))

            ' Rows 25 and 26 are a pair of code-151 texts from indices 24 and 25.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_2_0(24, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_2_0(25, 0), 151)

            ' Rows 27 to 30 are four consecutive scaled values from indices 26 to 29. Each uses
            ' its own entry's column 5 as the divisor.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array_2_0(26, 0) / Parameter_array_2_0(26, 5))

            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Convert.ToDouble(Parameter_array_2_0(27, 0) / Parameter_array_2_0(27, 5))

            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Convert.ToDouble(Parameter_array_2_0(28, 0) / Parameter_array_2_0(28, 5))

            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Convert.ToDouble(Parameter_array_2_0(29, 0) / Parameter_array_2_0(29, 5))

            ' Row 31, from index 30, is the last row before the grouped auxiliary block. The
            ' offset is still one here, because every row from 1 to 31 has taken a value from the
            ' array.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_2_0(30, 0), 151)

            ' From here to row 92, rows are grouped around auxiliary inputs. Each group is a
            ' code-51 row, then a label row left empty for now, then codes 166, 157 and 55, then
            ' one scaled value. Row 33 is the first skipped label row, so index 32 lands on row
            ' 34.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_2_0(31, 0), 51)


            ' The array index now runs two behind the row index, because row 33 was skipped. Each
            ' later label row adds one more to the gap.
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_2_0(32, 0), 166)

            ' Row 35 holds the second header code, 157, of the first group. It reads index 33, two
            ' behind the row, the offset set up after row 33.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_2_0(33, 0), 157)

            ' Code 55 is the third header text of the group. Index 34 lands on row 36.
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_2_0(34, 0), 55)

            ' The scaled value closing the first group is index 35 on row 37. A group spans six
            ' rows but consumes only five array entries, because its label row is filled from
            ' Aux_Inputs_Strings rather than Parameter_array_2_0.
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Convert.ToDouble(Parameter_array_2_0(35, 0) / Parameter_array_2_0(35, 5))

            ' The second group begins here. Group k, counting from 0, starts at row 32+6k and
            ' index 31+5k: for k=1 that is row 38 with index 36. Row 39 is its label row and
            ' receives Aux_Inputs_Strings(1) at the end.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_2_0(36, 0), 51)


            ' After the label row 39 the offset is three, so index 37 lands on row 40.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_2_0(37, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_2_0(38, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_2_0(39, 0), 55)

            ' The second group's scaled value is row 43 from index 40. This fits the group formula
            ' of row 37+6k and index 35+5k with k=1.
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = Convert.ToDouble(Parameter_array_2_0(40, 0) / Parameter_array_2_0(40, 5))

            ' The third group (k=2) starts at row 44 with index 41. Its label row is 45, which
            ' later gets Aux_Inputs_Strings(2).
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_2_0(41, 0), 51)


            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_2_0(42, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_2_0(43, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_2_0(44, 0), 55)

            ' The third group's scaled value is row 49 from index 45, matching 37+6k and 35+5k for
            ' k=2.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Convert.ToDouble(Parameter_array_2_0(45, 0) / Parameter_array_2_0(45, 5))

            ' The fourth group (k=3) starts at row 50 with index 46. Row 51 is left for
            ' Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_2_0(46, 0), 51)


            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_2_0(47, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_2_0(48, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_2_0(49, 0), 55)

            ' Row 55, from index 50, closes the fourth group. The offset is five here, since four
            ' label rows (33, 39, 45 and 51) have been skipped so far.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(Parameter_array_2_0(50, 0) / Parameter_array_2_0(50, 5))

            ' The fifth group (k=4) starts at row 56 with index 51. Label row 57 takes
            ' Aux_Inputs_Strings(4).
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_2_0(51, 0), 51)


            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_2_0(52, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_2_0(53, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_2_0(54, 0), 55)

            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Convert.ToDouble(Parameter_array_2_0(55, 0) / Parameter_array_2_0(55, 5))

            ' The sixth group (k=5) starts at row 62 with index 56. Label row 63 takes
            ' Aux_Inputs_Strings(5).
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_2_0(56, 0), 51)


            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_2_0(57, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_2_0(58, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = GetStringFromInteger(Parameter_array_2_0(59, 0), 55)

            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_2_0(60, 0) / Parameter_array_2_0(60, 5))

            ' The seventh group (k=6) starts at row 68 with index 61. Label row 69 takes
            ' Aux_Inputs_Strings(6).
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = GetStringFromInteger(Parameter_array_2_0(61, 0), 51)


            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(Parameter_array_2_0(62, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_2_0(63, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(Parameter_array_2_0(64, 0), 55)

            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_2_0(65, 0) / Parameter_array_2_0(65, 5))

            ' The eighth group (k=7) starts at row 74 with index 66. Label row 75 takes
            ' Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_2_0(66, 0), 51)


            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(Parameter_array_2_0(67, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(Parameter_array_2_0(68, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(Parameter_array_2_0(69, 0), 55)

            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_2_0(70, 0) / Parameter_array_2_0(70, 5))

            ' The ninth group (k=8) starts at row 80 with index 71. Label row 81 takes
            ' Aux_Inputs_Strings(8).
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = GetStringFromInteger(Parameter_array_2_0(71, 0), 51)


            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(Parameter_array_2_0(72, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = GetStringFromInteger(Parameter_array_2_0(73, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(Parameter_array_2_0(74, 0), 55)

            ' Row 85, from index 75, is the last group row that follows the plain six-row step.
            ' The extra row next breaks the 32+6k formula.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_2_0(75, 0) / Parameter_array_2_0(75, 5))

            ' This group has one extra code-65 row, so its 51 row lands on 87 rather than 86. All
            ' later rows shift by one against the six-row step.
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = GetStringFromInteger(Parameter_array_2_0(76, 0), 65)

            ' The tenth group starts at row 87 with index 77, one row and one index past the
            ' formula because of the code-65 row. Its label row is 88, which gets
            ' Aux_Inputs_Strings(9), the last of the ten group labels.
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_2_0(77, 0), 51)


            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_2_0(78, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_2_0(79, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_2_0(80, 0), 55)

            ' Row 92, from index 81, ends the grouped block. Ten label rows have been skipped
            ' since row 1, so the offset is now eleven.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_2_0(81, 0) / Parameter_array_2_0(81, 5))

            ' The group pattern ends here. The rows up to 117 mix text codes with scaled values
            ' and skip no label rows.
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_2_0(82, 0), 151)

            ' Rows 93 to 96 alternate a code-151 text with a scaled value, from indices 82 to 85.
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_2_0(83, 0) / Parameter_array_2_0(83, 5))

            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_2_0(84, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_2_0(85, 0) / Parameter_array_2_0(85, 5))

            ' Row 97 carries a code-157 text from index 86, standing alone between scaled values.
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_2_0(86, 0), 157)

            ' Twenty consecutive scaled rows follow, rows 98 to 117 from indices 87 to 106, with
            ' no text rows among them. Each reads its own column 5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_2_0(87, 0) / Parameter_array_2_0(87, 5))

            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_2_0(88, 0) / Parameter_array_2_0(88, 5))

            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_2_0(89, 0) / Parameter_array_2_0(89, 5))

            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_2_0(90, 0) / Parameter_array_2_0(90, 5))

            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_2_0(91, 0) / Parameter_array_2_0(91, 5))

            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_2_0(92, 0) / Parameter_array_2_0(92, 5))

            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_2_0(93, 0) / Parameter_array_2_0(93, 5))

            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_2_0(94, 0) / Parameter_array_2_0(94, 5))

            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_2_0(95, 0) / Parameter_array_2_0(95, 5))

            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_2_0(96, 0) / Parameter_array_2_0(96, 5))

            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_2_0(97, 0) / Parameter_array_2_0(97, 5))

            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_2_0(98, 0) / Parameter_array_2_0(98, 5))

            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_2_0(99, 0) / Parameter_array_2_0(99, 5))

            ' Row 111 reads index 100. The offset of eleven holds unchanged through this whole run
            ' of scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_2_0(100, 0) / Parameter_array_2_0(100, 5))

            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_2_0(101, 0) / Parameter_array_2_0(101, 5))

            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_2_0(102, 0) / Parameter_array_2_0(102, 5))

            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_2_0(103, 0) / Parameter_array_2_0(103, 5))

            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_2_0(104, 0) / Parameter_array_2_0(104, 5))

            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_2_0(105, 0) / Parameter_array_2_0(105, 5))

            ' Row 117, from index 106, is the last of the twenty scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_2_0(106, 0) / Parameter_array_2_0(106, 5))

            ' The row index runs eleven ahead of the array index here. Row 120, between this group
            ' and the next, is a label row filled at the end.
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(Parameter_array_2_0(107, 0), 67)

            ' Row 119 begins the shape that the groups used: a code-51 row, a label row (120),
            ' then codes 166, 157 and 55 and one scaled value on rows 121 to 124. The same six-row
            ' shape recurs at rows 155, 187, 225, 259 and 293, each time just after a row written
            ' with a type code.
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = GetStringFromInteger(Parameter_array_2_0(108, 0), 51)


            ' Row 121 reads index 109. The offset is twelve after the label row 120.
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_2_0(109, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_2_0(110, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = GetStringFromInteger(Parameter_array_2_0(111, 0), 55)

            ' Row 124, from index 112, is the scaled value that ends this header.
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_2_0(112, 0) / Parameter_array_2_0(112, 5))

            ' Rows 125 to 131 mix code-151 texts and scaled values from indices 113 to 119: text,
            ' scaled, text, scaled, scaled, text, scaled.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_2_0(113, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_2_0(114, 0) / Parameter_array_2_0(114, 5))

            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array_2_0(115, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_2_0(116, 0) / Parameter_array_2_0(116, 5))

            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_2_0(117, 0) / Parameter_array_2_0(117, 5))

            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_2_0(118, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_2_0(119, 0) / Parameter_array_2_0(119, 5))

            ' Row 132 is a code-157 text from index 120.
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array_2_0(120, 0), 157)

            ' Code 204 is used only here, on row 133 with index 121.
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = GetStringFromInteger(Parameter_array_2_0(121, 0), 204)

            ' Another run of twenty scaled rows starts here, rows 134 to 153 from indices 122 to
            ' 141, each using its own divisor.
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_2_0(122, 0) / Parameter_array_2_0(122, 5))

            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_2_0(123, 0) / Parameter_array_2_0(123, 5))

            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_2_0(124, 0) / Parameter_array_2_0(124, 5))

            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_2_0(125, 0) / Parameter_array_2_0(125, 5))

            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_2_0(126, 0) / Parameter_array_2_0(126, 5))

            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_2_0(127, 0) / Parameter_array_2_0(127, 5))

            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_2_0(128, 0) / Parameter_array_2_0(128, 5))

            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_2_0(129, 0) / Parameter_array_2_0(129, 5))

            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_2_0(130, 0) / Parameter_array_2_0(130, 5))

            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_2_0(131, 0) / Parameter_array_2_0(131, 5))

            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_2_0(132, 0) / Parameter_array_2_0(132, 5))

            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_2_0(133, 0) / Parameter_array_2_0(133, 5))

            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_2_0(134, 0) / Parameter_array_2_0(134, 5))

            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_2_0(135, 0) / Parameter_array_2_0(135, 5))

            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_2_0(136, 0) / Parameter_array_2_0(136, 5))

            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_2_0(137, 0) / Parameter_array_2_0(137, 5))

            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_2_0(138, 0) / Parameter_array_2_0(138, 5))

            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_2_0(139, 0) / Parameter_array_2_0(139, 5))

            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_2_0(140, 0) / Parameter_array_2_0(140, 5))

            ' Row 153, from index 141, closes the second twenty-row scaled run, still twelve
            ' ahead.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_2_0(141, 0) / Parameter_array_2_0(141, 5))

            ' Row 156 is skipped for a label, so the row index is now twelve ahead of the array
            ' index.
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_2_0(142, 0), 68)

            ' Row 155 is the code-51 row of the next header, from index 143. Row 156 receives
            ' Aux_Inputs_Strings(11) at the end, and the offset becomes thirteen.
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_2_0(143, 0), 51)


            ' Row 157 reads index 144, and the header codes 166, 157 and 55 follow on rows 157 to
            ' 159.
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_2_0(144, 0), 166)

            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_2_0(145, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_2_0(146, 0), 55)

            ' Row 160, from index 147, is the scaled value ending this header.
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_2_0(147, 0) / Parameter_array_2_0(147, 5))

            ' Rows 161 to 166 run text, scaled, text, scaled, code-157 text, scaled, from indices
            ' 148 to 153. This differs from the layout after the header at row 119.
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_2_0(148, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_2_0(149, 0) / Parameter_array_2_0(149, 5))

            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_2_0(150, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_2_0(151, 0) / Parameter_array_2_0(151, 5))

            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_2_0(152, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_2_0(153, 0) / Parameter_array_2_0(153, 5))

            ' From here to row 185, rows alternate between a scaled value and a temperature.
            ' Temperatures are stored offset by 273, so raw 298 shows as 25 and raw 253 as -20.
            ' The subtraction uses no divisor from column 5.
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_2_0(154, 0) - 273)

            ' In the alternation, the scaled rows are the even rows 168 to 184 and read the odd
            ' indices 155 to 171. The temperature rows are the odd rows 167 to 185 and read the
            ' even indices 154 to 172. That gives ten temperatures and nine scaled values.
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_2_0(155, 0) / Parameter_array_2_0(155, 5))

            ' Row 169 is a temperature from index 156. For example, raw 263 shows as -10, because
            ' only 273 is subtracted.
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_2_0(156, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_2_0(157, 0) / Parameter_array_2_0(157, 5))

            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_2_0(158, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_2_0(159, 0) / Parameter_array_2_0(159, 5))

            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_2_0(160, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_2_0(161, 0) / Parameter_array_2_0(161, 5))

            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_2_0(162, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_2_0(163, 0) / Parameter_array_2_0(163, 5))

            ' Row 177, from index 164, is the sixth of the ten temperature rows.
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_2_0(164, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_2_0(165, 0) / Parameter_array_2_0(165, 5))

            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_2_0(166, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_2_0(167, 0) / Parameter_array_2_0(167, 5))

            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_2_0(168, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_2_0(169, 0) / Parameter_array_2_0(169, 5))

            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_2_0(170, 0) - 273)

            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_2_0(171, 0) / Parameter_array_2_0(171, 5))

            ' Row 185, from index 172, is the tenth and last temperature row.
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_2_0(172, 0) - 273)

            ' The text written to row 186 decides how rows 204 to 223 are filled below. It is
            ' compared as an exact string, so it must be set before that test. Any change to the
            ' wording GetStringFromInteger returns for code 76 also changes which branch runs.
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_2_0(173, 0), 76)

            ' Row 187 is the code-51 row of the S1 header, from index 174. Row 188 is left for
            ' Aux_Inputs_Strings(12), after which the offset is fourteen.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_2_0(174, 0), 51)

            ' pressure
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_2_0(175, 0), 166)

            ' Second half of the S1 pressure header. The same codes, 166, 157, 55, a scaled value
            ' and 203, repeat for S2, S3 and S4.
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_2_0(176, 0), 157)

            ' Rows 191 and 192 complete the header with code 55 and a scaled value, from indices
            ' 177 and 178.
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_2_0(177, 0), 55)

            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_2_0(178, 0) / Parameter_array_2_0(178, 5))

            ' Code 203 follows the header's scaled value in each of the four sensor blocks, at
            ' rows 193, 231, 265 and 299.
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_2_0(179, 0), 203)

            ' S1, S2, S3 and S4 share the layout 203, 151, scaled, 151, scaled, 157 after the
            ' header. For S1 that is rows 193 to 198.
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_2_0(180, 0), 151)


            ' Rows 195 to 202 belong to the S1 block. Row 203 is left empty here and filled with a
            ' label at the end, so the calibration table starts at row 204.
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_2_0(181, 0) / Parameter_array_2_0(181, 5))

            ' Row 196 is the second code-151 text of the S1 block, from index 182.
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_2_0(182, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_2_0(183, 0) / Parameter_array_2_0(183, 5))

            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_2_0(184, 0), 157)


            ' Rows 199 to 202, from indices 185 to 188, are four scaled rows that only the S1
            ' block has. S2, S3 and S4 go straight from their code-157 row to their label row.
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_2_0(185, 0) / Parameter_array_2_0(185, 5))

            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_2_0(186, 0) / Parameter_array_2_0(186, 5))

            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_2_0(187, 0) / Parameter_array_2_0(187, 5))

            ' Row 202, from index 188, is the last S1 row before label row 203. The offset is
            ' fifteen once row 203 is skipped.
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_2_0(188, 0) / Parameter_array_2_0(188, 5))

            ' 0-5V sensor

            If frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = "S1 Sensor" Then

                ' Calibration for the "S1 Sensor" text: ten pairs over rows 204 to 223. The first
                ' of each pair is the raw value unchanged. The second is raw divided by a fixed
                ' 10, not by column 5, so raw 45 shows as 4.5.
                frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_2_0(189, 0))

                ' Calibration pair j, for j from 0 to 9, is written to rows 204+2j and 205+2j from
                ' indices 189+2j and 190+2j. For example, j=3 writes rows 210 and 211 from indices
                ' 195 and 196. Column 5 of these twenty indices is never read in this branch.
                frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_2_0(190, 0) / 10)


                ' Pair j=1 is rows 206 and 207 from indices 191 and 192.
                frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_2_0(191, 0))

                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_2_0(192, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_2_0(193, 0))

                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_2_0(194, 0) / 10)


                ' Pair j=3 starts here, with row 210 reading index 195 unchanged.
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_2_0(195, 0))

                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_2_0(196, 0) / 10)


                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_2_0(197, 0))

                ' Row 213 is the second member of pair j=4 and reads index 198.
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_2_0(198, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_2_0(199, 0))

                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_2_0(200, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_2_0(201, 0))

                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_2_0(202, 0) / 10)
                ' Pair j=7 starts at row 218 with index 203.
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_2_0(203, 0))

                frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_2_0(204, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(Parameter_array_2_0(205, 0))

                frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_2_0(206, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_2_0(207, 0))

                ' Row 223, from index 208, ends the S1 calibration. None of the three branches
                ' writes beyond row 223.
                frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_2_0(208, 0) / 10)

                ' temperature sensor
            ElseIf frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = "Shelter Temperature Sensor" Then

                ' For the shelter temperature text, the same ten pairs are used differently. The
                ' first of each pair is scaled by its column 5 divisor. The second is raw minus
                ' 273, so raw 293 shows as 20.
                frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_2_0(189, 0) / Parameter_array_2_0(189, 5))

                ' In this branch column 5 is read only for the first member of each pair. The
                ' second member takes no divisor, so raw 263 shows as -10.
                frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_2_0(190, 0) - 273)


                frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_2_0(191, 0) / Parameter_array_2_0(191, 5))

                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_2_0(192, 0) - 273)

                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_2_0(193, 0) / Parameter_array_2_0(193, 5))

                ' Row 209 is the temperature member of pair j=2, from index 194.
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_2_0(194, 0) - 273)


                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_2_0(195, 0) / Parameter_array_2_0(195, 5))

                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_2_0(196, 0) - 273)


                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_2_0(197, 0) / Parameter_array_2_0(197, 5))

                ' Row 213 reads index 198. Every odd calibration row in this branch subtracts 273.
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_2_0(198, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_2_0(199, 0) / Parameter_array_2_0(199, 5))

                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_2_0(200, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_2_0(201, 0) / Parameter_array_2_0(201, 5))

                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_2_0(202, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_2_0(203, 0) / Parameter_array_2_0(203, 5))

                ' Row 219 is the temperature member of pair j=7, from index 204.
                frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_2_0(204, 0) - 273)

                frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(Parameter_array_2_0(205, 0) / Parameter_array_2_0(205, 5))

                frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_2_0(206, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_2_0(207, 0) / Parameter_array_2_0(207, 5))

                ' Row 223 gets index 208 minus 273, the last calibration cell of this branch.
                frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_2_0(208, 0) - 273)
            Else

                ' Any other text in row 186 leaves none of the twenty calibration values from
                ' indices 189 to 208 in the table. Each cell is set to 0, so no value from an
                ' earlier fill survives.
                frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = 0

                ' The literal 0 is an Integer, while the other two branches write Doubles. What
                ' the cell finally holds is therefore decided by column 3's DataType rather than
                ' by this line.
                frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = 0

                ' Rows 214 to 223 are also zeroed, so the whole range 204 to 223 matches whatever
                ' that range holds under the other branches.
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = 0

                frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = 0
                ' Row 223 is the twentieth zeroed cell, closing the S1 fallback.
                frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = 0

            End If

            'S2 
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_2_0(209, 0), 63)

            ' S2 has no sensor-type test of its own; its calibration rows 238 to 257 are always
            ' filled as scaled values. Row 226, before the pressure header, is a label row filled
            ' at the end.
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_2_0(210, 0), 51)


            ' pressure
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_2_0(211, 0), 166)

            ' The S2 pressure header continues with codes 157 and 55 and one scaled value on rows
            ' 228 to 230, from indices 212 to 214. The offset is sixteen after label row 226.
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_2_0(212, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_2_0(213, 0), 55)

            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_2_0(214, 0) / Parameter_array_2_0(214, 5))

            ' Row 231 is S2's code-203 row, from index 215.
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = GetStringFromInteger(Parameter_array_2_0(215, 0), 203)

            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_2_0(216, 0), 151)


            ' Rows 232 to 236 repeat S1's 151, scaled, 151, scaled, 157 layout from indices 216 to
            ' 220.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_2_0(217, 0) / Parameter_array_2_0(217, 5))

            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_2_0(218, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_2_0(219, 0) / Parameter_array_2_0(219, 5))

            ' Row 236, from index 220, is S2's last row before label row 237. Unlike S1, no extra
            ' scaled rows come in between.
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_2_0(220, 0), 157)


            ' Row 237 is skipped for a label, so index 221 lands on row 238 and the gap grows to
            ' seventeen.
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array_2_0(221, 0) / Parameter_array_2_0(221, 5))

            ' Unlike the S1, S3 and S4 pairs, each S2 calibration row is raw divided by its own
            ' column 5, whatever the sensor text says. The run has twenty rows, 238 to 257, from
            ' indices 221 to 240.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_2_0(222, 0) / Parameter_array_2_0(222, 5))

            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_2_0(223, 0) / Parameter_array_2_0(223, 5))

            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_2_0(224, 0) / Parameter_array_2_0(224, 5))

            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_2_0(225, 0) / Parameter_array_2_0(225, 5))

            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_2_0(226, 0) / Parameter_array_2_0(226, 5))

            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_2_0(227, 0) / Parameter_array_2_0(227, 5))

            ' Row 245 reads index 228 with its own divisor.
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_2_0(228, 0) / Parameter_array_2_0(228, 5))
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_2_0(229, 0) / Parameter_array_2_0(229, 5))

            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_2_0(230, 0) / Parameter_array_2_0(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_2_0(231, 0) / Parameter_array_2_0(231, 5))

            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_2_0(232, 0) / Parameter_array_2_0(232, 5))
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_2_0(233, 0) / Parameter_array_2_0(233, 5))

            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_2_0(234, 0) / Parameter_array_2_0(234, 5))

            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_2_0(235, 0) / Parameter_array_2_0(235, 5))

            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_2_0(236, 0) / Parameter_array_2_0(236, 5))

            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(Parameter_array_2_0(237, 0) / Parameter_array_2_0(237, 5))

            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_2_0(238, 0) / Parameter_array_2_0(238, 5))

            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_2_0(239, 0) / Parameter_array_2_0(239, 5))

            ' Row 257, from index 240, is S2's last calibration row. The offset stays seventeen
            ' until label row 260 is skipped.
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(Parameter_array_2_0(240, 0) / Parameter_array_2_0(240, 5))


            'S3
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_2_0(241, 0), 73)

            ' Row 258, written just above from index 241 with code 73, is the text the S3 test
            ' below reads. Row 260 is a label row filled at the end.
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_2_0(242, 0), 51)

            ' pressure
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_2_0(243, 0), 166)

            ' S3's header codes 157 and 55 and its scaled value are on rows 262 to 264, from
            ' indices 244 to 246. The offset is eighteen after label row 260.
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_2_0(244, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_2_0(245, 0), 55)

            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_2_0(246, 0) / Parameter_array_2_0(246, 5))

            ' Row 265 is S3's code-203 row, from index 247.
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = GetStringFromInteger(Parameter_array_2_0(247, 0), 203)

            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_2_0(248, 0), 151)


            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_2_0(249, 0) / Parameter_array_2_0(249, 5))

            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = GetStringFromInteger(Parameter_array_2_0(250, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_2_0(251, 0) / Parameter_array_2_0(251, 5))

            ' Row 270, from index 252, is S3's last row before label row 271. The offset becomes
            ' nineteen after that row.
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_2_0(252, 0), 157)

            '0-5V sensor

            If frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = "S3 Sensor" Or frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = "Lube Oil Pressure" Then

                ' This branch runs for either "S3 Sensor" or "Lube Oil Pressure" in row 258. The
                ' first of each pair is the raw value unchanged, and the second is scaled by its
                ' column 5 divisor. This covers ten pairs, rows 272 to 291. Row 271 is the label
                ' row filled at the end.
                frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_2_0(253, 0))

                ' S3 pair j is written to rows 272+2j and 273+2j from indices 253+2j and 254+2j.
                ' For example, j=4 writes rows 280 and 281 from indices 261 and 262.
                frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_2_0(254, 0) / Parameter_array_2_0(254, 5))

                frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_2_0(255, 0))

                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_2_0(256, 0) / Parameter_array_2_0(256, 5))

                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_2_0(257, 0))

                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_2_0(258, 0) / Parameter_array_2_0(258, 5))

                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_2_0(259, 0))

                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_2_0(260, 0) / Parameter_array_2_0(260, 5))

                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_2_0(261, 0))

                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_2_0(262, 0) / Parameter_array_2_0(262, 5))

                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_2_0(263, 0))

                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_2_0(264, 0) / Parameter_array_2_0(264, 5))

                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_2_0(265, 0))

                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_2_0(266, 0) / Parameter_array_2_0(266, 5))

                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_2_0(267, 0))

                frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_2_0(268, 0) / Parameter_array_2_0(268, 5))

                frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_2_0(269, 0))

                frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_2_0(270, 0) / Parameter_array_2_0(270, 5))

                frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_2_0(271, 0))

                ' Row 291, from index 272, is the last S3 calibration cell written by this branch.
                frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_2_0(272, 0) / Parameter_array_2_0(272, 5))

            ElseIf frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = "0-5V Sensor" Then

                ' For "0-5V Sensor", the first of each pair is divided by a fixed 10, so raw 35
                ' shows as 3.5. The second is still scaled by column 5.
                frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_2_0(253, 0) / 10)

                ' The second member of each pair is computed the same way in both numeric
                ' branches. Only the first differs: raw 35 shows as 35 in the branch above and as
                ' 3.5 here.
                frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_2_0(254, 0) / Parameter_array_2_0(254, 5))

                frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_2_0(255, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_2_0(256, 0) / Parameter_array_2_0(256, 5))
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_2_0(257, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_2_0(258, 0) / Parameter_array_2_0(258, 5))
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_2_0(259, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_2_0(260, 0) / Parameter_array_2_0(260, 5))
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_2_0(261, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_2_0(262, 0) / Parameter_array_2_0(262, 5))
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_2_0(263, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_2_0(264, 0) / Parameter_array_2_0(264, 5))

                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_2_0(265, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_2_0(266, 0) / Parameter_array_2_0(266, 5))

                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_2_0(267, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_2_0(268, 0) / Parameter_array_2_0(268, 5))

                frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_2_0(269, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_2_0(270, 0) / Parameter_array_2_0(270, 5))

                frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_2_0(271, 0) / 10)

                ' Row 291 ends the "0-5V Sensor" branch with index 272 over its divisor.
                frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_2_0(272, 0) / Parameter_array_2_0(272, 5))
            Else

                ' Any other S3 text writes the pair 4 and 40 into all ten slots rather than the
                ' stored values, so rows 272 to 291 never show indices 253 to 272 in this case.
                frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = 4

                ' 4 and 40 are written as Integer literals. As with S1's zeros, column 3's
                ' DataType decides what the cells end up holding.
                frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = 40

                frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = 40


                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = 40

                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = 40

                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = 40


                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = 40

                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = 40

                frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = 4

                ' Row 291 gets 40, the last of the ten fixed pairs for S3.
                frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = 40
            End If

            'S4

            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = GetStringFromInteger(Parameter_array_2_0(273, 0), 74)

            ' Row 292, written just above from index 273 with code 74, is the text the S4 test
            ' below reads. Row 294 is a label row filled at the end.
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = GetStringFromInteger(Parameter_array_2_0(274, 0), 51)

            '  pressure
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = GetStringFromInteger(Parameter_array_2_0(275, 0), 166)

            ' S4's header continues on rows 296 to 298, from indices 276 to 278. The offset is
            ' twenty after label row 294.
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = GetStringFromInteger(Parameter_array_2_0(276, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = GetStringFromInteger(Parameter_array_2_0(277, 0), 55)

            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_2_0(278, 0) / Parameter_array_2_0(278, 5))

            ' Row 299 is S4's code-203 row, from index 279.
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_2_0(279, 0), 203)


            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = GetStringFromInteger(Parameter_array_2_0(280, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_2_0(281, 0) / Parameter_array_2_0(281, 5))

            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = GetStringFromInteger(Parameter_array_2_0(282, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_2_0(283, 0) / Parameter_array_2_0(283, 5))

            ' Row 304, from index 284, is S4's last row before label row 305. The offset becomes
            ' twenty-one after that row.
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = GetStringFromInteger(Parameter_array_2_0(284, 0), 157)

            '0-5V sensor


            If frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = "S4 Sensor" Then


                ' Calibration for the "S4 Sensor" text is laid out like S3: the raw value, then
                ' the value over its column 5 divisor, for ten pairs over rows 306 to 325. Unlike
                ' S3, "Lube Oil Pressure" does not select this branch. Row 305 is the label row
                ' filled at the end.
                frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_2_0(285, 0))

                ' S4 pair j is written to rows 306+2j and 307+2j from indices 285+2j and 286+2j.
                ' For example, j=9 writes rows 324 and 325 from indices 303 and 304.
                frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_2_0(286, 0) / Parameter_array_2_0(286, 5))

                frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_2_0(287, 0))

                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_2_0(288, 0) / Parameter_array_2_0(288, 5))

                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_2_0(289, 0))

                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_2_0(290, 0) / Parameter_array_2_0(290, 5))

                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_2_0(291, 0))

                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_2_0(292, 0) / Parameter_array_2_0(292, 5))

                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_2_0(293, 0))

                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_2_0(294, 0) / Parameter_array_2_0(294, 5))

                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_2_0(295, 0))

                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_2_0(296, 0) / Parameter_array_2_0(296, 5))

                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_2_0(297, 0))

                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_2_0(298, 0) / Parameter_array_2_0(298, 5))

                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_2_0(299, 0))

                frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_2_0(300, 0) / Parameter_array_2_0(300, 5))

                frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_2_0(301, 0))

                frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_2_0(302, 0) / Parameter_array_2_0(302, 5))

                frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(Parameter_array_2_0(303, 0))

                ' Row 325, from index 304, ends the S4 calibration in this branch.
                frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Convert.ToDouble(Parameter_array_2_0(304, 0) / Parameter_array_2_0(304, 5))

            ElseIf frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = "0-5V Sensor" Then

                ' For "0-5V Sensor" in row 292, the first of each pair is divided by a fixed 10
                ' and the second by its column 5 divisor.
                frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_2_0(285, 0) / 10)

                ' As with S3, only the first member of each pair differs from the "S4 Sensor"
                ' branch. Raw 40 shows as 4 here instead of 40.
                frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_2_0(286, 0) / Parameter_array_2_0(286, 5))

                frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_2_0(287, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_2_0(288, 0) / Parameter_array_2_0(288, 5))
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_2_0(289, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_2_0(290, 0) / Parameter_array_2_0(290, 5))

                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_2_0(291, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_2_0(292, 0) / Parameter_array_2_0(292, 5))

                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_2_0(293, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_2_0(294, 0) / Parameter_array_2_0(294, 5))

                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_2_0(295, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_2_0(296, 0) / Parameter_array_2_0(296, 5))

                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_2_0(297, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_2_0(298, 0) / Parameter_array_2_0(298, 5))

                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_2_0(299, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = Convert.ToDouble(Parameter_array_2_0(300, 0) / Parameter_array_2_0(300, 5))

                frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_2_0(301, 0) / 10)

                frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_2_0(302, 0) / Parameter_array_2_0(302, 5))

                frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(Parameter_array_2_0(303, 0) / 10)

                ' Row 325 ends the "0-5V Sensor" branch for S4.
                frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Convert.ToDouble(Parameter_array_2_0(304, 0) / Parameter_array_2_0(304, 5))
            Else

                ' Any other S4 text gets the same 4 and 40 pairs as S3, so indices 285 to 304 are
                ' not shown.
                frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = 4

                ' The fixed value 40 on the second member of each pair matches the value S3's
                ' fallback uses for the same position.
                frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = 40

                frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = 40


                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = 40

                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = 40

                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = 4

                frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = 40
                frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = 4

                ' Row 325 ends S4's fallback. From here on no row is skipped, so row n reads index
                ' n-21.
                frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = 40
            End If


            ' Bias
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = GetStringFromInteger(Parameter_array_2_0(305, 0), 97)

            ' The bias settings alternate code 97 and code 167, six pairs over rows 326 to 339.
            ' Each code-97 row is followed by its code-167 row.
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = GetStringFromInteger(Parameter_array_2_0(306, 0), 167)

            ' Bias pair p is written to rows 326+2p and 327+2p from indices 305+2p and 306+2p. The
            ' last code-97 row is 338 from index 317, and its code-167 partner is 339 from index
            ' 318.
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = GetStringFromInteger(Parameter_array_2_0(307, 0), 97)

            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = GetStringFromInteger(Parameter_array_2_0(308, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = GetStringFromInteger(Parameter_array_2_0(309, 0), 97)

            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = GetStringFromInteger(Parameter_array_2_0(310, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = GetStringFromInteger(Parameter_array_2_0(311, 0), 97)

            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = GetStringFromInteger(Parameter_array_2_0(312, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = GetStringFromInteger(Parameter_array_2_0(313, 0), 97)

            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = GetStringFromInteger(Parameter_array_2_0(314, 0), 167)
            ' Row 336, from index 315, is a code-97 row. It is followed on row 337 by its code-167
            ' row from index 316.
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = GetStringFromInteger(Parameter_array_2_0(315, 0), 97)

            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = GetStringFromInteger(Parameter_array_2_0(316, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = GetStringFromInteger(Parameter_array_2_0(317, 0), 97)

            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = GetStringFromInteger(Parameter_array_2_0(318, 0), 167)

            ' Nineteen scaled values follow, rows 340 to 358, all raw divided by column 5. No
            ' label rows are skipped from here to the end, so the row index stays twenty-one ahead
            ' of the array index.
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = Convert.ToDouble(Parameter_array_2_0(319, 0) / Parameter_array_2_0(319, 5))

            ' Row 341 reads index 320, keeping the offset of twenty-one.
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = Convert.ToDouble(Parameter_array_2_0(320, 0) / Parameter_array_2_0(320, 5))

            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = Convert.ToDouble(Parameter_array_2_0(321, 0) / Parameter_array_2_0(321, 5))

            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = Convert.ToDouble(Parameter_array_2_0(322, 0) / Parameter_array_2_0(322, 5))

            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = Convert.ToDouble(Parameter_array_2_0(323, 0) / Parameter_array_2_0(323, 5))

            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = Convert.ToDouble(Parameter_array_2_0(324, 0) / Parameter_array_2_0(324, 5))

            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = Convert.ToDouble(Parameter_array_2_0(325, 0) / Parameter_array_2_0(325, 5))

            frmMain.DataSet_string.Tables(0).Rows(347).Item(3) = Convert.ToDouble(Parameter_array_2_0(326, 0) / Parameter_array_2_0(326, 5))

            frmMain.DataSet_string.Tables(0).Rows(348).Item(3) = Convert.ToDouble(Parameter_array_2_0(327, 0) / Parameter_array_2_0(327, 5))

            ' Row 349, from index 328, sits in the middle of the nineteen-row run. Each row has
            ' its own divisor, so the run can mix units freely.
            frmMain.DataSet_string.Tables(0).Rows(349).Item(3) = Convert.ToDouble(Parameter_array_2_0(328, 0) / Parameter_array_2_0(328, 5))

            frmMain.DataSet_string.Tables(0).Rows(350).Item(3) = Convert.ToDouble(Parameter_array_2_0(329, 0) / Parameter_array_2_0(329, 5))

            frmMain.DataSet_string.Tables(0).Rows(351).Item(3) = Convert.ToDouble(Parameter_array_2_0(330, 0) / Parameter_array_2_0(330, 5))

            frmMain.DataSet_string.Tables(0).Rows(352).Item(3) = Convert.ToDouble(Parameter_array_2_0(331, 0) / Parameter_array_2_0(331, 5))

            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = Convert.ToDouble(Parameter_array_2_0(332, 0) / Parameter_array_2_0(332, 5))

            frmMain.DataSet_string.Tables(0).Rows(354).Item(3) = Convert.ToDouble(Parameter_array_2_0(333, 0) / Parameter_array_2_0(333, 5))

            frmMain.DataSet_string.Tables(0).Rows(355).Item(3) = Convert.ToDouble(Parameter_array_2_0(334, 0) / Parameter_array_2_0(334, 5))

            frmMain.DataSet_string.Tables(0).Rows(356).Item(3) = Convert.ToDouble(Parameter_array_2_0(335, 0) / Parameter_array_2_0(335, 5))

            frmMain.DataSet_string.Tables(0).Rows(357).Item(3) = Convert.ToDouble(Parameter_array_2_0(336, 0) / Parameter_array_2_0(336, 5))

            ' Row 358, from index 337, is the last of the nineteen scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(358).Item(3) = Convert.ToDouble(Parameter_array_2_0(337, 0) / Parameter_array_2_0(337, 5))

            ' Rows 359 and 360 close the bias section with a code-168 text and a code-172 text.
            ' Code 172 appears only on row 360.
            frmMain.DataSet_string.Tables(0).Rows(359).Item(3) = GetStringFromInteger(Parameter_array_2_0(338, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(360).Item(3) = GetStringFromInteger(Parameter_array_2_0(339, 0), 172)


            ' Dwell
            frmMain.DataSet_string.Tables(0).Rows(361).Item(3) = GetStringFromInteger(Parameter_array_2_0(340, 0), 194)

            ' The first dwell values are two scaled numbers. The second is stored as text, not as
            ' a Double.
            frmMain.DataSet_string.Tables(0).Rows(362).Item(3) = Convert.ToDouble(Parameter_array_2_0(341, 0) / Parameter_array_2_0(341, 5))

            ' Rows 362 and 363 both compute raw over divisor, but only row 362 stores a Double.
            ' Code that later reads column 3 of row 363 as a number has to parse the text.
            frmMain.DataSet_string.Tables(0).Rows(363).Item(3) = Convert.ToString(Parameter_array_2_0(342, 0) / Parameter_array_2_0(342, 5))

            ' Rows 364 to 367 are four text rows, with codes 151, 157, 151 and 168, from indices
            ' 343 to 346.
            frmMain.DataSet_string.Tables(0).Rows(364).Item(3) = GetStringFromInteger(Parameter_array_2_0(343, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(365).Item(3) = GetStringFromInteger(Parameter_array_2_0(344, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(366).Item(3) = GetStringFromInteger(Parameter_array_2_0(345, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(367).Item(3) = GetStringFromInteger(Parameter_array_2_0(346, 0), 168)

            ' Rows 368 to 381 alternate a scaled value with a code-168 text, seven pairs.
            frmMain.DataSet_string.Tables(0).Rows(368).Item(3) = Convert.ToDouble(Parameter_array_2_0(347, 0) / Parameter_array_2_0(347, 5))
            ' Dwell pair q is written to rows 368+2q and 369+2q from indices 347+2q and 348+2q,
            ' for q from 0 to 6. For example, q=6 writes rows 380 and 381 from indices 359 and
            ' 360.
            frmMain.DataSet_string.Tables(0).Rows(369).Item(3) = GetStringFromInteger(Parameter_array_2_0(348, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(370).Item(3) = Convert.ToDouble(Parameter_array_2_0(349, 0) / Parameter_array_2_0(349, 5))
            frmMain.DataSet_string.Tables(0).Rows(371).Item(3) = GetStringFromInteger(Parameter_array_2_0(350, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(372).Item(3) = Convert.ToDouble(Parameter_array_2_0(351, 0) / Parameter_array_2_0(351, 5))
            frmMain.DataSet_string.Tables(0).Rows(373).Item(3) = GetStringFromInteger(Parameter_array_2_0(352, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(374).Item(3) = Convert.ToDouble(Parameter_array_2_0(353, 0) / Parameter_array_2_0(353, 5))
            frmMain.DataSet_string.Tables(0).Rows(375).Item(3) = GetStringFromInteger(Parameter_array_2_0(354, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(376).Item(3) = Convert.ToDouble(Parameter_array_2_0(355, 0) / Parameter_array_2_0(355, 5))
            frmMain.DataSet_string.Tables(0).Rows(377).Item(3) = GetStringFromInteger(Parameter_array_2_0(356, 0), 168)

            frmMain.DataSet_string.Tables(0).Rows(378).Item(3) = Convert.ToDouble(Parameter_array_2_0(357, 0) / Parameter_array_2_0(357, 5))
            frmMain.DataSet_string.Tables(0).Rows(379).Item(3) = GetStringFromInteger(Parameter_array_2_0(358, 0), 168)


            frmMain.DataSet_string.Tables(0).Rows(380).Item(3) = Convert.ToDouble(Parameter_array_2_0(359, 0) / Parameter_array_2_0(359, 5))
            ' Row 381, from index 360, is the last code-168 text of the seven pairs.
            frmMain.DataSet_string.Tables(0).Rows(381).Item(3) = GetStringFromInteger(Parameter_array_2_0(360, 0), 168)

            ' Rows 382 and 383, from indices 361 and 362, are two scaled values that end the dwell
            ' section before the digital input rows.
            frmMain.DataSet_string.Tables(0).Rows(382).Item(3) = Convert.ToDouble(Parameter_array_2_0(361, 0) / Parameter_array_2_0(361, 5))
            frmMain.DataSet_string.Tables(0).Rows(383).Item(3) = Convert.ToDouble(Parameter_array_2_0(362, 0) / Parameter_array_2_0(362, 5))

            ' DI 
            frmMain.DataSet_string.Tables(0).Rows(384).Item(3) = GetStringFromInteger(Parameter_array_2_0(363, 0), 157)


            ' Digital input settings mostly come in groups of a code-157 text followed by two
            ' scaled values.
            frmMain.DataSet_string.Tables(0).Rows(385).Item(3) = Convert.ToDouble(Parameter_array_2_0(364, 0) / Parameter_array_2_0(364, 5))
            ' Row 386, from index 365, is the second scaled value after the code-157 row 384.
            frmMain.DataSet_string.Tables(0).Rows(386).Item(3) = Convert.ToDouble(Parameter_array_2_0(365, 0) / Parameter_array_2_0(365, 5))

            ' Code 169 appears only on row 387, from index 366. That row is followed by one scaled
            ' value rather than two.
            frmMain.DataSet_string.Tables(0).Rows(387).Item(3) = GetStringFromInteger(Parameter_array_2_0(366, 0), 169)

            frmMain.DataSet_string.Tables(0).Rows(388).Item(3) = Convert.ToDouble(Parameter_array_2_0(367, 0) / Parameter_array_2_0(367, 5))

            ' Row 389 starts another code-157 group, followed by scaled rows 390 and 391. Row 392
            ' is a further scaled value outside the pattern.
            frmMain.DataSet_string.Tables(0).Rows(389).Item(3) = GetStringFromInteger(Parameter_array_2_0(368, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(390).Item(3) = Convert.ToDouble(Parameter_array_2_0(369, 0) / Parameter_array_2_0(369, 5))
            frmMain.DataSet_string.Tables(0).Rows(391).Item(3) = Convert.ToDouble(Parameter_array_2_0(370, 0) / Parameter_array_2_0(370, 5))


            frmMain.DataSet_string.Tables(0).Rows(392).Item(3) = Convert.ToDouble(Parameter_array_2_0(371, 0) / Parameter_array_2_0(371, 5))
            frmMain.DataSet_string.Tables(0).Rows(393).Item(3) = GetStringFromInteger(Parameter_array_2_0(372, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(394).Item(3) = Convert.ToDouble(Parameter_array_2_0(373, 0) / Parameter_array_2_0(373, 5))
            frmMain.DataSet_string.Tables(0).Rows(395).Item(3) = Convert.ToDouble(Parameter_array_2_0(374, 0) / Parameter_array_2_0(374, 5))

            ' Row 396, from index 375, is the last code-157 group of the digital inputs, with
            ' scaled rows 397 and 398.
            frmMain.DataSet_string.Tables(0).Rows(396).Item(3) = GetStringFromInteger(Parameter_array_2_0(375, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(397).Item(3) = Convert.ToDouble(Parameter_array_2_0(376, 0) / Parameter_array_2_0(376, 5))
            frmMain.DataSet_string.Tables(0).Rows(398).Item(3) = Convert.ToDouble(Parameter_array_2_0(377, 0) / Parameter_array_2_0(377, 5))

            ' Rows 399 to 401 run code-151 text, scaled value, code-151 text, from indices 378 to
            ' 380.
            frmMain.DataSet_string.Tables(0).Rows(399).Item(3) = GetStringFromInteger(Parameter_array_2_0(378, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(400).Item(3) = Convert.ToDouble(Parameter_array_2_0(379, 0) / Parameter_array_2_0(379, 5))
            frmMain.DataSet_string.Tables(0).Rows(401).Item(3) = GetStringFromInteger(Parameter_array_2_0(380, 0), 151)

            ' Row 402 uses code 194, which is otherwise used only on row 361.
            frmMain.DataSet_string.Tables(0).Rows(402).Item(3) = GetStringFromInteger(Parameter_array_2_0(381, 0), 194)

            ' RO
            frmMain.DataSet_string.Tables(0).Rows(403).Item(3) = GetStringFromInteger(Parameter_array_2_0(382, 0), 151)

            ' Relay output settings are mostly code-151 texts each followed by one or two scaled
            ' values. Code 156 and code 175 each appear once in this section.
            frmMain.DataSet_string.Tables(0).Rows(404).Item(3) = GetStringFromInteger(Parameter_array_2_0(383, 0), 156)

            ' Code 156 appears only on row 404, from index 383.
            frmMain.DataSet_string.Tables(0).Rows(405).Item(3) = GetStringFromInteger(Parameter_array_2_0(384, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(406).Item(3) = Convert.ToDouble(Parameter_array_2_0(385, 0) / Parameter_array_2_0(385, 5))

            frmMain.DataSet_string.Tables(0).Rows(407).Item(3) = Convert.ToDouble(Parameter_array_2_0(386, 0) / Parameter_array_2_0(386, 5))

            ' Row 408 is a code-151 text followed by two scaled rows, 409 and 410. Rows 411 to 413
            ' and 414 to 416 repeat that shape.
            frmMain.DataSet_string.Tables(0).Rows(408).Item(3) = GetStringFromInteger(Parameter_array_2_0(387, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(409).Item(3) = Convert.ToDouble(Parameter_array_2_0(388, 0) / Parameter_array_2_0(388, 5))

            frmMain.DataSet_string.Tables(0).Rows(410).Item(3) = Convert.ToDouble(Parameter_array_2_0(389, 0) / Parameter_array_2_0(389, 5))
            frmMain.DataSet_string.Tables(0).Rows(411).Item(3) = GetStringFromInteger(Parameter_array_2_0(390, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(412).Item(3) = Convert.ToDouble(Parameter_array_2_0(391, 0) / Parameter_array_2_0(391, 5))

            frmMain.DataSet_string.Tables(0).Rows(413).Item(3) = Convert.ToDouble(Parameter_array_2_0(392, 0) / Parameter_array_2_0(392, 5))
            frmMain.DataSet_string.Tables(0).Rows(414).Item(3) = GetStringFromInteger(Parameter_array_2_0(393, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(415).Item(3) = Convert.ToDouble(Parameter_array_2_0(394, 0) / Parameter_array_2_0(394, 5))

            frmMain.DataSet_string.Tables(0).Rows(416).Item(3) = Convert.ToDouble(Parameter_array_2_0(395, 0) / Parameter_array_2_0(395, 5))
            ' This value is written as text with neither a divisor nor a lookup applied.
            frmMain.DataSet_string.Tables(0).Rows(417).Item(3) = Convert.ToString(Parameter_array_2_0(396, 0))
            ' Row 418 resumes the code-151 texts, from index 397, after the plain-text row 417.
            frmMain.DataSet_string.Tables(0).Rows(418).Item(3) = GetStringFromInteger(Parameter_array_2_0(397, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(419).Item(3) = Convert.ToDouble(Parameter_array_2_0(398, 0) / Parameter_array_2_0(398, 5))
            frmMain.DataSet_string.Tables(0).Rows(420).Item(3) = GetStringFromInteger(Parameter_array_2_0(399, 0), 151)

            ' Rows 421 and 422 are two code-151 texts in a row, from indices 400 and 401.
            frmMain.DataSet_string.Tables(0).Rows(421).Item(3) = GetStringFromInteger(Parameter_array_2_0(400, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(422).Item(3) = GetStringFromInteger(Parameter_array_2_0(401, 0), 151)

            ' Rows 423 to 425 are three scaled values from indices 402 to 404.
            frmMain.DataSet_string.Tables(0).Rows(423).Item(3) = Convert.ToDouble(Parameter_array_2_0(402, 0) / Parameter_array_2_0(402, 5))
            frmMain.DataSet_string.Tables(0).Rows(424).Item(3) = Convert.ToDouble(Parameter_array_2_0(403, 0) / Parameter_array_2_0(403, 5))
            frmMain.DataSet_string.Tables(0).Rows(425).Item(3) = Convert.ToDouble(Parameter_array_2_0(404, 0) / Parameter_array_2_0(404, 5))

            frmMain.DataSet_string.Tables(0).Rows(426).Item(3) = GetStringFromInteger(Parameter_array_2_0(405, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(427).Item(3) = Convert.ToDouble(Parameter_array_2_0(406, 0) / Parameter_array_2_0(406, 5))
            ' Code 175 appears only on row 428, from index 407.
            frmMain.DataSet_string.Tables(0).Rows(428).Item(3) = GetStringFromInteger(Parameter_array_2_0(407, 0), 175)

            frmMain.DataSet_string.Tables(0).Rows(429).Item(3) = Convert.ToDouble(Parameter_array_2_0(408, 0) / Parameter_array_2_0(408, 5))
            frmMain.DataSet_string.Tables(0).Rows(430).Item(3) = GetStringFromInteger(Parameter_array_2_0(409, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(431).Item(3) = Convert.ToDouble(Parameter_array_2_0(410, 0) / Parameter_array_2_0(410, 5))
            ' Row 432, from index 411, ends the relay output section.
            frmMain.DataSet_string.Tables(0).Rows(432).Item(3) = Convert.ToDouble(Parameter_array_2_0(411, 0) / Parameter_array_2_0(411, 5))

            ' DO
            frmMain.DataSet_string.Tables(0).Rows(433).Item(3) = Convert.ToDouble(Parameter_array_2_0(412, 0) / Parameter_array_2_0(412, 5))
            ' Digital output settings use three code-157 texts, each followed by two scaled values
            ' after the first three scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(434).Item(3) = Convert.ToDouble(Parameter_array_2_0(413, 0) / Parameter_array_2_0(413, 5))
            ' Row 435, from index 414, is the third scaled row before the first code-157 text, row
            ' 436.
            frmMain.DataSet_string.Tables(0).Rows(435).Item(3) = Convert.ToDouble(Parameter_array_2_0(414, 0) / Parameter_array_2_0(414, 5))
            frmMain.DataSet_string.Tables(0).Rows(436).Item(3) = GetStringFromInteger(Parameter_array_2_0(415, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(437).Item(3) = Convert.ToDouble(Parameter_array_2_0(416, 0) / Parameter_array_2_0(416, 5))
            frmMain.DataSet_string.Tables(0).Rows(438).Item(3) = Convert.ToDouble(Parameter_array_2_0(417, 0) / Parameter_array_2_0(417, 5))
            ' Row 439, from index 418, is the second code-157 text. It follows scaled rows 437 and
            ' 438.
            frmMain.DataSet_string.Tables(0).Rows(439).Item(3) = GetStringFromInteger(Parameter_array_2_0(418, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(440).Item(3) = Convert.ToDouble(Parameter_array_2_0(419, 0) / Parameter_array_2_0(419, 5))
            frmMain.DataSet_string.Tables(0).Rows(441).Item(3) = Convert.ToDouble(Parameter_array_2_0(420, 0) / Parameter_array_2_0(420, 5))
            frmMain.DataSet_string.Tables(0).Rows(442).Item(3) = GetStringFromInteger(Parameter_array_2_0(421, 0), 157)

            frmMain.DataSet_string.Tables(0).Rows(443).Item(3) = Convert.ToDouble(Parameter_array_2_0(422, 0) / Parameter_array_2_0(422, 5))
            frmMain.DataSet_string.Tables(0).Rows(444).Item(3) = Convert.ToDouble(Parameter_array_2_0(423, 0) / Parameter_array_2_0(423, 5))
            ' Rows 443 to 445 are three scaled values from indices 422 to 424, after the third
            ' code-157 text on row 442.
            frmMain.DataSet_string.Tables(0).Rows(445).Item(3) = Convert.ToDouble(Parameter_array_2_0(424, 0) / Parameter_array_2_0(424, 5))

            ' Row 446 is a code-151 text from index 425.
            frmMain.DataSet_string.Tables(0).Rows(446).Item(3) = GetStringFromInteger(Parameter_array_2_0(425, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(447).Item(3) = Convert.ToDouble(Parameter_array_2_0(426, 0) / Parameter_array_2_0(426, 5))
            ' Code 155 is used only here in the whole table.
            frmMain.DataSet_string.Tables(0).Rows(448).Item(3) = GetStringFromInteger(Parameter_array_2_0(427, 0), 155)

            ' Rows 449 to 452 are the final scaled values, from indices 428 to 431. The table
            ' therefore needs a row 452, and the array needs an index 431.
            frmMain.DataSet_string.Tables(0).Rows(449).Item(3) = Convert.ToDouble(Parameter_array_2_0(428, 0) / Parameter_array_2_0(428, 5))
            frmMain.DataSet_string.Tables(0).Rows(450).Item(3) = Convert.ToDouble(Parameter_array_2_0(429, 0) / Parameter_array_2_0(429, 5))
            frmMain.DataSet_string.Tables(0).Rows(451).Item(3) = Convert.ToDouble(Parameter_array_2_0(430, 0) / Parameter_array_2_0(430, 5))
            ' This is the last value row. The array's highest index read is 431, on row 452.
            frmMain.DataSet_string.Tables(0).Rows(452).Item(3) = Convert.ToDouble(Parameter_array_2_0(431, 0) / Parameter_array_2_0(431, 5))

            ' Label rows skipped above are filled last, from Aux_Inputs_Strings, which needs at
            ' least 21 entries. Entries 0 to 15 go to the group and sensor header rows in row
            ' order. Entries 16 to 19 go to rows 203, 237, 271 and 305, just before each sensor's
            ' calibration rows. Entry 20 goes to row 0. Adding a row anywhere above shifts these
            ' positions as well.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Aux_Inputs_Strings(0)
            ' Each group label sits one row after its code-51 row. Row 39 follows row 38, and row
            ' 45 follows row 44.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Aux_Inputs_Strings(4)
            ' Row 63 follows the sixth group's code-51 row, 62.
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Aux_Inputs_Strings(8)
            ' Row 88 is seven rows after row 81, not six, because of the extra code-65 row at 86.
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Aux_Inputs_Strings(9)
            ' Row 120 sits between row 119, the code-51 row, and row 121, the first header code,
            ' the same place a group label takes.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Aux_Inputs_Strings(10)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Aux_Inputs_Strings(11)
            ' Row 188 is the S1 header label, between code-51 row 187 and header row 189.
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Aux_Inputs_Strings(12)
            ' Rows 226, 260 and 294 are the matching header labels for S2, S3 and S4. Each sits
            ' one row after that sensor's code-51 row.
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Aux_Inputs_Strings(13)
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Aux_Inputs_Strings(14)
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Aux_Inputs_Strings(15)
            ' The sensor-type tests above read rows 186, 258 and 292, which these label lines
            ' never touch, so writing the labels last does not change which branch ran.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Aux_Inputs_Strings(16)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Aux_Inputs_Strings(17)
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Aux_Inputs_Strings(18)
            ' Row 305 is S4's calibration label, just before row 306, the first S4 calibration
            ' cell.
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Aux_Inputs_Strings(19)
            ' Row 0 receives the last entry. Until this line runs it keeps whatever the table held
            ' before the call, so a failure anywhere above leaves it unchanged.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(20)

            ' The grid is bound only after every cell is written, so it shows the finished table.
            ' If any earlier step threw, this line is skipped and the grid keeps its previous
            ' source.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch
            ' The exception is discarded; the caller sees only False and gets no indication of
            ' which row failed.
            Return False
        End Try

        ' True is reached only after the grid binding above has run, so a True result means every
        ' row from 0 to 452 was written in this call.
        Return True
    End Function

End Module
