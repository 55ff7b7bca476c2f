' Fills the display column (index 3) of the first table in frmMain.DataSet_string from the
' two-dimensional Parameter_array_2_4, then binds that table to frmFinalise.DataGridView1. A table
' row and the first dimension of the array share one index r, and the raw value always comes from
' Parameter_array_2_4(r, 0). Each row turns that value into a cell value in one of a few ways:
' GetStringFromInteger with a fixed second argument chosen per row, division by
' Parameter_array_2_4(r, 5), or a direct conversion. All writes sit in one Try block, so the first
' exception stops the fill where it occurs, shows one message and returns False without binding
' the grid.
Option Strict Off
Option Explicit On

Partial Public Class MyFunctions


    ''' <summary>
    ''' Takes no parameters and works only on shared state: the table must already hold at least 485
    ''' rows (the highest index written is 484) with a column at index 3, and the array must reach
    ''' index 484 in its first dimension and 5 in its second. Rows 10–39, 65–84, 176–334, 347–352
    ''' and 402–404 are never touched, so their column 3 keeps whatever it held before. Returns True
    ''' only when every listed row was written and the grid was bound.
    ''' </summary>
    Friend Shared Function PrepareDatatable_2_4() As Boolean
        ' The statements below are not in numeric row order (rows 40–64 come after row 155, and
        ' rows 406–408 after row 420). Each write targets its own cell, so the order does not
        ' change the final values on success. On a failure, though, the statement order decides
        ' which rows already hold new values and which still hold old ones.
        Try

            ' A DataSet does not allow two tables with the same name, so this assignment throws if
            ' some other table in DataSet_string already uses this name. The exception goes to the
            ' Catch before any cell is written. Setting the name again on the same table on a
            ' later call does not throw.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v2_4"
            ' Each GetStringFromInteger row passes the raw value together with a fixed number that
            ' differs by row (21 here, 33 for row 1, 22 for rows 2–4). Rows passing the same
            ' number get the same conversion, and whatever that call returns becomes the cell
            ' value. Any exception it throws ends the fill at this row.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = GetStringFromInteger(Parameter_array_2_4(0, 0), 21)
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_2_4(1, 0), 33)
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_2_4(2, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_2_4(3, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_2_4(4, 0), 22)
            ' Quotient rows divide the raw value in column 0 by the value in column 5 of the same
            ' array row, so each row carries its own divisor. VB's / operator does floating-point
            ' division and never truncates. For example, 1234 over 100 gives 12.34, and 7 over 2
            ' gives 3.5, not 3. When the operands are integral or Double, a zero divisor yields
            ' Infinity (or NaN for 0/0) instead of throwing, so the fill continues.
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = Convert.ToDouble(Parameter_array_2_4(5, 0) / Parameter_array_2_4(5, 5))
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_2_4(6, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_2_4(7, 0), 39)
            ' The cell receives a Double rather than a string, so the grid formats the number
            ' itself. This differs from the GetStringFromInteger rows beside it.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = Convert.ToDouble(Parameter_array_2_4(8, 0) / Parameter_array_2_4(8, 5))
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_2_4(9, 0), 40)
            ' Rows 91–93, 120–122 and 149–151 form triplets 29 rows apart: a GetStringFromInteger
            ' row, then a quotient row, then a row converted with 22.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_2_4(91, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_2_4(92, 0) / Parameter_array_2_4(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_2_4(93, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = GetStringFromInteger(Parameter_array_2_4(120, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_2_4(121, 0) / Parameter_array_2_4(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_2_4(122, 0), 22)
            ' After its triplet, row 149's group continues through row 155, mixing quotient rows
            ' (152, 153, 155) with a row converted with 22 (154).
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(Parameter_array_2_4(149, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_2_4(150, 0) / Parameter_array_2_4(150, 5))
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(Parameter_array_2_4(151, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_2_4(152, 0) / Parameter_array_2_4(152, 5))
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_2_4(153, 0) / Parameter_array_2_4(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_2_4(154, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_2_4(155, 0) / Parameter_array_2_4(155, 5))
            ' Rows 40–64 repeat one five-row layout, starting at rows 40, 45, 50, 55 and 60, with
            ' the arguments 2, 29, 24 and 6 followed by a quotient. For any row r in this range,
            ' the position is (r − 40) mod 5. For row 52, that is 12 mod 5 = 2, which is the third
            ' position, so GetStringFromInteger gets 24.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_2_4(40, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_2_4(41, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_2_4(42, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_2_4(43, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Convert.ToDouble(Parameter_array_2_4(44, 0) / Parameter_array_2_4(44, 5))

            ' Second repetition of the five-row layout; row 49 is its quotient row.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_2_4(45, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_2_4(46, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_2_4(47, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_2_4(48, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Convert.ToDouble(Parameter_array_2_4(49, 0) / Parameter_array_2_4(49, 5))

            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_2_4(50, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_2_4(51, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_2_4(52, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_2_4(53, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Convert.ToDouble(Parameter_array_2_4(54, 0) / Parameter_array_2_4(54, 5))

            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_2_4(55, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_2_4(56, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_2_4(57, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_2_4(58, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(Parameter_array_2_4(59, 0) / Parameter_array_2_4(59, 5))

            ' Last repetition of the layout. Nothing writes rows 65–84, so the next group begins
            ' at row 85.
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_2_4(60, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_2_4(61, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_2_4(62, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_2_4(63, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_2_4(64, 0) / Parameter_array_2_4(64, 5))

            ' Rows 85–90 add one leading row with its own argument (7) in front of the same
            ' five-row layout (2, 29, 24, 6, quotient). Rows 114–119 and 143–148 repeat this
            ' six-row shape 29 rows later each time, with 8 and 9 as the leading argument.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_2_4(85, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = GetStringFromInteger(Parameter_array_2_4(86, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_2_4(87, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = GetStringFromInteger(Parameter_array_2_4(88, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_2_4(89, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_2_4(90, 0) / Parameter_array_2_4(90, 5))

            ' Second six-row group, 29 rows after the one at 85; the only change is the leading
            ' argument, 8.
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = GetStringFromInteger(Parameter_array_2_4(114, 0), 8)
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = GetStringFromInteger(Parameter_array_2_4(115, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = GetStringFromInteger(Parameter_array_2_4(116, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = GetStringFromInteger(Parameter_array_2_4(117, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(Parameter_array_2_4(118, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_2_4(119, 0) / Parameter_array_2_4(119, 5))


            ' Third six-row group, 29 rows after the one at 114, with 9 as the leading argument.
            ' Row 148 is its quotient row.
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(Parameter_array_2_4(143, 0), 9)
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = GetStringFromInteger(Parameter_array_2_4(144, 0), 2)
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = GetStringFromInteger(Parameter_array_2_4(145, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(Parameter_array_2_4(146, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(Parameter_array_2_4(147, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_2_4(148, 0) / Parameter_array_2_4(148, 5))

            ' Rows 94–113 are twenty consecutive quotient rows. Because each one reads its own
            ' divisor from column 5, rows in this block need not share a scale: a divisor of 10 in
            ' one row and 1000 in the next gives one and three decimal places.
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_2_4(94, 0) / Parameter_array_2_4(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_2_4(95, 0) / Parameter_array_2_4(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_2_4(96, 0) / Parameter_array_2_4(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_2_4(97, 0) / Parameter_array_2_4(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_2_4(98, 0) / Parameter_array_2_4(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_2_4(99, 0) / Parameter_array_2_4(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_2_4(100, 0) / Parameter_array_2_4(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_2_4(101, 0) / Parameter_array_2_4(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_2_4(102, 0) / Parameter_array_2_4(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_2_4(103, 0) / Parameter_array_2_4(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_2_4(104, 0) / Parameter_array_2_4(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_2_4(105, 0) / Parameter_array_2_4(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_2_4(106, 0) / Parameter_array_2_4(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_2_4(107, 0) / Parameter_array_2_4(107, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_2_4(108, 0) / Parameter_array_2_4(108, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_2_4(109, 0) / Parameter_array_2_4(109, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_2_4(110, 0) / Parameter_array_2_4(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_2_4(111, 0) / Parameter_array_2_4(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_2_4(112, 0) / Parameter_array_2_4(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_2_4(113, 0) / Parameter_array_2_4(113, 5))

            ' Rows 123–142 form another twenty-row quotient block, placed 29 rows after rows
            ' 94–113 just like the six-row groups.
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_2_4(123, 0) / Parameter_array_2_4(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_2_4(124, 0) / Parameter_array_2_4(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_2_4(125, 0) / Parameter_array_2_4(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(Parameter_array_2_4(126, 0) / Parameter_array_2_4(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_2_4(127, 0) / Parameter_array_2_4(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_2_4(128, 0) / Parameter_array_2_4(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_2_4(129, 0) / Parameter_array_2_4(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_2_4(130, 0) / Parameter_array_2_4(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_2_4(131, 0) / Parameter_array_2_4(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_2_4(132, 0) / Parameter_array_2_4(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_2_4(133, 0) / Parameter_array_2_4(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_2_4(134, 0) / Parameter_array_2_4(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_2_4(135, 0) / Parameter_array_2_4(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_2_4(136, 0) / Parameter_array_2_4(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_2_4(137, 0) / Parameter_array_2_4(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_2_4(138, 0) / Parameter_array_2_4(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_2_4(139, 0) / Parameter_array_2_4(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_2_4(140, 0) / Parameter_array_2_4(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_2_4(141, 0) / Parameter_array_2_4(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_2_4(142, 0) / Parameter_array_2_4(142, 5))

            ' Rows 156–175 close this region with twenty more quotient rows. Rows 176–334 are left
            ' unchanged by this function.
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_2_4(156, 0) / Parameter_array_2_4(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(Parameter_array_2_4(157, 0) / Parameter_array_2_4(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(Parameter_array_2_4(158, 0) / Parameter_array_2_4(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_2_4(159, 0) / Parameter_array_2_4(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(Parameter_array_2_4(160, 0) / Parameter_array_2_4(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_2_4(161, 0) / Parameter_array_2_4(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_2_4(162, 0) / Parameter_array_2_4(162, 5))
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_2_4(163, 0) / Parameter_array_2_4(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_2_4(164, 0) / Parameter_array_2_4(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_2_4(165, 0) / Parameter_array_2_4(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_2_4(166, 0) / Parameter_array_2_4(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_2_4(167, 0) / Parameter_array_2_4(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_2_4(168, 0) / Parameter_array_2_4(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_2_4(169, 0) / Parameter_array_2_4(169, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_2_4(170, 0) / Parameter_array_2_4(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_2_4(171, 0) / Parameter_array_2_4(171, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_2_4(172, 0) / Parameter_array_2_4(172, 5))
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_2_4(173, 0) / Parameter_array_2_4(173, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_2_4(174, 0) / Parameter_array_2_4(174, 5))
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_2_4(175, 0) / Parameter_array_2_4(175, 5))

            ' Rows 335–346 alternate between two arguments: odd rows pass 14 and even rows pass
            ' 30. For example, row 340 is even and gets 30, while row 345 is odd and gets 14. Rows
            ' 347–352 are not written.
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = GetStringFromInteger(Parameter_array_2_4(335, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = GetStringFromInteger(Parameter_array_2_4(336, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = GetStringFromInteger(Parameter_array_2_4(337, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = GetStringFromInteger(Parameter_array_2_4(338, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = GetStringFromInteger(Parameter_array_2_4(339, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = GetStringFromInteger(Parameter_array_2_4(340, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = GetStringFromInteger(Parameter_array_2_4(341, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = GetStringFromInteger(Parameter_array_2_4(342, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = GetStringFromInteger(Parameter_array_2_4(343, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = GetStringFromInteger(Parameter_array_2_4(344, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = GetStringFromInteger(Parameter_array_2_4(345, 0), 14)
            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = GetStringFromInteger(Parameter_array_2_4(346, 0), 30)

            ' Rows 353–366 are fourteen consecutive quotient rows, each scaled by its own column-5
            ' divisor.
            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = Convert.ToDouble(Parameter_array_2_4(353, 0) / Parameter_array_2_4(353, 5))
            frmMain.DataSet_string.Tables(0).Rows(354).Item(3) = Convert.ToDouble(Parameter_array_2_4(354, 0) / Parameter_array_2_4(354, 5))
            frmMain.DataSet_string.Tables(0).Rows(355).Item(3) = Convert.ToDouble(Parameter_array_2_4(355, 0) / Parameter_array_2_4(355, 5))
            frmMain.DataSet_string.Tables(0).Rows(356).Item(3) = Convert.ToDouble(Parameter_array_2_4(356, 0) / Parameter_array_2_4(356, 5))
            frmMain.DataSet_string.Tables(0).Rows(357).Item(3) = Convert.ToDouble(Parameter_array_2_4(357, 0) / Parameter_array_2_4(357, 5))
            frmMain.DataSet_string.Tables(0).Rows(358).Item(3) = Convert.ToDouble(Parameter_array_2_4(358, 0) / Parameter_array_2_4(358, 5))
            frmMain.DataSet_string.Tables(0).Rows(359).Item(3) = Convert.ToDouble(Parameter_array_2_4(359, 0) / Parameter_array_2_4(359, 5))
            frmMain.DataSet_string.Tables(0).Rows(360).Item(3) = Convert.ToDouble(Parameter_array_2_4(360, 0) / Parameter_array_2_4(360, 5))
            frmMain.DataSet_string.Tables(0).Rows(361).Item(3) = Convert.ToDouble(Parameter_array_2_4(361, 0) / Parameter_array_2_4(361, 5))
            frmMain.DataSet_string.Tables(0).Rows(362).Item(3) = Convert.ToDouble(Parameter_array_2_4(362, 0) / Parameter_array_2_4(362, 5))
            frmMain.DataSet_string.Tables(0).Rows(363).Item(3) = Convert.ToDouble(Parameter_array_2_4(363, 0) / Parameter_array_2_4(363, 5))
            frmMain.DataSet_string.Tables(0).Rows(364).Item(3) = Convert.ToDouble(Parameter_array_2_4(364, 0) / Parameter_array_2_4(364, 5))
            frmMain.DataSet_string.Tables(0).Rows(365).Item(3) = Convert.ToDouble(Parameter_array_2_4(365, 0) / Parameter_array_2_4(365, 5))
            frmMain.DataSet_string.Tables(0).Rows(366).Item(3) = Convert.ToDouble(Parameter_array_2_4(366, 0) / Parameter_array_2_4(366, 5))

            ' Row 367 passes 31, an argument that the later rows 374, 376–388 (even), and 405 also
            ' use.
            frmMain.DataSet_string.Tables(0).Rows(367).Item(3) = GetStringFromInteger(Parameter_array_2_4(367, 0), 31)
            ' This row neither divides nor calls the helper: the raw value is incremented, doubled
            ' and stored as text. For example, 0 gives "2", 3 gives "8" and 15 gives "32". If that
            ' arithmetic overflows, the exception ends the fill at this row.
            frmMain.DataSet_string.Tables(0).Rows(368).Item(3) = Convert.ToString((Parameter_array_2_4(368, 0) + 1) * 2)
            ' Row 369 passes 47. With rows 372 (34) and 373 (23), it forms the same argument
            ' sequence that rows 406–408 use.
            frmMain.DataSet_string.Tables(0).Rows(369).Item(3) = GetStringFromInteger(Parameter_array_2_4(369, 0), 47)

            ' Row 370 is a quotient stored as a Double, like the other quotient rows.
            frmMain.DataSet_string.Tables(0).Rows(370).Item(3) = Convert.ToDouble(Parameter_array_2_4(370, 0) / Parameter_array_2_4(370, 5))
            ' Unlike the surrounding quotient rows, this one stores the quotient as a string.
            ' Convert.ToString on a Double uses the current culture, so 25 over 10 appears as
            ' "2.5" where the decimal separator is a period and "2,5" where it is a comma.
            frmMain.DataSet_string.Tables(0).Rows(371).Item(3) = Convert.ToString(Parameter_array_2_4(371, 0) / Parameter_array_2_4(371, 5))

            ' Rows 372–374 pass 34, 23 and 31 in turn, each with the row's own raw value.
            frmMain.DataSet_string.Tables(0).Rows(372).Item(3) = GetStringFromInteger(Parameter_array_2_4(372, 0), 34)
            frmMain.DataSet_string.Tables(0).Rows(373).Item(3) = GetStringFromInteger(Parameter_array_2_4(373, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(374).Item(3) = GetStringFromInteger(Parameter_array_2_4(374, 0), 31)

            ' Rows 375–389 alternate between two forms: odd rows are quotients and even rows pass
            ' 31. For example, row 384 is even and goes through GetStringFromInteger with 31,
            ' while row 387 is odd and is divided by its column-5 value.
            frmMain.DataSet_string.Tables(0).Rows(375).Item(3) = Convert.ToDouble(Parameter_array_2_4(375, 0) / Parameter_array_2_4(375, 5))
            frmMain.DataSet_string.Tables(0).Rows(376).Item(3) = GetStringFromInteger(Parameter_array_2_4(376, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(377).Item(3) = Convert.ToDouble(Parameter_array_2_4(377, 0) / Parameter_array_2_4(377, 5))
            frmMain.DataSet_string.Tables(0).Rows(378).Item(3) = GetStringFromInteger(Parameter_array_2_4(378, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(379).Item(3) = Convert.ToDouble(Parameter_array_2_4(379, 0) / Parameter_array_2_4(379, 5))
            frmMain.DataSet_string.Tables(0).Rows(380).Item(3) = GetStringFromInteger(Parameter_array_2_4(380, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(381).Item(3) = Convert.ToDouble(Parameter_array_2_4(381, 0) / Parameter_array_2_4(381, 5))
            frmMain.DataSet_string.Tables(0).Rows(382).Item(3) = GetStringFromInteger(Parameter_array_2_4(382, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(383).Item(3) = Convert.ToDouble(Parameter_array_2_4(383, 0) / Parameter_array_2_4(383, 5))
            frmMain.DataSet_string.Tables(0).Rows(384).Item(3) = GetStringFromInteger(Parameter_array_2_4(384, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(385).Item(3) = Convert.ToDouble(Parameter_array_2_4(385, 0) / Parameter_array_2_4(385, 5))
            frmMain.DataSet_string.Tables(0).Rows(386).Item(3) = GetStringFromInteger(Parameter_array_2_4(386, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(387).Item(3) = Convert.ToDouble(Parameter_array_2_4(387, 0) / Parameter_array_2_4(387, 5))
            frmMain.DataSet_string.Tables(0).Rows(388).Item(3) = GetStringFromInteger(Parameter_array_2_4(388, 0), 31)
            frmMain.DataSet_string.Tables(0).Rows(389).Item(3) = Convert.ToDouble(Parameter_array_2_4(389, 0) / Parameter_array_2_4(389, 5))
            ' Rows 390–393 break the alternation and are all quotients.
            frmMain.DataSet_string.Tables(0).Rows(390).Item(3) = Convert.ToDouble(Parameter_array_2_4(390, 0) / Parameter_array_2_4(390, 5))
            frmMain.DataSet_string.Tables(0).Rows(391).Item(3) = Convert.ToDouble(Parameter_array_2_4(391, 0) / Parameter_array_2_4(391, 5))
            frmMain.DataSet_string.Tables(0).Rows(392).Item(3) = Convert.ToDouble(Parameter_array_2_4(392, 0) / Parameter_array_2_4(392, 5))
            frmMain.DataSet_string.Tables(0).Rows(393).Item(3) = Convert.ToDouble(Parameter_array_2_4(393, 0) / Parameter_array_2_4(393, 5))
            ' Rows 394 and 395 both pass 24, the same argument used in the third position of the
            ' five-row layout near row 40.
            frmMain.DataSet_string.Tables(0).Rows(394).Item(3) = GetStringFromInteger(Parameter_array_2_4(394, 0), 24)
            frmMain.DataSet_string.Tables(0).Rows(395).Item(3) = GetStringFromInteger(Parameter_array_2_4(395, 0), 24)
            ' Rows 396–400 are five more quotient rows.
            frmMain.DataSet_string.Tables(0).Rows(396).Item(3) = Convert.ToDouble(Parameter_array_2_4(396, 0) / Parameter_array_2_4(396, 5))
            frmMain.DataSet_string.Tables(0).Rows(397).Item(3) = Convert.ToDouble(Parameter_array_2_4(397, 0) / Parameter_array_2_4(397, 5))
            frmMain.DataSet_string.Tables(0).Rows(398).Item(3) = Convert.ToDouble(Parameter_array_2_4(398, 0) / Parameter_array_2_4(398, 5))
            frmMain.DataSet_string.Tables(0).Rows(399).Item(3) = Convert.ToDouble(Parameter_array_2_4(399, 0) / Parameter_array_2_4(399, 5))
            frmMain.DataSet_string.Tables(0).Rows(400).Item(3) = Convert.ToDouble(Parameter_array_2_4(400, 0) / Parameter_array_2_4(400, 5))

            ' Row 401 passes 23, and rows 402–404 are skipped. The next write goes to row 405, and
            ' rows 406–408 are written further down.
            frmMain.DataSet_string.Tables(0).Rows(401).Item(3) = GetStringFromInteger(Parameter_array_2_4(401, 0), 23)

            ' Row 405 passes 31. The statements then jump to row 409, leaving rows 406–408 for
            ' later.
            frmMain.DataSet_string.Tables(0).Rows(405).Item(3) = GetStringFromInteger(Parameter_array_2_4(405, 0), 31)
            ' Rows 409–420 form four triplets: the first row of each triplet passes 22 and the
            ' next two are quotients. A row r here uses 22 when (r − 409) mod 3 = 0. For example,
            ' row 418 gives 9 mod 3 = 0, so it uses 22, while row 419 gives 1, so it is a
            ' quotient.
            frmMain.DataSet_string.Tables(0).Rows(409).Item(3) = GetStringFromInteger(Parameter_array_2_4(409, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(410).Item(3) = Convert.ToDouble(Parameter_array_2_4(410, 0) / Parameter_array_2_4(410, 5))
            frmMain.DataSet_string.Tables(0).Rows(411).Item(3) = Convert.ToDouble(Parameter_array_2_4(411, 0) / Parameter_array_2_4(411, 5))
            frmMain.DataSet_string.Tables(0).Rows(412).Item(3) = GetStringFromInteger(Parameter_array_2_4(412, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(413).Item(3) = Convert.ToDouble(Parameter_array_2_4(413, 0) / Parameter_array_2_4(413, 5))
            frmMain.DataSet_string.Tables(0).Rows(414).Item(3) = Convert.ToDouble(Parameter_array_2_4(414, 0) / Parameter_array_2_4(414, 5))
            frmMain.DataSet_string.Tables(0).Rows(415).Item(3) = GetStringFromInteger(Parameter_array_2_4(415, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(416).Item(3) = Convert.ToDouble(Parameter_array_2_4(416, 0) / Parameter_array_2_4(416, 5))
            frmMain.DataSet_string.Tables(0).Rows(417).Item(3) = Convert.ToDouble(Parameter_array_2_4(417, 0) / Parameter_array_2_4(417, 5))
            frmMain.DataSet_string.Tables(0).Rows(418).Item(3) = GetStringFromInteger(Parameter_array_2_4(418, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(419).Item(3) = Convert.ToDouble(Parameter_array_2_4(419, 0) / Parameter_array_2_4(419, 5))
            frmMain.DataSet_string.Tables(0).Rows(420).Item(3) = Convert.ToDouble(Parameter_array_2_4(420, 0) / Parameter_array_2_4(420, 5))

            ' Rows 406–408 are written here, after row 420. On success the result is the same as
            ' writing them in numeric order. If any statement from row 405 up to row 420 throws,
            ' these three rows keep their previous contents.
            frmMain.DataSet_string.Tables(0).Rows(406).Item(3) = GetStringFromInteger(Parameter_array_2_4(406, 0), 47)
            frmMain.DataSet_string.Tables(0).Rows(407).Item(3) = GetStringFromInteger(Parameter_array_2_4(407, 0), 34)
            frmMain.DataSet_string.Tables(0).Rows(408).Item(3) = GetStringFromInteger(Parameter_array_2_4(408, 0), 23)

            ' Row 421 gets the raw value as plain text, with no helper call and no divisor, so
            ' column 5 is not read for this row.
            frmMain.DataSet_string.Tables(0).Rows(421).Item(3) = Convert.ToString(Parameter_array_2_4(421, 0))
            ' Rows 422–428 mix arguments of 22 (rows 422, 424, 425) with quotients (rows 423, 426,
            ' 427, 428).
            frmMain.DataSet_string.Tables(0).Rows(422).Item(3) = GetStringFromInteger(Parameter_array_2_4(422, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(423).Item(3) = Convert.ToDouble(Parameter_array_2_4(423, 0) / Parameter_array_2_4(423, 5))
            frmMain.DataSet_string.Tables(0).Rows(424).Item(3) = GetStringFromInteger(Parameter_array_2_4(424, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(425).Item(3) = GetStringFromInteger(Parameter_array_2_4(425, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(426).Item(3) = Convert.ToDouble(Parameter_array_2_4(426, 0) / Parameter_array_2_4(426, 5))
            frmMain.DataSet_string.Tables(0).Rows(427).Item(3) = Convert.ToDouble(Parameter_array_2_4(427, 0) / Parameter_array_2_4(427, 5))
            frmMain.DataSet_string.Tables(0).Rows(428).Item(3) = Convert.ToDouble(Parameter_array_2_4(428, 0) / Parameter_array_2_4(428, 5))

            ' Row 429 passes 37, the only row here using that argument. It is followed by a mix of
            ' quotient rows and a row passing 22.
            frmMain.DataSet_string.Tables(0).Rows(429).Item(3) = GetStringFromInteger(Parameter_array_2_4(429, 0), 37)
            frmMain.DataSet_string.Tables(0).Rows(430).Item(3) = Convert.ToDouble(Parameter_array_2_4(430, 0) / Parameter_array_2_4(430, 5))
            frmMain.DataSet_string.Tables(0).Rows(431).Item(3) = Convert.ToDouble(Parameter_array_2_4(431, 0) / Parameter_array_2_4(431, 5))
            frmMain.DataSet_string.Tables(0).Rows(432).Item(3) = GetStringFromInteger(Parameter_array_2_4(432, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(433).Item(3) = Convert.ToDouble(Parameter_array_2_4(433, 0) / Parameter_array_2_4(433, 5))
            frmMain.DataSet_string.Tables(0).Rows(434).Item(3) = Convert.ToDouble(Parameter_array_2_4(434, 0) / Parameter_array_2_4(434, 5))
            frmMain.DataSet_string.Tables(0).Rows(435).Item(3) = Convert.ToDouble(Parameter_array_2_4(435, 0) / Parameter_array_2_4(435, 5))
            frmMain.DataSet_string.Tables(0).Rows(436).Item(3) = Convert.ToDouble(Parameter_array_2_4(436, 0) / Parameter_array_2_4(436, 5))
            ' Rows 437, 440 and 443 each pass 23, and each is followed by quotient rows: two after
            ' 437 and 440, and three after 443 (rows 444–446).
            frmMain.DataSet_string.Tables(0).Rows(437).Item(3) = GetStringFromInteger(Parameter_array_2_4(437, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(438).Item(3) = Convert.ToDouble(Parameter_array_2_4(438, 0) / Parameter_array_2_4(438, 5))
            frmMain.DataSet_string.Tables(0).Rows(439).Item(3) = Convert.ToDouble(Parameter_array_2_4(439, 0) / Parameter_array_2_4(439, 5))
            frmMain.DataSet_string.Tables(0).Rows(440).Item(3) = GetStringFromInteger(Parameter_array_2_4(440, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(441).Item(3) = Convert.ToDouble(Parameter_array_2_4(441, 0) / Parameter_array_2_4(441, 5))
            frmMain.DataSet_string.Tables(0).Rows(442).Item(3) = Convert.ToDouble(Parameter_array_2_4(442, 0) / Parameter_array_2_4(442, 5))
            frmMain.DataSet_string.Tables(0).Rows(443).Item(3) = GetStringFromInteger(Parameter_array_2_4(443, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(444).Item(3) = Convert.ToDouble(Parameter_array_2_4(444, 0) / Parameter_array_2_4(444, 5))
            frmMain.DataSet_string.Tables(0).Rows(445).Item(3) = Convert.ToDouble(Parameter_array_2_4(445, 0) / Parameter_array_2_4(445, 5))
            frmMain.DataSet_string.Tables(0).Rows(446).Item(3) = Convert.ToDouble(Parameter_array_2_4(446, 0) / Parameter_array_2_4(446, 5))
            ' Row 447 passes 22, and row 448 is a quotient.
            frmMain.DataSet_string.Tables(0).Rows(447).Item(3) = GetStringFromInteger(Parameter_array_2_4(447, 0), 22)
            frmMain.DataSet_string.Tables(0).Rows(448).Item(3) = Convert.ToDouble(Parameter_array_2_4(448, 0) / Parameter_array_2_4(448, 5))
            ' Rows 449–454 form three pairs: a row passing 25, followed by a quotient row.
            frmMain.DataSet_string.Tables(0).Rows(449).Item(3) = GetStringFromInteger(Parameter_array_2_4(449, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(450).Item(3) = Convert.ToDouble(Parameter_array_2_4(450, 0) / Parameter_array_2_4(450, 5))
            frmMain.DataSet_string.Tables(0).Rows(451).Item(3) = GetStringFromInteger(Parameter_array_2_4(451, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(452).Item(3) = Convert.ToDouble(Parameter_array_2_4(452, 0) / Parameter_array_2_4(452, 5))
            frmMain.DataSet_string.Tables(0).Rows(453).Item(3) = GetStringFromInteger(Parameter_array_2_4(453, 0), 25)
            frmMain.DataSet_string.Tables(0).Rows(454).Item(3) = Convert.ToDouble(Parameter_array_2_4(454, 0) / Parameter_array_2_4(454, 5))
            ' This row converts the raw value to a Double without dividing, so column 5 is
            ' ignored. For example, a raw value of 42 becomes 42.0.
            frmMain.DataSet_string.Tables(0).Rows(455).Item(3) = Convert.ToDouble(Parameter_array_2_4(455, 0))
            ' Rows 456–458 pass three different arguments: 34, 42 and 45.
            frmMain.DataSet_string.Tables(0).Rows(456).Item(3) = GetStringFromInteger(Parameter_array_2_4(456, 0), 34)
            frmMain.DataSet_string.Tables(0).Rows(457).Item(3) = GetStringFromInteger(Parameter_array_2_4(457, 0), 42)
            frmMain.DataSet_string.Tables(0).Rows(458).Item(3) = GetStringFromInteger(Parameter_array_2_4(458, 0), 45)
            ' Rows 459–463, like rows 455 and 471, store the raw value unscaled as a Double, with
            ' no divisor read.
            frmMain.DataSet_string.Tables(0).Rows(459).Item(3) = Convert.ToDouble(Parameter_array_2_4(459, 0))
            frmMain.DataSet_string.Tables(0).Rows(460).Item(3) = Convert.ToDouble(Parameter_array_2_4(460, 0))
            frmMain.DataSet_string.Tables(0).Rows(461).Item(3) = Convert.ToDouble(Parameter_array_2_4(461, 0))
            frmMain.DataSet_string.Tables(0).Rows(462).Item(3) = Convert.ToDouble(Parameter_array_2_4(462, 0))
            frmMain.DataSet_string.Tables(0).Rows(463).Item(3) = Convert.ToDouble(Parameter_array_2_4(463, 0))
            ' Rows 464–470 return to the quotient form, each row scaled by its own column-5 value.
            frmMain.DataSet_string.Tables(0).Rows(464).Item(3) = Convert.ToDouble(Parameter_array_2_4(464, 0) / Parameter_array_2_4(464, 5))
            frmMain.DataSet_string.Tables(0).Rows(465).Item(3) = Convert.ToDouble(Parameter_array_2_4(465, 0) / Parameter_array_2_4(465, 5))
            frmMain.DataSet_string.Tables(0).Rows(466).Item(3) = Convert.ToDouble(Parameter_array_2_4(466, 0) / Parameter_array_2_4(466, 5))
            frmMain.DataSet_string.Tables(0).Rows(467).Item(3) = Convert.ToDouble(Parameter_array_2_4(467, 0) / Parameter_array_2_4(467, 5))
            frmMain.DataSet_string.Tables(0).Rows(468).Item(3) = Convert.ToDouble(Parameter_array_2_4(468, 0) / Parameter_array_2_4(468, 5))
            frmMain.DataSet_string.Tables(0).Rows(469).Item(3) = Convert.ToDouble(Parameter_array_2_4(469, 0) / Parameter_array_2_4(469, 5))
            frmMain.DataSet_string.Tables(0).Rows(470).Item(3) = Convert.ToDouble(Parameter_array_2_4(470, 0) / Parameter_array_2_4(470, 5))
            ' Row 471 is an unscaled row placed between two quotient blocks. Its column 5 is not
            ' read, so a zero there has no effect here.
            frmMain.DataSet_string.Tables(0).Rows(471).Item(3) = Convert.ToDouble(Parameter_array_2_4(471, 0))
            ' Rows 472–484 end the fill with quotients. Row 484 is the highest index written,
            ' which sets the minimum sizes of both the table and the array.
            frmMain.DataSet_string.Tables(0).Rows(472).Item(3) = Convert.ToDouble(Parameter_array_2_4(472, 0) / Parameter_array_2_4(472, 5))
            frmMain.DataSet_string.Tables(0).Rows(473).Item(3) = Convert.ToDouble(Parameter_array_2_4(473, 0) / Parameter_array_2_4(473, 5))
            frmMain.DataSet_string.Tables(0).Rows(474).Item(3) = Convert.ToDouble(Parameter_array_2_4(474, 0) / Parameter_array_2_4(474, 5))
            frmMain.DataSet_string.Tables(0).Rows(475).Item(3) = Convert.ToDouble(Parameter_array_2_4(475, 0) / Parameter_array_2_4(475, 5))
            frmMain.DataSet_string.Tables(0).Rows(476).Item(3) = Convert.ToDouble(Parameter_array_2_4(476, 0) / Parameter_array_2_4(476, 5))
            frmMain.DataSet_string.Tables(0).Rows(477).Item(3) = Convert.ToDouble(Parameter_array_2_4(477, 0) / Parameter_array_2_4(477, 5))
            frmMain.DataSet_string.Tables(0).Rows(478).Item(3) = Convert.ToDouble(Parameter_array_2_4(478, 0) / Parameter_array_2_4(478, 5))
            frmMain.DataSet_string.Tables(0).Rows(479).Item(3) = Convert.ToDouble(Parameter_array_2_4(479, 0) / Parameter_array_2_4(479, 5))
            frmMain.DataSet_string.Tables(0).Rows(480).Item(3) = Convert.ToDouble(Parameter_array_2_4(480, 0) / Parameter_array_2_4(480, 5))
            frmMain.DataSet_string.Tables(0).Rows(481).Item(3) = Convert.ToDouble(Parameter_array_2_4(481, 0) / Parameter_array_2_4(481, 5))
            frmMain.DataSet_string.Tables(0).Rows(482).Item(3) = Convert.ToDouble(Parameter_array_2_4(482, 0) / Parameter_array_2_4(482, 5))
            frmMain.DataSet_string.Tables(0).Rows(483).Item(3) = Convert.ToDouble(Parameter_array_2_4(483, 0) / Parameter_array_2_4(483, 5))
            frmMain.DataSet_string.Tables(0).Rows(484).Item(3) = Convert.ToDouble(Parameter_array_2_4(484, 0) / Parameter_array_2_4(484, 5))

            ' The grid is bound only after every write has succeeded. It is given this DataTable
            ' object, so later edits to the table show up in the grid. Rows this function skipped
            ' appear with whatever column 3 already held.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' The same message is shown for every exception raised in the Try block, whatever its
            ' cause: an out-of-range row or array index, a duplicate table name, an overflow, or
            ' an exception from GetStringFromInteger. The exception object itself is neither shown
            ' nor stored.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            ' Returning here leaves the grid's DataSource as it was. The table name set at the top
            ' stays if that step succeeded, rows written before the failure keep their new values,
            ' and rows after it keep their old ones.
            Return False
        End Try
        ' This line is reached only when every row was written and the grid was bound.
        Return True

    End Function


End Class
