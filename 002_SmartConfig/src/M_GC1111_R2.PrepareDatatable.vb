' Copies device parameters from the two-dimensional ParameterArray_GC1111_R2 into column 3 of the
' first table in frmMain.DataSet_string, one table row per setting, and then shows that table in
' frmFinalise.DataGridView1. Each setting is read from column 0 of its parameter row and written
' in one of three ways: through GetStringFromInteger with a per-setting number, as a Double made
' by dividing column 0 by column 5 of the same parameter row, or as text. Parameters 275 to 286
' are assembled into a twelve-character string, and ten rows that the parameter writes skip are
' filled from Aux_Inputs_Strings. The parameter array and Aux_Inputs_Strings must be loaded before
' the call. The table must already hold at least 286 rows, because the code only assigns cells and
' never adds rows.
Partial Module M_GC1111_R2
    ''' <summary>
    ''' Returns True once every cell has been written and the grid bound. Any exception in between
    ''' ends the work and returns False: for example an index beyond the table or array bounds, or a
    ''' character code that Convert.ToChar rejects. Nothing is rolled back, so cells written before
    ''' the failure keep their new values and the grid is not rebound; callers should treat False as
    ''' a partly refreshed table.
    ''' </summary>
    Function PrepareDataTable_GC1111R2() As Boolean

        ' Receives the engine ID, one character at a time, from parameters 275 to 286.
        Dim engineId As String
        ' Holds one converted character at a time while the loop near the end rebuilds the
        ' twelve-character string position by position.
        Dim ThisChar As Char
        ' This initial text only fixes the length at twelve characters; the loop overwrites
        ' positions 0 to 11, so none of these characters survives a successful run. The length
        ' must stay at least twelve, otherwise Remove in the loop throws once CharNr reaches the
        ' end of the string.
        engineId = "ABC123DE4567"

        ' All writes share one Try, so a single bad index or conversion aborts everything after
        ' it. The blocks are ordered by parameter index rather than by row number, which is why
        ' rows 52 to 71 are written only after rows 144 to 153.
        Try
            ' Column 3 is the only column this function writes; other columns of each row are left
            ' as they are. Row 0 is not written here but at the very end, from
            ' Aux_Inputs_Strings(9). In this first stretch up to row 51 the row index runs ahead
            ' of the parameter index and leaves gaps at rows 6, 13, 19, 25, 31, 37 and 44; the
            ' engine ID and input-name assignments near the end fill those gaps.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(0, 0), 148)                           ' 3. Logic average
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(1, 0), 170)                       ' 4. Measurement type
            ' The number 151 is the most frequent second argument passed to GetStringFromInteger
            ' in this function, shared by rows 3, 4, 5 and many later rows, while most other
            ' numbers recur only within one kind of row.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(2, 0), 151)                           ' 5. Housing material
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(3, 0), 151)                           ' 6. Crystal material
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(4, 0), 151)                           ' 7. Ground connection
            ' Scaled settings divide the raw value in column 0 by the divisor kept in column 5 of
            ' the same parameter row; a raw 1250 with divisor 100 gives 12.5 in the cell. The
            ' numerator is a Double, so the division is floating-point and a zero divisor stores
            ' Infinity or NaN in the cell instead of raising an exception.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(5, 0), Double) / ParameterArray_GC1111_R2(5, 5))  '8. Sensitivity
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(6, 0), 151)       ' 9. Measurement unit
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(7, 0), 182)                           ' 10. Sensitivty unit
            ' Unlike its neighbours, this row index is the variable NumberOfAuxiliaryStings rather
            ' than a literal. No literal write targets row 10, which lies between rows 9 and 11,
            ' so the row that receives this value depends entirely on that variable's current
            ' value.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(8, 0), Double) / ParameterArray_GC1111_R2(8, 5))  '11. Low pass filter
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(9, 0), 184)                           ' 12. Measurement slope
            ' The shutdown group starts here, and the parameter index jumps from 9 to 34;
            ' parameters 11 to 33 are read further down for rows 50 to 153. Its first setting and
            ' its reset both pass 42, the same number every reset row in the following groups
            ' uses, except the fourth.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(34, 0), 42)                       ' 13. Shutdown function
            ' Each reaction group from here on reads consecutive parameters in a fixed order:
            ' reaction with 166, delay with 157, count with 55, a window scaled by column 5, and
            ' usually a reset with 42. A skipped row sits between groups; that row later receives
            ' the input's name from Aux_Inputs_Strings.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(35, 0), 166)                       ' 14. shutdown function relay/ slow down
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(36, 0), 157)                       ' 15. function delay time
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(37, 0), 55)                       ' 16. occurance count
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(38, 0), Double) / ParameterArray_GC1111_R2(38, 5))  '17. count window time
            ' Row 19, skipped between this reset and the next group's reaction, is later given
            ' Aux_Inputs_Strings(1).
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(39, 0), 42)                       ' 18. reset shutdown
            ' The alarm 1 group reads parameters 40 to 44 and occupies rows 20 to 24, five rows
            ' after the shutdown group's six.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(40, 0), 166)                       ' 19. alarm 1 reaction  relay/ slow down
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(41, 0), 157)                       ' 20. function delay time
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(42, 0), 55)                       ' 21. occurance count
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(43, 0), Double) / ParameterArray_GC1111_R2(43, 5))  '22. count window time
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(44, 0), 42)                       ' 23. reset alarm 1
            ' Writing the index as 45 + n keeps the alarm 2 group readable as a block of five from
            ' a base index; 45 + 0 to 45 + 4 address parameters 45 to 49, immediately after alarm
            ' 1's parameters 40 to 44.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(45 + 0, 0), 166)                       ' 24. alarm 2 reaction  relay/ slow down
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(45 + 1, 0), 157)                       ' 25. function delay time
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(45 + 2, 0), 55)                       ' 26. occurance count
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(45 + 3, 0), Double) / ParameterArray_GC1111_R2(45 + 3, 5))  '27. count window time
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(45 + 4, 0), 42)                       ' 28. reset alarm 2
            ' The alarm 3 group uses base 50 in the same way, covering parameters 50 to 54 and
            ' rows 32 to 36, with row 31 left for Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(50, 0), 166)                       ' 29. alarm 3 reaction  relay/ slow down
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(50 + 1, 0), 157)                       ' 30. function delay time
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(50 + 2, 0), 55)                       ' 31. occurance count
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(50 + 3, 0), Double) / ParameterArray_GC1111_R2(50 + 3, 5))  '32. count window time
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(50 + 4, 0), 42)                       ' 33. reset alarm 3
            ' The fourth group reads parameters 55 to 58 for its reaction, delay, count and
            ' window, but its reset reads parameter 59 on its own line rather than as 55 + 4.
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(55 + 0, 0), 166)                       ' 34. alarm 4 reaction  relay/ slow down
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(55 + 1, 0), 157)                       ' 35. function delay time
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(55 + 2, 0), 55)                       ' 36. occurance count
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(55 + 3, 0), Double) / ParameterArray_GC1111_R2(55 + 3, 5))  '37. count window time
            ' This reset passes 56 rather than the 42 used by the other reset rows. The board
            ' alarm reset on the next row takes parameter 60 with 42, so this stretch runs to row
            ' 43 and row 44 is left for the sixth input name.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(59, 0), 56)                       ' 38. reset Alarm4
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(60, 0), 42)                       ' 39. reset board alarm
            ' Parameters 61 to 64 form a further reaction group with no reset entry, occupying
            ' rows 45 to 48.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(61, 0), 166)                       ' relay/ slow down
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(61 + 1, 0), 157)                       ' function delay time
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(61 + 2, 0), 55)                       ' occurance count
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(61 + 3, 0), Double) / ParameterArray_GC1111_R2(61 + 3, 5))  ' count window time
            ' The parameter read here is selected by NumberOfAuxiliaryStings rather than a literal
            ' index, so the value shown in row 49 follows that variable. Parameter 10 is the only
            ' index below 275 that no literal in this function reads.
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(NumberOfAuxiliaryStings, 0), 153)                       ' 41. service information function
            ' Parameters 11 and 12 resume the low range that the reaction groups skipped. Rows 50
            ' and 51 end the first contiguous stretch; rows 52 to 71 are written much later, from
            ' parameters 83 to 102.
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(11, 0), Double) / ParameterArray_GC1111_R2(11, 5))  '42. Daily test time
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(12, 0), 151)                       ' 43. Daily test period

            ' Rows 72 to 81 come from parameters 65 to 70 and then 13 to 15, again pairing a
            ' high-range reaction group with the next low-range parameters. Row 74, skipped
            ' between rows 73 and 75, later receives Aux_Inputs_Strings(6).
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(65, 0), 57)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(66, 0), 42)
            ' Parameters 67 to 70 repeat the reaction, delay, count and window order with base 67,
            ' without a reset entry.
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(67 + 0, 0), 166)                       ' relay/ slow down
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(67 + 1, 0), 157)                       ' function delay time
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(67 + 2, 0), 55)                       ' occurance count
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(67 + 3, 0), Double) / ParameterArray_GC1111_R2(67 + 3, 5))  ' count window time
            ' The next low-range parameter 13 is passed with 153, the same number used for
            ' parameter 31 and several single rows further down.
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(13, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(14, 0), Double) / ParameterArray_GC1111_R2(14, 5))  '50. dc voltage low info
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(15, 0), 151)                       ' 51. dc voltage low period

            ' Rows 102 to 123 follow the same pattern: a group from parameters 71 to 76 and then
            ' parameters 16 to 30. Row 104 is left for Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(71, 0), 71)                       ' alarm code
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(72, 0), 42)                       ' reset alarm code
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(73, 0), 166)                       ' alarm Internal Failure reaction  relay/ slow down
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(74, 0), 157)                       ' function delay time
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(75, 0), 55)                       ' occurance count
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(76, 0), Double) / ParameterArray_GC1111_R2(76, 5))  ' count window time
            ' Parameters 16 to 30 land in rows 109 to 123, so row = parameter + 93 here; for
            ' example, parameter 20 goes to row 113.
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(16, 0), 151)                       ' Alarm code function
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(17, 0), Double) / ParameterArray_GC1111_R2(17, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(18, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(19, 0), Double) / ParameterArray_GC1111_R2(19, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(20, 0), Double) / ParameterArray_GC1111_R2(20, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(21, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(22, 0), Double) / ParameterArray_GC1111_R2(22, 5))
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(23, 0), Double) / ParameterArray_GC1111_R2(23, 5))
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(24, 0), Double) / ParameterArray_GC1111_R2(24, 5))
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(25, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(26, 0), Double) / ParameterArray_GC1111_R2(26, 5))
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(27, 0), Double) / ParameterArray_GC1111_R2(27, 5))
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(28, 0), Double) / ParameterArray_GC1111_R2(28, 5))
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(29, 0), Double) / ParameterArray_GC1111_R2(29, 5))
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(30, 0), Double) / ParameterArray_GC1111_R2(30, 5))

            ' Rows 144 to 153 come from parameters 77 to 82 and then 31 to 33, where row =
            ' parameter + 120; for example, parameter 31 goes to row 151. Row 146 is left for
            ' Aux_Inputs_Strings(8). After this block every low-range parameter from 0 to 33 has
            ' been read, except 10.
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(77, 0), 81)                       ' alarm code
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(78, 0), 42)                       ' reset alarm code
            ' The reaction, delay and count entries of this group use 166, 157 and 55, like every
            ' earlier group.
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(79, 0), 166)                       ' alarm SetupFailure reaction  relay/ slow down
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(80, 0), 157)                       ' function delay time
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(81, 0), 55)                       ' occurance count
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(82, 0), Double) / ParameterArray_GC1111_R2(82, 5))  ' count window time
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(31, 0), 153)                       ' OperationFailure code function
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(32, 0), Double) / ParameterArray_GC1111_R2(32, 5))
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(33, 0), 151)

            ' From here on each block advances row and parameter together by one. This first block
            ' maps parameters 83 to 102 onto rows 52 to 71 (row = parameter − 31, so parameter 90
            ' lands in row 59), filling the rows between 51 and 72 that the earlier section left
            ' open.
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(83, 0), Double) / ParameterArray_GC1111_R2(83, 5))  '43. Filter x
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(84, 0), Double) / ParameterArray_GC1111_R2(84, 5))  '44. Filter x+1
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(85, 0), Double) / ParameterArray_GC1111_R2(85, 5))  '45. Filter x+2
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(86, 0), Double) / ParameterArray_GC1111_R2(86, 5))  '46. Filter x+3
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(87, 0), Double) / ParameterArray_GC1111_R2(87, 5))  '47. Filter x+4
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(88, 0), Double) / ParameterArray_GC1111_R2(88, 5))  '48. Filter x+5
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(89, 0), Double) / ParameterArray_GC1111_R2(89, 5))  '49. Filter x+6
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(90, 0), Double) / ParameterArray_GC1111_R2(90, 5))  '50. Filter x+7
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(91, 0), Double) / ParameterArray_GC1111_R2(91, 5))  '51. Filter x+8
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(92, 0), Double) / ParameterArray_GC1111_R2(92, 5))  '52. Filter x+9
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(93, 0), Double) / ParameterArray_GC1111_R2(93, 5))  '53. Filter x+10
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(94, 0), Double) / ParameterArray_GC1111_R2(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(95, 0), Double) / ParameterArray_GC1111_R2(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(96, 0), Double) / ParameterArray_GC1111_R2(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(97, 0), Double) / ParameterArray_GC1111_R2(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(98, 0), Double) / ParameterArray_GC1111_R2(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(99, 0), Double) / ParameterArray_GC1111_R2(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(100, 0), Double) / ParameterArray_GC1111_R2(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(101, 0), Double) / ParameterArray_GC1111_R2(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(102, 0), Double) / ParameterArray_GC1111_R2(102, 5))

            ' Parameters 103 to 122 go to rows 82 to 101 with row = parameter − 21 (parameter 110
            ' lands in row 89), filling the stretch between the block ending at row 81 and the
            ' group starting at row 102.
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(103, 0), Double) / ParameterArray_GC1111_R2(103, 5))  ' 79. wind power pitch.. 14.in(4) max = 20 hz
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(104, 0), Double) / ParameterArray_GC1111_R2(104, 5))  ' 80. wind power 4.0 mA val
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(105, 0), Double) / ParameterArray_GC1111_R2(105, 5))  ' 81. wind power power
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(106, 0), Double) / ParameterArray_GC1111_R2(106, 5))  ' 82. wind power 20.0 mA val
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(107, 0), Double) / ParameterArray_GC1111_R2(107, 5))  ' 83. wind power power val
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(108, 0), Double) / ParameterArray_GC1111_R2(108, 5))  ' 84. wind power alarm level
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(109, 0), Double) / ParameterArray_GC1111_R2(109, 5))  ' 85. wind power alarm delay
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(110, 0), Double) / ParameterArray_GC1111_R2(110, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(111, 0), Double) / ParameterArray_GC1111_R2(111, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(112, 0), Double) / ParameterArray_GC1111_R2(112, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(113, 0), Double) / ParameterArray_GC1111_R2(113, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(114, 0), Double) / ParameterArray_GC1111_R2(114, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(115, 0), Double) / ParameterArray_GC1111_R2(115, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(116, 0), Double) / ParameterArray_GC1111_R2(116, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(117, 0), Double) / ParameterArray_GC1111_R2(117, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(118, 0), Double) / ParameterArray_GC1111_R2(118, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(119, 0), Double) / ParameterArray_GC1111_R2(119, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(120, 0), Double) / ParameterArray_GC1111_R2(120, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(121, 0), Double) / ParameterArray_GC1111_R2(121, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(122, 0), Double) / ParameterArray_GC1111_R2(122, 5))

            ' Parameters 123 to 142 go to rows 124 to 143 with row = parameter + 1 (parameter 130
            ' lands in row 131), between the block ending at row 123 and the group at row 144.
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(123, 0), Double) / ParameterArray_GC1111_R2(123, 5))
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(124, 0), Double) / ParameterArray_GC1111_R2(124, 5))
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(125, 0), Double) / ParameterArray_GC1111_R2(125, 5))
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(126, 0), Double) / ParameterArray_GC1111_R2(126, 5))
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(127, 0), Double) / ParameterArray_GC1111_R2(127, 5))
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(128, 0), Double) / ParameterArray_GC1111_R2(128, 5))
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(129, 0), Double) / ParameterArray_GC1111_R2(129, 5))
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(130, 0), Double) / ParameterArray_GC1111_R2(130, 5))
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(131, 0), Double) / ParameterArray_GC1111_R2(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(132, 0), Double) / ParameterArray_GC1111_R2(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(133, 0), Double) / ParameterArray_GC1111_R2(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(134, 0), Double) / ParameterArray_GC1111_R2(134, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(135, 0), Double) / ParameterArray_GC1111_R2(135, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(136, 0), Double) / ParameterArray_GC1111_R2(136, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(137, 0), Double) / ParameterArray_GC1111_R2(137, 5))
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(138, 0), Double) / ParameterArray_GC1111_R2(138, 5))
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(139, 0), Double) / ParameterArray_GC1111_R2(139, 5))
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(140, 0), Double) / ParameterArray_GC1111_R2(140, 5))
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(141, 0), Double) / ParameterArray_GC1111_R2(141, 5))
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(142, 0), Double) / ParameterArray_GC1111_R2(142, 5))

            ' From here to the last numeric row the mapping is fixed at row = parameter + 11:
            ' parameter 143 lands in row 154 and parameter 274 in row 285. A row or parameter
            ' inserted in this range has to shift every later pair to keep that offset.
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(143, 0), Double) / ParameterArray_GC1111_R2(143, 5))
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(144, 0), Double) / ParameterArray_GC1111_R2(144, 5))
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(145, 0), Double) / ParameterArray_GC1111_R2(145, 5))
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(146, 0), Double) / ParameterArray_GC1111_R2(146, 5))
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(147, 0), Double) / ParameterArray_GC1111_R2(147, 5))
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(148, 0), Double) / ParameterArray_GC1111_R2(148, 5))
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(149, 0), Double) / ParameterArray_GC1111_R2(149, 5))
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(150, 0), Double) / ParameterArray_GC1111_R2(150, 5))
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(151, 0), Double) / ParameterArray_GC1111_R2(151, 5))
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(152, 0), Double) / ParameterArray_GC1111_R2(152, 5))
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(153, 0), Double) / ParameterArray_GC1111_R2(153, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(154, 0), Double) / ParameterArray_GC1111_R2(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(155, 0), Double) / ParameterArray_GC1111_R2(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(156, 0), Double) / ParameterArray_GC1111_R2(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(157, 0), Double) / ParameterArray_GC1111_R2(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(158, 0), Double) / ParameterArray_GC1111_R2(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(159, 0), Double) / ParameterArray_GC1111_R2(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(160, 0), Double) / ParameterArray_GC1111_R2(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(161, 0), Double) / ParameterArray_GC1111_R2(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(162, 0), Double) / ParameterArray_GC1111_R2(162, 5))

            ' These twelve rows alternate two numbers. Parameters 163, 165, …, 173 are passed with
            ' 137 into the even rows 174 to 184, and parameters 164 to 174 with 167 into the odd
            ' rows 175 to 185, giving six consecutive pairs.
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(163, 0), 137)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(164, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(165, 0), 137)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(166, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(167, 0), 137)
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(168, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(169, 0), 137)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(170, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(171, 0), 137)
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(172, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(173, 0), 137)
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(174, 0), 167)

            ' Fifteen scaled values, parameters 175 to 189, go into rows 186 to 200; each one uses
            ' its own column-5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(175, 0), Double) / ParameterArray_GC1111_R2(175, 5))
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(176, 0), Double) / ParameterArray_GC1111_R2(176, 5))
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(177, 0), Double) / ParameterArray_GC1111_R2(177, 5))
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(178, 0), Double) / ParameterArray_GC1111_R2(178, 5))
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(179, 0), Double) / ParameterArray_GC1111_R2(179, 5))
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(180, 0), Double) / ParameterArray_GC1111_R2(180, 5))
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(181, 0), Double) / ParameterArray_GC1111_R2(181, 5))
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(182, 0), Double) / ParameterArray_GC1111_R2(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(183, 0), Double) / ParameterArray_GC1111_R2(183, 5))
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(184, 0), Double) / ParameterArray_GC1111_R2(184, 5))
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(185, 0), Double) / ParameterArray_GC1111_R2(185, 5))
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(186, 0), Double) / ParameterArray_GC1111_R2(186, 5))
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(187, 0), Double) / ParameterArray_GC1111_R2(187, 5))
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(188, 0), Double) / ParameterArray_GC1111_R2(188, 5))
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(189, 0), Double) / ParameterArray_GC1111_R2(189, 5))

            ' Parameter 190 is passed with 168; that number recurs on every even row of the eight
            ' pairs below.
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(190, 0), 168)
            ' This value is not scaled. The raw value is incremented and doubled before conversion
            ' to text, so a stored 0 shows as "2" and a stored 3 as "8".
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToString((ParameterArray_GC1111_R2(191, 0) + 1) * 2)
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(192, 0), 146)                       ' Gateway parameter
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(193, 0), Double) / ParameterArray_GC1111_R2(193, 5))
            ' Convert.ToString is applied to the quotient here, so the cell receives the
            ' quotient's text form, formatted with the current culture, instead of a Double; a raw
            ' 45 over divisor 10 becomes "4.5".
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToString(CType(ParameterArray_GC1111_R2(194, 0), Double) / ParameterArray_GC1111_R2(194, 5))
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(195, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(196, 0), 153)

            ' Eight pairs from parameters 197 to 212. Each pair is a GetStringFromInteger value
            ' with 168 in an even row, followed by the scaled value of the next parameter in the
            ' odd row, covering rows 208 to 223.
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(197, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(198, 0), Double) / ParameterArray_GC1111_R2(198, 5))
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(199, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(200, 0), Double) / ParameterArray_GC1111_R2(200, 5))
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(201, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(202, 0), Double) / ParameterArray_GC1111_R2(202, 5))
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(203, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(204, 0), Double) / ParameterArray_GC1111_R2(204, 5))
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(205, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(206, 0), Double) / ParameterArray_GC1111_R2(206, 5))
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(207, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(208, 0), Double) / ParameterArray_GC1111_R2(208, 5))
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(209, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(210, 0), Double) / ParameterArray_GC1111_R2(210, 5))
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(211, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(212, 0), Double) / ParameterArray_GC1111_R2(212, 5))

            ' Four scaled values from parameters 213 to 216, then parameter 217 with 154 in row
            ' 228. The next block also begins with a 154 entry, in row 229.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(213, 0), Double) / ParameterArray_GC1111_R2(213, 5))
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(214, 0), Double) / ParameterArray_GC1111_R2(214, 5))
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(215, 0), Double) / ParameterArray_GC1111_R2(215, 5))
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(216, 0), Double) / ParameterArray_GC1111_R2(216, 5))
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(217, 0), 154)

            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(218, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(219, 0), Double) / ParameterArray_GC1111_R2(219, 5))
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(220, 0), Double) / ParameterArray_GC1111_R2(220, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(221, 0), Double) / ParameterArray_GC1111_R2(221, 5))
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(222, 0), Double) / ParameterArray_GC1111_R2(222, 5))
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(223, 0), Double) / ParameterArray_GC1111_R2(223, 5))

            ' Parameter 225 is passed with 146, a number otherwise used only for parameter 192 in
            ' row 203.
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(224, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(225, 0), 146)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(226, 0), Double) / ParameterArray_GC1111_R2(226, 5))

            ' Rows 238 to 259 mix 151-coded entries with scaled values; parameter 228 in row 239
            ' is the only one passed with 156.
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(227, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(228, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(229, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(230, 0), Double) / ParameterArray_GC1111_R2(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(231, 0), Double) / ParameterArray_GC1111_R2(231, 5))
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(232, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(233, 0), Double) / ParameterArray_GC1111_R2(233, 5))
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(234, 0), Double) / ParameterArray_GC1111_R2(234, 5))
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(235, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(236, 0), Double) / ParameterArray_GC1111_R2(236, 5))
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(237, 0), Double) / ParameterArray_GC1111_R2(237, 5))
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(238, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(239, 0), Double) / ParameterArray_GC1111_R2(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(240, 0), Double) / ParameterArray_GC1111_R2(240, 5))
            ' The raw column-0 value is stored as plain text, with neither scaling nor
            ' GetStringFromInteger.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToString(ParameterArray_GC1111_R2(241, 0))
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(242, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(243, 0), Double) / ParameterArray_GC1111_R2(243, 5))
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(244, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(245, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(246, 0), Double) / ParameterArray_GC1111_R2(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(247, 0), Double) / ParameterArray_GC1111_R2(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(248, 0), Double) / ParameterArray_GC1111_R2(248, 5))


            ' Parameter 249 is the only one passed with 174.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(249, 0), 174)

            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(250, 0), Double) / ParameterArray_GC1111_R2(250, 5))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(251, 0), Double) / ParameterArray_GC1111_R2(251, 5))

            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(252, 0), 151)

            ' Four scaled values from parameters 253 to 256 go into rows 264 to 267, each divided
            ' by its own column-5 entry.
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(253, 0), Double) / ParameterArray_GC1111_R2(253, 5))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(254, 0), Double) / ParameterArray_GC1111_R2(254, 5))
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(255, 0), Double) / ParameterArray_GC1111_R2(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(256, 0), Double) / ParameterArray_GC1111_R2(256, 5))

            ' Three groups follow, each starting with a 153-coded entry (parameters 257, 260 and
            ' 263) and continuing with scaled values: two in the first two groups and three in the
            ' last.
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(257, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(258, 0), Double) / ParameterArray_GC1111_R2(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(259, 0), Double) / ParameterArray_GC1111_R2(259, 5))

            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(260, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(261, 0), Double) / ParameterArray_GC1111_R2(261, 5))
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(262, 0), Double) / ParameterArray_GC1111_R2(262, 5))

            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(263, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(264, 0), Double) / ParameterArray_GC1111_R2(264, 5))
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(265, 0), Double) / ParameterArray_GC1111_R2(265, 5))
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(266, 0), Double) / ParameterArray_GC1111_R2(266, 5))

            ' Parameter 267 is passed with 151, followed by a scaled value and then three pairs,
            ' each a 155-coded entry followed by a scaled value. Parameter 274 in row 285 is the
            ' last row filled from a numeric parameter.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(267, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(268, 0), Double) / ParameterArray_GC1111_R2(268, 5))
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(269, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(270, 0), Double) / ParameterArray_GC1111_R2(270, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(271, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(272, 0), Double) / ParameterArray_GC1111_R2(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = GetStringFromInteger(ParameterArray_GC1111_R2(273, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(CType(ParameterArray_GC1111_R2(274, 0), Double) / ParameterArray_GC1111_R2(274, 5))

            ' Each pass replaces one character of engineId: Remove drops the character at CharNr
            ' and Insert puts the converted one back at the same place. The length therefore stays
            ' twelve, positions already set are untouched, and the range 0 To 11 covers exactly
            ' the twelve positions.
            For CharNr As Integer = 0 To 11
                ' Convert.ToChar treats the column-0 value as a character code, so an integer 65
                ' becomes "A". An integer code below 0 or above 65535 throws OverflowException,
                ' which the Catch turns into a False result before the ID row is written.
                ThisChar = Convert.ToChar(ParameterArray_GC1111_R2(275 + CharNr, 0))
                engineId = engineId.Remove(CharNr, 1)
                engineId = engineId.Insert(CharNr, ThisChar)
            Next

            ' Row 6 is written only after the loop has finished, so it never holds a partly
            ' assembled ID; if any conversion fails, row 6 keeps whatever it held before the call.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = engineId                     ' Engine ID

            ' The input names fill the rows the numeric writes skipped in the first section. They
            ' are six rows apart except the last, which is seven rows after the fifth because the
            ' fourth group has the extra board-reset row 43.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = Aux_Inputs_Strings(0)               ' Name of In 1
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Aux_Inputs_Strings(1)               ' Name of In 2
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Aux_Inputs_Strings(2)               ' Name of In 3
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Aux_Inputs_Strings(3)               ' Name of In 4
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Aux_Inputs_Strings(4)               ' Name of In 5
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Aux_Inputs_Strings(5)               ' Name of In 6

            ' Indices 6 to 8 go to the gap rows 74, 104 and 146, which sit inside the later
            ' reaction groups.
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Aux_Inputs_Strings(8)

            ' Index 9 fills row 0, the first table row, which no other write in this function
            ' touches.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(9)

            ' Binding happens last and inside the Try, so the grid is pointed at the table only
            ' after all cells, the ID and the names are set. The grid is given the table object
            ' itself, so it shows this same table rather than a copy.
            frmFinalise.DataGridView1.DataSource = (frmMain.DataSet_string.Tables(0))

        Catch ex As Exception
            ' The exception is neither reported nor rethrown, so the caller learns only that the
            ' refresh stopped, not which row or parameter caused it.
            Return False
        End Try
        ' This line is reached only when every statement in the Try completed, including the grid
        ' binding.
        Return True

    End Function
End Module
