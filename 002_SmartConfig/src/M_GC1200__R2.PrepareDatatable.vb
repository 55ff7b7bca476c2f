' Copies one parameter set from Parameter_array_1_22 into column 3 of the first table of
' frmMain.DataSet_string, one fixed table row per parameter, then binds that table to
' frmFinalise's grid. Each source row keeps its raw value in column 0. The value is stored in one
' of three ways: divided by the same row's column 5, passed with a fixed integer to
' GetStringFromInteger to get text, or stored as is. Some rows are skipped in the first pass and
' filled at the end from myDefinitions.Aux_Inputs_Strings, so the row index and the array index
' drift apart from section to section. The function returns True once every write has run, and
' False at the first exception, which leaves earlier writes in place.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.exceptions
Imports System.Management
Partial Module M_GC1200__R2
#Region " Datasets setup "
#Region " GC - 1200 R2 "

#Region " Labels are different from those predefined in the excel sheet "

    ''' <summary>
    ''' Preconditions: Parameter_array_1_22 must already hold values in columns 0 and 5 for rows 1
    ''' to 286. Table 0 needs at least 296 rows (the highest index written is 295) and at least 4
    ''' columns. myDefinitions.Aux_Inputs_Strings needs at least 9 entries. If any of these is
    ''' short, an exception is thrown and the function returns False.
    ''' </summary>
    Public Function PrepareDatatable_1_22() As Boolean
        ' A single Try covers the whole method, including the table rename and the grid binding,
        ' so no write is undone when a later one fails.
        Try

            ' The rename runs before any row is written. It stays in effect even when a later
            ' write throws, because the Catch only returns False.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_22"

            ' In version 1.18 - The ucib5 varible is used to log the CAN ECU the user is connected to
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Convert.ToDouble(1)


            ' Breaker settings
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_22(1, 0), 193)


            ' Nominal settings
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_1_22(2, 0), 151)
            ' In this first stretch, table row = array row + 1: rows 2 to 23 take array rows 1 to
            ' 22, so row 4 reads Parameter_array_1_22(3, 0). The offset changes in later sections,
            ' so check the pair of indices on each line when adding or moving a parameter.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_22(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_1_22(4, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Convert.ToDouble(Parameter_array_1_22(5, 0) / Parameter_array_1_22(5, 5))
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_1_22(6, 0), 151)
            ' The second argument to GetStringFromInteger is a fixed integer tied to this row and
            ' is passed through unchanged. Rows in the same section can use different integers, so
            ' keep each integer with its own row when lines are moved or copied.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_1_22(7, 0), 182)
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = Convert.ToDouble(Parameter_array_1_22(8, 0) / Parameter_array_1_22(8, 5))

            ' General settings, candidate to excel write - Diesel and Coupler are bothering by name.

            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = GetStringFromInteger(Parameter_array_1_22(9, 0), 184)
            ' Rows 10 to 23 keep the +1 offset from the section above. Text rows and numeric rows
            ' are mixed, so the object type stored in column 3 differs from row to row.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_1_22(10, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_1_22(11, 0), 151)
            ' Row 13 is written here and read back on the next line. This write must stay above
            ' the If, or the test would see whatever the row held before.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_1_22(12, 0), 200)
            ' Item(3) is an Object, so this = does a late-bound comparison against the string.
            ' Only a stored value that converts to exactly the text "Weekly" takes the first
            ' branch; any other text, or a number, goes to Else.
            If frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = "Weekly" Then
                ' In the "Weekly" case, row 14 becomes text through GetStringFromInteger with its
                ' own integer. The same array row 13 therefore produces either a String or a
                ' Double, depending on row 13, and anything that reads row 14 must handle both.
                frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_1_22(13, 0), 199)
            Else
                ' Outside the "Weekly" case, the raw value is stored unscaled: a raw 3 becomes
                ' 3.0. Column 5 is not used here.
                frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Convert.ToDouble(Parameter_array_1_22(13, 0))
            End If
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_1_22(14, 0)) / 100
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_1_22(15, 0)) / 100
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_1_22(16, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_1_22(17, 0), 151)
            ' Second schedule group, using the same pattern one step further on. Row 19 is written
            ' and then tested, and that test decides whether row 20 holds text or a number. The
            ' write-before-test order matters here just as it does for rows 13 and 14.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_1_22(18, 0), 200)
            If frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_1_22(19, 0), 199)
            Else
                frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = Convert.ToDouble(Parameter_array_1_22(19, 0))
            End If
            ' Same fixed /100 scaling as rows 15 and 16: a raw 75 stores 0.75.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_1_22(20, 0)) / 100
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_1_22(21, 0)) / 100
            ' Row 23 ← array row 22 is the last row using the +1 offset. The table rows that
            ' follow, 24 to 60, are filled further down by the digital-input sections.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_1_22(22, 0), 151)

            ' Power managment
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_1_22(54, 0), 157)
            ' Rows 61 to 63 take array rows 54 to 56, so the offset is now 7. Writes do not follow
            ' table-row order; each line only needs its own row/array pair to be correct.
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(Parameter_array_1_22(55, 0) / Parameter_array_1_22(55, 5))
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_1_22(56, 0), 151)

            'Run hours
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_1_22(83, 0), 151)
            ' Rows 91 to 97 take array rows 83 to 89, so the offset here is 8. Scaled values and
            ' text values alternate row by row.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_1_22(84, 0) / Parameter_array_1_22(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_1_22(85, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_1_22(86, 0) / Parameter_array_1_22(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_1_22(87, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_1_22(88, 0) / Parameter_array_1_22(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_1_22(89, 0), 151)

            'Running hours
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_1_22(116, 0), 151)

            ' G Counter
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_1_22(117, 0) / Parameter_array_1_22(117, 5))
            ' From row 125 to the end of the method the offset is 9: rows 125 to 129 take array
            ' rows 116 to 120. Row 126 above is scaled, and row 125 is text.
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array_1_22(118, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_1_22(119, 0) / Parameter_array_1_22(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_1_22(120, 0), 151)

            'Digital inputs
            '=========================================================
            ' DI1
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_1_22(23, 0), 3)
            ' Each digital-input block skips one table row: here row 25 is left out and later
            ' filled from Aux_Inputs_Strings(0). Because of the skip, rows 24 and 26 to 29 take
            ' array rows 23 to 27; the array has no entry for the skipped row. The block layout is
            ' integer 3, gap, integers 166, 157 and 55, then a scaled value.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_1_22(24, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_1_22(25, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_1_22(26, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Convert.ToDouble(Parameter_array_1_22(27, 0) / Parameter_array_1_22(27, 5))

            ' DI2
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_1_22(28, 0), 3)
            ' DI2 repeats the layout six table rows and five array rows on from DI1: row 30 ← 28,
            ' row 31 is the gap (Aux_Inputs_Strings(1)), and rows 32 to 35 ← 29 to 32.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_1_22(29, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_1_22(30, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_1_22(31, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = Convert.ToDouble(Parameter_array_1_22(32, 0) / Parameter_array_1_22(32, 5))

            ' DI3
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_1_22(33, 0), 3)
            ' DI3 spans rows 36 to 41 from array rows 33 to 37. Row 37 is the gap, filled from
            ' Aux_Inputs_Strings(2).
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_1_22(34, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_1_22(35, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_1_22(36, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = Convert.ToDouble(Parameter_array_1_22(37, 0) / Parameter_array_1_22(37, 5))

            ' DI4
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_1_22(38, 0), 3)
            ' DI4 spans rows 42 to 47 from array rows 38 to 42. Row 43 is the gap, filled from
            ' Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_1_22(39, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_1_22(40, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_1_22(41, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Convert.ToDouble(Parameter_array_1_22(42, 0) / Parameter_array_1_22(42, 5))

            ' DI5
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_1_22(43, 0), 3)
            ' DI5 spans rows 48 to 53 from array rows 43 to 47. Row 49 is the gap, filled from
            ' Aux_Inputs_Strings(4).
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_1_22(44, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_1_22(45, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_1_22(46, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(Parameter_array_1_22(47, 0) / Parameter_array_1_22(47, 5))

            ' DI6 
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_1_22(48, 0), 70)
            ' DI6 has one extra leading row, so its block covers seven table rows: row 54 ← 48
            ' with integer 70, row 55 ← 49 with 3, row 56 as the gap (Aux_Inputs_Strings(6)), then
            ' rows 57 to 60 ← 50 to 53.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_1_22(49, 0), 3)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_1_22(50, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_1_22(51, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_1_22(52, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Convert.ToDouble(Parameter_array_1_22(53, 0) / Parameter_array_1_22(53, 5))

            ' DI7
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(Parameter_array_1_22(77, 0), 71)
            ' DI7 uses the seven-row layout at rows 84 to 90 from array rows 77 to 82. Its leading
            ' row uses integer 71, and row 86 is the gap, filled from Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_1_22(78, 0), 3)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_1_22(79, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = GetStringFromInteger(Parameter_array_1_22(80, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_1_22(81, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_1_22(82, 0) / Parameter_array_1_22(82, 5))

            ' DI8
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(Parameter_array_1_22(110, 0), 72)
            ' DI8 uses the seven-row layout at rows 118 to 124 from array rows 110 to 115. Its
            ' leading row uses integer 72, and row 120 is the gap, filled from
            ' Aux_Inputs_Strings(5), not 8.
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = GetStringFromInteger(Parameter_array_1_22(111, 0), 3)
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_1_22(112, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_1_22(113, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = GetStringFromInteger(Parameter_array_1_22(114, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_1_22(115, 0) / Parameter_array_1_22(115, 5))

            'Generator protections
            '==========================================
            ' under voltage protections
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_1_22(57, 0) / Parameter_array_1_22(57, 5))
            ' Rows 64 to 83 take array rows 57 to 76 (offset 7). Every row in this run is scaled
            ' by its own column-5 divisor, so the divisor can differ from row to row: raw 950 with
            ' divisor 10 stores 95.0.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_1_22(58, 0) / Parameter_array_1_22(58, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_1_22(59, 0) / Parameter_array_1_22(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_1_22(60, 0) / Parameter_array_1_22(60, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_1_22(61, 0) / Parameter_array_1_22(61, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_1_22(62, 0) / Parameter_array_1_22(62, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_1_22(63, 0) / Parameter_array_1_22(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_1_22(64, 0) / Parameter_array_1_22(64, 5))
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_1_22(65, 0) / Parameter_array_1_22(65, 5))
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_1_22(66, 0) / Parameter_array_1_22(66, 5))
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_1_22(67, 0) / Parameter_array_1_22(67, 5))
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_1_22(68, 0) / Parameter_array_1_22(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_1_22(69, 0) / Parameter_array_1_22(69, 5))
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_1_22(70, 0) / Parameter_array_1_22(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_1_22(71, 0) / Parameter_array_1_22(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_1_22(72, 0) / Parameter_array_1_22(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_1_22(73, 0) / Parameter_array_1_22(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_1_22(74, 0) / Parameter_array_1_22(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_1_22(75, 0) / Parameter_array_1_22(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_1_22(76, 0) / Parameter_array_1_22(76, 5))

            'over voltage protections
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_1_22(90, 0) / Parameter_array_1_22(90, 5))
            ' Rows 98 to 117 take array rows 90 to 109 (offset 8). All are scaled the same way as
            ' the run above.
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_1_22(91, 0) / Parameter_array_1_22(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_1_22(92, 0) / Parameter_array_1_22(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_1_22(93, 0) / Parameter_array_1_22(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_1_22(94, 0) / Parameter_array_1_22(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_1_22(95, 0) / Parameter_array_1_22(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_1_22(96, 0) / Parameter_array_1_22(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_1_22(97, 0) / Parameter_array_1_22(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_1_22(98, 0) / Parameter_array_1_22(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_1_22(99, 0) / Parameter_array_1_22(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_1_22(100, 0) / Parameter_array_1_22(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_1_22(101, 0) / Parameter_array_1_22(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_1_22(102, 0) / Parameter_array_1_22(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_1_22(103, 0) / Parameter_array_1_22(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_1_22(104, 0) / Parameter_array_1_22(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_1_22(105, 0) / Parameter_array_1_22(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_1_22(106, 0) / Parameter_array_1_22(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_1_22(107, 0) / Parameter_array_1_22(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_1_22(108, 0) / Parameter_array_1_22(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_1_22(109, 0) / Parameter_array_1_22(109, 5))

            'Over current
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_1_22(121, 0) / Parameter_array_1_22(121, 5))
            ' Rows 130 to 149 take array rows 121 to 140. The offset of 9 set at row 125 holds for
            ' every remaining write that reads the array.
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_1_22(122, 0) / Parameter_array_1_22(122, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_1_22(123, 0) / Parameter_array_1_22(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_1_22(124, 0) / Parameter_array_1_22(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_1_22(125, 0) / Parameter_array_1_22(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_1_22(126, 0) / Parameter_array_1_22(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_1_22(127, 0) / Parameter_array_1_22(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_1_22(128, 0) / Parameter_array_1_22(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_1_22(129, 0) / Parameter_array_1_22(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_1_22(130, 0) / Parameter_array_1_22(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_1_22(131, 0) / Parameter_array_1_22(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_1_22(132, 0) / Parameter_array_1_22(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_1_22(133, 0) / Parameter_array_1_22(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_1_22(134, 0) / Parameter_array_1_22(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_1_22(135, 0) / Parameter_array_1_22(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_1_22(136, 0) / Parameter_array_1_22(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_1_22(137, 0) / Parameter_array_1_22(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_1_22(138, 0) / Parameter_array_1_22(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_1_22(139, 0) / Parameter_array_1_22(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_1_22(140, 0) / Parameter_array_1_22(140, 5))

            ' over freq OF1
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = GetStringFromInteger(Parameter_array_1_22(141, 0), 93)
            ' Rows 150 to 161 take array rows 141 to 152 as six pairs. In each pair, the first row
            ' uses integer 93 and the second uses 167, so a new pair must keep that order.
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(Parameter_array_1_22(142, 0), 167)
            ' over freq OF2
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = GetStringFromInteger(Parameter_array_1_22(143, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_1_22(144, 0), 167)
            ' over freq OF2
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_1_22(145, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_1_22(146, 0), 167)
            ' over freq OF3
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_1_22(147, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_1_22(148, 0), 167)
            ' over freq OF4
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_1_22(149, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_1_22(150, 0), 167)
            ' under freq UF4
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_1_22(151, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_1_22(152, 0), 167)

            ' Rows 162 to 177 take array rows 153 to 168, all scaled by column 5.
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_1_22(153, 0) / Parameter_array_1_22(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_1_22(154, 0) / Parameter_array_1_22(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_1_22(155, 0) / Parameter_array_1_22(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_1_22(156, 0) / Parameter_array_1_22(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_1_22(157, 0) / Parameter_array_1_22(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_1_22(158, 0) / Parameter_array_1_22(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_1_22(159, 0) / Parameter_array_1_22(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_1_22(160, 0) / Parameter_array_1_22(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_1_22(161, 0) / Parameter_array_1_22(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_1_22(162, 0) / Parameter_array_1_22(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_1_22(163, 0) / Parameter_array_1_22(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_1_22(164, 0) / Parameter_array_1_22(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_1_22(165, 0) / Parameter_array_1_22(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_1_22(166, 0) / Parameter_array_1_22(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_1_22(167, 0) / Parameter_array_1_22(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_1_22(168, 0) / Parameter_array_1_22(168, 5))

            ' Stand by
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(Parameter_array_1_22(169, 0), 168)

            ' Accumulated start ,please note that number of starts is equal to contact-dopple*2
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToString((Parameter_array_1_22(170, 0) + 1) * 2)
            ' Row 179, written just above, stores text derived from the raw value rather than a
            ' scaled number: a raw 4 gives (4 + 1) * 2 = 10, stored as "10". A raw 0 still stores
            ' "2".
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(Parameter_array_1_22(171, 0), 194)

            ' Start preparation
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_1_22(172, 0) / Parameter_array_1_22(172, 5))
            ' Row 181 above holds a Double, but row 182 holds the quotient converted to text.
            ' Convert.ToString(Double) formats with the current culture, so 15 / 10 can appear as
            ' "1.5" or "1,5" depending on the machine.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToString(Parameter_array_1_22(173, 0) / Parameter_array_1_22(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(Parameter_array_1_22(174, 0), 151)

            ' Engine com fail
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(Parameter_array_1_22(175, 0), 157)
            ' Rows 184 to 205 take array rows 175 to 196. From row 186 on, a text row using
            ' integer 168 alternates with a scaled row, in pairs up to rows 200/201, followed by
            ' scaled rows 202, 204 and 205.
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_1_22(176, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_1_22(177, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_1_22(178, 0) / Parameter_array_1_22(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_1_22(179, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_1_22(180, 0) / Parameter_array_1_22(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_1_22(181, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(Parameter_array_1_22(182, 0) / Parameter_array_1_22(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_1_22(183, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(Parameter_array_1_22(184, 0) / Parameter_array_1_22(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_1_22(185, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_1_22(186, 0) / Parameter_array_1_22(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_1_22(187, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_1_22(188, 0) / Parameter_array_1_22(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_1_22(189, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_1_22(190, 0) / Parameter_array_1_22(190, 5))
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_1_22(191, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_1_22(192, 0) / Parameter_array_1_22(192, 5))
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_1_22(193, 0) / Parameter_array_1_22(193, 5))
            ' Rows 204 and 205 are written before row 203. No write in this method reads another
            ' row except the two "Weekly" tests, so this order has no effect on the result.
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_1_22(195, 0) / Parameter_array_1_22(195, 5))
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_1_22(196, 0) / Parameter_array_1_22(196, 5))
            ' Row 203 ← array row 194, using integer 154, fills the row left between 202 and 204.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = GetStringFromInteger(Parameter_array_1_22(194, 0), 154)

            ' Generator rectafier/ aux var fail
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_1_22(197, 0) / Parameter_array_1_22(197, 5))
            ' Rows 206 to 211 take array rows 197 to 202. Row 207 is text using integer 169; the
            ' others are scaled except row 209.
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(Parameter_array_1_22(198, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_1_22(199, 0) / Parameter_array_1_22(199, 5))
            ' As with row 203, rows 210 and 211 come before row 209, which is written two lines
            ' below. The result is the same in either order.
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_1_22(201, 0) / Parameter_array_1_22(201, 5))
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_1_22(202, 0) / Parameter_array_1_22(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(Parameter_array_1_22(200, 0), 154)

            ' Total breaker fail
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = GetStringFromInteger(Parameter_array_1_22(203, 0), 157)
            ' Rows 212 to 227 take array rows 203 to 218. The text rows here use integers 157,
            ' 151, 194 and 156, and the rest are scaled by column 5.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_1_22(204, 0) / Parameter_array_1_22(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_1_22(205, 0) / Parameter_array_1_22(205, 5))
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_1_22(206, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_1_22(207, 0) / Parameter_array_1_22(207, 5))
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_1_22(208, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = GetStringFromInteger(Parameter_array_1_22(209, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = GetStringFromInteger(Parameter_array_1_22(210, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_1_22(211, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_1_22(212, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_1_22(213, 0) / Parameter_array_1_22(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_1_22(214, 0) / Parameter_array_1_22(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_1_22(215, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_1_22(216, 0) / Parameter_array_1_22(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_1_22(217, 0) / Parameter_array_1_22(217, 5))
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_1_22(218, 0), 151)

            'Nb of IL1 trips for activation of test mode 3 Phase Earth Fail1
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_1_22(219, 0) / Parameter_array_1_22(219, 5))
            ' Rows 228 to 234 take array rows 219 to 225. Most are scaled, but row 233 below is
            ' handled differently.
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_1_22(220, 0) / Parameter_array_1_22(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_1_22(221, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_1_22(222, 0) / Parameter_array_1_22(222, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_1_22(223, 0) / Parameter_array_1_22(223, 5))
            ' Row 233 stores the raw value as text with no scaling: a raw 7 becomes "7". Column 5
            ' of array row 224 is not read.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToString(Parameter_array_1_22(224, 0))
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_1_22(225, 0), 151)

            ' Threshold of short circuit protection for di7 of comp
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_1_22(226, 0) / Parameter_array_1_22(226, 5))
            ' Rows 235 to 237 take array rows 226 to 228: one scaled value, then two text rows.
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_1_22(227, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(Parameter_array_1_22(228, 0), 151)

            ' Threshold of over load protection on I3 for electronic governor
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_1_22(229, 0), 151)
            ' Rows 238 to 248 take array rows 229 to 239. Row 244 uses integer 175; the other text
            ' rows use 151.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_1_22(230, 0) / Parameter_array_1_22(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_1_22(231, 0) / Parameter_array_1_22(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_1_22(232, 0) / Parameter_array_1_22(232, 5))
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_1_22(233, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_1_22(234, 0) / Parameter_array_1_22(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_1_22(235, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_1_22(236, 0) / Parameter_array_1_22(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_1_22(237, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_1_22(238, 0) / Parameter_array_1_22(238, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_1_22(239, 0) / Parameter_array_1_22(239, 5))

            'Threshold of over load protection on I3 for mechanical governor
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_1_22(240, 0) / Parameter_array_1_22(240, 5))
            ' Rows 249 to 258 take array rows 240 to 249. The text rows use 157 twice and 153 for
            ' the last row.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_1_22(241, 0) / Parameter_array_1_22(241, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_1_22(242, 0) / Parameter_array_1_22(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(Parameter_array_1_22(243, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_1_22(244, 0) / Parameter_array_1_22(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(Parameter_array_1_22(245, 0) / Parameter_array_1_22(245, 5))
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(Parameter_array_1_22(246, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_1_22(247, 0) / Parameter_array_1_22(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(Parameter_array_1_22(248, 0) / Parameter_array_1_22(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_1_22(249, 0), 153)

            'Threshold of over load protection on MW3 threshold (mechanical governor)
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_1_22(250, 0) / Parameter_array_1_22(250, 5))
            ' Rows 259 to 268 take array rows 250 to 259. Row 264 is text using integer 155; the
            ' rest are scaled.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_1_22(251, 0) / Parameter_array_1_22(251, 5))
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_1_22(252, 0) / Parameter_array_1_22(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_1_22(253, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_1_22(254, 0) / Parameter_array_1_22(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_1_22(255, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_1_22(256, 0) / Parameter_array_1_22(256, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_1_22(257, 0) / Parameter_array_1_22(257, 5))
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_1_22(258, 0) / Parameter_array_1_22(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_1_22(259, 0) / Parameter_array_1_22(259, 5))


            'Threshold of low-lube oil pressure protection. 
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = GetStringFromInteger(Parameter_array_1_22(260, 0), 201)
            ' Rows 270 and 272 to 276 store the raw value as a Double without dividing by column
            ' 5, so a raw 3 stores 3.0. Only rows 269 and 271 are converted to text.
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_1_22(261, 0))
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(Parameter_array_1_22(262, 0), 171)

            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_1_22(263, 0))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_1_22(264, 0))
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_1_22(265, 0))
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_1_22(266, 0))
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_1_22(267, 0))


            'END threshold of low-lube oil pressure protection. 

            'Threshold of high-cool water temperature protection.
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = GetStringFromInteger(Parameter_array_1_22(268, 0), 202)
            ' Row 277 is text using integer 202. Rows 278 and 279 store unscaled raw values, like
            ' the section above.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_1_22(269, 0))
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_1_22(270, 0))
            '-	Threshold of high-cool water temperature protection. -	Cool Water Channel. 
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_1_22(271, 0) / Parameter_array_1_22(271, 5))
            ' Rows 280 to 286 take array rows 271 to 277, all scaled by column 5.
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_1_22(272, 0) / Parameter_array_1_22(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_1_22(273, 0) / Parameter_array_1_22(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_1_22(274, 0) / Parameter_array_1_22(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_1_22(275, 0) / Parameter_array_1_22(275, 5))
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_1_22(276, 0) / Parameter_array_1_22(276, 5))
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_1_22(277, 0) / Parameter_array_1_22(277, 5))
            '-	Threshold of high-cool water temperature protection. -	High Water Channel. 
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_1_22(278, 0))
            ' Row 287 above stores its raw value unscaled. Rows 288 to 294 take array rows 279 to
            ' 285 and are scaled, and row 295 closes the table with an unscaled raw value.
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_1_22(279, 0) / Parameter_array_1_22(279, 5))
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_1_22(280, 0) / Parameter_array_1_22(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_1_22(281, 0) / Parameter_array_1_22(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_1_22(282, 0) / Parameter_array_1_22(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_1_22(283, 0) / Parameter_array_1_22(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_1_22(284, 0) / Parameter_array_1_22(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_1_22(285, 0) / Parameter_array_1_22(285, 5))
            '-	Threshold of high-cool water temperature protection. -	Number of times. 
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_1_22(286, 0))

            'Setup engine protections
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' These writes fill the gap rows that the digital-input blocks skipped. Indices 0 to 4
            ' go to rows 25, 31, 37, 43 and 49, one for each of DI1 to DI5. Running after the
            ' blocks is safe because no other line writes these rows.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = myDefinitions.Aux_Inputs_Strings(4)

            ' Indices 5 to 7 are not in block order: 5 goes to row 120 (the DI8 gap), 6 to row 56
            ' (DI6) and 7 to row 86 (DI7). Keep this index-to-row mapping if entries are added.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            ' Index 8 fills row 0, which no other line in this method writes. If
            ' Aux_Inputs_Strings has fewer than nine entries, this line throws and the function
            ' returns False before the grid is bound.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)


            ' The binding is the last step, so frmFinalise's grid gets the table only after every
            ' row has been written. On any earlier exception this line is skipped.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is dropped without a message, so the caller learns only that some
            ' write failed. Rows written before the failure, and the new table name, stay in the
            ' table.
            Return False
        End Try
        ' This return is reached only when the Try block ran to the end with no exception,
        ' including the grid binding.
        Return True
    End Function


#End Region
#End Region
#End Region
End Module
