' Loads one device's parameter set from the first table of frmMain.DataSet_string into
' Parameter_array_GC1031_R3 and builds ten centred label strings for display. Each non-label row's
' value in column index 3 becomes column 0 of one parameter entry. Choice fields go through
' GetIntegerFromString; numeric fields are multiplied by the factor already held in column 5 of
' the same entry. Two entries depend on fields read earlier in the method: entry 16 depends on
' entry 15, and the feed-in table depends on entry 144. Only after every entry is read is column 0
' copied into column 1 and the label strings rebuilt. Option Strict Off allows the late-bound cell
' arithmetic used below.
Option Strict Off
Option Explicit On

Imports System

Partial Module M_GC1031__R3

    ''' <summary>
    ''' Read the parameter values from the table "DataSet_string"
    ''' </summary>
    ''' <returns></returns>
    Function ReadFromFile_GC1031_R3() As Boolean
        ' Temp holds the text of one label row at a time while the display strings are built at
        ' the end.
        Dim Temp As String
        ' TextLength first holds half the label length and then, reusing the same variable, the
        ' start column of that label inside its display string.
        Dim TextLength As Integer
        Dim X As Integer
        ' Any exception in this block goes to the Catch, which returns False. This covers a
        ' missing row, a cell that is not a number, a DBNull cell, a value outside its target
        ' type, or a label that does not fit. Entries written to column 0 before the failure keep
        ' their new values. Column 1 and Aux_Inputs_Strings are then left as they were, because
        ' their updates come after all the reads.
        Try

            '****** Direction ********************************************************
            Parameter_array_GC1031_R3(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            '****** Nominal Setup *****************************************************
            Parameter_array_GC1031_R3(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            ' Rows and entries follow one rule: row = entry index + number of label rows before
            ' it. The label rows are 0, 28, 34, 40, 46, 52, 59, 87, 123 and 155; they are never
            ' parsed as values. Here, entry 2 comes after one label row (row 0), so it reads row
            ' 3. Keep this rule when inserting a row, or every later mapping shifts.
            Parameter_array_GC1031_R3(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC1031_R3(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC1031_R3(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            Parameter_array_GC1031_R3(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 150)
            Parameter_array_GC1031_R3(6, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 151)
            Parameter_array_GC1031_R3(7, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(8).Item(3)) * Parameter_array_GC1031_R3(7, 5))
            Parameter_array_GC1031_R3(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 151)
            ' The row for entry 9 is taken from NumberOfAuxiliaryStings1X. The label code at the
            ' end uses the same value as its centre column, so changing it affects both.
            Parameter_array_GC1031_R3(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3), 182)
            Parameter_array_GC1031_R3(10, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(11).Item(3)) * Parameter_array_GC1031_R3(10, 5))
            '****** variable speed ****************************************************
            Parameter_array_GC1031_R3(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 184)
            '****** Pulses per revolution *********************************************
            Parameter_array_GC1031_R3(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 198)
            '****** Gearwheel teeth ***************************************************
            Parameter_array_GC1031_R3(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 207)
            Parameter_array_GC1031_R3(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 208)
            '****** Speed ************************************************************
            Parameter_array_GC1031_R3(15, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(16).Item(3), 200)
            ' Row 17's format depends on entry 15, so entry 15 must be read first. When entry 15
            ' is 0, row 17 is a choice field passed to GetIntegerFromString. Otherwise it is a
            ' number scaled by column 5.
            If Parameter_array_GC1031_R3(15, 0) = 0 Then
                Parameter_array_GC1031_R3(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 199)
            Else
                ' CInt rounds halves to even and accepts the full Int32 range. Unlike the ToUInt16
                ' fields, it lets a negative product through.
                Parameter_array_GC1031_R3(16, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC1031_R3(16, 5))
            End If
            ' The same ToUInt16 range applies here: a negative cell or a product over 65535 makes
            ' the function return False.
            Parameter_array_GC1031_R3(17, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)) * Parameter_array_GC1031_R3(17, 5))
            Parameter_array_GC1031_R3(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)
            Parameter_array_GC1031_R3(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 151)
            '****** gear tooth correction ********************************************
            Parameter_array_GC1031_R3(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 209)
            ' Gear-tooth correction mixes both numeric paths. Entry 21 goes through CInt and may
            ' be negative; entry 22 goes through ToUInt16 and may not.
            Parameter_array_GC1031_R3(21, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC1031_R3(21, 5))
            Parameter_array_GC1031_R3(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC1031_R3(22, 5))
            '****** gearwheel overspeed ********************************************
            Parameter_array_GC1031_R3(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 210)
            Parameter_array_GC1031_R3(24, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(25).Item(3)) * Parameter_array_GC1031_R3(24, 5))
            Parameter_array_GC1031_R3(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_GC1031_R3(25, 5))
            '****** Marine subpanel ***************************************************
            For X = 0 To 4
                ' Five identical groups of five entries. Group X uses entries 26+5X to 30+5X and
                ' rows 27+6X to 32+6X. It skips row 28+6X, which holds that group's label text
                ' read at the end. For X = 2 that means entries 36–40 and rows 39, 41, 42, 43, 44,
                ' with row 40 left for the label.
                Parameter_array_GC1031_R3(26 + X * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + X * 6).Item(3), 21)
                Parameter_array_GC1031_R3(27 + X * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(29 + X * 6).Item(3), 166)
                Parameter_array_GC1031_R3(28 + X * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + X * 6).Item(3), 157)
                Parameter_array_GC1031_R3(29 + X * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + X * 6).Item(3), 55)
                Parameter_array_GC1031_R3(30 + X * 5, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(32 + X * 6).Item(3) * Parameter_array_GC1031_R3(30 + X * 5, 5)))
            Next
            '****** D+ Low Voltage ****************************************************
            Parameter_array_GC1031_R3(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 56)
            Parameter_array_GC1031_R3(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 21)
            Parameter_array_GC1031_R3(115, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124).Item(3), 166)
            Parameter_array_GC1031_R3(116, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 157)
            Parameter_array_GC1031_R3(117, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 55)
            ' Entry 118 closes the D+ block with the same late-bound scaled conversion as the
            ' subpanel groups.
            Parameter_array_GC1031_R3(118, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127).Item(3) * Parameter_array_GC1031_R3(118, 5)))
            '****** Charge air pressure ***********************************************
            Parameter_array_GC1031_R3(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57).Item(3), 57)
            Parameter_array_GC1031_R3(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 21)
            Parameter_array_GC1031_R3(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60).Item(3), 166)
            Parameter_array_GC1031_R3(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 157)
            ' The field passed 55 in each of these blocks sits just before the block's scaled
            ' value.
            Parameter_array_GC1031_R3(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 55)
            Parameter_array_GC1031_R3(56, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(63).Item(3) * Parameter_array_GC1031_R3(56, 5)))
            '****** Lubricating oil temperature ***************************************
            Parameter_array_GC1031_R3(78, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85).Item(3), 58)
            Parameter_array_GC1031_R3(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(86).Item(3), 21)
            Parameter_array_GC1031_R3(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(88).Item(3), 166)
            Parameter_array_GC1031_R3(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 157)
            Parameter_array_GC1031_R3(82, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 55)
            Parameter_array_GC1031_R3(83, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(91).Item(3) * Parameter_array_GC1031_R3(83, 5)))
            '****** Generator Power ***************************************************
            Parameter_array_GC1031_R3(144, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153).Item(3), 78)
            Parameter_array_GC1031_R3(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(154).Item(3), 21)
            Parameter_array_GC1031_R3(146, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(156).Item(3), 166)
            Parameter_array_GC1031_R3(147, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 157)
            Parameter_array_GC1031_R3(148, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 55)
            Parameter_array_GC1031_R3(149, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159).Item(3) * Parameter_array_GC1031_R3(149, 5)))
            '****** Fuel consumption **************************************************
            Parameter_array_GC1031_R3(57, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(64).Item(3), 157)
            '****** Generator Reactive Power ******************************************
            Parameter_array_GC1031_R3(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(92).Item(3), 151)
            ' Reactive, apparent and reactive-energy groups each pair a choice field with a scaled
            ' value. Active energy has only the scaled value.
            Parameter_array_GC1031_R3(85, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(93).Item(3) * Parameter_array_GC1031_R3(85, 5)))
            '****** Generator Apparent Power ******************************************
            Parameter_array_GC1031_R3(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 151)
            Parameter_array_GC1031_R3(87, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_GC1031_R3(87, 5)))
            '****** Generator Active Energy *******************************************
            Parameter_array_GC1031_R3(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC1031_R3(88, 5)))
            '****** Generator Reactive Energy *****************************************
            Parameter_array_GC1031_R3(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            Parameter_array_GC1031_R3(90, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_GC1031_R3(90, 5)))
            ' Entry 91 uses the same 157 argument as the other trailing choice fields in these
            ' power groups.
            Parameter_array_GC1031_R3(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 157)
            '****** Power factor ******************************************************
            Parameter_array_GC1031_R3(92, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(100).Item(3), 204)
            '****** Ryggeffekt ********************************************************
            Parameter_array_GC1031_R3(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128).Item(3), 151)
            ' Ryggeffekt holds two choice/scaled pairs followed by one choice field, in entries
            ' 119–123 and rows 128–132.
            Parameter_array_GC1031_R3(120, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(129).Item(3) * Parameter_array_GC1031_R3(120, 5)))
            Parameter_array_GC1031_R3(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 151)
            Parameter_array_GC1031_R3(122, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131).Item(3) * Parameter_array_GC1031_R3(122, 5)))
            Parameter_array_GC1031_R3(123, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(132).Item(3), 157)
            '****** Shaft power *******************************************************
            Parameter_array_GC1031_R3(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(160).Item(3), 151)
            ' Shaft power repeats the Ryggeffekt layout in entries 150–154 and rows 160–164.
            Parameter_array_GC1031_R3(151, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(161).Item(3) * Parameter_array_GC1031_R3(151, 5)))
            Parameter_array_GC1031_R3(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 151)
            Parameter_array_GC1031_R3(153, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163).Item(3) * Parameter_array_GC1031_R3(153, 5)))
            Parameter_array_GC1031_R3(154, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(164).Item(3), 157)
            '****** ECR PID Parameters across speed ranges ****************************
            For X = 0 To 5
                ' ECR PID table: six pairs in entries 175–186 and rows 185–196. Every even entry
                ' is passed 105 and every odd entry 167. For X = 3 this writes entries 181 and 182
                ' from rows 191 and 192.
                Parameter_array_GC1031_R3(175 + X * 2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185 + X * 2).Item(3), 105)
                Parameter_array_GC1031_R3(176 + X * 2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186 + X * 2).Item(3), 167)
            Next
            '****** variable speed ****************************************************
            For X = 0 To 9
                ' One loop fills three interleaved tables of ten pairs each. Entries 124–143 come
                ' from rows 133–152, entries 58–77 from rows 65–84, and entries 93–112 from rows
                ' 101–120. For X = 4, entry 132 reads row 141 and entry 133 reads row 142, both
                ' scaled and range-checked as UInt16.
                Parameter_array_GC1031_R3(124 + X * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(133 + X * 2).Item(3)) * Parameter_array_GC1031_R3(124 + X * 2, 5))
                Parameter_array_GC1031_R3(125 + X * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134 + X * 2).Item(3)) * Parameter_array_GC1031_R3(125 + X * 2, 5))
                ' In the 58–77 table only the even entries are scaled. The odd entries, under the
                ' C marker just below, get 273 added to the cell instead of a column-5 factor. For
                ' example, −20 is stored as 253 and 85 as 358. A value below about −273.5
                ' overflows ToUInt16 and fails the load.
                Parameter_array_GC1031_R3(58 + X * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65 + X * 2).Item(3)) * Parameter_array_GC1031_R3(58 + X * 2, 5))
                '****** C ***********************************************************
                Parameter_array_GC1031_R3(59 + X * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66 + X * 2).Item(3)) + 273)
                '****** Density *******************************************************
                Parameter_array_GC1031_R3(93 + X * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + X * 2).Item(3)) * Parameter_array_GC1031_R3(93 + X * 2, 5))
                ' The density pairs use the column-5 factor for both entries in each pair.
                Parameter_array_GC1031_R3(94 + X * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(102 + X * 2).Item(3)) * Parameter_array_GC1031_R3(94 + X * 2, 5))
            Next
            '****** Feed-in characteristic    *****************************************
            If Parameter_array_GC1031_R3(144, 0) = 2 Or Parameter_array_GC1031_R3(144, 0) = 4 Then
                '****** Only kW ******************************************************
                For X = 0 To 9
                    ' Feed-in characteristic: ten pairs in entries 155–174 from rows 165–184, with
                    ' the layout chosen by entry 144. In modes 2 and 4 the first entry of each
                    ' pair is stored unscaled, and the second is multiplied by its column-5
                    ' factor.
                    Parameter_array_GC1031_R3(155 + X * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165 + X * 2).Item(3)))
                    Parameter_array_GC1031_R3(156 + X * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166 + X * 2).Item(3)) * Parameter_array_GC1031_R3(156 + X * 2, 5))
                Next
            ElseIf Parameter_array_GC1031_R3(144, 0) = 3 Then
                '****** Only kVA *****************************************************
                For X = 0 To 9
                    ' In mode 3 the first entry of each pair is multiplied by a fixed 10 instead
                    ' of a column-5 factor. A cell of 12.5 therefore becomes 125.
                    Parameter_array_GC1031_R3(155 + X * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165 + X * 2).Item(3)) * 10)
                    Parameter_array_GC1031_R3(156 + X * 2, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166 + X * 2).Item(3)) * Parameter_array_GC1031_R3(156 + X * 2, 5))
                Next
            Else
                '****** Disabled *****************************************************
                For X = 0 To 9
                    ' Any other value of entry 144 fills all ten pairs with 4 and 40 without
                    ' reading rows 165–184. In that case those cells cannot make the load fail.
                    Parameter_array_GC1031_R3(155 + X * 2, 0) = 4
                    Parameter_array_GC1031_R3(156 + X * 2, 0) = 40
                Next
            End If
            '****** Sweep Frequency    ************************************************
            Parameter_array_GC1031_R3(187, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_GC1031_R3(187, 5)))
            ' Sweep frequency, ventilation and busbar lines are plain scaled fields, each reading
            ' the row ten above its entry index.
            Parameter_array_GC1031_R3(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_GC1031_R3(188, 5)))
            Parameter_array_GC1031_R3(189, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_GC1031_R3(189, 5)))
            Parameter_array_GC1031_R3(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_GC1031_R3(190, 5)))
            '****** Ventilation   ***************************************************
            Parameter_array_GC1031_R3(191, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_GC1031_R3(191, 5)))
            ' Each ventilation entry reads its own row times its own column-5 factor, so these
            ' assignments can be reordered freely.
            Parameter_array_GC1031_R3(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC1031_R3(192, 5)))
            Parameter_array_GC1031_R3(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC1031_R3(193, 5)))
            Parameter_array_GC1031_R3(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC1031_R3(194, 5)))
            Parameter_array_GC1031_R3(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC1031_R3(195, 5)))
            Parameter_array_GC1031_R3(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC1031_R3(196, 5)))
            Parameter_array_GC1031_R3(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC1031_R3(197, 5)))
            Parameter_array_GC1031_R3(198, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC1031_R3(198, 5)))
            '****** Busbar lines   **************************************************
            Parameter_array_GC1031_R3(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC1031_R3(199, 5)))
            ' Busbar-line entries 199–204 map to rows 209–214 and go through CInt, so negative
            ' products are kept.
            Parameter_array_GC1031_R3(200, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC1031_R3(200, 5)))
            Parameter_array_GC1031_R3(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC1031_R3(201, 5)))
            Parameter_array_GC1031_R3(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC1031_R3(202, 5)))
            Parameter_array_GC1031_R3(203, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC1031_R3(203, 5)))
            Parameter_array_GC1031_R3(204, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC1031_R3(204, 5)))
            '****** Busbar limits  **************************************************
            Parameter_array_GC1031_R3(205, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 168)
            ' Busbar limits start with three choice fields, passed 168, 172 and 195, then two
            ' scaled values.
            Parameter_array_GC1031_R3(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(216).Item(3), 172)
            Parameter_array_GC1031_R3(207, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217).Item(3), 195)
            Parameter_array_GC1031_R3(208, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC1031_R3(208, 5)))
            Parameter_array_GC1031_R3(209, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC1031_R3(209, 5)))
            '****** Active load sharing   **************************************
            Parameter_array_GC1031_R3(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 151)
            ' Active load sharing runs from entry 210 to 214: three choice fields, then two scaled
            ' values.
            Parameter_array_GC1031_R3(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 157)
            Parameter_array_GC1031_R3(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 151)
            Parameter_array_GC1031_R3(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC1031_R3(213, 5)))
            Parameter_array_GC1031_R3(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC1031_R3(214, 5)))
            '****** Reactive load sharing   ************************************
            Parameter_array_GC1031_R3(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 168)
            ' Reactive load sharing is one choice field, passed 168, followed by one scaled value.
            Parameter_array_GC1031_R3(216, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(226).Item(3) * Parameter_array_GC1031_R3(216, 5)))
            '****** Power management   *****************************************
            Parameter_array_GC1031_R3(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 168)
            ' Power management holds seven pairs in entries 217–230. Each pair is a choice field
            ' passed 168 followed by its scaled value.
            Parameter_array_GC1031_R3(218, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228).Item(3) * Parameter_array_GC1031_R3(218, 5)))
            Parameter_array_GC1031_R3(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 168)
            Parameter_array_GC1031_R3(220, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230).Item(3) * Parameter_array_GC1031_R3(220, 5)))
            Parameter_array_GC1031_R3(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 168)
            Parameter_array_GC1031_R3(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_GC1031_R3(222, 5)))
            Parameter_array_GC1031_R3(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 168)
            Parameter_array_GC1031_R3(224, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_GC1031_R3(224, 5)))
            Parameter_array_GC1031_R3(225, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(235).Item(3), 168)
            Parameter_array_GC1031_R3(226, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_GC1031_R3(226, 5)))
            Parameter_array_GC1031_R3(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 168)
            Parameter_array_GC1031_R3(228, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_GC1031_R3(228, 5)))
            Parameter_array_GC1031_R3(229, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 168)
            Parameter_array_GC1031_R3(230, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_GC1031_R3(230, 5)))
            '****** Power factor readout (Inductive / capacitive) ***************************************
            Parameter_array_GC1031_R3(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC1031_R3(231, 5)))
            ' Entry 231 is scaled and entry 232 is a choice field passed 157, mirroring the
            ' trailing choice fields in the power groups.
            Parameter_array_GC1031_R3(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 157)
            '****** Cylinder temperature, bearing temperature, winding temperature (bar) ***************************************
            Parameter_array_GC1031_R3(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC1031_R3(233, 5)))
            Parameter_array_GC1031_R3(234, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC1031_R3(234, 5)))
            '****** Temp D ***************************************
            Parameter_array_GC1031_R3(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 169)
            ' Temp D mixes choice fields, passed 169 and 157, with three scaled values in entries
            ' 235–239.
            Parameter_array_GC1031_R3(236, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC1031_R3(236, 5)))
            Parameter_array_GC1031_R3(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(247).Item(3), 157)
            Parameter_array_GC1031_R3(238, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC1031_R3(238, 5)))
            Parameter_array_GC1031_R3(239, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_GC1031_R3(239, 5)))
            '****** Temp E ***************************************
            Parameter_array_GC1031_R3(240, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250).Item(3), 157)
            ' Temp E is one choice field followed by two scaled values.
            Parameter_array_GC1031_R3(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_GC1031_R3(241, 5)))
            Parameter_array_GC1031_R3(242, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC1031_R3(242, 5)))
            '****** Temp F ***************************************
            Parameter_array_GC1031_R3(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253).Item(3), 151)
            ' Temp F alternates: entries 243, 245 and 246 are choice fields, and entry 244 is
            ' scaled.
            Parameter_array_GC1031_R3(244, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_GC1031_R3(244, 5)))
            Parameter_array_GC1031_R3(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255).Item(3), 151)
            Parameter_array_GC1031_R3(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(256).Item(3), 195)
            '****** Temp B and C ***************************************
            Parameter_array_GC1031_R3(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 151)
            ' Temp B and C are both choice fields. Entry 248 is the only one passed 156.
            Parameter_array_GC1031_R3(248, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258).Item(3), 156)
            '****** Oil temperature bar ***************************************
            Parameter_array_GC1031_R3(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            ' The oil temperature bar, water temperature and charge-air temperature groups share
            ' one layout: a choice field followed by two scaled values.
            Parameter_array_GC1031_R3(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_GC1031_R3(250, 5)))
            Parameter_array_GC1031_R3(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_GC1031_R3(251, 5)))
            '****** Water temperature (In / Out) ***************************************
            Parameter_array_GC1031_R3(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 151)
            ' Water temperature in and out are scaled separately, each by its own column-5 factor.
            Parameter_array_GC1031_R3(253, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263).Item(3) * Parameter_array_GC1031_R3(253, 5)))
            Parameter_array_GC1031_R3(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_GC1031_R3(254, 5)))
            '****** Charge-air temperature (In / Out)   ***************************************
            Parameter_array_GC1031_R3(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 151)
            ' The charge-air temperature pair is read the same way, from rows 266 and 267.
            Parameter_array_GC1031_R3(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC1031_R3(256, 5)))
            Parameter_array_GC1031_R3(257, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_GC1031_R3(257, 5)))
            '****** Oil consumption  **************************************
            Parameter_array_GC1031_R3(258, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(268).Item(3), 151)
            Parameter_array_GC1031_R3(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC1031_R3(259, 5)))
            ' Oil consumption ends with two scaled values. The next field, oil in fuel dilution,
            ' has no factor and is only rounded by CInt.
            Parameter_array_GC1031_R3(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_GC1031_R3(260, 5)))
            '****** Oil in fuel dilution  **************************************
            Parameter_array_GC1031_R3(261, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3)))
            '****** Start Frequency  **************************************
            Parameter_array_GC1031_R3(262, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(272).Item(3), 151)
            ' Start frequency pairs a choice field with one scaled value.
            Parameter_array_GC1031_R3(263, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273).Item(3) * Parameter_array_GC1031_R3(263, 5)))
            '****** Load ECR  **************************************
            Parameter_array_GC1031_R3(264, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(274).Item(3), 151)
            ' Load ECR has three choice fields, entries 264–266, followed by two scaled values.
            Parameter_array_GC1031_R3(265, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(275).Item(3), 151)
            Parameter_array_GC1031_R3(266, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(276).Item(3), 151)
            Parameter_array_GC1031_R3(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_GC1031_R3(267, 5)))
            Parameter_array_GC1031_R3(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC1031_R3(268, 5)))
            '****** Scheduled Maintenance **************************************
            Parameter_array_GC1031_R3(269, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_GC1031_R3(269, 5)))
            ' The scheduled maintenance section spans entries 269–308 and rows 279–318, still ten
            ' rows above each entry. The choice fields are interleaved with scaled values.
            Parameter_array_GC1031_R3(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 177)
            Parameter_array_GC1031_R3(271, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_GC1031_R3(271, 5)))
            Parameter_array_GC1031_R3(272, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(282).Item(3), 151)
            Parameter_array_GC1031_R3(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC1031_R3(273, 5)))
            Parameter_array_GC1031_R3(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC1031_R3(274, 5)))
            Parameter_array_GC1031_R3(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_GC1031_R3(275, 5)))
            Parameter_array_GC1031_R3(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC1031_R3(276, 5)))
            Parameter_array_GC1031_R3(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_GC1031_R3(277, 5)))
            ' Entries 278 and 281 are choice fields passed 157 between scaled values.
            Parameter_array_GC1031_R3(278, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(288).Item(3), 157)
            Parameter_array_GC1031_R3(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_GC1031_R3(279, 5)))
            Parameter_array_GC1031_R3(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_GC1031_R3(280, 5)))
            Parameter_array_GC1031_R3(281, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(291).Item(3), 157)
            Parameter_array_GC1031_R3(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC1031_R3(282, 5)))
            Parameter_array_GC1031_R3(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC1031_R3(283, 5)))
            ' Entry 284 is the only field passed 165.
            Parameter_array_GC1031_R3(284, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(294).Item(3), 165)
            Parameter_array_GC1031_R3(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC1031_R3(285, 5)))
            Parameter_array_GC1031_R3(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_GC1031_R3(286, 5)))
            Parameter_array_GC1031_R3(287, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC1031_R3(287, 5)))
            Parameter_array_GC1031_R3(288, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC1031_R3(288, 5)))
            Parameter_array_GC1031_R3(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 201)
            Parameter_array_GC1031_R3(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC1031_R3(290, 5)))
            Parameter_array_GC1031_R3(291, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(301).Item(3), 171)
            ' Entry 292 is read without a column-5 factor, like entries 261 and 249's neighbour
            ' 261; only rounding is applied.
            Parameter_array_GC1031_R3(292, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302).Item(3)))
            Parameter_array_GC1031_R3(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC1031_R3(293, 5)))
            Parameter_array_GC1031_R3(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC1031_R3(294, 5)))
            Parameter_array_GC1031_R3(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC1031_R3(295, 5)))
            Parameter_array_GC1031_R3(296, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * Parameter_array_GC1031_R3(296, 5)))
            ' Entry 298 is written before entry 297. This order is harmless, because neither reads
            ' the other: each uses only its own row and its own column 5.
            Parameter_array_GC1031_R3(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), 202)
            Parameter_array_GC1031_R3(297, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC1031_R3(297, 5)))
            Parameter_array_GC1031_R3(299, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC1031_R3(299, 5)))
            Parameter_array_GC1031_R3(300, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC1031_R3(300, 5)))
            Parameter_array_GC1031_R3(301, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC1031_R3(301, 5)))
            Parameter_array_GC1031_R3(302, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(312).Item(3) * Parameter_array_GC1031_R3(302, 5)))
            Parameter_array_GC1031_R3(303, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(313).Item(3) * Parameter_array_GC1031_R3(303, 5)))
            Parameter_array_GC1031_R3(304, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC1031_R3(304, 5)))
            Parameter_array_GC1031_R3(305, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315).Item(3) * Parameter_array_GC1031_R3(305, 5)))
            Parameter_array_GC1031_R3(306, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * Parameter_array_GC1031_R3(306, 5)))
            Parameter_array_GC1031_R3(307, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC1031_R3(307, 5)))
            ' Entry 308 from row 318 is the last value read. It matches the upper bound of the
            ' copy loop below.
            Parameter_array_GC1031_R3(308, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC1031_R3(308, 5)))

            '***************************************************************************************************
            For X = 0 To 308
                ' Column 1 receives a copy of every column-0 value from 0 to 308. This runs only
                ' when all reads above succeed, so after a failed load column 1 still holds the
                ' previous set.
                Parameter_array_GC1031_R3(X, 1) = Parameter_array_GC1031_R3(X, 0)
            Next X
            '***************************************************************************************************
            'make the displayed strings with total spaces from the main string list
            For X = 0 To 9
                ' Each display string starts as 20 spaces. The label is then overwritten in place,
                ' so every string keeps a length of 20.
                Aux_Inputs_Strings(X) = "                    "
            Next X
            '***************************************************************************************************
            'place the lasts strings in the intercharge location
            Temp = frmMain.DataSet_string.Tables(0).Rows(28).Item(3).ToString
            ' This centres the label on column NumberOfAuxiliaryStings1X. The / operator gives a
            ' Double and CInt rounds halves to even, so a 5-character label gives 2 and a
            ' 7-character label gives 4. A 6-character label gives 3 and occupies columns N−3 to
            ' N+2, where N is NumberOfAuxiliaryStings1X.
            TextLength = CInt(Temp.Length / 2)
            TextLength = NumberOfAuxiliaryStings1X - TextLength
            ' Removing exactly Temp.Length spaces before inserting Temp keeps the length at 20. If
            ' the label would start before column 0 or run past column 20, Remove throws and the
            ' function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(TextLength, Temp.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(TextLength, Temp)

            ' Display slot 1 takes row 34, the label row skipped by the second marine-subpanel
            ' group. Slots 2–4 take rows 40, 46 and 52 in the same way.
            Temp = frmMain.DataSet_string.Tables(0).Rows(34).Item(3).ToString
            TextLength = CInt(Temp.Length / 2)
            TextLength = NumberOfAuxiliaryStings1X - TextLength
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(TextLength, Temp.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(TextLength, Temp)

            Temp = frmMain.DataSet_string.Tables(0).Rows(40).Item(3).ToString
            TextLength = CInt(Temp.Length / 2)
            TextLength = NumberOfAuxiliaryStings1X - TextLength
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(TextLength, Temp.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(TextLength, Temp)

            Temp = frmMain.DataSet_string.Tables(0).Rows(46).Item(3).ToString
            TextLength = CInt(Temp.Length / 2)
            TextLength = NumberOfAuxiliaryStings1X - TextLength
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(TextLength, Temp.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(TextLength, Temp)

            Temp = frmMain.DataSet_string.Tables(0).Rows(52).Item(3).ToString
            TextLength = CInt(Temp.Length / 2)
            TextLength = NumberOfAuxiliaryStings1X - TextLength
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(TextLength, Temp.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(TextLength, Temp)

            ' Slot 5 takes row 123, the label row left out of the D+ low voltage block.
            Temp = frmMain.DataSet_string.Tables(0).Rows(123).Item(3).ToString
            TextLength = CInt(Temp.Length / 2)
            TextLength = NumberOfAuxiliaryStings1X - TextLength
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(TextLength, Temp.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(TextLength, Temp)

            ' Slot 6 takes row 59, the label row left out of the charge air pressure block.
            Temp = frmMain.DataSet_string.Tables(0).Rows(59).Item(3).ToString
            TextLength = CInt(Temp.Length / 2)
            TextLength = NumberOfAuxiliaryStings1X - TextLength
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(TextLength, Temp.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(TextLength, Temp)

            ' Slot 7 takes row 87, the label row left out of the lubricating oil temperature
            ' block.
            Temp = frmMain.DataSet_string.Tables(0).Rows(87).Item(3).ToString
            TextLength = CInt(Temp.Length / 2)
            TextLength = NumberOfAuxiliaryStings1X - TextLength
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(TextLength, Temp.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(TextLength, Temp)

            ' Slot 8 takes row 155, the label row left out of the generator power block.
            Temp = frmMain.DataSet_string.Tables(0).Rows(155).Item(3).ToString
            TextLength = CInt(Temp.Length / 2)
            TextLength = NumberOfAuxiliaryStings1X - TextLength
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(TextLength, Temp.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(TextLength, Temp)

            ' Slot 9 takes row 0, the label row that comes before the direction field in row 1.
            Temp = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            TextLength = CInt(Temp.Length / 2)
            TextLength = NumberOfAuxiliaryStings1X - TextLength
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(TextLength, Temp.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(TextLength, Temp)


        Catch
            ' Failure is reported only through the return value; the exception itself is
            ' discarded.
            Return False
        End Try
        ' True means every value row, the column-1 copy and all ten label strings were processed
        ' without an exception.
        Return True
    End Function


End Module
