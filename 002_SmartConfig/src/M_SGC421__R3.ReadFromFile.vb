Partial Module M_SGC421__R3

    ''' <summary>
    ''' Copies one saved settings table into column 0 of Parameter_array_SGC421_R3, then centres the
    ''' auxiliary input names into Aux_Inputs_Strings32. The table is Tables(0) of
    ''' frmMain.DataSet_string, with each value in column 3 of its row. Returns True only when every
    ''' statement completes; any exception returns False.
    ''' </summary>
    Function ReadFromFile_SGC421_R3() As Boolean
        ' Every way this can fail ends inside this Try with the same False result and no sign of
        ' which row caused it. That covers a row index past the end of the table, text that does
        ' not parse as a number, a scaled value outside the target range, and a name too long for
        ' its field.
        Try

            ' The row-to-index mapping is by position only. In this first block index k reads row
            ' k + 1, but the offset grows further down: index 79 reads row 89 and index 529 reads
            ' row 550. Each row number must stay paired with its index if the saved layout
            ' changes. The second argument to GetIntegerFromString differs per field and belongs
            ' to that field.
            Parameter_array_SGC421_R3(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)    'Language
            ' Outside the stretch that begins at index 474, every pairing follows one rule. The
            ' row is the index plus the number of name rows above it. The name rows are row 0 and
            ' the 20 rows centred into Aux_Inputs_Strings32 at the end. Only row 0 lies above this
            ' block, so the offset is 1 here. After row 36 the offset becomes 2, and after row 300
            ' it is 21, which is why index 300 reads row 321. Inserting a name row shifts every
            ' later row by one.
            Parameter_array_SGC421_R3(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)    'Nominal A
            ' For these lines the cell goes straight from the row to GetIntegerFromString, with no
            ' conversion written here. Whatever parsing or range rule applies to these fields
            ' lives in that function, together with the second argument it is given.
            Parameter_array_SGC421_R3(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151) 'Nominal Hz
            Parameter_array_SGC421_R3(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151) ' System Nominal Power
            Parameter_array_SGC421_R3(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)    ' Nominal V
            Parameter_array_SGC421_R3(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)    ' Time Delay
            ' Scaled fields multiply the saved value by the factor in column 5 of the same index,
            ' so column 5 must already be filled before this runs; a factor of 0 stores 0.
            ' Convert.ToUInt16 rounds to the nearest integer with halves going to even: 21.5 * 10
            ' stores 215, and 2.5 * 1 stores 2. It throws OverflowException when the result would
            ' fall outside 0 to 65535, which makes the whole load return False.
            Parameter_array_SGC421_R3(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_SGC421_R3(6, 5)) ' Cool Down Temp
            ' Entry 7 carries no label but follows the same offset-1 pairing as its neighbours, so
            ' it reads row 8.
            Parameter_array_SGC421_R3(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            Parameter_array_SGC421_R3(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)   ' Voltage Config
            Parameter_array_SGC421_R3(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_SGC421_R3(9, 5)) 'KW Continuous Rating
            Parameter_array_SGC421_R3(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)   'Ignition Type
            Parameter_array_SGC421_R3(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)   'Polarity
            Parameter_array_SGC421_R3(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)    'G EXC FIELD CTRL
            Parameter_array_SGC421_R3(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_SGC421_R3(13, 5)) ' G EXC VG On
            Parameter_array_SGC421_R3(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_SGC421_R3(14, 5)) 'G Exc Ki
            Parameter_array_SGC421_R3(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_SGC421_R3(15, 5)) 'G Exc Kp
            Parameter_array_SGC421_R3(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 151) ' AM exc field stab
            Parameter_array_SGC421_R3(17, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)) * Parameter_array_SGC421_R3(17, 5))  'G Exc Kang sweep Db
            Parameter_array_SGC421_R3(18, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * Parameter_array_SGC421_R3(18, 5)) 'G Exc Kang sweep Otst
            Parameter_array_SGC421_R3(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 151) 'Regulator Status
            ' Entry 20 is read first because the If just below tests it to decide whether the next
            ' slot is parsed at all. The row read here and the slot written inside the If both
            ' come from NumberOfAuxiliaryStings, so changing that name moves the source row and
            ' the target entry together.
            Parameter_array_SGC421_R3(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 200) 'Aux Input func
            ' When the function field is 0, the slot below is set to 0 and row 22 is never read.
            ' Its content is not parsed and cannot make the load fail.
            If Parameter_array_SGC421_R3(20, 0) = 0 Then
                Parameter_array_SGC421_R3(NumberOfAuxiliaryStings, 0) = 0
            Else
                ' The row here is the literal 22, while the target index and its column-5 factor
                ' come from NumberOfAuxiliaryStings. The code does not tie these two together.
                Parameter_array_SGC421_R3(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_SGC421_R3(NumberOfAuxiliaryStings, 5))    'Aux Input Kp
            End If
            ' Entries 22 and 23 are parsed whatever the function field holds, so unlike the Kp
            ' slot their rows 23 and 24 must always hold numbers for the load to succeed.
            Parameter_array_SGC421_R3(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_SGC421_R3(22, 5))    'Aux Input Ki
            Parameter_array_SGC421_R3(23, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * Parameter_array_SGC421_R3(23, 5))    'Aux Input timer


            Parameter_array_SGC421_R3(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)    'G VOLT Control
            Parameter_array_SGC421_R3(25, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26).Item(3), 151)    'I/U Regulator status
            ' Entry 26 is assigned before the If below tests it, and only the Kp slot at 27
            ' depends on it.
            Parameter_array_SGC421_R3(26, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27).Item(3), 200)    'I/U Regulator Func
            ' As above: a function value of 0 stores 0 in (27, 0) and skips row 28, so that cell
            ' is not parsed.
            If Parameter_array_SGC421_R3(26, 0) = 0 Then
                Parameter_array_SGC421_R3(27, 0) = 0
            Else
                Parameter_array_SGC421_R3(27, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(28).Item(3)) * Parameter_array_SGC421_R3(27, 5)) 'I/U Regulator Kp
            End If
            ' Entries 28 and 29 are parsed whatever (26, 0) holds, so rows 29 and 30 must hold
            ' numbers even when the regulator function is 0.
            Parameter_array_SGC421_R3(28, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29).Item(3)) * Parameter_array_SGC421_R3(28, 5)) 'I/U Regulator Ki
            Parameter_array_SGC421_R3(29, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(30).Item(3)) * Parameter_array_SGC421_R3(29, 5))    'I/U Regulator timer
            ' Rows 31 to 34 finish the opening block at offset 1. The loop below still starts at
            ' offset 1, with index 34 reading row 35, because row 36 is the first name row after
            ' row 0.
            Parameter_array_SGC421_R3(30, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31).Item(3), 151)    'U/F Control status
            Parameter_array_SGC421_R3(31, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32).Item(3), 151) 'U/F Control type
            ' Both UF gains use Convert.ToUInt16, so a negative product throws and fails the load.
            ' The CInt-based lines further down do not reject negative products in the conversion
            ' itself.
            Parameter_array_SGC421_R3(32, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33).Item(3)) * Parameter_array_SGC421_R3(32, 5))    'UF Control Kp
            Parameter_array_SGC421_R3(33, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(34).Item(3)) * Parameter_array_SGC421_R3(33, 5))    'UF Control Ki

            Dim i As Integer
            ' There are nine blocks, each 5 array entries wide and 6 rows tall. The row at 36 + 6
            ' * i is not read here because it holds the input name centred at the end of this
            ' function. For i = 2, entries 44 to 48 come from rows 47, 49, 50, 51 and 52, and row
            ' 48 is the name. The last pass (i = 8) writes entries 74 to 78 from rows 83 to 88.
            For i = 0 To 8
                ' Every pass uses the same second arguments in the same order: 48, 166, 157 and
                ' 55, then a scaled fifth entry. For i = 0 the entries are 34 to 38, read from
                ' rows 35, 37, 38, 39 and 40.
                Parameter_array_SGC421_R3(34 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(35 + 6 * i).Item(3), 48)
                Parameter_array_SGC421_R3(35 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(37 + 6 * i).Item(3), 166)
                Parameter_array_SGC421_R3(36 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(38 + 6 * i).Item(3), 157)
                Parameter_array_SGC421_R3(37 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(39 + 6 * i).Item(3), 55)
                Parameter_array_SGC421_R3(38 + 5 * i, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(40 + 6 * i).Item(3) * Parameter_array_SGC421_R3(38 + 5 * i, 5)))
            Next
            ' Same layout as the loop of nine; row 91 is skipped here because it is the name
            ' centred into field 9.
            Parameter_array_SGC421_R3(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 65)
            ' This line and the four after it repeat the loop's five-step pattern (48, 166, 157,
            ' 55, then a scaled entry), preceded by one lead entry, (79, 0), read with 65. The
            ' same shape, a lead entry followed by those five steps, recurs in each block that
            ' skips a name row, down to the block at index 268.
            Parameter_array_SGC421_R3(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 48)
            Parameter_array_SGC421_R3(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(92).Item(3), 166)
            Parameter_array_SGC421_R3(82, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 157)
            Parameter_array_SGC421_R3(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 55)
            Parameter_array_SGC421_R3(84, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_SGC421_R3(84, 5)))
            ' Entry 85 comes after the scaled entry of this block. It is the last single entry
            ' before the curve table at 86 to 105, which starts at row 97 with the same offset of
            ' 11.
            Parameter_array_SGC421_R3(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96).Item(3), 151)


            ' Row 119 is skipped in this block; it is the name centred into field 10.
            Parameter_array_SGC421_R3(106, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(117).Item(3), 67)
            ' Entries 106 to 112 have the same lead-plus-five shape as the block at 79, with a
            ' lead argument of 67. The name row 119 lies between rows 118 and 120, so the offset
            ' moves from 11 to 12 and entry 108 reads row 120.
            Parameter_array_SGC421_R3(107, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118).Item(3), 48)
            Parameter_array_SGC421_R3(108, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(120).Item(3), 166)
            Parameter_array_SGC421_R3(109, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 157)
            Parameter_array_SGC421_R3(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 55)
            Parameter_array_SGC421_R3(111, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(123).Item(3) * Parameter_array_SGC421_R3(111, 5)))
            Parameter_array_SGC421_R3(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124).Item(3), 151)


            ' Entries 113 to 118 continue at offset 12 with no name row in between, so 113 reads
            ' row 125 and 118 reads row 130.
            Parameter_array_SGC421_R3(113, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(125).Item(3) * Parameter_array_SGC421_R3(113, 5)))    'Supervision KP
            Parameter_array_SGC421_R3(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 151)    'Supervision Ki
            Parameter_array_SGC421_R3(115, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127).Item(3) * Parameter_array_SGC421_R3(115, 5)))    'Supervision Kd
            Parameter_array_SGC421_R3(116, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(128).Item(3) * Parameter_array_SGC421_R3(116, 5)))    'Supervision timer


            Parameter_array_SGC421_R3(117, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 151)    'Phase Shift status
            Parameter_array_SGC421_R3(118, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(130).Item(3) * Parameter_array_SGC421_R3(118, 5)))   'Phase Shift
            ' Index 119 is not assigned anywhere in this function, so it keeps whatever the array
            ' held before the load. Row 131, which the offset rule would pair with it, is not
            ' read. Entry 120 still reads row 132 at offset 12.
            Parameter_array_SGC421_R3(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(132).Item(3), 204)    'Min field current

            ' Row 155 is skipped in this block; it is the name centred into field 11.
            Parameter_array_SGC421_R3(141, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153).Item(3), 87)    'BB conf
            ' The block led by entry 141 (argument 87) has the same shape as the others. The
            ' skipped name row 155 falls between entries 142 and 143, taking the offset from 12 to
            ' 13.
            Parameter_array_SGC421_R3(142, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(154).Item(3), 48)    'Reg VOLT
            Parameter_array_SGC421_R3(143, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(156).Item(3), 166)    'v Resp time
            Parameter_array_SGC421_R3(144, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 157)    'Volt  Deadband
            Parameter_array_SGC421_R3(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 55)    'V Kp
            Parameter_array_SGC421_R3(146, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159).Item(3) * Parameter_array_SGC421_R3(146, 5)))
            ' Entry 147 reads row 160, the last row before the curve table at 148 to 167. That
            ' table starts at row 161 with the same offset of 13.
            Parameter_array_SGC421_R3(147, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(160).Item(3), 151)    'V Kp> kc-U-IU

            Dim n As Integer
            ' Row 183 is skipped here; it is the name centred into field 12. The value stored at
            ' (168, 0) selects the conversion for entries 184 to 203 further down, so it must be
            ' read before that branch.
            Parameter_array_SGC421_R3(168, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(181).Item(3), 76)
            Parameter_array_SGC421_R3(169, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(182).Item(3), 48)
            ' The name row 183 falls between entries 169 and 170, so the offset changes from 13 to
            ' 14 here and stays at 14 through entry 183.
            Parameter_array_SGC421_R3(170, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184).Item(3), 166)
            Parameter_array_SGC421_R3(171, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185).Item(3), 157)
            Parameter_array_SGC421_R3(172, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186).Item(3), 55)
            Parameter_array_SGC421_R3(173, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(187).Item(3) * Parameter_array_SGC421_R3(173, 5)))
            ' From 174 to 183, every even index is read with argument 203 and the odd ones use 151
            ' or 157. The run ends at row 197, just before the name row 198 and the curve table at
            ' row 199.
            Parameter_array_SGC421_R3(174, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188).Item(3), 203)
            Parameter_array_SGC421_R3(175, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 151)
            Parameter_array_SGC421_R3(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190).Item(3), 203)
            Parameter_array_SGC421_R3(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191).Item(3), 151)
            Parameter_array_SGC421_R3(178, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192).Item(3), 203)
            Parameter_array_SGC421_R3(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 157)
            Parameter_array_SGC421_R3(180, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194).Item(3), 203)
            Parameter_array_SGC421_R3(181, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(195).Item(3), 151)
            Parameter_array_SGC421_R3(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 203)
            Parameter_array_SGC421_R3(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 157)

            ' Row 221 is skipped in this block; it is the name centred into field 13.
            Parameter_array_SGC421_R3(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219).Item(3), 63)
            ' This block has the same shape as the one at 168, with a lead argument of 63. The
            ' name row 221 falls between entries 205 and 206, taking the offset from 15 to 16, so
            ' entry 215 reads row 231.
            Parameter_array_SGC421_R3(205, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 48)
            Parameter_array_SGC421_R3(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 166)
            Parameter_array_SGC421_R3(207, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223).Item(3), 157)
            Parameter_array_SGC421_R3(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 55)
            Parameter_array_SGC421_R3(209, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_SGC421_R3(209, 5)))
            ' After the shared five steps, entry 210 uses 203, entries 212 and 214 are scaled with
            ' the CInt form, entries 211 and 213 use 151, and entry 215 uses 157.
            Parameter_array_SGC421_R3(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 203)
            Parameter_array_SGC421_R3(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)
            Parameter_array_SGC421_R3(212, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228).Item(3) * Parameter_array_SGC421_R3(212, 5)))
            Parameter_array_SGC421_R3(213, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 151)
            Parameter_array_SGC421_R3(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230).Item(3) * Parameter_array_SGC421_R3(214, 5)))
            Parameter_array_SGC421_R3(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 157)

            ' Row 255 is skipped here; it is the name centred into field 14. (236, 0) chooses both
            ' how row 265 is decoded just below and how entries 248 to 267 are converted later, so
            ' it has to be assigned before either.
            Parameter_array_SGC421_R3(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253).Item(3), 85)
            ' The block led by entry 236 (argument 85) skips name row 255 between entries 237 and
            ' 238. The offset moves from 17 to 18, so entry 247 reads row 265.
            Parameter_array_SGC421_R3(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 48)
            Parameter_array_SGC421_R3(238, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(256).Item(3), 166)
            Parameter_array_SGC421_R3(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 157)
            Parameter_array_SGC421_R3(240, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258).Item(3), 55)
            Parameter_array_SGC421_R3(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_SGC421_R3(241, 5)))
            ' Entries 242 to 246 mirror entries 210 to 214 of the previous block: 203, then 151,
            ' then scaled, then 151, then scaled. Entry 247 differs only in that its argument
            ' depends on (236, 0).
            Parameter_array_SGC421_R3(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 203)
            Parameter_array_SGC421_R3(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 151)
            Parameter_array_SGC421_R3(244, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3) * Parameter_array_SGC421_R3(244, 5)))
            Parameter_array_SGC421_R3(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_SGC421_R3(246, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_SGC421_R3(246, 5)))
            ' Row 265 is decoded with a different second argument when (236, 0) is 2 or 4 than for
            ' any other value.
            If Parameter_array_SGC421_R3(236, 0) = 2 Or Parameter_array_SGC421_R3(236, 0) = 4 Then
                Parameter_array_SGC421_R3(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 163)
            Else
                Parameter_array_SGC421_R3(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 157)
            End If

            Parameter_array_SGC421_R3(268, 1) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287).Item(3), 86)
            ' The name row 289 falls between entries 269 and 270, so the offset moves from 19 to
            ' 20 and entry 279 reads row 299.
            Parameter_array_SGC421_R3(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(288).Item(3), 48)
            Parameter_array_SGC421_R3(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290).Item(3), 166)
            Parameter_array_SGC421_R3(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(291).Item(3), 157)
            Parameter_array_SGC421_R3(272, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292).Item(3), 55)
            Parameter_array_SGC421_R3(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_SGC421_R3(273, 5)))
            ' Entries 274 to 278 repeat the 203, 151, scaled, 151, scaled run of the two blocks
            ' before. The assignment of entry 268 is placed between 274 and 275.
            Parameter_array_SGC421_R3(274, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(294).Item(3), 203)
            ' (268, 0) is assigned here, ahead of the tests below that read it: the branch on row
            ' 299 and the curve conversion for entries 280 to 299.
            Parameter_array_SGC421_R3(268, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287).Item(3), 85)
            Parameter_array_SGC421_R3(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 151)
            Parameter_array_SGC421_R3(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_SGC421_R3(276, 5)))
            Parameter_array_SGC421_R3(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(297).Item(3), 151)
            Parameter_array_SGC421_R3(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_SGC421_R3(278, 5)))
            If Parameter_array_SGC421_R3(268, 0) = 2 Then
                Parameter_array_SGC421_R3(279, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)
            Else
                Parameter_array_SGC421_R3(279, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)
            End If

            ' Each curve has ten points of two entries, so each table spans 20 indexes. They are
            ' 86 to 105 from rows 97 to 116, 121 to 140 from rows 133 to 152, 148 to 167 from rows
            ' 161 to 180, and 216 to 235 from rows 233 to 252.
            For n = 0 To 9
                ' For n = 3 the loop writes 92 and 93 from rows 103 and 104, 154 and 155 from rows
                ' 167 and 168, 127 and 128 from rows 139 and 140, and 222 and 223 from rows 239
                ' and 240. Each of these lines uses Convert.ToUInt16, so a negative product
                ' throws.
                Parameter_array_SGC421_R3(86 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(97 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(86 + 2 * n, 5))
                Parameter_array_SGC421_R3(87 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(87 + 2 * n, 5))
                Parameter_array_SGC421_R3(148 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(161 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(148 + 2 * n, 5))
                ' This column does not use the column-5 factor; a fixed 273 is added before
                ' rounding. A saved 25 is stored as 298 and a saved -20 as 253. A saved value
                ' below -273.5 would round under 0 and throw, which ends the load with False.
                Parameter_array_SGC421_R3(149 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162 + 2 * n).Item(3)) + 273)
                ' The 121 table is built like the 86 table: both of its columns are scaled by
                ' their own column-5 factors.
                Parameter_array_SGC421_R3(121 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(133 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(121 + 2 * n, 5))
                Parameter_array_SGC421_R3(122 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(122 + 2 * n, 5))
                ' The 216 table reads rows 233 to 252. Row 232, directly above, is the name for
                ' field 17, so the loop starts one row below it.
                Parameter_array_SGC421_R3(216 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(216 + 2 * n, 5))
                Parameter_array_SGC421_R3(217 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(217 + 2 * n, 5))
            Next

            ' How the second column of this curve is converted depends on (168, 0). With 2 it is
            ' multiplied by a fixed 10, so 4.2 becomes 42. With 3 it has 273 added. For any other
            ' value, entries 184 to 203 are not written and keep whatever the array already held.
            If Parameter_array_SGC421_R3(168, 0) = 2 Then
                ' For n = 0 this writes entry 184 from row 199 and entry 185 from row 200. For n =
                ' 9 it writes entries 202 and 203 from rows 217 and 218, leaving row 219 for the
                ' block at 204.
                For n = 0 To 9
                    Parameter_array_SGC421_R3(184 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(184 + 2 * n, 5))
                    ' The fixed 10 replaces the column-5 factor for this column only, so (185 + 2
                    ' * n, 5) is not used in this branch.
                    Parameter_array_SGC421_R3(185 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200 + 2 * n).Item(3)) * 10)
                Next
            ElseIf Parameter_array_SGC421_R3(168, 0) = 3 Then
                For n = 0 To 9
                    ' The first column keeps its column-5 factor in both branches; only the
                    ' conversion of the second column changes with (168, 0).
                    Parameter_array_SGC421_R3(184 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(184 + 2 * n, 5))
                    Parameter_array_SGC421_R3(185 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200 + 2 * n).Item(3) + 273))
                Next
            End If

            ' When (236, 0) is 2 or 4, the first column is only rounded, with no factor. When it
            ' is 3, the first column is multiplied by a fixed 10, so 1.5 becomes 15. The second
            ' column always uses the column-5 factor. Any other value leaves entries 248 to 267
            ' unchanged.
            If Parameter_array_SGC421_R3(236, 0) = 2 Or Parameter_array_SGC421_R3(236, 0) = 4 Then
                For n = 0 To 9
                    ' With no factor, the saved value is only rounded, halves to even: 7.5 stores
                    ' 8 and 6.5 stores 6, and a negative value throws. For n = 0 the pair is 248
                    ' and 249 from rows 267 and 268. For n = 9 it is 266 and 267 from rows 285 and
                    ' 286.
                    Parameter_array_SGC421_R3(248 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267 + 2 * n).Item(3)))
                    Parameter_array_SGC421_R3(249 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(249 + 2 * n, 5))
                Next
            ElseIf Parameter_array_SGC421_R3(236, 0) = 3 Then
                For n = 0 To 9
                    ' Multiplying by 10 before rounding keeps one decimal place: 12.34 gives
                    ' 123.4, which is stored as 123.
                    Parameter_array_SGC421_R3(248 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267 + 2 * n).Item(3)) * 10)
                    Parameter_array_SGC421_R3(249 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(249 + 2 * n, 5))
                Next
            End If

            ' Same rule as the branch above, here driven by (268, 0), writing entries 280 to 299
            ' from rows 301 to 320.
            If Parameter_array_SGC421_R3(268, 0) = 2 Or Parameter_array_SGC421_R3(268, 0) = 4 Then
                For n = 0 To 9
                    ' For n = 0 this writes entry 280 from row 301. For n = 9 it writes 298 from
                    ' row 319 and 299 from row 320, leaving row 321 for the loop of seven pairs.
                    Parameter_array_SGC421_R3(280 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301 + 2 * n).Item(3)))
                    Parameter_array_SGC421_R3(281 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(281 + 2 * n, 5))
                Next
            ElseIf Parameter_array_SGC421_R3(268, 0) = 3 Then
                For n = 0 To 9
                    ' This uses the same fixed 10 as the 248 table: a saved 2.25 gives 22.5, which
                    ' rounds to the even 22.
                    Parameter_array_SGC421_R3(280 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301 + 2 * n).Item(3)) * 10)
                    Parameter_array_SGC421_R3(281 + 2 * n, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302 + 2 * n).Item(3)) * Parameter_array_SGC421_R3(281 + 2 * n, 5))
                Next
            End If

            ' Seven pairs, writing entries 300 to 313 from rows 321 to 334.
            For n = 0 To 6
                ' In each pair the first entry uses argument 145 and the second uses 167. For n =
                ' 6 the loop writes entry 312 from row 333 and entry 313 from row 334.
                Parameter_array_SGC421_R3(300 + 2 * n, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(321 + 2 * n).Item(3), 145)
                Parameter_array_SGC421_R3(301 + 2 * n, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322 + 2 * n).Item(3), 167)
            Next

            ' Entries 314 to 317 are not assigned in this function. Rows 335 to 338, which the
            ' offset rule would pair with them, are not read. From 318 onward the row is again the
            ' index plus 21.
            Parameter_array_SGC421_R3(318, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_SGC421_R3(318, 5)))
            Parameter_array_SGC421_R3(319, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_SGC421_R3(319, 5)))
            Parameter_array_SGC421_R3(320, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(341).Item(3) * Parameter_array_SGC421_R3(320, 5)))
            Parameter_array_SGC421_R3(321, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(342).Item(3) * Parameter_array_SGC421_R3(321, 5)))
            Parameter_array_SGC421_R3(322, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(343).Item(3) * Parameter_array_SGC421_R3(322, 5)))
            Parameter_array_SGC421_R3(323, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(344).Item(3) * Parameter_array_SGC421_R3(323, 5)))
            Parameter_array_SGC421_R3(324, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(345).Item(3) * Parameter_array_SGC421_R3(324, 5)))
            ' Like every line from 318 to 336, this uses the CInt form. Each product must fit in
            ' Int32, and the conversion does not reject a negative result. Each of these entries
            ' also needs its column-5 factor filled before the load.
            Parameter_array_SGC421_R3(325, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(346).Item(3) * Parameter_array_SGC421_R3(325, 5)))
            Parameter_array_SGC421_R3(326, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_SGC421_R3(326, 5)))
            Parameter_array_SGC421_R3(327, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_SGC421_R3(327, 5)))
            Parameter_array_SGC421_R3(328, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * Parameter_array_SGC421_R3(328, 5)))
            Parameter_array_SGC421_R3(329, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_SGC421_R3(329, 5)))
            Parameter_array_SGC421_R3(330, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_SGC421_R3(330, 5)))
            Parameter_array_SGC421_R3(331, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * Parameter_array_SGC421_R3(331, 5)))
            Parameter_array_SGC421_R3(332, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(353).Item(3) * Parameter_array_SGC421_R3(332, 5)))
            Parameter_array_SGC421_R3(333, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(354).Item(3) * Parameter_array_SGC421_R3(333, 5)))
            Parameter_array_SGC421_R3(334, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(355).Item(3) * Parameter_array_SGC421_R3(334, 5)))
            Parameter_array_SGC421_R3(335, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(356).Item(3) * Parameter_array_SGC421_R3(335, 5)))
            Parameter_array_SGC421_R3(336, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(357).Item(3) * Parameter_array_SGC421_R3(336, 5)))

            '-----------------Under Excitation -----------------------
            Parameter_array_SGC421_R3(337, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(358).Item(3), 168)
            ' Entries 337 to 345 mix two forms. GetIntegerFromString is used with arguments 168,
            ' 172 and 194 for 337 to 339, 151 or 157 for 342 to 345. Entries 340 and 341 are
            ' scaled with CInt.
            Parameter_array_SGC421_R3(338, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(359).Item(3), 172)
            Parameter_array_SGC421_R3(339, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(360).Item(3), 194)
            Parameter_array_SGC421_R3(340, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(361).Item(3) * Parameter_array_SGC421_R3(340, 5)))
            Parameter_array_SGC421_R3(341, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(362).Item(3) * Parameter_array_SGC421_R3(341, 5)))
            Parameter_array_SGC421_R3(342, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(363).Item(3), 151)
            Parameter_array_SGC421_R3(343, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(364).Item(3), 157)
            Parameter_array_SGC421_R3(344, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(365).Item(3), 151)
            Parameter_array_SGC421_R3(345, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(366).Item(3), 151)

            '-------------------Max Exc time ---------------------------

            Parameter_array_SGC421_R3(346, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(367).Item(3), 168)
            ' From 346 to 361 the entries alternate: each even index is read with argument 168 and
            ' each odd one is scaled. That gives eight such pairs, taken from rows 367 to 382.
            Parameter_array_SGC421_R3(347, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(368).Item(3) * Parameter_array_SGC421_R3(347, 5)))
            Parameter_array_SGC421_R3(348, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(369).Item(3), 168)
            Parameter_array_SGC421_R3(349, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(370).Item(3) * Parameter_array_SGC421_R3(349, 5)))
            Parameter_array_SGC421_R3(350, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(371).Item(3), 168)
            Parameter_array_SGC421_R3(351, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(372).Item(3) * Parameter_array_SGC421_R3(351, 5)))
            Parameter_array_SGC421_R3(352, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(373).Item(3), 168)
            Parameter_array_SGC421_R3(353, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(374).Item(3) * Parameter_array_SGC421_R3(353, 5)))
            Parameter_array_SGC421_R3(354, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(375).Item(3), 168)
            Parameter_array_SGC421_R3(355, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(376).Item(3) * Parameter_array_SGC421_R3(355, 5)))
            Parameter_array_SGC421_R3(356, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(377).Item(3), 168)
            Parameter_array_SGC421_R3(357, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(378).Item(3) * Parameter_array_SGC421_R3(357, 5)))
            Parameter_array_SGC421_R3(358, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(379).Item(3), 168)
            Parameter_array_SGC421_R3(359, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(380).Item(3) * Parameter_array_SGC421_R3(359, 5)))
            Parameter_array_SGC421_R3(360, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(381).Item(3), 168)
            Parameter_array_SGC421_R3(361, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(382).Item(3) * Parameter_array_SGC421_R3(361, 5)))
            ' After the alternating pairs, entries 362, 364 and 365 are scaled, entry 363 uses 157
            ' and entry 366 uses 169.
            Parameter_array_SGC421_R3(362, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(383).Item(3) * Parameter_array_SGC421_R3(362, 5)))
            Parameter_array_SGC421_R3(363, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(384).Item(3), 157)
            Parameter_array_SGC421_R3(364, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(385).Item(3) * Parameter_array_SGC421_R3(364, 5)))
            Parameter_array_SGC421_R3(365, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(386).Item(3) * Parameter_array_SGC421_R3(365, 5)))
            Parameter_array_SGC421_R3(366, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(387).Item(3), 169)

            ' Index 367 is skipped, and row 388 with it, so (367, 0) keeps its earlier value. The
            ' index-plus-21 pairing still holds, as entry 368 reads row 389.
            Parameter_array_SGC421_R3(368, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(389).Item(3) * Parameter_array_SGC421_R3(368, 5)))
            Parameter_array_SGC421_R3(369, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(390).Item(3), 157)
            Parameter_array_SGC421_R3(370, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(391).Item(3) * Parameter_array_SGC421_R3(370, 5)))
            Parameter_array_SGC421_R3(371, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(392).Item(3) * Parameter_array_SGC421_R3(371, 5)))

            '5END ISOLATION-------------
            Parameter_array_SGC421_R3(374, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(395).Item(3) * Parameter_array_SGC421_R3(374, 5)))
            Parameter_array_SGC421_R3(375, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(396).Item(3), 157)
            ' Entries 374 to 376 and 377 to 379 share one three-step shape: a scaled entry, a 157
            ' entry, and another scaled entry. Entry 380 after them is scaled.
            Parameter_array_SGC421_R3(376, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(397).Item(3) * Parameter_array_SGC421_R3(376, 5)))
            Parameter_array_SGC421_R3(377, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(398).Item(3) * Parameter_array_SGC421_R3(377, 5)))
            Parameter_array_SGC421_R3(378, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(399).Item(3), 157)
            Parameter_array_SGC421_R3(379, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(400).Item(3) * Parameter_array_SGC421_R3(379, 5)))
            Parameter_array_SGC421_R3(380, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(401).Item(3) * Parameter_array_SGC421_R3(380, 5)))

            ' From 381 to 388 only entry 382 is scaled. The others use 151, except entry 384,
            ' which uses 194, and entry 386, which uses 156.
            Parameter_array_SGC421_R3(381, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(402).Item(3), 151)
            Parameter_array_SGC421_R3(382, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(403).Item(3) * Parameter_array_SGC421_R3(382, 5)))
            Parameter_array_SGC421_R3(383, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(404).Item(3), 151)
            Parameter_array_SGC421_R3(384, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(405).Item(3), 194)
            Parameter_array_SGC421_R3(385, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(406).Item(3), 151)
            Parameter_array_SGC421_R3(386, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(407).Item(3), 156)
            Parameter_array_SGC421_R3(387, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(408).Item(3), 151)
            Parameter_array_SGC421_R3(388, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(409).Item(3), 151)

            '-----------GEN prot -
            Parameter_array_SGC421_R3(389, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(410).Item(3) * Parameter_array_SGC421_R3(389, 5)))
            ' Entries 389 to 397 repeat one group three times: two scaled entries, then one read
            ' with 151, at 389 to 391, 392 to 394 and 395 to 397. Entries 398 and 399 after them
            ' are scaled.
            Parameter_array_SGC421_R3(390, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(411).Item(3) * Parameter_array_SGC421_R3(390, 5)))
            Parameter_array_SGC421_R3(391, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(412).Item(3), 151)

            Parameter_array_SGC421_R3(392, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(413).Item(3) * Parameter_array_SGC421_R3(392, 5)))
            Parameter_array_SGC421_R3(393, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(414).Item(3) * Parameter_array_SGC421_R3(393, 5)))
            Parameter_array_SGC421_R3(394, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(415).Item(3), 151)

            Parameter_array_SGC421_R3(395, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(416).Item(3) * Parameter_array_SGC421_R3(395, 5)))
            Parameter_array_SGC421_R3(396, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(417).Item(3) * Parameter_array_SGC421_R3(396, 5)))
            Parameter_array_SGC421_R3(397, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(418).Item(3), 151)

            Parameter_array_SGC421_R3(398, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(419).Item(3) * Parameter_array_SGC421_R3(398, 5)))
            Parameter_array_SGC421_R3(399, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(420).Item(3) * Parameter_array_SGC421_R3(399, 5)))
            ' No factor is applied; the value is only rounded to the nearest integer with halves
            ' to even, so 3.5 stores 4 and 2.5 stores 2.
            Parameter_array_SGC421_R3(400, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(421).Item(3)))

            '------------------------------------------------------------------Len
            Parameter_array_SGC421_R3(401, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(422).Item(3), 151)

            ' Entry 402 is scaled and sits between entries 401 and 403, which use 151 and read
            ' rows 422 and 424.
            Parameter_array_SGC421_R3(402, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(423).Item(3) * Parameter_array_SGC421_R3(402, 5)))
            Parameter_array_SGC421_R3(403, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(424).Item(3), 151)
            '-------------------------------------------------------
            Parameter_array_SGC421_R3(404, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(425).Item(3), 151)
            Parameter_array_SGC421_R3(405, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(426).Item(3), 151)

            ' Entries 404 and 405 both use 151. The scaled run from 406 to 408 reads rows 427 to
            ' 429, and entry 409 goes back to 151.
            Parameter_array_SGC421_R3(406, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(427).Item(3) * Parameter_array_SGC421_R3(406, 5)))
            Parameter_array_SGC421_R3(407, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(428).Item(3) * Parameter_array_SGC421_R3(407, 5)))
            Parameter_array_SGC421_R3(408, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(429).Item(3) * Parameter_array_SGC421_R3(408, 5)))
            Parameter_array_SGC421_R3(409, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(430).Item(3), 151)

            Parameter_array_SGC421_R3(410, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(431).Item(3) * Parameter_array_SGC421_R3(410, 5)))
            ' Entry 411 uses argument 179, which appears nowhere else in this function. Entries
            ' 410 and 412 on either side of it are scaled.
            Parameter_array_SGC421_R3(411, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(432).Item(3), 179)
            Parameter_array_SGC421_R3(412, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(433).Item(3) * Parameter_array_SGC421_R3(412, 5)))
            Parameter_array_SGC421_R3(413, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(434).Item(3), 151)

            ' Five scaled entries, 414 to 418, read rows 435 to 439. Each one takes its own
            ' column-5 factor.
            Parameter_array_SGC421_R3(414, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(435).Item(3) * Parameter_array_SGC421_R3(414, 5)))
            Parameter_array_SGC421_R3(415, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(436).Item(3) * Parameter_array_SGC421_R3(415, 5)))
            Parameter_array_SGC421_R3(416, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(437).Item(3) * Parameter_array_SGC421_R3(416, 5)))
            Parameter_array_SGC421_R3(417, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(438).Item(3) * Parameter_array_SGC421_R3(417, 5)))
            Parameter_array_SGC421_R3(418, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(439).Item(3) * Parameter_array_SGC421_R3(418, 5)))


            ' From 419 to 427, three groups each repeat a 157 entry followed by two scaled
            ' entries: 419 to 421, 422 to 424 and 425 to 427.
            Parameter_array_SGC421_R3(419, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(440).Item(3), 157)
            Parameter_array_SGC421_R3(420, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(441).Item(3) * Parameter_array_SGC421_R3(420, 5)))
            Parameter_array_SGC421_R3(421, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(442).Item(3) * Parameter_array_SGC421_R3(421, 5)))

            Parameter_array_SGC421_R3(422, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(443).Item(3), 157)
            Parameter_array_SGC421_R3(423, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(444).Item(3) * Parameter_array_SGC421_R3(423, 5)))
            Parameter_array_SGC421_R3(424, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(445).Item(3) * Parameter_array_SGC421_R3(424, 5)))

            Parameter_array_SGC421_R3(425, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(446).Item(3), 157)
            Parameter_array_SGC421_R3(426, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(447).Item(3) * Parameter_array_SGC421_R3(426, 5)))
            Parameter_array_SGC421_R3(427, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(448).Item(3) * Parameter_array_SGC421_R3(427, 5)))

            Parameter_array_SGC421_R3(428, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(449).Item(3) * Parameter_array_SGC421_R3(428, 5)))
            Parameter_array_SGC421_R3(429, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(450).Item(3), 151)

            '------------------------------------------------------- Trip enable---------------------------


            Parameter_array_SGC421_R3(430, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(451).Item(3) * Parameter_array_SGC421_R3(430, 5)))

            ' Entry 431 uses argument 211, which no other entry uses. The six entries after it,
            ' 432 to 437, all use 151 and read rows 453 to 458.
            Parameter_array_SGC421_R3(431, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(452).Item(3), 211)

            Parameter_array_SGC421_R3(432, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(453).Item(3), 151)
            Parameter_array_SGC421_R3(433, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(454).Item(3), 151)
            Parameter_array_SGC421_R3(434, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(455).Item(3), 151)
            Parameter_array_SGC421_R3(435, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(456).Item(3), 151)
            Parameter_array_SGC421_R3(436, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(457).Item(3), 151)
            Parameter_array_SGC421_R3(437, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(458).Item(3), 151)

            '---------------------------------- Mains



            Parameter_array_SGC421_R3(438, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(459).Item(3) * Parameter_array_SGC421_R3(438, 5)))
            Parameter_array_SGC421_R3(439, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(460).Item(3), 151)
            Parameter_array_SGC421_R3(440, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(461).Item(3), 151)

            Parameter_array_SGC421_R3(441, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(462).Item(3) * Parameter_array_SGC421_R3(441, 5)))
            Parameter_array_SGC421_R3(442, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(463).Item(3) * Parameter_array_SGC421_R3(442, 5)))
            Parameter_array_SGC421_R3(443, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(464).Item(3), 157)
            ' Entry 444 uses argument 212, which appears only here. Entry 443 before it uses 157.
            Parameter_array_SGC421_R3(444, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(465).Item(3), 212)
            ' From 445 to 456 the entries run in triples: a scaled value, then 157, then 55. The
            ' triples are 445 to 447, 448 to 450, 451 to 453 and 454 to 456.
            Parameter_array_SGC421_R3(445, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(466).Item(3) * Parameter_array_SGC421_R3(445, 5)))
            Parameter_array_SGC421_R3(446, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(467).Item(3), 157)
            Parameter_array_SGC421_R3(447, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(468).Item(3), 55)

            Parameter_array_SGC421_R3(448, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(469).Item(3) * Parameter_array_SGC421_R3(448, 5)))
            Parameter_array_SGC421_R3(449, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(470).Item(3), 157)
            Parameter_array_SGC421_R3(450, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(471).Item(3), 55)
            Parameter_array_SGC421_R3(451, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(472).Item(3) * Parameter_array_SGC421_R3(451, 5)))
            Parameter_array_SGC421_R3(452, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(473).Item(3), 157)
            Parameter_array_SGC421_R3(453, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(474).Item(3), 55)
            Parameter_array_SGC421_R3(454, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(475).Item(3) * Parameter_array_SGC421_R3(454, 5)))
            Parameter_array_SGC421_R3(455, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(476).Item(3), 157)
            Parameter_array_SGC421_R3(456, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(477).Item(3), 55)

            Parameter_array_SGC421_R3(457, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(478).Item(3) * Parameter_array_SGC421_R3(457, 5)))
            Parameter_array_SGC421_R3(458, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(479).Item(3), 151)

            ' Entries 459 to 464 alternate between scaled values and GetIntegerFromString entries.
            ' The latter use 151, then 157, then 151.
            Parameter_array_SGC421_R3(459, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(480).Item(3) * Parameter_array_SGC421_R3(459, 5)))
            Parameter_array_SGC421_R3(460, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(481).Item(3), 151)
            Parameter_array_SGC421_R3(461, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(482).Item(3) * Parameter_array_SGC421_R3(461, 5)))
            Parameter_array_SGC421_R3(462, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(483).Item(3), 157)
            Parameter_array_SGC421_R3(463, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(484).Item(3) * Parameter_array_SGC421_R3(463, 5)))
            Parameter_array_SGC421_R3(464, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(485).Item(3), 151)
            Parameter_array_SGC421_R3(465, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(486).Item(3), 151)
            ' Entries 466, 471 and 473 use 165, 201 and 171, each of which appears only once in
            ' this function. Entries 467 to 470 and 472 are scaled.
            Parameter_array_SGC421_R3(466, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(487).Item(3), 165)
            Parameter_array_SGC421_R3(467, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(488).Item(3) * Parameter_array_SGC421_R3(467, 5)))
            Parameter_array_SGC421_R3(468, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(489).Item(3) * Parameter_array_SGC421_R3(468, 5)))
            Parameter_array_SGC421_R3(469, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(490).Item(3) * Parameter_array_SGC421_R3(469, 5)))
            Parameter_array_SGC421_R3(470, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(491).Item(3) * Parameter_array_SGC421_R3(470, 5)))
            Parameter_array_SGC421_R3(471, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(492).Item(3), 201)
            Parameter_array_SGC421_R3(472, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(493).Item(3) * Parameter_array_SGC421_R3(472, 5)))
            ' Entry 473 reads row 494, the last row that follows the index-plus-21 rule before the
            ' rows jump back.
            Parameter_array_SGC421_R3(473, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(494).Item(3), 171)
            ' From here the source rows jump back into the 72 to 86 range and no longer follow
            ' index order.
            Parameter_array_SGC421_R3(474, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(72).Item(3), 187)

            ' Entries 475 to 482 are all scaled with the CInt form. Their rows run 80 to 83, 85,
            ' 86, 77 and 78, not in index order, so each line here has to be checked on its own
            ' when the layout changes.
            Parameter_array_SGC421_R3(475, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80).Item(3) * Parameter_array_SGC421_R3(475, 5)))
            Parameter_array_SGC421_R3(476, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81).Item(3) * Parameter_array_SGC421_R3(476, 5)))
            Parameter_array_SGC421_R3(477, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(82).Item(3) * Parameter_array_SGC421_R3(477, 5)))
            Parameter_array_SGC421_R3(478, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83).Item(3) * Parameter_array_SGC421_R3(478, 5)))
            Parameter_array_SGC421_R3(479, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(85).Item(3) * Parameter_array_SGC421_R3(479, 5)))
            Parameter_array_SGC421_R3(480, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86).Item(3) * Parameter_array_SGC421_R3(480, 5)))
            Parameter_array_SGC421_R3(481, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(77).Item(3) * Parameter_array_SGC421_R3(481, 5)))
            Parameter_array_SGC421_R3(482, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(78).Item(3) * Parameter_array_SGC421_R3(482, 5)))


            Dim p As Integer

            ' Eleven pairs, writing entries 483 to 504 from rows 87 to 108.
            For p = 0 To 10
                ' For p = 0 this writes entries 483 and 484 from rows 87 and 88. For p = 10 it
                ' writes 503 and 504 from rows 107 and 108. These lines use Convert.ToUInt16, so
                ' unlike the CInt lines around them a negative product throws.
                Parameter_array_SGC421_R3(483 + 2 * p, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + 2 * p).Item(3)) * Parameter_array_SGC421_R3(483 + 2 * p, 5))
                Parameter_array_SGC421_R3(484 + 2 * p, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88 + 2 * p).Item(3)) * Parameter_array_SGC421_R3(484 + 2 * p, 5))
            Next
            ''''''''''''''''''''''''''''''''''''''''' Mains /

            Parameter_array_SGC421_R3(505, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73).Item(3), 202)
            ' Entry 505 uses argument 202, which appears only here. Entries 505 to 507 read rows
            ' 73, 75 and 79.
            Parameter_array_SGC421_R3(506, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(75).Item(3) * Parameter_array_SGC421_R3(506, 5)))
            Parameter_array_SGC421_R3(507, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(79).Item(3) * Parameter_array_SGC421_R3(507, 5)))

            ' Entries 508 to 514 read rows 109 to 115 in step, one row for each index.
            Parameter_array_SGC421_R3(508, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(109).Item(3) * Parameter_array_SGC421_R3(508, 5)))
            Parameter_array_SGC421_R3(509, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(110).Item(3) * Parameter_array_SGC421_R3(509, 5)))
            Parameter_array_SGC421_R3(510, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(111).Item(3) * Parameter_array_SGC421_R3(510, 5)))
            Parameter_array_SGC421_R3(511, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(112).Item(3) * Parameter_array_SGC421_R3(511, 5)))
            Parameter_array_SGC421_R3(512, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(113).Item(3) * Parameter_array_SGC421_R3(512, 5)))
            Parameter_array_SGC421_R3(513, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(114).Item(3) * Parameter_array_SGC421_R3(513, 5)))
            Parameter_array_SGC421_R3(514, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(115).Item(3) * Parameter_array_SGC421_R3(514, 5)))

            ' Row 550 further down is the highest row read, so the table needs at least 551 rows.
            ' A shorter table throws on the first missing row and the load returns False.
            Parameter_array_SGC421_R3(515, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(536).Item(3) * Parameter_array_SGC421_R3(515, 5)))
            Parameter_array_SGC421_R3(516, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(537).Item(3) * Parameter_array_SGC421_R3(516, 5)))
            ' Entries 515 to 522 read rows 536 to 543, which matches the index-plus-21 rule again.
            Parameter_array_SGC421_R3(517, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(538).Item(3) * Parameter_array_SGC421_R3(517, 5)))
            Parameter_array_SGC421_R3(518, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(539).Item(3) * Parameter_array_SGC421_R3(518, 5)))
            Parameter_array_SGC421_R3(519, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(540).Item(3) * Parameter_array_SGC421_R3(519, 5)))
            Parameter_array_SGC421_R3(520, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(541).Item(3) * Parameter_array_SGC421_R3(520, 5)))
            Parameter_array_SGC421_R3(521, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(542).Item(3) * Parameter_array_SGC421_R3(521, 5)))
            Parameter_array_SGC421_R3(522, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(543).Item(3) * Parameter_array_SGC421_R3(522, 5)))
            ' Entry 523 reads row 74, and entries 524 to 527 read rows 116 to 119. Index 528 is
            ' not written, so it keeps its earlier value, and entry 529 reads row 550.
            Parameter_array_SGC421_R3(523, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(74).Item(3) * Parameter_array_SGC421_R3(523, 5)))
            Parameter_array_SGC421_R3(524, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(116).Item(3) * Parameter_array_SGC421_R3(524, 5)))
            Parameter_array_SGC421_R3(525, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(117).Item(3) * Parameter_array_SGC421_R3(525, 5)))
            Parameter_array_SGC421_R3(526, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(118).Item(3) * Parameter_array_SGC421_R3(526, 5)))
            Parameter_array_SGC421_R3(527, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(119).Item(3) * Parameter_array_SGC421_R3(527, 5)))

            Parameter_array_SGC421_R3(529, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(550).Item(3) * Parameter_array_SGC421_R3(529, 5)))


            ' Names are centred into fixed 32-character fields, one per auxiliary input, indexes 0
            ' to 20.
            Dim strtemp As String
            ' strtemp holds the name text and strpos its start column. Both are reused for every
            ' field, and each block sets them afresh before using them.
            Dim strpos As Integer
            For i = 0 To 20
                ' Every field is reset to blanks first, so the Remove/Insert pair below always
                ' works on a 32-character run of spaces. Names from an earlier load do not carry
                ' over into fields whose new name is shorter.
                Aux_Inputs_Strings32(i) = "                                "
            Next
            ' Fields 0 to 8 take rows 36, 42, 48 and so on up to 84, the rows the loop of nine
            ' leaves unread.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(36).Item(3).ToString
            ' `/` gives a Double, and assigning it to an Integer rounds halves to even, so lengths
            ' 5, 6 and 7 give 2, 3 and 4. After the next step strpos is the start column. A
            ' 5-character name starts at 14 and occupies 14 to 18; a 6-character name starts at
            ' 13; a 7-character name starts at 12. All three end at column 18.
            strpos = strtemp.Length / 2

            ' Subtracting the half-length from 16, the middle of the 32-character field, gives the
            ' start column. For a 10-character name, 16 - 5 = 11, so the name fills columns 11 to
            ' 20.
            strpos = 16 - strpos

            ' Removing exactly as many spaces as are inserted keeps every field at 32 characters.
            ' A name of up to 32 characters fits, because lengths 31 and 32 both start at column
            ' 0. A longer name makes Remove throw ArgumentOutOfRangeException, and the whole load
            ' returns False. An empty cell, including DBNull, gives an empty string, so the field
            ' stays all blanks.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(strpos, strtemp.Length)
            ' Remove and Insert each return a new string rather than changing the field. Both
            ' lines assign the result back, and without that assignment the field would stay all
            ' blanks.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(strpos, strtemp)


            ' Field 1 repeats the same three steps using row 42, the row the second pass of the
            ' loop of nine leaves unread. A 4-character name gives 16 - 2 = 14 and fills columns
            ' 14 to 17.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(42).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos

            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(strpos, strtemp)

            strtemp = frmMain.DataSet_string.Tables(0).Rows(48).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos

            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(strpos, strtemp)


            ' Field 3 reads row 54, which the pass i = 3 skips (it reads rows 53 and 55 to 58). A
            ' 9-character name gives 4.5, which rounds to the even 4, so it starts at column 12
            ' and ends at column 20.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(54).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos

            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(strpos, strtemp)

            ' Field 4 takes row 60. A single-character name gives 0.5, which rounds to 0, so it
            ' sits at column 16.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(strpos, strtemp)

            ' Field 5 takes row 66. A 3-character name gives 1.5, which rounds up to the even 2,
            ' so it starts at column 14.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(66).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(strpos, strtemp)

            ' Field 6 takes row 72. A 32-character name starts at 16 - 16 = 0 and fills the field
            ' exactly.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(72).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(strpos, strtemp)

            ' Field 7 takes row 78. A 31-character name gives 15.5, which rounds to the even 16,
            ' so it also starts at column 0 and leaves column 31 blank.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(78).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(strpos, strtemp)

            ' Field 8 takes row 84, the last name row of the loop of nine. The rows 83 and 85
            ' around it feed entries 74 and 75.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(84).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(strpos, strtemp)

            ' Field 9 breaks the six-row spacing. Row 91 sits inside the block that starts at
            ' index 79, between rows 90 and 92, which that block reads for entries 80 and 81.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(91).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(strpos, strtemp)

            strtemp = frmMain.DataSet_string.Tables(0).Rows(119).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Insert(strpos, strtemp)

            ' Field 11 takes row 155, between rows 154 and 156, which feed entries 142 and 143.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(155).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Insert(strpos, strtemp)

            ' Field 12 takes row 183, between rows 182 and 184, which feed entries 169 and 170.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(183).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Insert(strpos, strtemp)


            ' Field 13 takes row 221, between rows 220 and 222, which feed entries 205 and 206.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(221).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Insert(strpos, strtemp)

            ' Field 14 takes row 255, between rows 254 and 256, which feed entries 237 and 238.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(255).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Insert(strpos, strtemp)


            ' Field 15 takes row 289, between rows 288 and 290, which feed entries 269 and 270.
            ' From here the field order no longer follows row order, because fields 16 to 19 go
            ' back to rows 198 through 300.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(289).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Insert(strpos, strtemp)

            ' Fields 16 to 19 take rows 198, 232, 266 and 300. Each is the row just before a curve
            ' table begins: rows 199, 233, 267 and 301.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(198).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Insert(strpos, strtemp)


            ' Field 17 takes row 232, which sits between row 231, the last row of the block at
            ' 204, and row 233, the first row of the 216 table.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(232).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Insert(strpos, strtemp)


            ' Field 18 takes row 266, between row 265, read for entry 247, and row 267, the first
            ' row of the 248 table.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(266).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Insert(strpos, strtemp)

            ' Field 19 takes row 300, between row 299, read for entry 279, and row 301, the first
            ' row of the 280 table.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(300).Item(3).ToString
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Insert(strpos, strtemp)


            ' Field 20 takes row 0, which no parameter line reads.
            strtemp = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            ' As with the other fields, an empty or DBNull row 0 leaves field 20 blank. strpos
            ' becomes 16, and both Remove and Insert work with zero length.
            strpos = strtemp.Length / 2

            strpos = 16 - strpos
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Remove(strpos, strtemp.Length)
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Insert(strpos, strtemp)

        Catch ex As Exception
            ' The exception is dropped. Array entries and name fields written before the failing
            ' statement are not restored, so after False the array can hold a mix of loaded and
            ' earlier values.
            Return False
        End Try
        ' Reached only when every row was read, parsed, converted and every name fitted its field.
        Return True
    End Function


End Module
