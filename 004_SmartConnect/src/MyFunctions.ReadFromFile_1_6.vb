' Copies the configuration shown in the grid into the parameter array and the relay-name labels
' that the rest of the program reads. Column 3 of each row in the first table of
' frmMain.DataSet_string is read, converted and written to column 0 of
' myDefinitions.Parameter_array_1_6, and every slot from 0 to 312 receives a value. Columns 0 and
' 1 of the array are then made equal, and ten 20-character labels in
' myDefinitions.Aux_Inputs_Strings are rebuilt with names centred from chosen rows. Many
' conversions multiply by column 5 of the same slot, so that column must already be filled before
' this runs. Any failure shows one message and returns False.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.IO


Partial Public Class MyFunctions
    ''' <summary>
    ''' Takes no arguments and works only on shared state, the form's table and the myDefinitions
    ''' arrays. The table must have at least 285 rows, because row 284 is the highest index read,
    ''' and each row needs a column 3. The Boolean result is the only sign of success, because the
    ''' array may be partly rewritten when it returns False.
    ''' </summary>
    Friend Shared Function ReadFromFile_1_6() As Boolean

        ' ---------------------------------------------------------------------------------------
        ' This function is called to update the configuration array, from the information on the datagridview
        ' The input is datagridview rows in datatable format and the funcion returns the arrays in the old format (array using input, output...)
        ' ----------------------------------------------------------------------------------------

        Dim SerialNumber As String = "ABC123DE4567"
        ' This value is replaced from row 9 before it is first used, so the starting text never
        ' reaches the array.
        Dim PhoneNumber As String = "0000000000"

        ' One Try covers every read and conversion, so the first bad cell stops all later steps.
        Try
            ' For revision 1.6, the term "Energise to stop" has been replaced with "Stop solenoid"
            For Each row In frmMain.DataSet_string.Tables(0).Rows
                ' The term is rewritten in the table itself, so the grid's data changes too, and
                ' this happens before any cell is read. Equals gives an exact, case-sensitive
                ' match, so text that differs in case or spacing is left unchanged.
                If row(3).Equals("Energise to stop") Then
                    ' The row is changed in place, and no list is built, so the loop does not
                    ' depend on how many rows match.
                    row(3) = "Stop solenoid"
                End If
            Next

            ' Second page
            myDefinitions.Parameter_array_1_6(0, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(0).Item(3), 21)
            ' Row index and array index match for slots 0..6. Rows 7..11 are read elsewhere (a
            ' label, the serial number and three phone numbers), so slot 7 reads row 12.
            myDefinitions.Parameter_array_1_6(1, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 33)
            ' Slots 2, 3 and 4 are read the same way from rows 2, 3 and 4. Only the row changes,
            ' and the same second argument is passed to GetIntegerFromString.
            myDefinitions.Parameter_array_1_6(2, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 22)
            myDefinitions.Parameter_array_1_6(3, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 22)
            myDefinitions.Parameter_array_1_6(4, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 22)
            ' The cell text becomes a Double and is multiplied by the multiplier in column 5 of
            ' this slot. Convert.ToUInt16 then rounds to the nearest whole number, with halves
            ' going to the even number. For example, "2.5" with multiplier 10 gives 25. A product
            ' below 0 or above 65535 throws and goes to the Catch.
            myDefinitions.Parameter_array_1_6(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(5).Item(3)) * myDefinitions.Parameter_array_1_6(5, 5))
            myDefinitions.Parameter_array_1_6(6, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 22)
            ' The row index here is five more than the slot, so from this point each slot is
            ' offset from its row.
            myDefinitions.Parameter_array_1_6(7, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 39)
            ' Slot 8 takes row 13 with the same range-checked UInt16 conversion as slot 5.
            myDefinitions.Parameter_array_1_6(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13).Item(3)) * myDefinitions.Parameter_array_1_6(8, 5))
            myDefinitions.Parameter_array_1_6(9, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 40)
            myDefinitions.Parameter_array_1_6(10, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 23)
            ' This form multiplies the cell by the column 5 multiplier through Visual Basic's
            ' late-bound arithmetic. Unlike the Convert.ToUInt16 lines, it does no explicit
            ' rounding or range check here. For example, "1.5" with multiplier 10 gives 15.
            myDefinitions.Parameter_array_1_6(11, 0) = (frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * myDefinitions.Parameter_array_1_6(11, 5)
            myDefinitions.Parameter_array_1_6(12, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 22)
            myDefinitions.Parameter_array_1_6(13, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 23)
            myDefinitions.Parameter_array_1_6(14, 0) = (frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * myDefinitions.Parameter_array_1_6(14, 5)
            myDefinitions.Parameter_array_1_6(15, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 22)
            myDefinitions.Parameter_array_1_6(16, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 22)
            myDefinitions.Parameter_array_1_6(17, 0) = (frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * myDefinitions.Parameter_array_1_6(17, 5)
            myDefinitions.Parameter_array_1_6(18, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23).Item(3), 22)
            myDefinitions.Parameter_array_1_6(19, 0) = (frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * myDefinitions.Parameter_array_1_6(19, 5)
            myDefinitions.Parameter_array_1_6(20, 0) = (frmMain.DataSet_string.Tables(0).Rows(25).Item(3)) * myDefinitions.Parameter_array_1_6(20, 5)
            myDefinitions.Parameter_array_1_6(21, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26).Item(3), 22)
            myDefinitions.Parameter_array_1_6(22, 0) = (frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * myDefinitions.Parameter_array_1_6(22, 5)
            myDefinitions.Parameter_array_1_6(23, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28).Item(3), 23)
            ' Five blocks, one per relay, each fill five consecutive slots from a group of six
            ' rows. For block k, the slots run from 24 + 5k to 28 + 5k, and the rows run from 29 +
            ' 6k to 34 + 6k. Row 30 + 6k is skipped here because it holds that relay's name, which
            ' is later centred into Aux_Inputs_Strings(k). The last block, k = 4, writes slots 44
            ' to 48 from rows 53, 55, 56, 57 and 58.
            For loop_var = 0 To 4
                ' The first value of each block comes from the block's first row, 29 + 6k. The
                ' next value comes from 31 + 6k, which skips the name row.
                myDefinitions.Parameter_array_1_6(24 + 5 * loop_var, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * loop_var).Item(3), 2)
                myDefinitions.Parameter_array_1_6(25 + 5 * loop_var, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 6 * loop_var).Item(3), 29)
                myDefinitions.Parameter_array_1_6(26 + 5 * loop_var, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * loop_var).Item(3), 24)
                myDefinitions.Parameter_array_1_6(27 + 5 * loop_var, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(33 + 6 * loop_var).Item(3), 6)
                ' The fifth slot of each block is the only one scaled by its own column 5
                ' multiplier. It uses the late-bound product without a UInt16 conversion.
                myDefinitions.Parameter_array_1_6(28 + 5 * loop_var, 0) = (frmMain.DataSet_string.Tables(0).Rows(34 + 6 * loop_var).Item(3)) * myDefinitions.Parameter_array_1_6(28 + 5 * loop_var, 5)
            Next
            ' Slots 127 to 131 are written here, earlier than their place in the array order. They
            ' take rows 140 to 144, which keeps the offset of 13 used by the loop over slots 67 to
            ' 126.
            myDefinitions.Parameter_array_1_6(127, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(140).Item(3), 10)
            myDefinitions.Parameter_array_1_6(128, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(141).Item(3), 13)
            myDefinitions.Parameter_array_1_6(129, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(142).Item(3), 24)
            myDefinitions.Parameter_array_1_6(130, 0) = (frmMain.DataSet_string.Tables(0).Rows(143).Item(3)) * myDefinitions.Parameter_array_1_6(130, 5)
            myDefinitions.Parameter_array_1_6(131, 0) = (frmMain.DataSet_string.Tables(0).Rows(144).Item(3)) * myDefinitions.Parameter_array_1_6(131, 5)

            ' Analog inputs (transformer)
            myDefinitions.Parameter_array_1_6(49, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 7)
            ' The analog inputs form three groups of six slots, 49 to 54, 55 to 60 and 61 to 66.
            ' Each group has a row pattern like the relay blocks. Rows 61, 68 and 75 are skipped
            ' here because they are the names for labels 5, 6 and 7.
            myDefinitions.Parameter_array_1_6(50, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60).Item(3), 2)
            ' After the skipped name row 61, the row index runs two ahead of where slot 51 would
            ' otherwise map. The same jump happens after rows 68 and 75.
            myDefinitions.Parameter_array_1_6(51, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 29)
            myDefinitions.Parameter_array_1_6(52, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 24)
            myDefinitions.Parameter_array_1_6(53, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(64).Item(3), 6)
            ' The last slot of each analog group is the only one scaled by its column 5
            ' multiplier.
            myDefinitions.Parameter_array_1_6(54, 0) = (frmMain.DataSet_string.Tables(0).Rows(65).Item(3)) * myDefinitions.Parameter_array_1_6(54, 5)
            ' The second group starts here at row 66, directly after the first group's last row,
            ' 65.
            myDefinitions.Parameter_array_1_6(55, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(66).Item(3), 8)
            myDefinitions.Parameter_array_1_6(56, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 2)
            myDefinitions.Parameter_array_1_6(57, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 29)
            myDefinitions.Parameter_array_1_6(58, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(70).Item(3), 24)
            myDefinitions.Parameter_array_1_6(59, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71).Item(3), 6)
            myDefinitions.Parameter_array_1_6(60, 0) = (frmMain.DataSet_string.Tables(0).Rows(72).Item(3)) * myDefinitions.Parameter_array_1_6(60, 5)
            ' The third group starts at row 73 and ends at slot 66 from row 79. The next loop
            ' continues with row 80.
            myDefinitions.Parameter_array_1_6(61, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73).Item(3), 9)
            myDefinitions.Parameter_array_1_6(62, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74).Item(3), 2)
            myDefinitions.Parameter_array_1_6(63, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(76).Item(3), 29)
            myDefinitions.Parameter_array_1_6(64, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(77).Item(3), 24)
            myDefinitions.Parameter_array_1_6(65, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(78).Item(3), 6)
            myDefinitions.Parameter_array_1_6(66, 0) = (frmMain.DataSet_string.Tables(0).Rows(79).Item(3)) * myDefinitions.Parameter_array_1_6(66, 5)


            'Digital inputs (transformer)
            For loop_var = 0 To 5
                ' Six pairs fill slots 132 to 143 from rows 146 to 157, so the slot always equals
                ' the row minus 14. Row 145, just before the first pair, is read later as label 9.
                ' The last pair, loop_var 5, writes slot 142 from row 156 and slot 143 from row
                ' 157.
                myDefinitions.Parameter_array_1_6(132 + 2 * loop_var, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146 + 2 * loop_var).Item(3), 14)
                myDefinitions.Parameter_array_1_6(133 + 2 * loop_var, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(147 + 2 * loop_var).Item(3), 30)
            Next

            ' Each pass fills pairs in three separate runs: slots 67 to 86 from rows 80 to 99,
            ' slots 87 to 106 from rows 100 to 119, and slots 107 to 126 from rows 120 to 139. In
            ' every run the row is the slot plus 13. When loop_var is 9, this writes slots 85 and
            ' 86, 105 and 106, and 125 and 126 from rows 98 and 99, 118 and 119, and 138 and 139.
            For loop_var = 0 To 9
                ' All six assignments in this loop use the range-checked UInt16 conversion, so a
                ' product outside 0 to 65535 in any of these 60 slots goes to the Catch.
                myDefinitions.Parameter_array_1_6(67 + 2 * loop_var, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80 + 2 * loop_var).Item(3)) * myDefinitions.Parameter_array_1_6(67 + 2 * loop_var, 5))
                myDefinitions.Parameter_array_1_6(68 + 2 * loop_var, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81 + 2 * loop_var).Item(3)) * myDefinitions.Parameter_array_1_6(68 + 2 * loop_var, 5))
                myDefinitions.Parameter_array_1_6(87 + 2 * loop_var, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100 + 2 * loop_var).Item(3)) * myDefinitions.Parameter_array_1_6(87 + 2 * loop_var, 5))
                myDefinitions.Parameter_array_1_6(88 + 2 * loop_var, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + 2 * loop_var).Item(3)) * myDefinitions.Parameter_array_1_6(88 + 2 * loop_var, 5))
                myDefinitions.Parameter_array_1_6(107 + 2 * loop_var, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(120 + 2 * loop_var).Item(3)) * myDefinitions.Parameter_array_1_6(107 + 2 * loop_var, 5))
                myDefinitions.Parameter_array_1_6(108 + 2 * loop_var, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(121 + 2 * loop_var).Item(3)) * myDefinitions.Parameter_array_1_6(108 + 2 * loop_var, 5))
            Next

            ' Digital output (latching relay)
            myDefinitions.Parameter_array_1_6(144, 0) = (frmMain.DataSet_string.Tables(0).Rows(158).Item(3)) * myDefinitions.Parameter_array_1_6(144, 5)
            ' Slots 144 and 145 take rows 158 and 159, so the offset between slot and row is now
            ' 14.
            myDefinitions.Parameter_array_1_6(145, 0) = (frmMain.DataSet_string.Tables(0).Rows(159).Item(3)) * myDefinitions.Parameter_array_1_6(145, 5)


            ' Third page: Analog channels
            myDefinitions.Parameter_array_1_6(146, 0) = (frmMain.DataSet_string.Tables(0).Rows(160).Item(3)) * myDefinitions.Parameter_array_1_6(146, 5)
            ' Slots 146 to 157 are filled in order from rows 160 to 171. Each one is scaled by its
            ' own column 5 multiplier.
            myDefinitions.Parameter_array_1_6(147, 0) = (frmMain.DataSet_string.Tables(0).Rows(161).Item(3)) * myDefinitions.Parameter_array_1_6(147, 5)
            myDefinitions.Parameter_array_1_6(148, 0) = (frmMain.DataSet_string.Tables(0).Rows(162).Item(3)) * myDefinitions.Parameter_array_1_6(148, 5)
            myDefinitions.Parameter_array_1_6(149, 0) = (frmMain.DataSet_string.Tables(0).Rows(163).Item(3)) * myDefinitions.Parameter_array_1_6(149, 5)
            myDefinitions.Parameter_array_1_6(150, 0) = (frmMain.DataSet_string.Tables(0).Rows(164).Item(3)) * myDefinitions.Parameter_array_1_6(150, 5)
            myDefinitions.Parameter_array_1_6(151, 0) = (frmMain.DataSet_string.Tables(0).Rows(165).Item(3)) * myDefinitions.Parameter_array_1_6(151, 5)
            myDefinitions.Parameter_array_1_6(152, 0) = (frmMain.DataSet_string.Tables(0).Rows(166).Item(3)) * myDefinitions.Parameter_array_1_6(152, 5)
            myDefinitions.Parameter_array_1_6(153, 0) = (frmMain.DataSet_string.Tables(0).Rows(167).Item(3)) * myDefinitions.Parameter_array_1_6(153, 5)
            myDefinitions.Parameter_array_1_6(154, 0) = (frmMain.DataSet_string.Tables(0).Rows(168).Item(3)) * myDefinitions.Parameter_array_1_6(154, 5)
            myDefinitions.Parameter_array_1_6(155, 0) = (frmMain.DataSet_string.Tables(0).Rows(169).Item(3)) * myDefinitions.Parameter_array_1_6(155, 5)
            myDefinitions.Parameter_array_1_6(156, 0) = (frmMain.DataSet_string.Tables(0).Rows(170).Item(3)) * myDefinitions.Parameter_array_1_6(156, 5)
            myDefinitions.Parameter_array_1_6(157, 0) = (frmMain.DataSet_string.Tables(0).Rows(171).Item(3)) * myDefinitions.Parameter_array_1_6(157, 5)

            ' Slot 158 takes row 172, the last slot that keeps the offset of 14 before the
            ' division below.
            myDefinitions.Parameter_array_1_6(158, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(172).Item(3), 31)

            ' No multiplier is used here. The cell is halved and then reduced by one, so "8" gives
            ' 8 / 2 - 1 = 3. An odd value leaves a fraction, so "3" gives 0.5.
            myDefinitions.Parameter_array_1_6(159, 0) = (frmMain.DataSet_string.Tables(0).Rows(173).Item(3)) / 2 - 1

            myDefinitions.Parameter_array_1_6(160, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(174).Item(3), 19)
            myDefinitions.Parameter_array_1_6(161, 0) = (frmMain.DataSet_string.Tables(0).Rows(175).Item(3)) * myDefinitions.Parameter_array_1_6(161, 5)
            myDefinitions.Parameter_array_1_6(162, 0) = (frmMain.DataSet_string.Tables(0).Rows(176).Item(3)) * myDefinitions.Parameter_array_1_6(162, 5)
            myDefinitions.Parameter_array_1_6(163, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(177).Item(3), 34)
            myDefinitions.Parameter_array_1_6(164, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178).Item(3), 23)
            ' From slot 165 to slot 180 the slots come in eight pairs. In each pair, the odd slot
            ' is read through GetIntegerFromString with the same second argument, and the even
            ' slot is the next row times its multiplier. For example, slots 179 and 180 come from
            ' rows 193 and 194.
            myDefinitions.Parameter_array_1_6(165, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(179).Item(3), 31)
            myDefinitions.Parameter_array_1_6(166, 0) = (frmMain.DataSet_string.Tables(0).Rows(180).Item(3)) * myDefinitions.Parameter_array_1_6(166, 5)
            myDefinitions.Parameter_array_1_6(167, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(181).Item(3), 31)
            myDefinitions.Parameter_array_1_6(168, 0) = (frmMain.DataSet_string.Tables(0).Rows(182).Item(3)) * myDefinitions.Parameter_array_1_6(168, 5)
            myDefinitions.Parameter_array_1_6(169, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(183).Item(3), 31)
            myDefinitions.Parameter_array_1_6(170, 0) = (frmMain.DataSet_string.Tables(0).Rows(184).Item(3)) * myDefinitions.Parameter_array_1_6(170, 5)
            myDefinitions.Parameter_array_1_6(171, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185).Item(3), 31)
            myDefinitions.Parameter_array_1_6(172, 0) = (frmMain.DataSet_string.Tables(0).Rows(186).Item(3)) * myDefinitions.Parameter_array_1_6(172, 5)
            myDefinitions.Parameter_array_1_6(173, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(187).Item(3), 31)
            myDefinitions.Parameter_array_1_6(174, 0) = (frmMain.DataSet_string.Tables(0).Rows(188).Item(3)) * myDefinitions.Parameter_array_1_6(174, 5)
            myDefinitions.Parameter_array_1_6(175, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 31)
            myDefinitions.Parameter_array_1_6(176, 0) = (frmMain.DataSet_string.Tables(0).Rows(190).Item(3)) * myDefinitions.Parameter_array_1_6(176, 5)
            myDefinitions.Parameter_array_1_6(177, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191).Item(3), 31)
            myDefinitions.Parameter_array_1_6(178, 0) = (frmMain.DataSet_string.Tables(0).Rows(192).Item(3)) * myDefinitions.Parameter_array_1_6(178, 5)
            myDefinitions.Parameter_array_1_6(179, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 31)
            myDefinitions.Parameter_array_1_6(180, 0) = (frmMain.DataSet_string.Tables(0).Rows(194).Item(3)) * myDefinitions.Parameter_array_1_6(180, 5)
            'I2t
            myDefinitions.Parameter_array_1_6(312, 0) = (frmMain.DataSet_string.Tables(0).Rows(195).Item(3)) * myDefinitions.Parameter_array_1_6(312, 5)
            ' Slot 312 was filled from row 195 just above, so slots 181 to 189 take rows 196 to
            ' 204. This shifts the offset between slot and row to 15.
            myDefinitions.Parameter_array_1_6(181, 0) = (frmMain.DataSet_string.Tables(0).Rows(196).Item(3)) * myDefinitions.Parameter_array_1_6(181, 5)
            myDefinitions.Parameter_array_1_6(182, 0) = (frmMain.DataSet_string.Tables(0).Rows(197).Item(3)) * myDefinitions.Parameter_array_1_6(182, 5)
            myDefinitions.Parameter_array_1_6(183, 0) = (frmMain.DataSet_string.Tables(0).Rows(198).Item(3)) * myDefinitions.Parameter_array_1_6(183, 5)
            myDefinitions.Parameter_array_1_6(184, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 24)
            myDefinitions.Parameter_array_1_6(185, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 24)
            myDefinitions.Parameter_array_1_6(186, 0) = (frmMain.DataSet_string.Tables(0).Rows(201).Item(3)) * myDefinitions.Parameter_array_1_6(186, 5)
            myDefinitions.Parameter_array_1_6(187, 0) = (frmMain.DataSet_string.Tables(0).Rows(202).Item(3)) * myDefinitions.Parameter_array_1_6(187, 5)
            myDefinitions.Parameter_array_1_6(188, 0) = (frmMain.DataSet_string.Tables(0).Rows(203).Item(3)) * myDefinitions.Parameter_array_1_6(188, 5)
            ' Slot 189 from row 204 ends this page. The fourth page continues the offset of 15
            ' without a break.
            myDefinitions.Parameter_array_1_6(189, 0) = (frmMain.DataSet_string.Tables(0).Rows(204).Item(3)) * myDefinitions.Parameter_array_1_6(189, 5)

            'Fourth page: Digital channels on second transformer
            myDefinitions.Parameter_array_1_6(190, 0) = (frmMain.DataSet_string.Tables(0).Rows(205).Item(3)) * myDefinitions.Parameter_array_1_6(190, 5)
            ' From here to slot 269 the row is always the slot plus 15, with the last being slot
            ' 269 from row 284. Any row inserted into or removed from the table in this range
            ' moves every later value.
            myDefinitions.Parameter_array_1_6(191, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206).Item(3), 23)
            myDefinitions.Parameter_array_1_6(192, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207).Item(3), 22)
            myDefinitions.Parameter_array_1_6(193, 0) = (frmMain.DataSet_string.Tables(0).Rows(208).Item(3)) * myDefinitions.Parameter_array_1_6(193, 5)
            myDefinitions.Parameter_array_1_6(194, 0) = (frmMain.DataSet_string.Tables(0).Rows(209).Item(3)) * myDefinitions.Parameter_array_1_6(194, 5)
            myDefinitions.Parameter_array_1_6(195, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210).Item(3), 22)
            myDefinitions.Parameter_array_1_6(196, 0) = (frmMain.DataSet_string.Tables(0).Rows(211).Item(3)) * myDefinitions.Parameter_array_1_6(196, 5)
            myDefinitions.Parameter_array_1_6(197, 0) = (frmMain.DataSet_string.Tables(0).Rows(212).Item(3)) * myDefinitions.Parameter_array_1_6(197, 5)
            myDefinitions.Parameter_array_1_6(198, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(213).Item(3), 22)
            myDefinitions.Parameter_array_1_6(199, 0) = (frmMain.DataSet_string.Tables(0).Rows(214).Item(3)) * myDefinitions.Parameter_array_1_6(199, 5)
            myDefinitions.Parameter_array_1_6(200, 0) = (frmMain.DataSet_string.Tables(0).Rows(215).Item(3)) * myDefinitions.Parameter_array_1_6(200, 5)
            myDefinitions.Parameter_array_1_6(201, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(216).Item(3), 22)
            myDefinitions.Parameter_array_1_6(202, 0) = (frmMain.DataSet_string.Tables(0).Rows(217).Item(3)) * myDefinitions.Parameter_array_1_6(202, 5)
            myDefinitions.Parameter_array_1_6(203, 0) = (frmMain.DataSet_string.Tables(0).Rows(218).Item(3)) * myDefinitions.Parameter_array_1_6(203, 5)
            myDefinitions.Parameter_array_1_6(204, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219).Item(3), 19)
            myDefinitions.Parameter_array_1_6(205, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 34)
            myDefinitions.Parameter_array_1_6(206, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 23)
            myDefinitions.Parameter_array_1_6(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222).Item(3))
            myDefinitions.Parameter_array_1_6(208, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223).Item(3), 22)
            myDefinitions.Parameter_array_1_6(209, 0) = (frmMain.DataSet_string.Tables(0).Rows(224).Item(3)) * myDefinitions.Parameter_array_1_6(209, 5)
            myDefinitions.Parameter_array_1_6(210, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 22)
            myDefinitions.Parameter_array_1_6(211, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 22)
            myDefinitions.Parameter_array_1_6(212, 0) = (frmMain.DataSet_string.Tables(0).Rows(227).Item(3)) * myDefinitions.Parameter_array_1_6(212, 5)
            myDefinitions.Parameter_array_1_6(213, 0) = (frmMain.DataSet_string.Tables(0).Rows(228).Item(3)) * myDefinitions.Parameter_array_1_6(213, 5)
            myDefinitions.Parameter_array_1_6(214, 0) = (frmMain.DataSet_string.Tables(0).Rows(229).Item(3)) * myDefinitions.Parameter_array_1_6(214, 5)
            myDefinitions.Parameter_array_1_6(215, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 37)
            myDefinitions.Parameter_array_1_6(216, 0) = (frmMain.DataSet_string.Tables(0).Rows(231).Item(3)) * myDefinitions.Parameter_array_1_6(216, 5)
            myDefinitions.Parameter_array_1_6(217, 0) = (frmMain.DataSet_string.Tables(0).Rows(232).Item(3)) * myDefinitions.Parameter_array_1_6(217, 5)
            myDefinitions.Parameter_array_1_6(218, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 22)
            myDefinitions.Parameter_array_1_6(219, 0) = (frmMain.DataSet_string.Tables(0).Rows(234).Item(3)) * myDefinitions.Parameter_array_1_6(219, 5)
            myDefinitions.Parameter_array_1_6(220, 0) = (frmMain.DataSet_string.Tables(0).Rows(235).Item(3)) * myDefinitions.Parameter_array_1_6(220, 5)
            myDefinitions.Parameter_array_1_6(221, 0) = (frmMain.DataSet_string.Tables(0).Rows(236).Item(3)) * myDefinitions.Parameter_array_1_6(221, 5)
            myDefinitions.Parameter_array_1_6(222, 0) = (frmMain.DataSet_string.Tables(0).Rows(237).Item(3)) * myDefinitions.Parameter_array_1_6(222, 5)
            myDefinitions.Parameter_array_1_6(223, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 23)
            myDefinitions.Parameter_array_1_6(224, 0) = (frmMain.DataSet_string.Tables(0).Rows(239).Item(3)) * myDefinitions.Parameter_array_1_6(224, 5)
            myDefinitions.Parameter_array_1_6(225, 0) = (frmMain.DataSet_string.Tables(0).Rows(240).Item(3)) * myDefinitions.Parameter_array_1_6(225, 5)
            myDefinitions.Parameter_array_1_6(226, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(241).Item(3), 23)
            myDefinitions.Parameter_array_1_6(227, 0) = (frmMain.DataSet_string.Tables(0).Rows(242).Item(3)) * myDefinitions.Parameter_array_1_6(227, 5)
            myDefinitions.Parameter_array_1_6(228, 0) = (frmMain.DataSet_string.Tables(0).Rows(243).Item(3)) * myDefinitions.Parameter_array_1_6(228, 5)
            myDefinitions.Parameter_array_1_6(229, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244).Item(3), 23)
            myDefinitions.Parameter_array_1_6(230, 0) = (frmMain.DataSet_string.Tables(0).Rows(245).Item(3)) * myDefinitions.Parameter_array_1_6(230, 5)
            myDefinitions.Parameter_array_1_6(231, 0) = (frmMain.DataSet_string.Tables(0).Rows(246).Item(3)) * myDefinitions.Parameter_array_1_6(231, 5)
            myDefinitions.Parameter_array_1_6(232, 0) = (frmMain.DataSet_string.Tables(0).Rows(247).Item(3)) * myDefinitions.Parameter_array_1_6(232, 5)
            myDefinitions.Parameter_array_1_6(233, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(248).Item(3), 22)
            myDefinitions.Parameter_array_1_6(234, 0) = (frmMain.DataSet_string.Tables(0).Rows(249).Item(3)) * myDefinitions.Parameter_array_1_6(234, 5)
            myDefinitions.Parameter_array_1_6(235, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250).Item(3), 25)
            myDefinitions.Parameter_array_1_6(236, 0) = (frmMain.DataSet_string.Tables(0).Rows(251).Item(3)) * myDefinitions.Parameter_array_1_6(236, 5)
            myDefinitions.Parameter_array_1_6(237, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252).Item(3), 25)
            myDefinitions.Parameter_array_1_6(238, 0) = (frmMain.DataSet_string.Tables(0).Rows(253).Item(3)) * myDefinitions.Parameter_array_1_6(238, 5)
            myDefinitions.Parameter_array_1_6(239, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 25)
            myDefinitions.Parameter_array_1_6(240, 0) = (frmMain.DataSet_string.Tables(0).Rows(255).Item(3)) * myDefinitions.Parameter_array_1_6(240, 5)
            ' This is another unscaled slot, 241 from row 256. Its neighbours 240 and 242 are
            ' converted differently, so each slot's conversion has to be checked on its own.
            myDefinitions.Parameter_array_1_6(241, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3))
            myDefinitions.Parameter_array_1_6(242, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 34)
            myDefinitions.Parameter_array_1_6(243, 0) = MyFunctions.GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258).Item(3), 41)
            ' Slots 244 to 248 come from rows 259 to 263, each copied as a plain Double.
            myDefinitions.Parameter_array_1_6(244, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3))
            myDefinitions.Parameter_array_1_6(245, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3))
            myDefinitions.Parameter_array_1_6(246, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261).Item(3))
            myDefinitions.Parameter_array_1_6(247, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3))
            myDefinitions.Parameter_array_1_6(248, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263).Item(3))
            myDefinitions.Parameter_array_1_6(249, 0) = (frmMain.DataSet_string.Tables(0).Rows(264).Item(3)) * myDefinitions.Parameter_array_1_6(249, 5)
            myDefinitions.Parameter_array_1_6(250, 0) = (frmMain.DataSet_string.Tables(0).Rows(265).Item(3)) * myDefinitions.Parameter_array_1_6(250, 5)
            myDefinitions.Parameter_array_1_6(251, 0) = (frmMain.DataSet_string.Tables(0).Rows(266).Item(3)) * myDefinitions.Parameter_array_1_6(251, 5)
            myDefinitions.Parameter_array_1_6(252, 0) = (frmMain.DataSet_string.Tables(0).Rows(267).Item(3)) * myDefinitions.Parameter_array_1_6(252, 5)
            myDefinitions.Parameter_array_1_6(253, 0) = (frmMain.DataSet_string.Tables(0).Rows(268).Item(3)) * myDefinitions.Parameter_array_1_6(253, 5)
            myDefinitions.Parameter_array_1_6(254, 0) = (frmMain.DataSet_string.Tables(0).Rows(269).Item(3)) * myDefinitions.Parameter_array_1_6(254, 5)
            myDefinitions.Parameter_array_1_6(255, 0) = (frmMain.DataSet_string.Tables(0).Rows(270).Item(3)) * myDefinitions.Parameter_array_1_6(255, 5)
            ' Slot 256 is the last of the unscaled Double slots.
            myDefinitions.Parameter_array_1_6(256, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3))
            myDefinitions.Parameter_array_1_6(257, 0) = (frmMain.DataSet_string.Tables(0).Rows(272).Item(3)) * myDefinitions.Parameter_array_1_6(257, 5)
            myDefinitions.Parameter_array_1_6(258, 0) = (frmMain.DataSet_string.Tables(0).Rows(273).Item(3)) * myDefinitions.Parameter_array_1_6(258, 5)
            myDefinitions.Parameter_array_1_6(259, 0) = (frmMain.DataSet_string.Tables(0).Rows(274).Item(3)) * myDefinitions.Parameter_array_1_6(259, 5)
            myDefinitions.Parameter_array_1_6(260, 0) = (frmMain.DataSet_string.Tables(0).Rows(275).Item(3)) * myDefinitions.Parameter_array_1_6(260, 5)
            myDefinitions.Parameter_array_1_6(261, 0) = (frmMain.DataSet_string.Tables(0).Rows(276).Item(3)) * myDefinitions.Parameter_array_1_6(261, 5)
            myDefinitions.Parameter_array_1_6(262, 0) = (frmMain.DataSet_string.Tables(0).Rows(277).Item(3)) * myDefinitions.Parameter_array_1_6(262, 5)
            myDefinitions.Parameter_array_1_6(263, 0) = (frmMain.DataSet_string.Tables(0).Rows(278).Item(3)) * myDefinitions.Parameter_array_1_6(263, 5)

            ' Slots 264 to 269 multiply the cell by the multiplier with late binding first and
            ' then pass the product to Convert.ToUInt16. The product is therefore rounded to the
            ' nearest whole number, and a result outside 0 to 65535 throws.
            myDefinitions.Parameter_array_1_6(264, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * myDefinitions.Parameter_array_1_6(264, 5))
            myDefinitions.Parameter_array_1_6(265, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(280).Item(3) * myDefinitions.Parameter_array_1_6(265, 5))
            myDefinitions.Parameter_array_1_6(266, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * myDefinitions.Parameter_array_1_6(266, 5))
            myDefinitions.Parameter_array_1_6(267, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * myDefinitions.Parameter_array_1_6(267, 5))
            myDefinitions.Parameter_array_1_6(268, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * myDefinitions.Parameter_array_1_6(268, 5))
            myDefinitions.Parameter_array_1_6(269, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * myDefinitions.Parameter_array_1_6(269, 5))

            'Serial Number
            SerialNumber = frmMain.DataSet_string.Tables(0).Rows(8).Item(3).ToString
            ' The serial number from row 8 fills slots 270 to 281 with the UTF-16 code of each of
            ' its first 12 characters. A letter "A" is stored as 65. A serial shorter than 12
            ' characters makes ElementAt throw, and characters after the twelfth are ignored.
            For loop_var = 0 To 11
                ' Unlike the phone numbers below, no 48 is subtracted here, so letters and digits
                ' keep their full character codes.
                myDefinitions.Parameter_array_1_6(270 + loop_var, 0) = AscW(SerialNumber.ElementAt(loop_var))
            Next

            'Phone Numbers
            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(9).Item(3).ToString
            For loop_var = 0 To 9
                ' Subtracting 48, the code of "0", turns each digit character into its value, so
                ' "7" is stored as 7. Exactly ten characters are read, into slots 282..291. The
                ' next two phone numbers fill 292..301 and 302..311. A shorter string makes
                ' ElementAt throw.
                myDefinitions.Parameter_array_1_6(282 + loop_var, 0) = AscW(PhoneNumber.ElementAt(loop_var)) - 48

            Next
            ' For each of the three phone numbers only the first ten characters are read, so
            ' anything after the tenth character is dropped without an error.
            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(10).Item(3).ToString
            For loop_var = 0 To 9
                ' The second phone number, from row 10, goes into slots 292..301.
                myDefinitions.Parameter_array_1_6(292 + loop_var, 0) = AscW(PhoneNumber.ElementAt(loop_var)) - 48

            Next
            ' Row 11 holds the last of the three phone numbers. Rows 9 to 11 are consecutive, so
            ' the three numbers fill slots 282 to 311 with no gap.
            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(11).Item(3).ToString
            For loop_var = 0 To 9
                ' The third phone number, from row 11, goes into slots 302..311. This ends
                ' just below slot 312, which holds the I2t value.
                myDefinitions.Parameter_array_1_6(302 + loop_var, 0) = AscW(PhoneNumber.ElementAt(loop_var)) - 48

            Next


            'Set any min = value
            For loop_var = 0 To 312
                ' Column 1 is made equal to column 0 for all 313 slots, from 0 to 312. This loop
                ' must stay after every column 0 assignment, or column 1 would keep older values.
                ' The bound of 312 includes the I2t slot, which is written out of order.
                myDefinitions.Parameter_array_1_6(loop_var, 1) = myDefinitions.Parameter_array_1_6(loop_var, 0)
            Next

            'Erase the string of digital inputs
            For loop_var = 0 To 9
                ' Each label is reset to exactly 20 spaces before a name is placed in it. The
                ' fixed width is what the Remove and Insert steps below depend on. A shorter new
                ' name therefore cannot leave characters from an earlier one.
                myDefinitions.Aux_Inputs_Strings(loop_var) = "                    "
            Next

            'Insert the relay names in the character array
            Dim Line As String
            ' Starting_Letter is an Integer, so the Double result of Line.Length / 2 is rounded,
            ' with halves going to the even number. A 5-character name gives 2.5, which becomes 2.
            ' A 7-character name gives 3.5, which becomes 4.
            Dim Starting_Letter As Integer

            ' Labels 0 to 4 come from rows 30, 36, 42, 48 and 54, the name rows skipped by the
            ' five relay blocks.
            Line = frmMain.DataSet_string.Tables(0).Rows(30).Item(3).ToString   'In string array, [3] is the description
            ' Together with the next line, this centres the name in 20 characters. For "Pump", the
            ' length is 4, so the half is 2 and the start is 10 - 2 = 8, which leaves 8 spaces on
            ' each side.
            Starting_Letter = Line.Length / 2
            Starting_Letter = 10 - Starting_Letter
            ' Remove takes out as many spaces as the name has characters, and Insert then puts the
            ' name in their place, so the label stays 20 long. A name of 21 or more characters
            ' gives a start of 0 but needs more than 20 characters to remove, so Remove throws. An
            ' empty name removes and inserts nothing.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(Starting_Letter, Line.Length)
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(Starting_Letter, Line)

            Line = frmMain.DataSet_string.Tables(0).Rows(36).Item(3).ToString
            Starting_Letter = Line.Length / 2
            Starting_Letter = 10 - Starting_Letter
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(Starting_Letter, Line.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(Starting_Letter, Line)

            Line = frmMain.DataSet_string.Tables(0).Rows(42).Item(3).ToString
            Starting_Letter = Line.Length / 2
            Starting_Letter = 10 - Starting_Letter
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(Starting_Letter, Line.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(Starting_Letter, Line)

            Line = frmMain.DataSet_string.Tables(0).Rows(48).Item(3).ToString
            Starting_Letter = Line.Length / 2
            Starting_Letter = 10 - Starting_Letter
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(Starting_Letter, Line.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(Starting_Letter, Line)

            Line = frmMain.DataSet_string.Tables(0).Rows(54).Item(3).ToString
            Starting_Letter = Line.Length / 2
            Starting_Letter = 10 - Starting_Letter
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(Starting_Letter, Line.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(Starting_Letter, Line)

            ' Labels 5, 6 and 7 come from rows 61, 68 and 75, the name rows skipped in the three
            ' analog input groups.
            Line = frmMain.DataSet_string.Tables(0).Rows(61).Item(3).ToString
            Starting_Letter = Line.Length / 2
            Starting_Letter = 10 - Starting_Letter
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(Starting_Letter, Line.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(Starting_Letter, Line)

            Line = frmMain.DataSet_string.Tables(0).Rows(68).Item(3).ToString
            Starting_Letter = Line.Length / 2
            Starting_Letter = 10 - Starting_Letter
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(Starting_Letter, Line.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(Starting_Letter, Line)

            Line = frmMain.DataSet_string.Tables(0).Rows(75).Item(3).ToString
            Starting_Letter = Line.Length / 2
            Starting_Letter = 10 - Starting_Letter
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(Starting_Letter, Line.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(Starting_Letter, Line)

            ' Label 8 takes row 7, out of the order of the other labels.
            Line = frmMain.DataSet_string.Tables(0).Rows(7).Item(3).ToString
            Starting_Letter = Line.Length / 2
            Starting_Letter = 10 - Starting_Letter
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(Starting_Letter, Line.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(Starting_Letter, Line)

            ' Label 9 takes row 145, the row just before the digital input pairs that start at row
            ' 146.
            Line = frmMain.DataSet_string.Tables(0).Rows(145).Item(3).ToString
            Starting_Letter = Line.Length / 2
            Starting_Letter = 10 - Starting_Letter
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(Starting_Letter, Line.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(Starting_Letter, Line)

        Catch ex As Exception
            ' Any exception in the block comes here and shows the same message. Causes include a
            ' missing row, non-numeric text in a numeric cell, a value outside 0..65535 in a
            ' UInt16 conversion, a short serial or phone number, or an over-long label. Array
            ' slots written before the failing statement keep their new values. Later slots, the
            ' min copy and the labels are not updated.
            MsgBox("The configuration file is corrupted.", vbExclamation)
            Return False
        End Try

        ' Returns True only when the Try block finished; a failure returns False from the Catch
        ' after the message box.
        Return True

    End Function

End Class
