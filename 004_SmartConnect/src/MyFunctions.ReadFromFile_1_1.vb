Partial Public Class MyFunctions

    '--------------------------------------------------------------------------------------
    'Read From File_1_1
    '--------------------------------------------------------------------------------------
    Friend Shared Function ReadFromFile_1_1() As Boolean

        ' Reads column 3 of the rows of the first table in frmMain.DataSet_string into column 0 of
        ' myDefinitions.Parameter_array_1_1. Numeric rows are multiplied by the factor in column 5
        ' of the same slot. Option rows go through GetIntegerFromString. Slot and row numbers
        ' differ, and each block below notes the offset.
        Try

            ' The starting text is never read: row 8 replaces it before the character loop, so
            ' only the file's own value reaches slots 270 to 281.
            Dim EngineId As String = "ABC123DE4567"
            ' Reused in turn for rows 9, 10 and 11. The starting text is overwritten before each
            ' read and never reaches the array.
            Dim PhoneNumber As String = "0000000000"

            'Rename "Energise to stop" ==> "Stop solenoid" -->modification to respect the specification
            For Each Row In frmMain.DataSet_string.Tables(0).Rows
                ' Only exact, case-sensitive matches are replaced. The rename runs before any row
                ' is converted, so the text-to-code lookups below see the new text.
                If Row(3).Equals("Energise to stop") Then
                    ' The write goes into the shared table in frmMain.DataSet_string, not into a
                    ' copy. The new text therefore stays there after this method returns, even
                    ' when a later row makes the load fail.
                    Row(3) = "Stop solenoid"
                End If
            Next

            '-------------------------------------------------------------------------------------------------------    
            myDefinitions.Parameter_array_1_1(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(0)(3), 21)
            ' The second argument differs from row to row and must stay paired with the row it is
            ' read with. Moving a row to another slot means moving its argument too.
            myDefinitions.Parameter_array_1_1(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1)(3), 33)
            ' Slots 0 to 6 read the row with the same index. Slots 5 and 7 onward break that
            ' match, as the comments further down note.
            myDefinitions.Parameter_array_1_1(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 22)
            ' Passes the same second argument, 22, as slots 2, 4 and 6 and later option slots such
            ' as 12, 15 and 16.
            myDefinitions.Parameter_array_1_1(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 22)
            ' Last of the three consecutive slots that pass 22. Slot 5 is scaled instead, and slot
            ' 6 goes back to 22.
            myDefinitions.Parameter_array_1_1(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4)(3), 22)
            ' Scaled by the factor in column 5, so "12.5" with a factor of 10 stores 125.
            ' Convert.ToUInt16 rounds halves to even. It throws for results below 0 or above
            ' 65535, which lands in the Catch. The text is parsed with the current culture's
            ' decimal separator.
            myDefinitions.Parameter_array_1_1(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(5)(3)) * myDefinitions.Parameter_array_1_1(5, 5))
            ' Last slot whose row index equals the slot number. The next line jumps to row 12
            ' because rows 7 to 11 are read elsewhere.
            myDefinitions.Parameter_array_1_1(6, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6)(3), 22)

            ' Rows 7 to 11 are not read here. Row 7 is label 8 below, row 8 is the 12-character
            ' text, and rows 9 to 11 are the digit strings. From slot 7 to slot 23 the row index
            ' is the slot plus 5.
            myDefinitions.Parameter_array_1_1(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12)(3), 39)
            ' Like slot 5, this goes through Convert.ToUInt16, so a negative result fails the
            ' whole load. This method reads column 5 but never writes it, so each slot's factor
            ' must already be set before the call.
            myDefinitions.Parameter_array_1_1(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13)(3)) * myDefinitions.Parameter_array_1_1(8, 5))
            ' Argument 40 appears only on this slot, and 39 only on slot 7.
            myDefinitions.Parameter_array_1_1(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14)(3), 40)
            ' Argument 23 recurs on slots 13 and 23 and on several slots from 164 onward.
            myDefinitions.Parameter_array_1_1(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15)(3), 23)
            myDefinitions.Parameter_array_1_1(11, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16)(3) * myDefinitions.Parameter_array_1_1(11, 5)))
            ' Option slot between two scaled slots. The row index is still the slot plus 5.
            myDefinitions.Parameter_array_1_1(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17)(3), 22)
            myDefinitions.Parameter_array_1_1(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18)(3), 23)
            ' Scaled like slot 11. For example, "3.4" with a factor of 10 gives 34.
            myDefinitions.Parameter_array_1_1(14, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19)(3) * myDefinitions.Parameter_array_1_1(14, 5)))
            myDefinitions.Parameter_array_1_1(15, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20)(3), 22)
            myDefinitions.Parameter_array_1_1(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21)(3), 22)
            ' Row 22 is scaled by the factor stored in column 5 of slot 17. For example, "0.5"
            ' with a factor of 100 gives 50.
            myDefinitions.Parameter_array_1_1(17, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22)(3) * myDefinitions.Parameter_array_1_1(17, 5)))
            myDefinitions.Parameter_array_1_1(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23)(3), 22)
            myDefinitions.Parameter_array_1_1(19, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24)(3) * myDefinitions.Parameter_array_1_1(19, 5)))
            ' Two scaled slots in a row, 19 and 20, from rows 24 and 25.
            myDefinitions.Parameter_array_1_1(20, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(25)(3) * myDefinitions.Parameter_array_1_1(20, 5)))
            myDefinitions.Parameter_array_1_1(21, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26)(3), 22)
            ' Scaled slot 22 from row 27. The factor comes from the slot, not the row.
            myDefinitions.Parameter_array_1_1(22, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27)(3) * myDefinitions.Parameter_array_1_1(22, 5)))
            ' Last slot of the plus-5 run. The next block starts at row 29 for slot 24.
            myDefinitions.Parameter_array_1_1(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28)(3), 23)

            ' Five groups of five slots, 24 to 48, taken from blocks of six rows, 29 to 58. The
            ' second row of each block, 30 + 6 * i, is skipped because it is the label read below
            ' into Aux_Inputs_Strings(0) to (4). For i = 2, slots 34 to 38 read rows 41 and 43 to
            ' 46.
            For i = 0 To 4

                ' For i = 0 this reads row 29 into slot 24. For i = 4 it reads row 53 into slot
                ' 44. The first slot of each group passes argument 2.
                myDefinitions.Parameter_array_1_1(24 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * i)(3), 2)
                ' Reads the row right after the skipped label row. For i = 1 that is row 37 into
                ' slot 30. Argument 29 is also used by slots 51, 57 and 63.
                myDefinitions.Parameter_array_1_1(25 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 6 * i)(3), 29)
                ' Third slot of each group. Argument 24 is shared with slots 52, 58, 64, 129, 184
                ' and 185.
                myDefinitions.Parameter_array_1_1(26 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * i)(3), 24)
                ' Fourth slot of each group, with argument 6. The same argument is used in the
                ' later groups on slots 53, 59 and 65.
                myDefinitions.Parameter_array_1_1(27 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(33 + 6 * i)(3), 6)
                ' The factor index moves with the slot, so i = 0 uses column 5 of slot 28 and i =
                ' 4 uses column 5 of slot 48.
                myDefinitions.Parameter_array_1_1(28 + 5 * i, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(34 + 6 * i)(3) * myDefinitions.Parameter_array_1_1(28 + 5 * i, 5)))

            Next

            ' Slots 127 to 131 come from rows 140 to 144, ahead of the slots in between, which are
            ' filled further down.
            myDefinitions.Parameter_array_1_1(127, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(140)(3), 10)
            ' Across slots 127 to 131, the row index is the slot plus 13.
            myDefinitions.Parameter_array_1_1(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(141)(3), 13)
            ' Slot 129 passes 24, the same argument as the third slot of each group of five.
            myDefinitions.Parameter_array_1_1(129, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(142)(3), 24)
            ' Scaled. Like the other CInt slots, a result outside the Int32 range raises an
            ' exception and lands in the Catch.
            myDefinitions.Parameter_array_1_1(130, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(143)(3) * myDefinitions.Parameter_array_1_1(130, 5)))
            ' Last slot filled out of order. The code resumes at slot 49 and fills the slots in
            ' between.
            myDefinitions.Parameter_array_1_1(131, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(144)(3) * myDefinitions.Parameter_array_1_1(131, 5)))

            ' Three more groups of the same kind fill slots 49 to 66 from rows 59 to 79. Rows 61,
            ' 68 and 75 are skipped as the labels for Aux_Inputs_Strings(5) to (7).
            myDefinitions.Parameter_array_1_1(49, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59)(3), 7)
            ' Each of the three blocks starts with a leading slot that passes 7, 8 or 9. It is
            ' followed by a slot passing 2, a skipped label row, and then the same 29, 24, 6 and
            ' scaled sequence as the first five groups.
            myDefinitions.Parameter_array_1_1(50, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60)(3), 2)

            ' The row index jumps from 60 to 62 here because row 61 is label 5. From slot 51 to
            ' slot 56, the row index is the slot plus 11.
            myDefinitions.Parameter_array_1_1(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62)(3), 29)
            myDefinitions.Parameter_array_1_1(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63)(3), 24)
            myDefinitions.Parameter_array_1_1(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(64)(3), 6)
            ' Scaled value that closes the first extra group. Its factor comes from column 5 of
            ' slot 54.
            myDefinitions.Parameter_array_1_1(54, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65)(3) * myDefinitions.Parameter_array_1_1(54, 5)))
            ' Leading slot of the second block, passing 8. It sits at the end of the first block's
            ' row run, in row 66.
            myDefinitions.Parameter_array_1_1(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(66)(3), 8)

            ' Row 67 is read just before label row 68, so from slot 57 onward the row index is the
            ' slot plus 12.
            myDefinitions.Parameter_array_1_1(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67)(3), 2)
            myDefinitions.Parameter_array_1_1(57, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69)(3), 29)
            myDefinitions.Parameter_array_1_1(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(70)(3), 24)
            myDefinitions.Parameter_array_1_1(59, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71)(3), 6)
            ' Closing scaled value of the second block, from row 72.
            myDefinitions.Parameter_array_1_1(60, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(72)(3) * myDefinitions.Parameter_array_1_1(60, 5)))

            ' Leading slot of the third block, passing 9.
            myDefinitions.Parameter_array_1_1(61, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73)(3), 9)
            myDefinitions.Parameter_array_1_1(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74)(3), 2)
            ' The row index jumps from 74 to 76 here because row 75 is label 7. From here to slot
            ' 66, the row index is the slot plus 13.
            myDefinitions.Parameter_array_1_1(63, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(76)(3), 29)
            myDefinitions.Parameter_array_1_1(64, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(77)(3), 24)
            myDefinitions.Parameter_array_1_1(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(78)(3), 6)
            ' Last slot of the three blocks. The next row, 80, starts the runs of ten pairs in the
            ' second loop below.
            myDefinitions.Parameter_array_1_1(66, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(79)(3) * myDefinitions.Parameter_array_1_1(66, 5)))

            '-------------------------------------------------------------------------------------------------------
            For i = 0 To 5

                ' Six pairs fill slots 132 to 143 from rows 146 to 157. Row 145, just before them,
                ' is label 9.
                myDefinitions.Parameter_array_1_1(132 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146 + 2 * i)(3), 15)
                ' Arguments 15 and 30 alternate, so even slots 132 to 142 pass 15 and odd slots
                ' 133 to 143 pass 30. For i = 5 the pair is slots 142 and 143 from rows 156 and
                ' 157.
                myDefinitions.Parameter_array_1_1(133 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(147 + 2 * i)(3), 30)

            Next

            '------------------------------------------------------
            For i = 0 To 9
                ' Three runs of ten pairs: slots 67 to 86 from rows 80 to 99, slots 87 to 106 from
                ' rows 100 to 119, and slots 107 to 126 from rows 120 to 139. All go through
                ' Convert.ToUInt16, so a negative or over-65535 scaled value fails the whole load.
                myDefinitions.Parameter_array_1_1(67 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80 + 2 * i)(3)) * myDefinitions.Parameter_array_1_1(67 + 2 * i, 5))
                ' In all three runs the row index is the slot plus 13. For i = 9, slot 86 reads
                ' row 99.
                myDefinitions.Parameter_array_1_1(68 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81 + 2 * i)(3)) * myDefinitions.Parameter_array_1_1(68 + 2 * i, 5))

                ' Second run. For i = 0 it reads rows 100 and 101 into slots 87 and 88.
                myDefinitions.Parameter_array_1_1(87 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100 + 2 * i)(3)) * myDefinitions.Parameter_array_1_1(87 + 2 * i, 5))
                ' Each slot is scaled by its own factor, so the two members of a pair can use
                ' different factors.
                myDefinitions.Parameter_array_1_1(88 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + 2 * i)(3)) * myDefinitions.Parameter_array_1_1(88 + 2 * i, 5))

                ' Third run. It ends with slots 125 and 126, which read rows 138 and 139.
                myDefinitions.Parameter_array_1_1(107 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(120 + 2 * i)(3)) * myDefinitions.Parameter_array_1_1(107 + 2 * i, 5))
                ' The slot before 127 is the last one filled in this loop. Slots 127 to 131 were
                ' filled earlier from rows 140 to 144.
                myDefinitions.Parameter_array_1_1(108 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(121 + 2 * i)(3)) * myDefinitions.Parameter_array_1_1(108 + 2 * i, 5))

            Next

            '----------------------------------------------

            myDefinitions.Parameter_array_1_1(144, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158)(3) * myDefinitions.Parameter_array_1_1(144, 5)))
            ' From here to slot 180 the row index is the slot plus 14.
            myDefinitions.Parameter_array_1_1(145, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159)(3) * myDefinitions.Parameter_array_1_1(145, 5)))
            ' Slots 144 to 157 are fourteen scaled values in a row, each with its own factor from
            ' column 5.
            myDefinitions.Parameter_array_1_1(146, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(160)(3) * myDefinitions.Parameter_array_1_1(146, 5)))
            myDefinitions.Parameter_array_1_1(147, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(161)(3) * myDefinitions.Parameter_array_1_1(147, 5)))
            myDefinitions.Parameter_array_1_1(148, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162)(3) * myDefinitions.Parameter_array_1_1(148, 5)))
            ' Scaled like its neighbours. "1.25" with a factor of 4 gives 5.
            myDefinitions.Parameter_array_1_1(149, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163)(3) * myDefinitions.Parameter_array_1_1(149, 5)))
            myDefinitions.Parameter_array_1_1(150, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164)(3) * myDefinitions.Parameter_array_1_1(150, 5)))
            myDefinitions.Parameter_array_1_1(151, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165)(3) * myDefinitions.Parameter_array_1_1(151, 5)))
            ' Continues the scaled run. The row index is the slot plus 14.
            myDefinitions.Parameter_array_1_1(152, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166)(3) * myDefinitions.Parameter_array_1_1(152, 5)))
            myDefinitions.Parameter_array_1_1(153, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(167)(3) * myDefinitions.Parameter_array_1_1(153, 5)))
            myDefinitions.Parameter_array_1_1(154, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168)(3) * myDefinitions.Parameter_array_1_1(154, 5)))
            ' A cell that holds no number throws during the multiplication, before CInt runs.
            myDefinitions.Parameter_array_1_1(155, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(169)(3) * myDefinitions.Parameter_array_1_1(155, 5)))
            myDefinitions.Parameter_array_1_1(156, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170)(3) * myDefinitions.Parameter_array_1_1(156, 5)))
            ' Last slot of the scaled run. Slot 158 returns to an option lookup.
            myDefinitions.Parameter_array_1_1(157, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171)(3) * myDefinitions.Parameter_array_1_1(157, 5)))
            ' Argument 31 is also used by the odd slots 165 to 179.
            myDefinitions.Parameter_array_1_1(158, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(172)(3), 31)
            ' Stores half the file value minus one, rounded by CInt to the nearest even integer on
            ' a tie. "8" gives 3, "7" gives 2.5 and so 2, and "9" gives 3.5 and so 4.
            myDefinitions.Parameter_array_1_1(159, 0) = CInt(Convert.ToDouble((frmMain.DataSet_string.Tables(0).Rows(173)(3) / 2) - 1))
            ' Argument 19 is shared with slot 204.
            myDefinitions.Parameter_array_1_1(160, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(174)(3), 19)
            ' Slots 161 and 162 are scaled from rows 175 and 176.
            myDefinitions.Parameter_array_1_1(161, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(175)(3) * myDefinitions.Parameter_array_1_1(161, 5)))
            myDefinitions.Parameter_array_1_1(162, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(176)(3) * myDefinitions.Parameter_array_1_1(162, 5)))
            ' Argument 34 is also used by slots 205 and 242.
            myDefinitions.Parameter_array_1_1(163, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(177)(3), 34)
            ' Argument 23 again, as on slots 10 and 13.
            myDefinitions.Parameter_array_1_1(164, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178)(3), 23)
            ' From slot 165 to slot 180 the slots alternate: odd slots pass 31 and even slots are
            ' scaled.
            myDefinitions.Parameter_array_1_1(165, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(179)(3), 31)
            myDefinitions.Parameter_array_1_1(166, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(180)(3) * myDefinitions.Parameter_array_1_1(166, 5)))
            myDefinitions.Parameter_array_1_1(167, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(181)(3), 31)
            ' Scaled half of the pair made with slot 167.
            myDefinitions.Parameter_array_1_1(168, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182)(3) * myDefinitions.Parameter_array_1_1(168, 5)))
            myDefinitions.Parameter_array_1_1(169, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(183)(3), 31)
            myDefinitions.Parameter_array_1_1(170, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(184)(3) * myDefinitions.Parameter_array_1_1(170, 5)))
            ' Option half of the next pair. The row index is still the slot plus 14.
            myDefinitions.Parameter_array_1_1(171, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185)(3), 31)
            myDefinitions.Parameter_array_1_1(172, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(186)(3) * myDefinitions.Parameter_array_1_1(172, 5)))
            myDefinitions.Parameter_array_1_1(173, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(187)(3), 31)
            ' Scaled, from row 188.
            myDefinitions.Parameter_array_1_1(174, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(188)(3) * myDefinitions.Parameter_array_1_1(174, 5)))
            myDefinitions.Parameter_array_1_1(175, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189)(3), 31)
            myDefinitions.Parameter_array_1_1(176, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(190)(3) * myDefinitions.Parameter_array_1_1(176, 5)))
            ' Option slot 177, from row 191.
            myDefinitions.Parameter_array_1_1(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191)(3), 31)
            myDefinitions.Parameter_array_1_1(178, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(192)(3) * myDefinitions.Parameter_array_1_1(178, 5)))
            myDefinitions.Parameter_array_1_1(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193)(3), 31)
            ' Last slot of the plus-14 run. The next row, 195, goes to slot 312 instead of slot
            ' 181.
            myDefinitions.Parameter_array_1_1(180, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(194)(3) * myDefinitions.Parameter_array_1_1(180, 5)))

            '------------------------------------
            myDefinitions.Parameter_array_1_1(312, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195)(3) * myDefinitions.Parameter_array_1_1(312, 5)))
            ' Row 195, on the line above, goes to slot 312, the last one copied below. From this
            ' line to slot 269 the row index is the slot plus 15.
            myDefinitions.Parameter_array_1_1(181, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196)(3) * myDefinitions.Parameter_array_1_1(181, 5)))
            ' Because row 195 went to slot 312, each slot here reads the row 15 above its own
            ' number.
            myDefinitions.Parameter_array_1_1(182, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197)(3) * myDefinitions.Parameter_array_1_1(182, 5)))
            ' Scaled, the third of three in a row before the two option slots.
            myDefinitions.Parameter_array_1_1(183, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198)(3) * myDefinitions.Parameter_array_1_1(183, 5)))

            ' Slots 184 and 185 both pass argument 24, as the third slot of each group of five
            ' does.
            myDefinitions.Parameter_array_1_1(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199)(3), 24)
            myDefinitions.Parameter_array_1_1(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200)(3), 24)
            ' Scaled slots 186 to 190 follow, from rows 201 to 205.
            myDefinitions.Parameter_array_1_1(186, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201)(3) * myDefinitions.Parameter_array_1_1(186, 5)))
            myDefinitions.Parameter_array_1_1(187, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202)(3) * myDefinitions.Parameter_array_1_1(187, 5)))
            myDefinitions.Parameter_array_1_1(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203)(3) * myDefinitions.Parameter_array_1_1(188, 5)))
            ' Scaled value from row 204.
            myDefinitions.Parameter_array_1_1(189, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204)(3) * myDefinitions.Parameter_array_1_1(189, 5)))
            '------------------------
            myDefinitions.Parameter_array_1_1(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205)(3) * myDefinitions.Parameter_array_1_1(190, 5)))
            ' Option slot with argument 23, between scaled slot 190 and option slot 192.
            myDefinitions.Parameter_array_1_1(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206)(3), 23)

            ' Argument 22 again. It is also used by slots 195, 198 and 201.
            myDefinitions.Parameter_array_1_1(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207)(3), 22)
            ' Scaled slots 193 and 194 from rows 208 and 209.
            myDefinitions.Parameter_array_1_1(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208)(3) * myDefinitions.Parameter_array_1_1(193, 5)))
            myDefinitions.Parameter_array_1_1(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209)(3) * myDefinitions.Parameter_array_1_1(194, 5)))

            ' Option slot 195 from row 210. It starts a run of one option slot followed by two
            ' scaled slots, repeated up to slot 203.
            myDefinitions.Parameter_array_1_1(195, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210)(3), 22)
            myDefinitions.Parameter_array_1_1(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211)(3) * myDefinitions.Parameter_array_1_1(196, 5)))
            ' Second scaled slot of the 195 to 197 triple.
            myDefinitions.Parameter_array_1_1(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212)(3) * myDefinitions.Parameter_array_1_1(197, 5)))
            myDefinitions.Parameter_array_1_1(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(213)(3), 22)
            ' Scaled, from row 214.
            myDefinitions.Parameter_array_1_1(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214)(3) * myDefinitions.Parameter_array_1_1(199, 5)))
            myDefinitions.Parameter_array_1_1(200, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215)(3) * myDefinitions.Parameter_array_1_1(200, 5)))
            ' Last option slot of the repeating triples. Slots 202 and 203 close the run.
            myDefinitions.Parameter_array_1_1(201, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(216)(3), 22)
            myDefinitions.Parameter_array_1_1(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217)(3) * myDefinitions.Parameter_array_1_1(202, 5)))
            myDefinitions.Parameter_array_1_1(203, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218)(3) * myDefinitions.Parameter_array_1_1(203, 5)))
            ' Three option slots in a row follow, passing 19, 34 and 23.
            myDefinitions.Parameter_array_1_1(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219)(3), 19)
            myDefinitions.Parameter_array_1_1(205, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220)(3), 34)
            ' Option slot 206. The slot after it is unscaled.
            myDefinitions.Parameter_array_1_1(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221)(3), 23)
            ' Stored without the column 5 factor and only rounded by CInt. The same holds for
            ' slots 241, 244 to 248 and 256.
            myDefinitions.Parameter_array_1_1(207, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222)(3)))
            ' Option slot 208, between the unscaled slot 207 and scaled slot 209.
            myDefinitions.Parameter_array_1_1(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223)(3), 22)
            myDefinitions.Parameter_array_1_1(209, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224)(3) * myDefinitions.Parameter_array_1_1(209, 5)))
            ' Slots 210 and 211 both pass 22.
            myDefinitions.Parameter_array_1_1(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225)(3), 22)
            ' Last slot before the next divider. The plus-15 offset continues after it.
            myDefinitions.Parameter_array_1_1(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226)(3), 22)
            '------------------------
            myDefinitions.Parameter_array_1_1(212, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(227)(3) * myDefinitions.Parameter_array_1_1(212, 5)))
            ' Scaled slots 212 to 214 from rows 227 to 229.
            myDefinitions.Parameter_array_1_1(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228)(3) * myDefinitions.Parameter_array_1_1(213, 5)))

            myDefinitions.Parameter_array_1_1(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229)(3) * myDefinitions.Parameter_array_1_1(214, 5)))
            ' Argument 37 appears only on this slot.
            myDefinitions.Parameter_array_1_1(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230)(3), 37)
            myDefinitions.Parameter_array_1_1(216, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231)(3) * myDefinitions.Parameter_array_1_1(216, 5)))
            ' Scaled slots 216 and 217 from rows 231 and 232.
            myDefinitions.Parameter_array_1_1(217, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232)(3) * myDefinitions.Parameter_array_1_1(217, 5)))
            ' Option slot 218 with argument 22.
            myDefinitions.Parameter_array_1_1(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233)(3), 22)
            myDefinitions.Parameter_array_1_1(219, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234)(3) * myDefinitions.Parameter_array_1_1(219, 5)))
            ' Scaled slots 219 to 222 from rows 234 to 237.
            myDefinitions.Parameter_array_1_1(220, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235)(3) * myDefinitions.Parameter_array_1_1(220, 5)))
            myDefinitions.Parameter_array_1_1(221, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236)(3) * myDefinitions.Parameter_array_1_1(221, 5)))
            myDefinitions.Parameter_array_1_1(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237)(3) * myDefinitions.Parameter_array_1_1(222, 5)))
            ' Argument 23 is used on slots 223, 226 and 229, each after two scaled slots.
            myDefinitions.Parameter_array_1_1(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238)(3), 23)
            myDefinitions.Parameter_array_1_1(224, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239)(3) * myDefinitions.Parameter_array_1_1(224, 5)))
            myDefinitions.Parameter_array_1_1(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240)(3) * myDefinitions.Parameter_array_1_1(225, 5)))
            ' Option slot 226 from row 241.
            myDefinitions.Parameter_array_1_1(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(241)(3), 23)
            myDefinitions.Parameter_array_1_1(227, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242)(3) * myDefinitions.Parameter_array_1_1(227, 5)))
            myDefinitions.Parameter_array_1_1(228, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243)(3) * myDefinitions.Parameter_array_1_1(228, 5)))
            ' Option slot that ends this block, from row 244.
            myDefinitions.Parameter_array_1_1(229, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244)(3), 23)

            '-------------------------------------------

            myDefinitions.Parameter_array_1_1(230, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(245)(3) * myDefinitions.Parameter_array_1_1(230, 5)))
            ' Scaled slots 230 to 232 from rows 245 to 247.
            myDefinitions.Parameter_array_1_1(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246)(3) * myDefinitions.Parameter_array_1_1(231, 5)))
            myDefinitions.Parameter_array_1_1(232, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247)(3) * myDefinitions.Parameter_array_1_1(232, 5)))
            ' The only option slot in this small block.
            myDefinitions.Parameter_array_1_1(233, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(248)(3), 22)
            ' Scaled slot 234 from row 249.
            myDefinitions.Parameter_array_1_1(234, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249)(3) * myDefinitions.Parameter_array_1_1(234, 5)))

            '-------------------------------------------

            myDefinitions.Parameter_array_1_1(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250)(3), 25)
            ' Slots 235 to 240 are three pairs: an option slot passing 25, then a scaled slot.
            myDefinitions.Parameter_array_1_1(236, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251)(3) * myDefinitions.Parameter_array_1_1(236, 5)))
            myDefinitions.Parameter_array_1_1(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252)(3), 25)
            ' Scaled half of the second pair.
            myDefinitions.Parameter_array_1_1(238, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253)(3) * myDefinitions.Parameter_array_1_1(238, 5)))
            myDefinitions.Parameter_array_1_1(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254)(3), 25)
            ' Scaled half of the last pair, from row 255.
            myDefinitions.Parameter_array_1_1(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255)(3) * myDefinitions.Parameter_array_1_1(240, 5)))

            myDefinitions.Parameter_array_1_1(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256)(3)))
            ' Argument 34, as on slots 163 and 205.
            myDefinitions.Parameter_array_1_1(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257)(3), 34)
            ' Argument 41 appears only on this slot.
            myDefinitions.Parameter_array_1_1(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258)(3), 41)
            ' Slots 244 to 248 are unscaled, so "12.5" is stored as 12 after CInt rounds the half
            ' to even.
            myDefinitions.Parameter_array_1_1(244, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259)(3)))
            myDefinitions.Parameter_array_1_1(245, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260)(3)))
            ' Unscaled. "3.7" is stored as 4.
            myDefinitions.Parameter_array_1_1(246, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261)(3)))
            myDefinitions.Parameter_array_1_1(247, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262)(3)))
            ' Last of the five unscaled slots, from row 263.
            myDefinitions.Parameter_array_1_1(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263)(3)))

            '-------------------------------------------

            myDefinitions.Parameter_array_1_1(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264)(3) * myDefinitions.Parameter_array_1_1(249, 5)))
            ' Slots 249 to 263 are scaled, except the unscaled slot 256.
            myDefinitions.Parameter_array_1_1(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265)(3) * myDefinitions.Parameter_array_1_1(250, 5)))
            myDefinitions.Parameter_array_1_1(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266)(3) * myDefinitions.Parameter_array_1_1(251, 5)))
            myDefinitions.Parameter_array_1_1(252, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267)(3) * myDefinitions.Parameter_array_1_1(252, 5)))
            ' Scaled, from row 268.
            myDefinitions.Parameter_array_1_1(253, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268)(3) * myDefinitions.Parameter_array_1_1(253, 5)))
            myDefinitions.Parameter_array_1_1(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269)(3) * myDefinitions.Parameter_array_1_1(254, 5)))
            ' Scaled slot 255. The next slot drops the factor.
            myDefinitions.Parameter_array_1_1(255, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270)(3) * myDefinitions.Parameter_array_1_1(255, 5)))
            myDefinitions.Parameter_array_1_1(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271)(3)))
            myDefinitions.Parameter_array_1_1(257, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272)(3) * myDefinitions.Parameter_array_1_1(257, 5)))
            ' Scaled again from slot 257 onward.
            myDefinitions.Parameter_array_1_1(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273)(3) * myDefinitions.Parameter_array_1_1(258, 5)))
            myDefinitions.Parameter_array_1_1(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274)(3) * myDefinitions.Parameter_array_1_1(259, 5)))
            myDefinitions.Parameter_array_1_1(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275)(3) * myDefinitions.Parameter_array_1_1(260, 5)))
            ' Scaled, from row 276.
            myDefinitions.Parameter_array_1_1(261, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276)(3) * myDefinitions.Parameter_array_1_1(261, 5)))
            myDefinitions.Parameter_array_1_1(262, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277)(3) * myDefinitions.Parameter_array_1_1(262, 5)))
            ' Last CInt slot of this run. The next six slots use Convert.ToUInt16 directly.
            myDefinitions.Parameter_array_1_1(263, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278)(3) * myDefinitions.Parameter_array_1_1(263, 5)))
            ' The product of a text cell and a number is already a Double, so Convert.ToUInt16
            ' takes it directly. Values outside 0 to 65535 throw, as in the rows above.
            myDefinitions.Parameter_array_1_1(264, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(279)(3) * myDefinitions.Parameter_array_1_1(264, 5))
            ' Same rule as slot 264: a negative or over-65535 product throws and fails the whole
            ' load.
            myDefinitions.Parameter_array_1_1(265, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(280)(3) * myDefinitions.Parameter_array_1_1(265, 5))
            myDefinitions.Parameter_array_1_1(266, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(281)(3) * myDefinitions.Parameter_array_1_1(266, 5))
            ' Scaled and range-checked, from row 282.
            myDefinitions.Parameter_array_1_1(267, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(282)(3) * myDefinitions.Parameter_array_1_1(267, 5))
            myDefinitions.Parameter_array_1_1(268, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(283)(3) * myDefinitions.Parameter_array_1_1(268, 5))
            ' Last numeric slot, from row 284. The character slots follow.
            myDefinitions.Parameter_array_1_1(269, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(284)(3) * myDefinitions.Parameter_array_1_1(269, 5))

            '---------------------------------------------------------------------------------

            EngineId = frmMain.DataSet_string.Tables(0).Rows(8)(3).ToString
            ' Exactly the first 12 characters of row 8 are stored, one UTF-16 code per slot in 270
            ' to 281. A shorter text, or an empty cell, makes ElementAt throw, and the whole load
            ' ends in the corrupted-file message. Extra characters are ignored.
            For i = 0 To 11
                ' AscW gives the UTF-16 code of each character, so "A" stores 65. Slots 270 to 281
                ' receive the characters in order.
                myDefinitions.Parameter_array_1_1(270 + i, 0) = AscW(EngineId.ElementAt(i))
            Next

            ' Row 9 fills slots 282 to 291. Together with rows 10 and 11 this makes 30 digit
            ' slots, 282 to 311.
            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(9)(3).ToString
            ' Exactly ten characters are taken. Anything after the tenth is ignored.
            For i = 0 To 9
                ' Subtracting 48, the code of "0", turns a digit character into its value, so "7"
                ' becomes 7. Non-digits are not checked, so "A" would give 17. Rows 9, 10 and 11
                ' must each hold at least 10 characters.
                myDefinitions.Parameter_array_1_1(282 + i, 0) = AscW(PhoneNumber.ElementAt(i)) - 48
            Next

            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(10)(3).ToString
            For i = 0 To 9
                ' Row 10 fills slots 292 to 301 the same way.
                myDefinitions.Parameter_array_1_1(292 + i, 0) = AscW(PhoneNumber.ElementAt(i)) - 48
            Next

            PhoneNumber = frmMain.DataSet_string.Tables(0).Rows(11)(3).ToString
            For i = 0 To 9
                ' Row 11 fills slots 302 to 311. With slot 312 from row 195, slots 270 to 312 are
                ' then contiguous.
                myDefinitions.Parameter_array_1_1(302 + i, 0) = AscW(PhoneNumber.ElementAt(i)) - 48
            Next

            '------------------------------------------------------------

            For i = 0 To 312
                ' Copies column 0 into column 1 for all 313 entries, 0 to 312. It must stay after
                ' every fill above, including slot 312 and the character slots 270 to 311, or
                ' column 1 would keep the values it held before this load.
                myDefinitions.Parameter_array_1_1(i, 1) = myDefinitions.Parameter_array_1_1(i, 0)
            Next

            '----------------------------------------------------------------
            'COMPLETES AND ALIGNES THE DISPLAY STRING VECTOR ADDING SPACES

            For j = 0 To 9
                ' Every label starts as 20 spaces, and the centring below relies on that fixed
                ' width.
                myDefinitions.Aux_Inputs_Strings(j) = "                    "
            Next

            ' Holds the label text for each entry in turn. The labels are written after column 1
            ' has been copied, so a label that fails leaves both columns holding the new values,
            ' even though the method returns False.
            Dim dato As String
            ' Start position of the label inside the 20-space field.
            Dim aux As Integer

            ' Labels 0 to 4 come from rows 30, 36, 42, 48 and 54, the rows the first loop skips.
            dato = frmMain.DataSet_string.Tables(0).Rows(30)(3).ToString
            ' Centres the label in the 20-character field. CInt rounds halves to even, so a
            ' 5-character label gives 2 and starts at 8, and a 7-character one gives 4 and starts
            ' at 6. Labels of up to 20 characters fit. With 21 or more, Remove below throws and
            ' the load ends in the corrupted-file message. An empty label leaves 20 spaces.
            aux = CInt(dato.Length / 2)
            ' A 3-character label gives CInt(1.5) = 2, so it starts at 8 and fills positions 8 to
            ' 10. A 20-character label gives 10 and starts at 0.
            aux = 10 - aux
            ' Remove and then Insert of the same length keep every entry exactly 20 characters
            ' long.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(aux, dato.Length)
            ' Remove took out exactly dato.Length spaces, so inserting dato restores a length of
            ' 20.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(aux, dato)

            ' Row 36 is 30 + 6 * 1, the label row skipped by the first loop for i = 1.
            dato = frmMain.DataSet_string.Tables(0).Rows(36)(3).ToString
            aux = CInt(dato.Length / 2)
            aux = 10 - aux
            ' Same centring as entry 0, applied to entry 1.
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(aux, dato.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(aux, dato)

            ' Row 42 is the skipped label row for i = 2.
            dato = frmMain.DataSet_string.Tables(0).Rows(42)(3).ToString
            aux = CInt(dato.Length / 2)
            aux = 10 - aux
            ' Entry 2 keeps the same 20-character width.
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(aux, dato.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(aux, dato)

            ' Row 48 is the skipped label row for i = 3.
            dato = frmMain.DataSet_string.Tables(0).Rows(48)(3).ToString
            aux = CInt(dato.Length / 2)
            aux = 10 - aux
            ' Entry 3 is centred the same way.
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(aux, dato.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(aux, dato)

            ' Row 54 is the last skipped label row of the first loop, i = 4.
            dato = frmMain.DataSet_string.Tables(0).Rows(54)(3).ToString
            aux = CInt(dato.Length / 2)
            aux = 10 - aux
            ' Entry 4 is centred the same way.
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(aux, dato.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(aux, dato)

            ' Row 61 is the label between slots 50 and 51.
            dato = frmMain.DataSet_string.Tables(0).Rows(61)(3).ToString
            aux = CInt(dato.Length / 2)
            aux = 10 - aux
            ' Entry 5 is centred the same way.
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(aux, dato.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(aux, dato)

            ' Row 68 is the label between slots 56 and 57.
            dato = frmMain.DataSet_string.Tables(0).Rows(68)(3).ToString
            aux = CInt(dato.Length / 2)
            aux = 10 - aux
            ' Entry 6 is centred the same way.
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(aux, dato.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(aux, dato)

            ' Row 75 is the label between slots 62 and 63.
            dato = frmMain.DataSet_string.Tables(0).Rows(75)(3).ToString
            aux = CInt(dato.Length / 2)
            aux = 10 - aux
            ' Entry 7 is centred the same way.
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(aux, dato.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(aux, dato)

            ' Label 8 comes from row 7 and label 9 from row 145, rows that no slot reads.
            dato = frmMain.DataSet_string.Tables(0).Rows(7)(3).ToString
            ' Same centring for label 8, taken from row 7.
            aux = CInt(dato.Length / 2)
            aux = 10 - aux
            ' Entry 8 keeps the 20-character width.
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(aux, dato.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(aux, dato)

            ' Row 145 sits between slot 131 from row 144 and the pairs that start at row 146.
            dato = frmMain.DataSet_string.Tables(0).Rows(145)(3).ToString
            aux = CInt(dato.Length / 2)
            aux = 10 - aux
            ' Entry 9 is the last of the ten labels. If an earlier label fails, the remaining
            ' entries stay as 20 spaces.
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(aux, dato.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(aux, dato)

            '--------------------------------------------------
            Return True

        Catch ex As Exception
            ' Any failure above ends here: unparsable text, an empty cell, an out-of-range value,
            ' a missing row or a too-short string. Slots already written keep their new values,
            ' and the copy into column 1 does not happen.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation, Nothing)

        End Try

        ' Reached only after the Catch, because the successful path has already returned True
        ' inside the Try.
        Return False

    End Function

End Class
