Option Explicit On 

Partial Module M_GC2112__R1
    ''' <summary>
    ''' Copies the values read from the controller into column 3 of the first table of
    ''' frmMain.DataSet_string, then binds that table to the grid on frmFinalise. Returns True only
    ''' when every step runs. Any exception returns False, and rows written before it keep their new
    ''' values, so a False result can leave a half-filled table.
    ''' </summary>
    Public Function PrepareDatatable_2_3() As Boolean
        ' The whole body sits in one Try, so the first failing assignment skips every later write,
        ' the grid binding and the True result. Rows written before it are not rolled back, and
        ' the grid keeps whatever DataSource it had before the call.
        Try

            'Parameter settings
            With frmMain
                ' The table is renamed on every call. If the DataSet is written with WriteXml,
                ' this name becomes the element name of each row.
                .DataSet_string.Tables(0).TableName = "Parameter_set_v2_3"
                ' Row 0 is always set to the constant 1.0. It is not read from the device.
                .DataSet_string.Tables(0).Rows(0).Item(3) = Convert.ToDouble(1)
                ' Rows 2–17 take parameter index row − 1. Worked: row 2 takes parameter 1, and row
                ' 17 takes parameter 16.
                .DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_2_3(1, 0), 193)
                ' List 151 is passed for many unrelated rows across the table. Any row that passes
                ' the same second argument receives its text from the same call form.
                .DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_2_3(2, 0), 151)
                ' A scaled value is the raw reading in column 0 divided by the scale held in
                ' column 5 of the same parameter. Worked: raw 2305 with scale 10 gives 230.5. In
                ' Visual Basic "/" never truncates, so 7 / 2 gives 3.5, not 3.
                .DataSet_string.Tables(0).Rows(4).Item(3) = Convert.ToDouble(Parameter_array_2_3(3, 0) / Parameter_array_2_3(3, 5))
                ' Row 5 reads parameter 4, keeping the row − 1 offset of the rows above. List 151
                ' is the same second argument used for rows 3, 10 and 14.
                .DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_2_3(4, 0), 151)
                ' Rows 2, 6, 8 and 9 each pass a list number used nowhere else in this function
                ' (193, 182, 184, 198), so changing one of these arguments affects only its own
                ' row.
                .DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_2_3(5, 0), 182)
                ' Row 7 takes parameter 6 and divides it by that parameter's own column 5. Each
                ' parameter carries its own scale. Worked: raw 150 with scale 1 stays 150.0, and
                ' with scale 10 it becomes 15.0.
                .DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_2_3(6, 0) / Parameter_array_2_3(6, 5))
                .DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_2_3(7, 0), 184)
                ' Row 9 reads parameter 8. Every GetStringFromInteger call in this function passes
                ' column 0 only, so the column-5 scale plays no part in a code's text.
                .DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_2_3(8, 0), 198)
                ' Row 10 goes back to list 151 for parameter 9. The offset is still one, because
                ' no row has been skipped yet.
                .DataSet_string.Tables(0).Rows(10).Item(3) = GetStringFromInteger(Parameter_array_2_3(9, 0), 151)
                .DataSet_string.Tables(0).Rows(11).Item(3) = Convert.ToDouble(Parameter_array_2_3(10, 0) / Parameter_array_2_3(10, 5))
                ' If column 5 is zero and the operands are integral or floating-point, "/" yields
                ' Infinity, or NaN for 0 / 0, instead of throwing. Such a row is still filled, and
                ' the function can still return True.
                .DataSet_string.Tables(0).Rows(12).Item(3) = Convert.ToDouble(Parameter_array_2_3(11, 0) / Parameter_array_2_3(11, 5))
                ' Rows 11, 12 and 13 are three scaled values in a row, from parameters 10, 11 and
                ' 12.
                .DataSet_string.Tables(0).Rows(13).Item(3) = Convert.ToDouble(Parameter_array_2_3(12, 0) / Parameter_array_2_3(12, 5))
                .DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_2_3(13, 0), 151)
                .DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_2_3(14, 0) / Parameter_array_2_3(14, 5))
                ' Row 16 takes parameter 15 and is the last row where row = parameter + 1. From
                ' row 17 on, the offset grows with each skipped name row.
                .DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_2_3(15, 0) / Parameter_array_2_3(15, 5))
                ' From here the rows repeat in groups of six per input. Each group has a code row
                ' with list 10, a name row left for Aux_Inputs_Strings, codes with 166, 159 and
                ' 55, then one scaled value. Only five of the six rows take a parameter, so the
                ' gap between row and parameter index grows by one per group. Worked: rows 17–22
                ' take parameters 16–20, and rows 23–28 take parameters 21–25.
                .DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_2_3(16, 0), 10)
                ' Row 18 is not written in this numeric block. Row 19 takes parameter 17, so the
                ' first group is already at +2 after that gap, even though row 17 took parameter
                ' 16 at +1.
                .DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_2_3(17, 0), 166)
                ' Uses NumberOfAuxiliaryStings as the parameter index, in the slot between
                ' parameters 17 and 19. The same constant is the row index for
                ' Aux_Inputs_Strings(0) further down, so changing it moves both the parameter read
                ' here and the row written there.
                .DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_2_3(NumberOfAuxiliaryStings, 0), 159)
                ' Row 21 reads parameter 19 with list 55. List 55 appears only in this third-code
                ' slot of the input groups.
                .DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_2_3(19, 0), 55)
                ' Row 22 closes the first group with parameter 20 scaled by its column 5. Worked:
                ' raw 45 with scale 10 gives 4.5.
                .DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_2_3(20, 0) / Parameter_array_2_3(20, 5))
                ' Second group: row 23 takes parameter 21 at +2 before the skipped row 24. Rows
                ' 25–28 then take parameters 22–25 at +3.
                .DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_2_3(21, 0), 10)
                ' Row 24 is left for Aux_Inputs_Strings(1), which is written near the end of the
                ' function.
                .DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_2_3(22, 0), 166)
                ' Row 26 uses list 159 for parameter 23. Every input group holds list 159 in this
                ' slot, two rows after its name row.
                .DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_2_3(23, 0), 159)
                .DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_2_3(24, 0), 55)
                .DataSet_string.Tables(0).Rows(28).Item(3) = Convert.ToDouble(Parameter_array_2_3(25, 0) / Parameter_array_2_3(25, 5))
                ' Third group, rows 29–34, with its name row at 30. The offset is +3 before the
                ' name row and +4 after it. Worked: row 31 − parameter 27 = 4.
                .DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_2_3(26, 0), 10)
                ' Row 31 uses list 166. In every input group the list-166 code sits directly after
                ' the name row.
                .DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_2_3(27, 0), 166)
                .DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_2_3(28, 0), 159)
                .DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_2_3(29, 0), 55)
                .DataSet_string.Tables(0).Rows(34).Item(3) = Convert.ToDouble(Parameter_array_2_3(30, 0) / Parameter_array_2_3(30, 5))
                ' Fourth group, rows 35–40, with its name row at 36. Row 35 takes parameter 31
                ' (+4), and row 37 takes 32 (+5).
                .DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_2_3(31, 0), 10)
                .DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_2_3(32, 0), 166)
                .DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_2_3(33, 0), 159)
                .DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_2_3(34, 0), 55)
                .DataSet_string.Tables(0).Rows(40).Item(3) = Convert.ToDouble(Parameter_array_2_3(35, 0) / Parameter_array_2_3(35, 5))
                ' Fifth group, rows 41–46, with its name row at 42. The offsets are +5 then +6, so
                ' row 46 takes parameter 40.
                .DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_2_3(36, 0), 10)
                .DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_2_3(37, 0), 166)
                .DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_2_3(38, 0), 159)
                .DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_2_3(39, 0), 55)
                .DataSet_string.Tables(0).Rows(46).Item(3) = Convert.ToDouble(Parameter_array_2_3(40, 0) / Parameter_array_2_3(40, 5))
                ' Sixth group, rows 47–52, with its name row at 48. The offsets are +6 then +7, so
                ' row 52 takes parameter 45.
                .DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_2_3(41, 0), 10)
                .DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_2_3(42, 0), 166)
                .DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_2_3(43, 0), 159)
                .DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_2_3(44, 0), 55)
                .DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(Parameter_array_2_3(45, 0) / Parameter_array_2_3(45, 5))
                ' Seventh group, rows 53–58, with its name row at 54. The offsets are +7 then +8,
                ' so row 58 takes parameter 50.
                .DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_2_3(46, 0), 10)
                .DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_2_3(47, 0), 166)
                ' Row 55 reads parameter 47, only one more than row 53 read, even though the two
                ' rows are two apart.
                .DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_2_3(48, 0), 159)
                .DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_2_3(49, 0), 55)
                .DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(Parameter_array_2_3(50, 0) / Parameter_array_2_3(50, 5))
                ' Eighth group, rows 59–64, with its name row at 60. The offsets are +8 then +9,
                ' so row 64 takes parameter 55.
                .DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_2_3(51, 0), 10)
                .DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_2_3(52, 0), 166)
                .DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_2_3(53, 0), 159)
                .DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_2_3(54, 0), 55)
                ' Row 64 is the scaled value that ends the eighth group. The next write starts the
                ' ninth group at row 65.
                .DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_2_3(55, 0) / Parameter_array_2_3(55, 5))
                ' This group runs seven rows. An extra code row with list 65 comes before the
                ' usual list-10 row, so the name row falls at 73 instead of 72, and rows 74–77
                ' take parameters 63–66.
                .DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_2_3(56, 0), 10)
                ' Ninth group: row 65 takes parameter 56 (+9), and row 66 is left for
                ' Aux_Inputs_Strings(8). Rows 67–70 then take parameters 57–60 at +10.
                .DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_2_3(57, 0), 166)
                .DataSet_string.Tables(0).Rows(68).Item(3) = GetStringFromInteger(Parameter_array_2_3(58, 0), 159)
                .DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_2_3(59, 0), 55)
                .DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_2_3(60, 0) / Parameter_array_2_3(60, 5))
                ' Row 71 takes parameter 61 at +10 with list 65, which appears nowhere else in
                ' this function. It is the extra code row of the seven-row group.
                .DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_2_3(61, 0), 65)
                ' Row 72 takes parameter 62 with list 10. Row 73 is skipped for
                ' Aux_Inputs_Strings(9), and from row 74 the offset becomes +11.
                .DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(Parameter_array_2_3(62, 0), 10)
                .DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_2_3(63, 0), 166)
                .DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(Parameter_array_2_3(64, 0), 159)
                .DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(Parameter_array_2_3(65, 0), 55)
                ' Row 77 takes parameter 66 and ends the seven-row group. 77 − 66 = 11, the offset
                ' that holds through row 104.
                .DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_2_3(66, 0) / Parameter_array_2_3(66, 5))
                ' Rows 78–82 alternate list-151 codes and scaled values, with row = parameter +
                ' 11. Rows 83–102 are filled by the later block.
                .DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(Parameter_array_2_3(67, 0), 151)
                ' Row 79 = parameter 68 + 11. It is a scaled value between the list-151 codes at
                ' rows 78 and 80.
                .DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_2_3(68, 0) / Parameter_array_2_3(68, 5))
                .DataSet_string.Tables(0).Rows(80).Item(3) = GetStringFromInteger(Parameter_array_2_3(69, 0), 151)
                .DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_2_3(70, 0) / Parameter_array_2_3(70, 5))
                ' Row 82 takes parameter 71. The next row written in source order is 103, and the
                ' gap 83–102 is filled in a later block.
                .DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(Parameter_array_2_3(71, 0), 151)
                ' Row = parameter + 11 up to the name row at 105, then parameter + 12 from row 106
                ' on.
                .DataSet_string.Tables(0).Rows(103).Item(3) = GetStringFromInteger(Parameter_array_2_3(92, 0), 67)
                ' Rows 103 and 104 form a leading pair like rows 71–72. A code from a list used
                ' only once (67 here) is followed by a list-10 code, and then comes name row 105.
                .DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(Parameter_array_2_3(93, 0), 10)
                ' Rows 106–109 repeat the input-group pattern of 166, 159, 55 and one scaled
                ' value, using parameters 94–97.
                .DataSet_string.Tables(0).Rows(106).Item(3) = GetStringFromInteger(Parameter_array_2_3(94, 0), 166)
                .DataSet_string.Tables(0).Rows(107).Item(3) = GetStringFromInteger(Parameter_array_2_3(95, 0), 159)
                .DataSet_string.Tables(0).Rows(108).Item(3) = GetStringFromInteger(Parameter_array_2_3(96, 0), 55)
                ' Row 109 takes parameter 97, scaled: 97 + 12 = 109.
                .DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_2_3(97, 0) / Parameter_array_2_3(97, 5))
                ' Rows 110–118 mix list-151 codes and scaled values at +12. Worked: row 113 takes
                ' parameter 101, and row 118 takes 106.
                .DataSet_string.Tables(0).Rows(110).Item(3) = GetStringFromInteger(Parameter_array_2_3(98, 0), 151)
                .DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_2_3(99, 0) / Parameter_array_2_3(99, 5))
                .DataSet_string.Tables(0).Rows(112).Item(3) = GetStringFromInteger(Parameter_array_2_3(100, 0), 151)
                .DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_2_3(101, 0) / Parameter_array_2_3(101, 5))
                ' Rows 113 and 114 are two scaled values back to back, parameters 101 and 102,
                ' each divided by its own column 5.
                .DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_2_3(102, 0) / Parameter_array_2_3(102, 5))
                .DataSet_string.Tables(0).Rows(115).Item(3) = GetStringFromInteger(Parameter_array_2_3(103, 0), 151)
                .DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_2_3(104, 0) / Parameter_array_2_3(104, 5))
                .DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_2_3(105, 0) / Parameter_array_2_3(105, 5))
                ' Row 118 takes parameter 106 and ends this run. Rows 119–138 (parameters 107–126)
                ' come later in source order, so the next write jumps to row 139.
                .DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(Parameter_array_2_3(106, 0), 151)
                ' Row = parameter + 12 up to the name row at 141, then parameter + 13 through row
                ' 148.
                .DataSet_string.Tables(0).Rows(139).Item(3) = GetStringFromInteger(Parameter_array_2_3(127, 0), 68)
                ' Row 140, with list 10, comes just before name row 141, which takes
                ' Aux_Inputs_Strings(11). Row 139, with list 68, is the leading code of this pair.
                .DataSet_string.Tables(0).Rows(140).Item(3) = GetStringFromInteger(Parameter_array_2_3(128, 0), 10)
                ' After name row 141 the offset is +13. Worked: row 142 − parameter 129 = 13.
                .DataSet_string.Tables(0).Rows(142).Item(3) = GetStringFromInteger(Parameter_array_2_3(129, 0), 166)
                .DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(Parameter_array_2_3(130, 0), 159)
                .DataSet_string.Tables(0).Rows(144).Item(3) = GetStringFromInteger(Parameter_array_2_3(131, 0), 55)
                .DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_2_3(132, 0) / Parameter_array_2_3(132, 5))
                ' Row 146 uses list 153, which appears again only at row 314. Both rows pass the
                ' same second argument.
                .DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(Parameter_array_2_3(133, 0), 153)
                .DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_2_3(134, 0) / Parameter_array_2_3(134, 5))
                ' Row 148 takes parameter 135. Rows 149–168 (parameters 136–155) are written in
                ' the later Kelvin block, so the next write jumps to row 169.
                .DataSet_string.Tables(0).Rows(148).Item(3) = GetStringFromInteger(Parameter_array_2_3(135, 0), 151)
                ' Row = parameter + 13 up to the name row at 171, then parameter + 14 through row
                ' 180.
                .DataSet_string.Tables(0).Rows(169).Item(3) = GetStringFromInteger(Parameter_array_2_3(156, 0), 75)
                ' Recomputes the same text outside the table, and this call runs in every build.
                ' The Debug.Print lines below are dropped from builds without the DEBUG constant.
                ' Between them they print the converted text beside what the cell holds after
                ' assignment.
                Dim value As Object = GetStringFromInteger(Parameter_array_2_3(156, 0), 75)
                Debug.Print(CStr(value))
                ' Reads the cell back after assignment. In debug builds this shows the value as
                ' column 3 stored it, which can differ from the line above if the column's type
                ' converts what it is given.
                Debug.Print(CStr(.DataSet_string.Tables(0).Rows(169).Item(3)))
                ' Row 170, with list 10, comes just before name row 171, which takes
                ' Aux_Inputs_Strings(12). Row 169, with list 75, is this pair's leading code.
                .DataSet_string.Tables(0).Rows(170).Item(3) = GetStringFromInteger(Parameter_array_2_3(157, 0), 10)
                ' After name row 171 the offset is +14. Worked: row 172 − parameter 158 = 14.
                .DataSet_string.Tables(0).Rows(172).Item(3) = GetStringFromInteger(Parameter_array_2_3(158, 0), 166)
                .DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(Parameter_array_2_3(159, 0), 159)
                .DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(Parameter_array_2_3(160, 0), 55)
                ' Rows 175–179 are five scaled values in a row, parameters 161–165.
                .DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_2_3(161, 0) / Parameter_array_2_3(161, 5))
                .DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_2_3(162, 0) / Parameter_array_2_3(162, 5))
                .DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_2_3(163, 0) / Parameter_array_2_3(163, 5))
                .DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_2_3(164, 0) / Parameter_array_2_3(164, 5))
                .DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_2_3(165, 0) / Parameter_array_2_3(165, 5))
                ' Row 180 takes parameter 166. Rows 181–200 (parameters 167–186) follow later in
                ' the second Kelvin block, so the next write here is row 201.
                .DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(Parameter_array_2_3(166, 0), 151)
                ' Row = parameter + 14 up to the name row at 203, then parameter + 15 through row
                ' 211.
                .DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_2_3(187, 0), 63)
                ' Row 202, with list 10, comes just before name row 203, which takes
                ' Aux_Inputs_Strings(13). Row 201 uses list 63, the leading code of this pair.
                .DataSet_string.Tables(0).Rows(202).Item(3) = GetStringFromInteger(Parameter_array_2_3(188, 0), 10)
                ' After name row 203 the offset is +15. Worked: row 204 − parameter 189 = 15.
                .DataSet_string.Tables(0).Rows(204).Item(3) = GetStringFromInteger(Parameter_array_2_3(189, 0), 166)
                .DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(Parameter_array_2_3(190, 0), 159)
                .DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(Parameter_array_2_3(191, 0), 55)
                .DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_2_3(192, 0) / Parameter_array_2_3(192, 5))
                ' Row 208 uses list 154, which also appears at rows 289, 309, 318 and 321.
                .DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(Parameter_array_2_3(193, 0), 154)
                .DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_2_3(194, 0) / Parameter_array_2_3(194, 5))
                ' Row 210 uses list 203, its only use in this function. Row 211 then returns to
                ' list 151.
                .DataSet_string.Tables(0).Rows(210).Item(3) = GetStringFromInteger(Parameter_array_2_3(195, 0), 203)
                ' Row 211 takes parameter 196. Row 212 is the name row for Aux_Inputs_Strings(16),
                ' and rows 213–232 are written later, so the next write jumps to row 233.
                .DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array_2_3(196, 0), 151)
                ' Two input groups sit back to back, with name rows at 235 and 242. Row =
                ' parameter + 16, then + 17, then + 18.
                .DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_2_3(217, 0), 73)
                ' Row 234, with list 10, comes just before name row 235, which takes
                ' Aux_Inputs_Strings(14). Row 233, with list 73, leads it at +16.
                .DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_2_3(218, 0), 10)
                ' After name row 235, rows 236–241 sit at +17. Worked: row 236 − parameter 219 =
                ' 17.
                .DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_2_3(219, 0), 166)
                .DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(Parameter_array_2_3(220, 0), 159)
                .DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_2_3(221, 0), 55)
                .DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_2_3(222, 0) / Parameter_array_2_3(222, 5))
                ' Row 240 uses list 74 as the leading code of the second back-to-back group, still
                ' at +17. Row 241, with list 10, comes just before name row 242.
                .DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(Parameter_array_2_3(223, 0), 74)
                .DataSet_string.Tables(0).Rows(241).Item(3) = GetStringFromInteger(Parameter_array_2_3(224, 0), 10)
                ' After name row 242 the offset is +18. Worked: row 243 − parameter 225 = 18, and
                ' every row from 243 to 375 keeps that offset.
                .DataSet_string.Tables(0).Rows(243).Item(3) = GetStringFromInteger(Parameter_array_2_3(225, 0), 166)
                .DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_2_3(226, 0), 159)
                .DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_2_3(227, 0), 55)
                ' Row 246 takes parameter 228 and ends the last input group. The next write goes
                ' back to fill rows 83–102.
                .DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_2_3(228, 0) / Parameter_array_2_3(228, 5))
                ' Rows 83–102 are written here rather than in row order. Row = parameter + 11, the
                ' same offset as the rows on either side.
                .DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_2_3(72, 0) / Parameter_array_2_3(72, 5))
                ' Rows 83–102 are twenty scaled values from parameters 72–91. Worked: row 90 takes
                ' parameter 79.
                .DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_2_3(73, 0) / Parameter_array_2_3(73, 5))
                .DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_2_3(74, 0) / Parameter_array_2_3(74, 5))
                .DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_2_3(75, 0) / Parameter_array_2_3(75, 5))
                .DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_2_3(76, 0) / Parameter_array_2_3(76, 5))
                .DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_2_3(77, 0) / Parameter_array_2_3(77, 5))
                .DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_2_3(78, 0) / Parameter_array_2_3(78, 5))
                .DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_2_3(79, 0) / Parameter_array_2_3(79, 5))
                .DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_2_3(80, 0) / Parameter_array_2_3(80, 5))
                .DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_2_3(81, 0) / Parameter_array_2_3(81, 5))
                .DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_2_3(82, 0) / Parameter_array_2_3(82, 5))
                .DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_2_3(83, 0) / Parameter_array_2_3(83, 5))
                .DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_2_3(84, 0) / Parameter_array_2_3(84, 5))
                .DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_2_3(85, 0) / Parameter_array_2_3(85, 5))
                .DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_2_3(86, 0) / Parameter_array_2_3(86, 5))
                .DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_2_3(87, 0) / Parameter_array_2_3(87, 5))
                .DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_2_3(88, 0) / Parameter_array_2_3(88, 5))
                .DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_2_3(89, 0) / Parameter_array_2_3(89, 5))
                .DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_2_3(90, 0) / Parameter_array_2_3(90, 5))
                ' Row 102 takes parameter 91. Rows 82 and 103 on either side take 71 and 92, so no
                ' parameter between them is skipped.
                .DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_2_3(91, 0) / Parameter_array_2_3(91, 5))
                ' Rows 119–138 are plain scaled values, with row = parameter + 12.
                .DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_2_3(107, 0) / Parameter_array_2_3(107, 5))
                ' Worked: row 125 − 12 = parameter 113. These twenty rows fill the gap between row
                ' 118 (parameter 106) and row 139 (parameter 127).
                .DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_2_3(108, 0) / Parameter_array_2_3(108, 5))
                .DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_2_3(109, 0) / Parameter_array_2_3(109, 5))
                .DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_2_3(110, 0) / Parameter_array_2_3(110, 5))
                .DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_2_3(111, 0) / Parameter_array_2_3(111, 5))
                .DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_2_3(112, 0) / Parameter_array_2_3(112, 5))
                .DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_2_3(113, 0) / Parameter_array_2_3(113, 5))
                .DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_2_3(114, 0) / Parameter_array_2_3(114, 5))
                .DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_2_3(115, 0) / Parameter_array_2_3(115, 5))
                .DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_2_3(116, 0) / Parameter_array_2_3(116, 5))
                .DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_2_3(117, 0) / Parameter_array_2_3(117, 5))
                .DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_2_3(118, 0) / Parameter_array_2_3(118, 5))
                .DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_2_3(119, 0) / Parameter_array_2_3(119, 5))
                .DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_2_3(120, 0) / Parameter_array_2_3(120, 5))
                .DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_2_3(121, 0) / Parameter_array_2_3(121, 5))
                .DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_2_3(122, 0) / Parameter_array_2_3(122, 5))
                .DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_2_3(123, 0) / Parameter_array_2_3(123, 5))
                .DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_2_3(124, 0) / Parameter_array_2_3(124, 5))
                .DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_2_3(125, 0) / Parameter_array_2_3(125, 5))
                ' Row 138 takes parameter 126, the last one before row 139's parameter 127.
                .DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_2_3(126, 0) / Parameter_array_2_3(126, 5))
                ' Rows 149–168 alternate between an even parameter scaled by column 5 and an odd
                ' parameter converted from Kelvin. Throughout this run, row = parameter + 13.
                .DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_2_3(136, 0) / Parameter_array_2_3(136, 5))
                ' Temperatures come in Kelvin and are shown in Celsius by subtracting a whole 273.
                ' The column-5 scale is not applied to these rows. Worked: raw 363 shows as 90.
                .DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_2_3(137, 0) - 273)
                ' Row 151 takes even parameter 138 with its column-5 scale. The same holds for
                ' every even parameter from 136 to 154.
                .DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_2_3(138, 0) / Parameter_array_2_3(138, 5))
                ' Row 152 takes odd parameter 139 with 273 subtracted. Worked: raw 293 shows as
                ' 20, raw 250 as −23, and raw 0 as −273.
                .DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_2_3(139, 0) - 273)
                .DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_2_3(140, 0) / Parameter_array_2_3(140, 5))
                .DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_2_3(141, 0) - 273)
                .DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_2_3(142, 0) / Parameter_array_2_3(142, 5))
                .DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_2_3(143, 0) - 273)
                .DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(Parameter_array_2_3(144, 0) / Parameter_array_2_3(144, 5))
                .DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(Parameter_array_2_3(145, 0) - 273)
                .DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_2_3(146, 0) / Parameter_array_2_3(146, 5))
                ' Row 160 takes parameter 147 in Kelvin: 147 + 13 = 160.
                .DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_2_3(147, 0) - 273)
                .DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_2_3(148, 0) / Parameter_array_2_3(148, 5))
                .DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_2_3(149, 0) - 273)
                .DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_2_3(150, 0) / Parameter_array_2_3(150, 5))
                .DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_2_3(151, 0) - 273)
                .DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_2_3(152, 0) / Parameter_array_2_3(152, 5))
                .DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_2_3(153, 0) - 273)
                .DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_2_3(154, 0) / Parameter_array_2_3(154, 5))
                ' Row 168 takes parameter 155, the last Kelvin value of this run. Parameter 156
                ' goes to row 169, which was written earlier with list 75.
                .DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_2_3(155, 0) - 273)
                ' The same scaled and Kelvin alternation fills rows 181–200, here with row =
                ' parameter + 14.
                .DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_2_3(167, 0) / Parameter_array_2_3(167, 5))
                ' Here the parity of the parameters is the reverse of rows 149–168: odd parameters
                ' are scaled and even ones are Kelvin. In both runs, odd rows are scaled and even
                ' rows are Kelvin.
                .DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_2_3(168, 0) - 273)
                .DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_2_3(169, 0) / Parameter_array_2_3(169, 5))
                .DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_2_3(170, 0) - 273)
                .DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_2_3(171, 0) / Parameter_array_2_3(171, 5))
                .DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array_2_3(172, 0) - 273)
                .DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_2_3(173, 0) / Parameter_array_2_3(173, 5))
                .DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(Parameter_array_2_3(174, 0) - 273)
                .DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_2_3(175, 0) / Parameter_array_2_3(175, 5))
                .DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(Parameter_array_2_3(176, 0) - 273)
                .DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(Parameter_array_2_3(177, 0) / Parameter_array_2_3(177, 5))
                .DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_2_3(178, 0) - 273)
                .DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(Parameter_array_2_3(179, 0) / Parameter_array_2_3(179, 5))
                .DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array_2_3(180, 0) - 273)
                .DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_2_3(181, 0) / Parameter_array_2_3(181, 5))
                .DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_2_3(182, 0) - 273)
                .DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_2_3(183, 0) / Parameter_array_2_3(183, 5))
                .DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_2_3(184, 0) - 273)
                .DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_2_3(185, 0) / Parameter_array_2_3(185, 5))
                ' Row 200 takes parameter 186 in Kelvin, since 186 + 14 = 200. Parameter 187 goes
                ' to row 201, which was written earlier.
                .DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_2_3(186, 0) - 273)
                ' Rows 213–232 are plain scaled values with row = parameter + 16. Row 212 just
                ' before them is the name row filled from Aux_Inputs_Strings(16).
                .DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_2_3(197, 0) / Parameter_array_2_3(197, 5))
                ' Worked: row 220 − 16 = parameter 204. These twenty rows fill the gap between row
                ' 211 (parameter 196) and row 233 (parameter 217).
                .DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_2_3(198, 0) / Parameter_array_2_3(198, 5))
                .DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_2_3(199, 0) / Parameter_array_2_3(199, 5))
                .DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_2_3(200, 0) / Parameter_array_2_3(200, 5))
                .DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_2_3(201, 0) / Parameter_array_2_3(201, 5))
                .DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_2_3(202, 0) / Parameter_array_2_3(202, 5))
                .DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_2_3(203, 0) / Parameter_array_2_3(203, 5))
                .DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(Parameter_array_2_3(204, 0) / Parameter_array_2_3(204, 5))
                .DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_2_3(205, 0) / Parameter_array_2_3(205, 5))
                .DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_2_3(206, 0) / Parameter_array_2_3(206, 5))
                .DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_2_3(207, 0) / Parameter_array_2_3(207, 5))
                .DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_2_3(208, 0) / Parameter_array_2_3(208, 5))
                .DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_2_3(209, 0) / Parameter_array_2_3(209, 5))
                .DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_2_3(210, 0) / Parameter_array_2_3(210, 5))
                .DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(Parameter_array_2_3(211, 0) / Parameter_array_2_3(211, 5))
                .DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_2_3(212, 0) / Parameter_array_2_3(212, 5))
                .DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_2_3(213, 0) / Parameter_array_2_3(213, 5))
                .DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_2_3(214, 0) / Parameter_array_2_3(214, 5))
                .DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_2_3(215, 0) / Parameter_array_2_3(215, 5))
                ' Row 232 takes parameter 216. Row 233, with parameter 217, was written earlier
                ' with list 73.
                .DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_2_3(216, 0) / Parameter_array_2_3(216, 5))
                ' Rows 247–264 alternate list 99 and list 167 in nine pairs. From here to the last
                ' row, row = parameter + 18.
                .DataSet_string.Tables(0).Rows(247).Item(3) = GetStringFromInteger(Parameter_array_2_3(229, 0), 99)
                ' Odd rows 247–263 use list 99, and even rows 248–264 use list 167. The parameters
                ' run from 229 to 246 with no gap.
                .DataSet_string.Tables(0).Rows(248).Item(3) = GetStringFromInteger(Parameter_array_2_3(230, 0), 167)
                .DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(Parameter_array_2_3(231, 0), 99)
                .DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(Parameter_array_2_3(232, 0), 167)
                .DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(Parameter_array_2_3(233, 0), 99)
                .DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(Parameter_array_2_3(234, 0), 167)
                .DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(Parameter_array_2_3(235, 0), 99)
                .DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_2_3(236, 0), 167)
                .DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(Parameter_array_2_3(237, 0), 99)
                .DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(Parameter_array_2_3(238, 0), 167)
                .DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_2_3(239, 0), 99)
                .DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_2_3(240, 0), 167)
                .DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_2_3(241, 0), 99)
                .DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_2_3(242, 0), 167)
                .DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_2_3(243, 0), 99)
                .DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_2_3(244, 0), 167)
                .DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_2_3(245, 0), 99)
                ' Row 264 takes parameter 246, since 246 + 18 = 264.
                .DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_2_3(246, 0), 167)
                ' Rows 265–282 are plain scaled values, taken from parameters 247–264.
                .DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_2_3(247, 0) / Parameter_array_2_3(247, 5))
                ' Worked: row 270 − 18 = parameter 252, divided by its own column 5.
                .DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_2_3(248, 0) / Parameter_array_2_3(248, 5))
                .DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_2_3(249, 0) / Parameter_array_2_3(249, 5))
                .DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_2_3(250, 0) / Parameter_array_2_3(250, 5))
                .DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_2_3(251, 0) / Parameter_array_2_3(251, 5))
                .DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_2_3(252, 0) / Parameter_array_2_3(252, 5))
                .DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_2_3(253, 0) / Parameter_array_2_3(253, 5))
                .DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_2_3(254, 0) / Parameter_array_2_3(254, 5))
                .DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_2_3(255, 0) / Parameter_array_2_3(255, 5))
                .DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_2_3(256, 0) / Parameter_array_2_3(256, 5))
                .DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_2_3(257, 0) / Parameter_array_2_3(257, 5))
                ' Row 276 takes parameter 258. Each row in 265–282 divides by its own parameter's
                ' column 5, so a scale entry affects only its row.
                .DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_2_3(258, 0) / Parameter_array_2_3(258, 5))
                .DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_2_3(259, 0) / Parameter_array_2_3(259, 5))
                .DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_2_3(260, 0) / Parameter_array_2_3(260, 5))
                .DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_2_3(261, 0) / Parameter_array_2_3(261, 5))
                .DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_2_3(262, 0) / Parameter_array_2_3(262, 5))
                .DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_2_3(263, 0) / Parameter_array_2_3(263, 5))
                .DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_2_3(264, 0) / Parameter_array_2_3(264, 5))
                ' Rows 283–285 turn back to codes, with lists 168, 172 and 194. List 172 appears
                ' only here, and 194 appears again only at row 325.
                .DataSet_string.Tables(0).Rows(283).Item(3) = GetStringFromInteger(Parameter_array_2_3(265, 0), 168)
                .DataSet_string.Tables(0).Rows(284).Item(3) = GetStringFromInteger(Parameter_array_2_3(266, 0), 172)
                .DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(Parameter_array_2_3(267, 0), 194)
                ' Row 286 stores the quotient of parameter 268 as a Double. Row 287 just below
                ' converts its quotient to text first.
                .DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_2_3(268, 0) / Parameter_array_2_3(268, 5))
                ' This row gets the quotient as text, not as a Double. Convert.ToString on a
                ' Double formats with the current culture, so 1.5 shows as "1,5" where the decimal
                ' separator is a comma.
                .DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToString(Parameter_array_2_3(269, 0) / Parameter_array_2_3(269, 5))
                ' Rows 288–291 are codes from parameters 270–273, with lists 151, 154, 151 and
                ' 151.
                .DataSet_string.Tables(0).Rows(288).Item(3) = GetStringFromInteger(Parameter_array_2_3(270, 0), 151)
                .DataSet_string.Tables(0).Rows(289).Item(3) = GetStringFromInteger(Parameter_array_2_3(271, 0), 154)
                .DataSet_string.Tables(0).Rows(290).Item(3) = GetStringFromInteger(Parameter_array_2_3(272, 0), 151)
                .DataSet_string.Tables(0).Rows(291).Item(3) = GetStringFromInteger(Parameter_array_2_3(273, 0), 151)
                ' Rows 292–307 alternate a list-168 code on even rows with a scaled value on odd
                ' rows. Worked: row 300 takes parameter 282 as a code, and row 301 takes 283
                ' scaled.
                .DataSet_string.Tables(0).Rows(292).Item(3) = GetStringFromInteger(Parameter_array_2_3(274, 0), 168)
                .DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_2_3(275, 0) / Parameter_array_2_3(275, 5))
                .DataSet_string.Tables(0).Rows(294).Item(3) = GetStringFromInteger(Parameter_array_2_3(276, 0), 168)
                .DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_2_3(277, 0) / Parameter_array_2_3(277, 5))
                .DataSet_string.Tables(0).Rows(296).Item(3) = GetStringFromInteger(Parameter_array_2_3(278, 0), 168)
                .DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_2_3(279, 0) / Parameter_array_2_3(279, 5))
                .DataSet_string.Tables(0).Rows(298).Item(3) = GetStringFromInteger(Parameter_array_2_3(280, 0), 168)
                .DataSet_string.Tables(0).Rows(299).Item(3) = Convert.ToDouble(Parameter_array_2_3(281, 0) / Parameter_array_2_3(281, 5))
                .DataSet_string.Tables(0).Rows(300).Item(3) = GetStringFromInteger(Parameter_array_2_3(282, 0), 168)
                .DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_2_3(283, 0) / Parameter_array_2_3(283, 5))
                .DataSet_string.Tables(0).Rows(302).Item(3) = GetStringFromInteger(Parameter_array_2_3(284, 0), 168)
                .DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_2_3(285, 0) / Parameter_array_2_3(285, 5))
                .DataSet_string.Tables(0).Rows(304).Item(3) = GetStringFromInteger(Parameter_array_2_3(286, 0), 168)
                .DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_2_3(287, 0) / Parameter_array_2_3(287, 5))
                .DataSet_string.Tables(0).Rows(306).Item(3) = GetStringFromInteger(Parameter_array_2_3(288, 0), 168)
                ' Row 307 takes parameter 289 and ends the alternation. List 168 is not used after
                ' row 306.
                .DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_2_3(289, 0) / Parameter_array_2_3(289, 5))
                ' Rows 308–323 mix scaled values with codes from lists 154, 169 and 153. The
                ' offset is still row = parameter + 18.
                .DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_2_3(290, 0) / Parameter_array_2_3(290, 5))
                ' Row 309 takes parameter 291 with list 154, between the two scaled values at rows
                ' 308 and 310.
                .DataSet_string.Tables(0).Rows(309).Item(3) = GetStringFromInteger(Parameter_array_2_3(291, 0), 154)
                .DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_2_3(292, 0) / Parameter_array_2_3(292, 5))
                .DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_2_3(293, 0) / Parameter_array_2_3(293, 5))
                ' Row 312 uses list 169, its only use in this function.
                .DataSet_string.Tables(0).Rows(312).Item(3) = GetStringFromInteger(Parameter_array_2_3(294, 0), 169)
                .DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_2_3(295, 0) / Parameter_array_2_3(295, 5))
                .DataSet_string.Tables(0).Rows(314).Item(3) = GetStringFromInteger(Parameter_array_2_3(296, 0), 153)
                .DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_2_3(297, 0) / Parameter_array_2_3(297, 5))
                .DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_2_3(298, 0) / Parameter_array_2_3(298, 5))
                .DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_2_3(299, 0) / Parameter_array_2_3(299, 5))
                .DataSet_string.Tables(0).Rows(318).Item(3) = GetStringFromInteger(Parameter_array_2_3(300, 0), 154)
                .DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_2_3(301, 0) / Parameter_array_2_3(301, 5))
                .DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_2_3(302, 0) / Parameter_array_2_3(302, 5))
                ' Row 321 takes parameter 303 with list 154, the last row that uses that list.
                .DataSet_string.Tables(0).Rows(321).Item(3) = GetStringFromInteger(Parameter_array_2_3(303, 0), 154)
                .DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_2_3(304, 0) / Parameter_array_2_3(304, 5))
                .DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_2_3(305, 0) / Parameter_array_2_3(305, 5))
                ' Rows 324–328 are five codes in a row, using lists 151, 194, 151, 156 and 151 for
                ' parameters 306–310. List 156 appears only at row 327.
                .DataSet_string.Tables(0).Rows(324).Item(3) = GetStringFromInteger(Parameter_array_2_3(306, 0), 151)
                .DataSet_string.Tables(0).Rows(325).Item(3) = GetStringFromInteger(Parameter_array_2_3(307, 0), 194)
                .DataSet_string.Tables(0).Rows(326).Item(3) = GetStringFromInteger(Parameter_array_2_3(308, 0), 151)
                .DataSet_string.Tables(0).Rows(327).Item(3) = GetStringFromInteger(Parameter_array_2_3(309, 0), 156)
                .DataSet_string.Tables(0).Rows(328).Item(3) = GetStringFromInteger(Parameter_array_2_3(310, 0), 151)
                ' Rows 329–339 repeat two scaled values followed by one list-151 code. The scaled
                ' values are at 329–330, 332–333, 335–336 and 338–339, and the codes at 331, 334
                ' and 337.
                .DataSet_string.Tables(0).Rows(329).Item(3) = Convert.ToDouble(Parameter_array_2_3(311, 0) / Parameter_array_2_3(311, 5))
                .DataSet_string.Tables(0).Rows(330).Item(3) = Convert.ToDouble(Parameter_array_2_3(312, 0) / Parameter_array_2_3(312, 5))
                .DataSet_string.Tables(0).Rows(331).Item(3) = GetStringFromInteger(Parameter_array_2_3(313, 0), 151)
                .DataSet_string.Tables(0).Rows(332).Item(3) = Convert.ToDouble(Parameter_array_2_3(314, 0) / Parameter_array_2_3(314, 5))
                .DataSet_string.Tables(0).Rows(333).Item(3) = Convert.ToDouble(Parameter_array_2_3(315, 0) / Parameter_array_2_3(315, 5))
                .DataSet_string.Tables(0).Rows(334).Item(3) = GetStringFromInteger(Parameter_array_2_3(316, 0), 151)
                .DataSet_string.Tables(0).Rows(335).Item(3) = Convert.ToDouble(Parameter_array_2_3(317, 0) / Parameter_array_2_3(317, 5))
                .DataSet_string.Tables(0).Rows(336).Item(3) = Convert.ToDouble(Parameter_array_2_3(318, 0) / Parameter_array_2_3(318, 5))
                .DataSet_string.Tables(0).Rows(337).Item(3) = GetStringFromInteger(Parameter_array_2_3(319, 0), 151)
                .DataSet_string.Tables(0).Rows(338).Item(3) = Convert.ToDouble(Parameter_array_2_3(320, 0) / Parameter_array_2_3(320, 5))
                .DataSet_string.Tables(0).Rows(339).Item(3) = Convert.ToDouble(Parameter_array_2_3(321, 0) / Parameter_array_2_3(321, 5))
                ' The raw reading is shown as text without the column-5 scale. Worked: raw 50
                ' shows as "50" whatever the scale.
                .DataSet_string.Tables(0).Rows(340).Item(3) = Convert.ToString(Parameter_array_2_3(322, 0))
                ' Row 341 takes parameter 323. Rows 341–345 hold four list-151 codes, with one
                ' scaled value at row 342.
                .DataSet_string.Tables(0).Rows(341).Item(3) = GetStringFromInteger(Parameter_array_2_3(323, 0), 151)
                .DataSet_string.Tables(0).Rows(342).Item(3) = Convert.ToDouble(Parameter_array_2_3(324, 0) / Parameter_array_2_3(324, 5))
                .DataSet_string.Tables(0).Rows(343).Item(3) = GetStringFromInteger(Parameter_array_2_3(325, 0), 151)
                .DataSet_string.Tables(0).Rows(344).Item(3) = GetStringFromInteger(Parameter_array_2_3(326, 0), 151)
                .DataSet_string.Tables(0).Rows(345).Item(3) = GetStringFromInteger(Parameter_array_2_3(327, 0), 151)
                ' Rows 346–348 are three scaled values, parameters 328–330.
                .DataSet_string.Tables(0).Rows(346).Item(3) = Convert.ToDouble(Parameter_array_2_3(328, 0) / Parameter_array_2_3(328, 5))
                .DataSet_string.Tables(0).Rows(347).Item(3) = Convert.ToDouble(Parameter_array_2_3(329, 0) / Parameter_array_2_3(329, 5))
                .DataSet_string.Tables(0).Rows(348).Item(3) = Convert.ToDouble(Parameter_array_2_3(330, 0) / Parameter_array_2_3(330, 5))
                .DataSet_string.Tables(0).Rows(349).Item(3) = GetStringFromInteger(Parameter_array_2_3(331, 0), 151)
                .DataSet_string.Tables(0).Rows(350).Item(3) = Convert.ToDouble(Parameter_array_2_3(332, 0) / Parameter_array_2_3(332, 5))
                ' Row 351 uses list 175, its only use in this function. Parameter 333 + 18 = 351.
                .DataSet_string.Tables(0).Rows(351).Item(3) = GetStringFromInteger(Parameter_array_2_3(333, 0), 175)
                .DataSet_string.Tables(0).Rows(352).Item(3) = Convert.ToDouble(Parameter_array_2_3(334, 0) / Parameter_array_2_3(334, 5))
                .DataSet_string.Tables(0).Rows(353).Item(3) = GetStringFromInteger(Parameter_array_2_3(335, 0), 151)
                ' Rows 354–358 are five scaled values, parameters 336–340.
                .DataSet_string.Tables(0).Rows(354).Item(3) = Convert.ToDouble(Parameter_array_2_3(336, 0) / Parameter_array_2_3(336, 5))
                .DataSet_string.Tables(0).Rows(355).Item(3) = Convert.ToDouble(Parameter_array_2_3(337, 0) / Parameter_array_2_3(337, 5))
                .DataSet_string.Tables(0).Rows(356).Item(3) = Convert.ToDouble(Parameter_array_2_3(338, 0) / Parameter_array_2_3(338, 5))
                .DataSet_string.Tables(0).Rows(357).Item(3) = Convert.ToDouble(Parameter_array_2_3(339, 0) / Parameter_array_2_3(339, 5))
                .DataSet_string.Tables(0).Rows(358).Item(3) = Convert.ToDouble(Parameter_array_2_3(340, 0) / Parameter_array_2_3(340, 5))
                ' Rows 359, 362 and 365 use list 159 as the input groups do. Each is followed by
                ' two scaled values.
                .DataSet_string.Tables(0).Rows(359).Item(3) = GetStringFromInteger(Parameter_array_2_3(341, 0), 159)
                ' Worked: row 360 − 18 = parameter 342, divided by its own column 5.
                .DataSet_string.Tables(0).Rows(360).Item(3) = Convert.ToDouble(Parameter_array_2_3(342, 0) / Parameter_array_2_3(342, 5))
                .DataSet_string.Tables(0).Rows(361).Item(3) = Convert.ToDouble(Parameter_array_2_3(343, 0) / Parameter_array_2_3(343, 5))
                .DataSet_string.Tables(0).Rows(362).Item(3) = GetStringFromInteger(Parameter_array_2_3(344, 0), 159)
                .DataSet_string.Tables(0).Rows(363).Item(3) = Convert.ToDouble(Parameter_array_2_3(345, 0) / Parameter_array_2_3(345, 5))
                .DataSet_string.Tables(0).Rows(364).Item(3) = Convert.ToDouble(Parameter_array_2_3(346, 0) / Parameter_array_2_3(346, 5))
                .DataSet_string.Tables(0).Rows(365).Item(3) = GetStringFromInteger(Parameter_array_2_3(347, 0), 159)
                .DataSet_string.Tables(0).Rows(366).Item(3) = Convert.ToDouble(Parameter_array_2_3(348, 0) / Parameter_array_2_3(348, 5))
                .DataSet_string.Tables(0).Rows(367).Item(3) = Convert.ToDouble(Parameter_array_2_3(349, 0) / Parameter_array_2_3(349, 5))
                ' Row 368 takes parameter 350, so rows 366–368 are three scaled values in a row
                ' after the last list-159 code.
                .DataSet_string.Tables(0).Rows(368).Item(3) = Convert.ToDouble(Parameter_array_2_3(350, 0) / Parameter_array_2_3(350, 5))
                .DataSet_string.Tables(0).Rows(369).Item(3) = GetStringFromInteger(Parameter_array_2_3(351, 0), 151)
                .DataSet_string.Tables(0).Rows(370).Item(3) = Convert.ToDouble(Parameter_array_2_3(352, 0) / Parameter_array_2_3(352, 5))
                ' Row 371 uses list 155, its only use in this function, with parameter 353.
                .DataSet_string.Tables(0).Rows(371).Item(3) = GetStringFromInteger(Parameter_array_2_3(353, 0), 155)
                ' Rows 372–375 are four scaled values, parameters 354–357.
                .DataSet_string.Tables(0).Rows(372).Item(3) = Convert.ToDouble(Parameter_array_2_3(354, 0) / Parameter_array_2_3(354, 5))
                .DataSet_string.Tables(0).Rows(373).Item(3) = Convert.ToDouble(Parameter_array_2_3(355, 0) / Parameter_array_2_3(355, 5))
                .DataSet_string.Tables(0).Rows(374).Item(3) = Convert.ToDouble(Parameter_array_2_3(356, 0) / Parameter_array_2_3(356, 5))
                ' Parameter 357 is the highest literal parameter index read, so the first
                ' dimension of Parameter_array_2_3 must reach 357.
                .DataSet_string.Tables(0).Rows(375).Item(3) = Convert.ToDouble(Parameter_array_2_3(357, 0) / Parameter_array_2_3(357, 5))
                ' The name rows are filled last, from Aux_Inputs_Strings rather than
                ' Parameter_array_2_3. Apart from the NumberOfAuxiliaryStings row, none of these
                ' rows is written by the numeric block above. No literal row index appears twice
                ' in this function, so the order of the blocks does not change which value a row
                ' ends up with.
                .DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Aux_Inputs_Strings(0)
                ' Row 24 is the name row of the second input group, between rows 23 and 25.
                ' Aux_Inputs_Strings(1) through (8) go to rows 24, 30, 36 and so on up to 66, six
                ' rows apart.
                .DataSet_string.Tables(0).Rows(24).Item(3) = Aux_Inputs_Strings(1)
                .DataSet_string.Tables(0).Rows(30).Item(3) = Aux_Inputs_Strings(2)
                .DataSet_string.Tables(0).Rows(36).Item(3) = Aux_Inputs_Strings(3)
                .DataSet_string.Tables(0).Rows(42).Item(3) = Aux_Inputs_Strings(4)
                .DataSet_string.Tables(0).Rows(48).Item(3) = Aux_Inputs_Strings(5)
                .DataSet_string.Tables(0).Rows(54).Item(3) = Aux_Inputs_Strings(6)
                .DataSet_string.Tables(0).Rows(60).Item(3) = Aux_Inputs_Strings(7)
                .DataSet_string.Tables(0).Rows(66).Item(3) = Aux_Inputs_Strings(8)
                ' Row 73 breaks the six-apart spacing because of the extra list-65 row at 71. 66 +
                ' 6 would be 72, which holds a list-10 code.
                .DataSet_string.Tables(0).Rows(73).Item(3) = Aux_Inputs_Strings(9)
                ' Rows 105, 141, 171 and 203 each follow a list-10 row (104, 140, 170 and 202)
                ' written earlier in this function.
                .DataSet_string.Tables(0).Rows(105).Item(3) = Aux_Inputs_Strings(10)
                .DataSet_string.Tables(0).Rows(141).Item(3) = Aux_Inputs_Strings(11)
                .DataSet_string.Tables(0).Rows(171).Item(3) = Aux_Inputs_Strings(12)
                .DataSet_string.Tables(0).Rows(203).Item(3) = Aux_Inputs_Strings(13)
                ' Rows 235 and 242 are seven apart, matching the back-to-back groups at rows
                ' 233–246.
                .DataSet_string.Tables(0).Rows(235).Item(3) = Aux_Inputs_Strings(14)
                .DataSet_string.Tables(0).Rows(242).Item(3) = Aux_Inputs_Strings(15)
                ' The array order is not the row order. Aux_Inputs_Strings(16) goes to row 212 and
                ' (17) to row 1. Aux_Inputs_Strings needs at least 18 entries, because an index
                ' past its end throws and the function returns False.
                .DataSet_string.Tables(0).Rows(212).Item(3) = Aux_Inputs_Strings(16)
                ' Row 1 sits between row 0's constant and row 2's first parameter. It is the only
                ' row below 17 that takes text from Aux_Inputs_Strings.
                .DataSet_string.Tables(0).Rows(1).Item(3) = Aux_Inputs_Strings(17)
                ' Binds the grid on frmFinalise to this same DataTable instance. Edits made in the
                ' grid are written back into frmMain.DataSet_string.Tables(0).
                frmFinalise.DataGridView1.DataSource = .DataSet_string.Tables(0)
            End With
            ' Reached only after the DataSource assignment, so True means the grid is bound to the
            ' filled table.
            Return True
        Catch ex As Exception
            ' Every failure ends here. That covers a missing row, since the table needs rows up to
            ' index 375, i.e. at least 376 rows. It also covers a parameter index past the array,
            ' or a second dimension shorter than 6, since column 5 is read. A value that column 3
            ' cannot take or a failed conversion ends here too. The exception is not kept, so the
            ' caller only sees False.
            Return False
        End Try
    End Function
End Module
