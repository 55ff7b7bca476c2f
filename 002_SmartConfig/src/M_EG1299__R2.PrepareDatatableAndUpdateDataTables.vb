' Fills column 3 of the first table in frmMain's shared DataSet from Parameter_array_EG1299_R2 and
' Aux_Inputs_Strings, so a grid on frmFinalise can show the values. PrepareDatatable_EG1299_R2
' builds the full view: it renames the table and fills rows 0–130 with lookup text, scaled
' numbers, raw numbers or aux text. It also assembles a 12-character text from parameters 124–135
' into row 10, then binds the grid. UpdateDataTablesForVals_EG1299_R2 rewrites the same rows,
' except row 10, with the scaled number for every parameter and puts the aux text back. Both read
' column 0 of a parameter row as the value and column 5 as its divisor, and both need the table to
' hold at least 131 rows. Only Prepare sets the grid's DataSource; both report any exception by
' returning False.
Partial Module M_EG1299__R2
    '----Generated code from the DataBase----



    Friend Function PrepareDatatable_EG1299_R2() As Boolean

        ' Every cell write below sits inside one Try, so the first failure stops the rest. A
        ' missing row, a short Aux_Inputs_Strings or a parameter that will not convert leaves the
        ' rows already written in place and makes the function return False.
        Try
            ' Holds one converted parameter at a time while the 12-character text is rebuilt in
            ' the loop below.
            Dim Temp_Char As Char

            ' The initial text only sets the length: the loop overwrites each of its 12 positions,
            ' so none of its characters survive. It must stay at least 12 characters long, or
            ' Remove at the last index throws.
            Dim engineId As String = "ABC123DE4567"
            ' The table takes the product file name, which is the name the grid and any later
            ' export of the DataSet will carry.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            ' Rows 1–9 take parameters 0–8, so the row index is the parameter index plus one.
            ' GetStringFromInteger receives the raw value in column 0 and a second argument that
            ' differs from row to row.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(0, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(1, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(2, 0), 151)
            ' Scaled rows divide the raw value in column 0 by the divisor kept in column 5 of the
            ' same parameter row. For example, a raw 250 with divisor 10 stores 25.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(3, 0) / Parameter_array_EG1299_R2(3, 5))
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(4, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(5, 0), 182)
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(6, 0) / Parameter_array_EG1299_R2(6, 5))
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(7, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(8, 0), 198)
            ' Builds row 10 from parameters 124 to 135, one character per position. i = 0 reads
            ' parameter 124 into position 0, and i = 11 reads parameter 135 into position 11.
            For i = 0 To 11
                ' Each parameter value is treated as a character code. A value that Convert.ToChar
                ' rejects throws, and the Catch turns that into a False result.
                Temp_Char = Convert.ToChar(Parameter_array_EG1299_R2((124 + i), 0))
                ' Remove followed by Insert at the same index replaces exactly one character, so
                ' the length stays 12 throughout the loop.
                engineId = engineId.Remove(i, 1)
                engineId = engineId.Insert(i, Temp_Char)
            Next
            'engineId, I have decoded the string
            'Store the string into matrix now
            If (engineId.Contains("#")) Then

                ' Any '#' characters become spaces before the text is stored. For example, a text
                ' with two trailing '#' ends in two spaces in the grid.
                engineId = engineId.Replace("#", " ")

            Else

                ' Row 10 is written again right after the If, so the value that reaches the grid
                ' is the same whichever branch ran.
                frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = engineId

            End If
            ' Because this write follows the If, row 10 always ends up holding the text after any
            ' '#' replacement.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = engineId
            ' From here the row index runs two ahead of the parameter index, because row 10 holds
            ' the assembled text: parameter 9 goes to row 11. Row 12 is left for an aux text
            ' written near the end.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(9, 0), 5)
            ' Rows 13–17 take parameters 10–14, with the row index three ahead. The groups at rows
            ' 19–23, 25–29 and 31–35 repeat the same layout, with the offset growing by one after
            ' each aux row. Each group uses the same sequence: lookups 166, 153 and 55, a scaled
            ' value, then lookup 5.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(10, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(11, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(12, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(13, 0) / Parameter_array_EG1299_R2(13, 5))
            ' The lookup with second argument 5 closes each group. The next row, 18, 24, 30 or 36,
            ' is skipped here because it receives aux text later.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(14, 0), 5)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(15, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(16, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(17, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(18, 0) / Parameter_array_EG1299_R2(18, 5))
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(19, 0), 5)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(20, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(21, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(22, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(23, 0) / Parameter_array_EG1299_R2(23, 5))
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(24, 0), 5)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(25, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(26, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(27, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(28, 0) / Parameter_array_EG1299_R2(28, 5))
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(29, 0), 5)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(30, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(31, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(32, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(33, 0) / Parameter_array_EG1299_R2(33, 5))
            ' From row 37 on, the row index stays seven ahead of the parameter index up to row
            ' 130. Rows 41–52 alternate lookups 132 and 167 for parameters 34–45.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(34, 0), 132)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(35, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(36, 0), 132)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(37, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(38, 0), 132)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(39, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(40, 0), 132)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(41, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(42, 0), 132)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(43, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(44, 0), 132)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(45, 0), 167)
            ' Rows 53–59 are scaled values for parameters 46–52, each divided by its own column 5.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(46, 0) / Parameter_array_EG1299_R2(46, 5))
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(47, 0) / Parameter_array_EG1299_R2(47, 5))
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(48, 0) / Parameter_array_EG1299_R2(48, 5))
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(49, 0) / Parameter_array_EG1299_R2(49, 5))
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(50, 0) / Parameter_array_EG1299_R2(50, 5))
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(51, 0) / Parameter_array_EG1299_R2(51, 5))
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(52, 0) / Parameter_array_EG1299_R2(52, 5))
            ' The stored text is twice the raw value plus one. For example, a raw 3 gives (3 + 1)
            ' * 2 = 8, stored as the text "8".
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Convert.ToString(((Parameter_array_EG1299_R2(53, 0)) + 1) * 2)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(54, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(55, 0) / Parameter_array_EG1299_R2(55, 5))
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(56, 0) / Parameter_array_EG1299_R2(56, 5))
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(57, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(58, 0) / Parameter_array_EG1299_R2(58, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(59, 0) / Parameter_array_EG1299_R2(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(60, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(61, 0) / Parameter_array_EG1299_R2(61, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(62, 0) / Parameter_array_EG1299_R2(62, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(63, 0), 174)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(64, 0) / Parameter_array_EG1299_R2(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(65, 0) / Parameter_array_EG1299_R2(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(66, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(67, 0) / Parameter_array_EG1299_R2(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(68, 0) / Parameter_array_EG1299_R2(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(69, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(70, 0) / Parameter_array_EG1299_R2(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(71, 0) / Parameter_array_EG1299_R2(71, 5))
            ' Unlike the scaled rows, rows 79, 83, 84 and 126–130 store the raw column 0 value
            ' without dividing by column 5.
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(72, 0))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(73, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(74, 0), 190)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(75, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(76, 0))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(77, 0))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_EG1299_R2(78, 0), 151)
            ' Rows 86–125 are all scaled values, parameters 79–118, each read as column 0 divided
            ' by column 5.
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(79, 0) / Parameter_array_EG1299_R2(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(80, 0) / Parameter_array_EG1299_R2(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(81, 0) / Parameter_array_EG1299_R2(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(82, 0) / Parameter_array_EG1299_R2(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(83, 0) / Parameter_array_EG1299_R2(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(84, 0) / Parameter_array_EG1299_R2(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(85, 0) / Parameter_array_EG1299_R2(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(86, 0) / Parameter_array_EG1299_R2(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(87, 0) / Parameter_array_EG1299_R2(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(88, 0) / Parameter_array_EG1299_R2(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(89, 0) / Parameter_array_EG1299_R2(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(90, 0) / Parameter_array_EG1299_R2(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(91, 0) / Parameter_array_EG1299_R2(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(92, 0) / Parameter_array_EG1299_R2(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(93, 0) / Parameter_array_EG1299_R2(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(94, 0) / Parameter_array_EG1299_R2(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(95, 0) / Parameter_array_EG1299_R2(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(96, 0) / Parameter_array_EG1299_R2(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(97, 0) / Parameter_array_EG1299_R2(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(98, 0) / Parameter_array_EG1299_R2(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(99, 0) / Parameter_array_EG1299_R2(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(100, 0) / Parameter_array_EG1299_R2(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(101, 0) / Parameter_array_EG1299_R2(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(102, 0) / Parameter_array_EG1299_R2(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(103, 0) / Parameter_array_EG1299_R2(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(104, 0) / Parameter_array_EG1299_R2(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(105, 0) / Parameter_array_EG1299_R2(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(106, 0) / Parameter_array_EG1299_R2(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(107, 0) / Parameter_array_EG1299_R2(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(108, 0) / Parameter_array_EG1299_R2(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(109, 0) / Parameter_array_EG1299_R2(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(110, 0) / Parameter_array_EG1299_R2(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(111, 0) / Parameter_array_EG1299_R2(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(112, 0) / Parameter_array_EG1299_R2(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(113, 0) / Parameter_array_EG1299_R2(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(114, 0) / Parameter_array_EG1299_R2(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(115, 0) / Parameter_array_EG1299_R2(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(116, 0) / Parameter_array_EG1299_R2(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(117, 0) / Parameter_array_EG1299_R2(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(118, 0) / Parameter_array_EG1299_R2(118, 5))
            ' Parameters 119–123 end in rows 126–130 as raw numbers. Parameter 123 in row 130 is
            ' the last table row this function writes.
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(119, 0))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(120, 0))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(121, 0))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(122, 0))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(123, 0))

            'Add text to Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = Aux_Inputs_Strings(0)
            ' The aux rows 12, 18, 24, 30 and 36 and row 0 take entries 0–5 of Aux_Inputs_Strings,
            ' so that array needs at least six entries. These rows are the gaps left between the
            ' parameter groups above.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = Aux_Inputs_Strings(4)
            ' Row 0 holds the sixth aux text, not a parameter. This is why the parameter rows
            ' begin at 1.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(5)

            ' The grid is bound to the table object itself, so later writes to these cells, such
            ' as those in UpdateDataTablesForVals_EG1299_R2, change what the bound table holds.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' Failures are reported only through the return value; no message is shown here,
            ' unlike in the update function.
            Return False
        End Try
        ' Reached only when every row, including the grid binding, was written without an
        ' exception.
        Return True
    End Function
    ''' <summary>
    ''' Rewrites column 3 for the aux rows and for every parameter row as column 0 divided by column
    ''' 5. This also applies to rows that Prepare filled with lookup text or raw numbers. It does
    ''' not touch row 10, the table name or the grid binding, so it relies on Prepare having set
    ''' those.
    ''' </summary>
    Friend Function UpdateDataTablesForVals_EG1299_R2() As Boolean

        ' One Try covers all writes, so a failure part way leaves earlier rows updated and later
        ' rows unchanged.
        Try
            'Add text to Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = Aux_Inputs_Strings(0)
            ' The same aux mapping as in Prepare: rows 12, 18, 24, 30 and 36 and row 0 take
            ' Aux_Inputs_Strings entries 0–5.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(5)

            ' b = 0 writes parameter 0 into row 1 and b = 8 writes parameter 8 into row 9. Row 10
            ' is skipped, so the assembled 12-character text stays.
            For b = 0 To 8
                ' Here even the rows Prepare showed through GetStringFromInteger get the plain
                ' ratio. For example, a raw 4 with divisor 1 stores 4.
                frmMain.DataSet_string.Tables(0).Rows(1 + b).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(0 + b, 0) / Parameter_array_EG1299_R2(0 + b, 5))
            Next

            ' Parameter 9 lands in row 11, two ahead, matching the shift Prepare applies after row
            ' 10.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(9, 0) / Parameter_array_EG1299_R2(9, 5))


            ' Rows 13–17 take parameters 10–14, three ahead, skipping aux row 12.
            For b = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(13 + b).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(10 + b, 0) / Parameter_array_EG1299_R2(10 + b, 5))
            Next


            ' Rows 19–23 take parameters 15–19, four ahead, skipping aux row 18.
            For b = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(19 + b).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(15 + b, 0) / Parameter_array_EG1299_R2(15 + b, 5))
            Next


            ' Rows 25–29 take parameters 20–24, five ahead, skipping aux row 24.
            For b = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(25 + b).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(20 + b, 0) / Parameter_array_EG1299_R2(20 + b, 5))
            Next

            ' Rows 31–35 take parameters 25–29, six ahead, skipping aux row 30.
            For b = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(31 + b).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(25 + b, 0) / Parameter_array_EG1299_R2(25 + b, 5))
            Next

            ' Covers rows 37 to 130 with parameters 30 to 123. From row 37 onward the offset
            ' between row and parameter stays fixed at 7.
            For b = 0 To 93
                ' At b = 93 this writes parameter 123 into row 130, the same last row Prepare
                ' fills. Rows 79, 83, 84 and 126–130 now get a divided value where Prepare stored
                ' the raw one.
                frmMain.DataSet_string.Tables(0).Rows(37 + b).Item(3) = Convert.ToDouble(Parameter_array_EG1299_R2(30 + b, 0) / Parameter_array_EG1299_R2(30 + b, 5))
            Next
        Catch ex As Exception
            ' Unlike Prepare, a failure here shows a message box before returning False.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            Return False
        End Try
        ' Reached only when all of rows 0–9 and 11–130 were updated.
        Return True

    End Function
End Module
