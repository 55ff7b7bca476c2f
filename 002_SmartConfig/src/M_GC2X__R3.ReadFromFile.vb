Partial Module M_GC2X__R3
    ''' <summary>
    ''' Copies column 3 of the first table in frmMain.DataSet_string into column 0 of
    ''' Parameter_array_GC2X_R3, each entry from a fixed row. It then rebuilds the centred
    ''' auxiliary-input labels. Row numbers and entry numbers are tied to the table layout, so
    ''' inserting a row in the table shifts every later mapping. The table needs at least 524 rows,
    ''' since row 523 is the highest read. Returns True only if every read and conversion succeeds.
    ''' </summary>
    Public Function ReadFromFile_GC2X_R3() As Boolean
        ' Entries are written one at a time, in order, so a failure anywhere leaves everything
        ' written before it in place. If the failure comes before the label section, the label
        ' strings from the previous read are kept unchanged.
        Try
            'Language 121-> English
            Parameter_array_GC2X_R3(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193) 'From Table '485B_Str'(Language)
            'Controller ID
            Parameter_array_GC2X_R3(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            ' For entries 0 to 19 and 22 to 33, the table row is the entry number plus one. Keep
            ' that offset when adding entries in this part.
            Parameter_array_GC2X_R3(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC2X_R3(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC2X_R3(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            Parameter_array_GC2X_R3(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)
            ' Column 5 of each entry holds its scale factor, and column 0 receives the result.
            ' With a factor of 10, 2.5 in the table becomes 25. A factor of 0 stores 0 whatever
            ' the table says. The factor is read from the array itself, so it must be in place
            ' before this function runs. ToUInt16 rounds half to even, so 0.25 × 10 = 2.5 becomes
            ' 2. It throws on results below -0.5 or from 65535.5 up, which ends the read with
            ' False.
            Parameter_array_GC2X_R3(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC2X_R3(6, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            Parameter_array_GC2X_R3(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            Parameter_array_GC2X_R3(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_GC2X_R3(9, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_GC2X_R3(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            Parameter_array_GC2X_R3(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            Parameter_array_GC2X_R3(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_GC2X_R3(13, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC2X_R3(14, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC2X_R3(15, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 151)
            Parameter_array_GC2X_R3(17, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)) * Parameter_array_GC2X_R3(17, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(18, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * Parameter_array_GC2X_R3(18, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 151)
            'Setting the activation of the Parameters for the Auxiliary inputs
            Parameter_array_GC2X_R3(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 200)
            ' Row 22 is parsed in the same two ways, chosen by the result just stored in (20,0).
            If Parameter_array_GC2X_R3(20, 0) = 1 Then
                Parameter_array_GC2X_R3(NumberOfAuxiliaryStings, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22).Item(3), 199)
            Else
                Parameter_array_GC2X_R3(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC2X_R3(NumberOfAuxiliaryStings, 5)) 'Plus 1 Bytes to see the float!
            End If
            Parameter_array_GC2X_R3(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC2X_R3(22, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(23, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * Parameter_array_GC2X_R3(23, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            Parameter_array_GC2X_R3(25, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26).Item(3), 151)
            Parameter_array_GC2X_R3(26, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27).Item(3), 200)
            ' (26,0) must be read before this test. A lookup result of 1 makes row 28 a second
            ' lookup. Anything else makes row 28 a number scaled by (27,5), so a negative number
            ' there fails the whole read through ToUInt16.
            If Parameter_array_GC2X_R3(26, 0) = 1 Then
                Parameter_array_GC2X_R3(27, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28).Item(3), 199)
            Else
                Parameter_array_GC2X_R3(27, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(28).Item(3)) * Parameter_array_GC2X_R3(27, 5)) 'Plus 1 Bytes to see the float!
            End If
            Parameter_array_GC2X_R3(28, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29).Item(3)) * Parameter_array_GC2X_R3(28, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(29, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(30).Item(3)) * Parameter_array_GC2X_R3(29, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(30, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31).Item(3), 151)
            Parameter_array_GC2X_R3(31, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32).Item(3), 151)
            Parameter_array_GC2X_R3(32, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33).Item(3)) * Parameter_array_GC2X_R3(32, 5)) 'Plus 1 Bytes to see the float
            Parameter_array_GC2X_R3(33, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(34).Item(3)) * Parameter_array_GC2X_R3(33, 5)) 'Plus 1 Bytes to see the float!

            'AI_1
            For inx = 0 To 8
                ' Each pass fills five entries from a block of six rows. It reads the row at 35 +
                ' 6 * inx and the rows at 37 to 40 + 6 * inx. The row at 36 + 6 * inx is left for
                ' the label centring at the end. For inx = 8 this means entries 74 to 78 from rows
                ' 83 and 85 to 88, with row 84 holding the label.
                Parameter_array_GC2X_R3(34 + 5 * inx, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(35 + 6 * inx).Item(3), 12) 'In which Group the Parameters should come AI1,2,..
                Parameter_array_GC2X_R3(35 + 5 * inx, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(37 + 6 * inx).Item(3), 166)
                Parameter_array_GC2X_R3(36 + 5 * inx, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(38 + 6 * inx).Item(3), 157) 'Bit which starts - Ai1 , Ai2, ...,
                Parameter_array_GC2X_R3(37 + 5 * inx, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(39 + 6 * inx).Item(3), 55)
                ' Here the raw cell is multiplied before conversion, so the late-bound operator
                ' turns the text into a number using the current culture. The same text can give a
                ' different number on a machine with other regional settings, for instance when
                ' the decimal separator differs. Unlike the ToUInt16 lines, nothing here limits
                ' the product to 0 to 65535.
                Parameter_array_GC2X_R3(38 + 5 * inx, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(40 + 6 * inx).Item(3) * Parameter_array_GC2X_R3(38 + 5 * inx, 5)) 'Plus 1 Bytes to see the float!
            Next inx
            ' After the loop the same five-entry layout continues by hand, each group opening with
            ' its own lookup. Row 91 is skipped here for the same label reason. Rows 123, 159,
            ' 191, 229 and 263 are skipped in the groups that follow.
            Parameter_array_GC2X_R3(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 65)
            Parameter_array_GC2X_R3(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 12) 'In which Group the Parameters should come AI1,2,..
            Parameter_array_GC2X_R3(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(92).Item(3), 166) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(82, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 157)
            Parameter_array_GC2X_R3(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 55)
            Parameter_array_GC2X_R3(84, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_GC2X_R3(84, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96).Item(3), 151)
            Parameter_array_GC2X_R3(86, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(97).Item(3) * Parameter_array_GC2X_R3(86, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(98).Item(3), 151)
            Parameter_array_GC2X_R3(88, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99).Item(3) * Parameter_array_GC2X_R3(88, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(100).Item(3), 151)
            ' From here the gap between entry and row grows group by group. Entry 110 comes from
            ' row 121, entry 145 from row 157, entry 176 from row 189, entry 212 from row 227, and
            ' entry 244 from row 261.
            Parameter_array_GC2X_R3(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 67)
            Parameter_array_GC2X_R3(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 12) 'In which Group the Parameters should come AI1,2,..
            Parameter_array_GC2X_R3(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124).Item(3), 166) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 157)
            Parameter_array_GC2X_R3(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 55)
            Parameter_array_GC2X_R3(115, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127).Item(3) * Parameter_array_GC2X_R3(115, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(116, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128).Item(3), 151)
            Parameter_array_GC2X_R3(117, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(129).Item(3) * Parameter_array_GC2X_R3(117, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 151)
            Parameter_array_GC2X_R3(119, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131).Item(3) * Parameter_array_GC2X_R3(119, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(120, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC2X_R3(120, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            Parameter_array_GC2X_R3(122, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC2X_R3(122, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(136).Item(3), 204)
            Parameter_array_GC2X_R3(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 68)
            Parameter_array_GC2X_R3(146, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 12) 'In which Group the Parameters should come AI1,2,..
            Parameter_array_GC2X_R3(147, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(160).Item(3), 166) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(148, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 157)
            Parameter_array_GC2X_R3(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 55)
            Parameter_array_GC2X_R3(150, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163).Item(3) * Parameter_array_GC2X_R3(150, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(164).Item(3), 157)
            Parameter_array_GC2X_R3(152, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165).Item(3) * Parameter_array_GC2X_R3(152, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(166).Item(3), 151)
            Parameter_array_GC2X_R3(154, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)
            Parameter_array_GC2X_R3(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(168).Item(3), 151)
            Parameter_array_GC2X_R3(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 76)
            Parameter_array_GC2X_R3(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190).Item(3), 12) 'In which Group the Parameters should come AI1,2,..
            Parameter_array_GC2X_R3(178, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192).Item(3), 166) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 157)
            Parameter_array_GC2X_R3(180, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194).Item(3), 55)
            Parameter_array_GC2X_R3(181, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_GC2X_R3(181, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 203)
            Parameter_array_GC2X_R3(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 151)
            Parameter_array_GC2X_R3(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198).Item(3), 203) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 151)
            Parameter_array_GC2X_R3(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 203)
            Parameter_array_GC2X_R3(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201).Item(3), 157)
            Parameter_array_GC2X_R3(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202).Item(3), 203)
            Parameter_array_GC2X_R3(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203).Item(3), 151)
            Parameter_array_GC2X_R3(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(204).Item(3), 203)
            Parameter_array_GC2X_R3(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 157)
            Parameter_array_GC2X_R3(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 63)
            Parameter_array_GC2X_R3(213, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 12) 'In which Group the Parameters should come AI1,2,..
            Parameter_array_GC2X_R3(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 166) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 157)
            Parameter_array_GC2X_R3(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 55)
            Parameter_array_GC2X_R3(217, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC2X_R3(217, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 203)
            Parameter_array_GC2X_R3(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(235).Item(3), 151) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(220, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_GC2X_R3(220, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 151)
            Parameter_array_GC2X_R3(222, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_GC2X_R3(222, 5))
            Parameter_array_GC2X_R3(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 157)
            Parameter_array_GC2X_R3(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 73)
            Parameter_array_GC2X_R3(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 12) 'In which Group the Parameters should come AI1,2,..
            Parameter_array_GC2X_R3(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 166) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 157)
            Parameter_array_GC2X_R3(248, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 55)
            Parameter_array_GC2X_R3(249, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_GC2X_R3(249, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(268).Item(3), 203)
            Parameter_array_GC2X_R3(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(269).Item(3), 151) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(252, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_GC2X_R3(252, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 151)
            Parameter_array_GC2X_R3(254, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC2X_R3(254, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 157)
            Parameter_array_GC2X_R3(276, 1) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 74)
            Parameter_array_GC2X_R3(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 12) 'In which Group the Parameters should come AI1,2,..
            Parameter_array_GC2X_R3(278, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(298).Item(3), 166) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(279, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)
            Parameter_array_GC2X_R3(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(300).Item(3), 55)
            Parameter_array_GC2X_R3(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC2X_R3(281, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(282, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 203)
            Parameter_array_GC2X_R3(276, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 74)
            Parameter_array_GC2X_R3(283, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(303).Item(3), 151) 'Bit which starts - Ai1 , Ai2, ...,
            Parameter_array_GC2X_R3(284, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC2X_R3(284, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(285, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(305).Item(3), 151)
            Parameter_array_GC2X_R3(286, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * Parameter_array_GC2X_R3(286, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(287, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(307).Item(3), 157)

            'Check Commot Alarm 4/40
            'AI_1 to AI_-5
            For inx = 0 To 9
                ' Each pass fills four pairs of adjacent entries, each from its own run of rows.
                ' The row offset differs per run: entry + 11, + 12, + 13 and + 17. Over inx = 0 to
                ' 9 this covers entries 90-109, 125-144, 156-175 and 224-243. These ranges end
                ' right before (110,0), (145,0), (176,0) and (244,0), so a longer loop would
                ' overwrite those single reads, two of which are mode selectors used below.
                Parameter_array_GC2X_R3(90 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(90 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                Parameter_array_GC2X_R3(91 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(102 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(91 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                Parameter_array_GC2X_R3(156 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(169 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(156 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                ' This value is stored as the table value plus 273, with no scale factor, so
                ' temperatures down to about -273 still fit an unsigned 16-bit field. For example,
                ' -40 becomes 233, and 12.6 becomes 285.6, rounded to 286. Below about -273, or
                ' above about 65262, ToUInt16 throws and the whole read returns False.
                Parameter_array_GC2X_R3(157 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 2 * inx).Item(3)) + 273) 'Compressor Higher limit T0 (Compressor Lower limit T0 = LO ALARM tbl0304) actual value T0 is compared with defined values
                Parameter_array_GC2X_R3(125 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(137 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(125 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                Parameter_array_GC2X_R3(126 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(126 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!

                Parameter_array_GC2X_R3(224 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(224 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                Parameter_array_GC2X_R3(225 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(225 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
            Next inx
            ' (176,0) was read from row 189 further up, and it decides how rows 207 to 226 are
            ' taken. Mode 2 scales both values of each pair. Mode 3 stores the second value with
            ' the plus-273 offset. Any other result writes 0 to all twenty entries, 192 to 211,
            ' without reading those rows, so values from an earlier load never remain.
            If Parameter_array_GC2X_R3(176, 0) = 2 Then
                For inx = 0 To 9
                    'AO_1 to AO_-5
                    Parameter_array_GC2X_R3(192 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(192 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                    ' In this mode the second value of each pair is scaled by a fixed 10, not by
                    ' its own column-5 factor: 1.5 in the table is stored as 15.
                    Parameter_array_GC2X_R3(193 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208 + 2 * inx).Item(3)) * 10) 'Plus 1 Bytes to see the float!
                Next inx
            ElseIf Parameter_array_GC2X_R3(176, 0) = 3 Then
                For inx = 0 To 9
                    'AO_1 to AO_-5
                    Parameter_array_GC2X_R3(192 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(192 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                    Parameter_array_GC2X_R3(193 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208 + 2 * inx).Item(3) + 273))
                Next inx
            Else
                For inx = 0 To 9
                    Parameter_array_GC2X_R3(192 + 2 * inx, 0) = 0
                    Parameter_array_GC2X_R3(193 + 2 * inx, 0) = 0
                Next inx
            End If
            ' (244,0) comes from row 261 further up, and it decides how rows 275 to 294 fill
            ' entries 256 to 275. In modes 2 and 4 the first value of each pair is stored
            ' unscaled. In mode 3 the first value is multiplied by a fixed 10. In both branches
            ' the second value uses its own column-5 factor. For any other mode those rows are not
            ' read at all.
            If Parameter_array_GC2X_R3(244, 0) = 2 Or Parameter_array_GC2X_R3(244, 0) = 4 Then
                'Output Active By
                For inx = 0 To 9
                    'AO_1 to AO_-5
                    Parameter_array_GC2X_R3(256 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275 + 2 * inx).Item(3)))
                    Parameter_array_GC2X_R3(257 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(257 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                Next inx
            ElseIf Parameter_array_GC2X_R3(244, 0) = 3 Then
                'Output Active By
                For inx = 0 To 9
                    'AO_1 to AO_-5
                    Parameter_array_GC2X_R3(256 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275 + 2 * inx).Item(3)) * 10) 'Plus 1 Bytes to see the float!
                    Parameter_array_GC2X_R3(257 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(257 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                Next inx
            Else
                ' For any mode other than 2, 3 or 4, every pair gets the fixed values 4 and 40,
                ' whatever the table holds. Writing them keeps values from an earlier load out of
                ' these entries.
                For inx = 0 To 9
                    Parameter_array_GC2X_R3(256 + 2 * inx, 0) = 4 'Output1 Active By Digital
                    Parameter_array_GC2X_R3(257 + 2 * inx, 0) = 40
                    '40 --> 20 Seconds
                    '80 --> 40 Seconds
                Next inx
            End If

            ' (276,0) is the lookup of row 295, assigned further up, and it must already hold that
            ' result when this test runs. The modes mean the same as for (244,0), applied to rows
            ' 309 to 328 and entries 288 to 307.
            If Parameter_array_GC2X_R3(276, 0) = 2 Or Parameter_array_GC2X_R3(276, 0) = 4 Then
                'Output Active By
                For inx = 0 To 9
                    'AO_1 to AO_-5
                    Parameter_array_GC2X_R3(288 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309 + 2 * inx).Item(3)))
                    Parameter_array_GC2X_R3(289 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(289 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                Next inx
            ElseIf Parameter_array_GC2X_R3(276, 0) = 3 Then
                'Output Active By
                For inx = 0 To 9
                    'AO_1 to AO_-5
                    Parameter_array_GC2X_R3(288 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309 + 2 * inx).Item(3)) * 10) 'Plus 1 Bytes to see the float!
                    Parameter_array_GC2X_R3(289 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(289 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                Next inx
            Else
                ' This is the same fixed pair as the defaults for (244,0) above.
                For inx = 0 To 9
                    Parameter_array_GC2X_R3(288 + 2 * inx, 0) = 4 'Output1 Active By Digital
                    Parameter_array_GC2X_R3(289 + 2 * inx, 0) = 40
                Next inx
            End If
            'CheckOutput6ActiveBy
            For inx = 0 To 6
                ' This loop fills seven pairs, entries 308 to 321 from rows 329 to 342. Both
                ' values of each pair are lookups, not scaled numbers, so a text that matches
                ' nothing is handled by GetIntegerFromString, not by a range check here.
                Parameter_array_GC2X_R3(308 + 2 * inx, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(329 + 2 * inx).Item(3), 138)
                Parameter_array_GC2X_R3(309 + 2 * inx, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(330 + 2 * inx).Item(3), 167)
            Next inx
            ' Entries 326 to 446 all come from the row 21 higher: entry 326 is row 347, and entry
            ' 446 is row 467.
            Parameter_array_GC2X_R3(326, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_GC2X_R3(326, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(327, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_GC2X_R3(327, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(328, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * Parameter_array_GC2X_R3(328, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(329, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_GC2X_R3(329, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(330, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_GC2X_R3(330, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(331, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * Parameter_array_GC2X_R3(331, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(332, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(353).Item(3) * Parameter_array_GC2X_R3(332, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(333, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(354).Item(3) * Parameter_array_GC2X_R3(333, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(334, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(355).Item(3) * Parameter_array_GC2X_R3(334, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(335, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(356).Item(3) * Parameter_array_GC2X_R3(335, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(336, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(357).Item(3) * Parameter_array_GC2X_R3(336, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(337, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(358).Item(3) * Parameter_array_GC2X_R3(337, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(338, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(359).Item(3) * Parameter_array_GC2X_R3(338, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(339, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(360).Item(3) * Parameter_array_GC2X_R3(339, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(340, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(361).Item(3) * Parameter_array_GC2X_R3(340, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(341, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(362).Item(3) * Parameter_array_GC2X_R3(341, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(342, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(363).Item(3) * Parameter_array_GC2X_R3(342, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(343, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(364).Item(3) * Parameter_array_GC2X_R3(343, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(344, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(365).Item(3) * Parameter_array_GC2X_R3(344, 5)) 'Plus 0 Bytes because it Nagative!
            Parameter_array_GC2X_R3(345, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(366).Item(3), 168)
            Parameter_array_GC2X_R3(346, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(367).Item(3), 172)
            Parameter_array_GC2X_R3(347, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(368).Item(3), 194)
            Parameter_array_GC2X_R3(348, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(369).Item(3) * Parameter_array_GC2X_R3(348, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(349, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(370).Item(3) * Parameter_array_GC2X_R3(349, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(350, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(371).Item(3), 151)
            Parameter_array_GC2X_R3(351, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(372).Item(3), 157)
            Parameter_array_GC2X_R3(352, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(373).Item(3), 151)
            Parameter_array_GC2X_R3(353, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(374).Item(3), 151)
            Parameter_array_GC2X_R3(354, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(375).Item(3), 168)
            Parameter_array_GC2X_R3(355, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(376).Item(3) * Parameter_array_GC2X_R3(355, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(356, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(377).Item(3), 168)
            Parameter_array_GC2X_R3(357, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(378).Item(3) * Parameter_array_GC2X_R3(357, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(358, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(379).Item(3), 168)
            Parameter_array_GC2X_R3(359, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(380).Item(3) * Parameter_array_GC2X_R3(359, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(360, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(381).Item(3), 168)
            Parameter_array_GC2X_R3(361, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(382).Item(3) * Parameter_array_GC2X_R3(361, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(362, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(383).Item(3), 168)
            Parameter_array_GC2X_R3(363, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(384).Item(3) * Parameter_array_GC2X_R3(363, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(364, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(385).Item(3), 168)
            Parameter_array_GC2X_R3(365, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(386).Item(3) * Parameter_array_GC2X_R3(365, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(366, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(387).Item(3), 168)
            Parameter_array_GC2X_R3(367, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(388).Item(3) * Parameter_array_GC2X_R3(367, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(368, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(389).Item(3), 168)
            Parameter_array_GC2X_R3(369, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(390).Item(3) * Parameter_array_GC2X_R3(369, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(370, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(391).Item(3) * Parameter_array_GC2X_R3(370, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(371, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(392).Item(3), 157)
            Parameter_array_GC2X_R3(372, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(393).Item(3) * Parameter_array_GC2X_R3(372, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(373, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(394).Item(3) * Parameter_array_GC2X_R3(373, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(374, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(395).Item(3), 169)
            Parameter_array_GC2X_R3(376, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(397).Item(3) * Parameter_array_GC2X_R3(376, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(377, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(398).Item(3), 157)
            Parameter_array_GC2X_R3(378, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(399).Item(3) * Parameter_array_GC2X_R3(378, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(379, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(400).Item(3) * Parameter_array_GC2X_R3(379, 5)) 'Plus 1 Bytes to see the float!

            Parameter_array_GC2X_R3(382, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(403).Item(3) * Parameter_array_GC2X_R3(382, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(383, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(404).Item(3), 157)
            Parameter_array_GC2X_R3(384, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(405).Item(3) * Parameter_array_GC2X_R3(384, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(385, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(406).Item(3) * Parameter_array_GC2X_R3(385, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(386, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(407).Item(3), 157)
            Parameter_array_GC2X_R3(387, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(408).Item(3) * Parameter_array_GC2X_R3(387, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(388, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(409).Item(3) * Parameter_array_GC2X_R3(388, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(389, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(410).Item(3), 151)
            Parameter_array_GC2X_R3(390, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(411).Item(3) * Parameter_array_GC2X_R3(390, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(391, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(412).Item(3), 151)
            Parameter_array_GC2X_R3(392, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(413).Item(3), 194)
            Parameter_array_GC2X_R3(393, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(414).Item(3), 151)
            Parameter_array_GC2X_R3(394, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(415).Item(3), 156)
            Parameter_array_GC2X_R3(395, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(416).Item(3), 151)
            Parameter_array_GC2X_R3(396, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(417).Item(3), 151)
            Parameter_array_GC2X_R3(397, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(418).Item(3) * Parameter_array_GC2X_R3(397, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(398, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(419).Item(3) * Parameter_array_GC2X_R3(398, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(399, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(420).Item(3), 151)
            Parameter_array_GC2X_R3(400, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(421).Item(3) * Parameter_array_GC2X_R3(400, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(401, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(422).Item(3) * Parameter_array_GC2X_R3(401, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(402, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(423).Item(3), 151)
            Parameter_array_GC2X_R3(403, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(424).Item(3) * Parameter_array_GC2X_R3(403, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(404, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(425).Item(3) * Parameter_array_GC2X_R3(404, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(405, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(426).Item(3), 151)
            Parameter_array_GC2X_R3(406, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(427).Item(3) * Parameter_array_GC2X_R3(406, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(407, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(428).Item(3) * Parameter_array_GC2X_R3(407, 5)) 'Plus 1 Bytes to see the float!

            'Condition For Delayed Input
            Parameter_array_GC2X_R3(408, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(428 + 1).Item(3))
            Parameter_array_GC2X_R3(409, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(430 + 0).Item(3), 151)
            Parameter_array_GC2X_R3(410, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(431 + 0).Item(3) * Parameter_array_GC2X_R3(410, 5)) 'Plus 1 Bytes to see the float!

            Parameter_array_GC2X_R3(411, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(432 + 0).Item(3), 151)
            Parameter_array_GC2X_R3(412, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(433 + 0).Item(3), 151)
            Parameter_array_GC2X_R3(413, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(434 + 0).Item(3), 151)

            Parameter_array_GC2X_R3(414, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(435 + 0).Item(3) * Parameter_array_GC2X_R3(414, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(415, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(436 + 0).Item(3) * Parameter_array_GC2X_R3(415, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(416, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(437 + 0).Item(3) * Parameter_array_GC2X_R3(416, 5)) 'Plus 1 Bytes to see the float!

            Parameter_array_GC2X_R3(417, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(438 + 0).Item(3), 151)

            Parameter_array_GC2X_R3(418, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(439 + 0).Item(3) * Parameter_array_GC2X_R3(418, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(419, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(440 + 0).Item(3), 178)
            Parameter_array_GC2X_R3(420, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(441 + 0).Item(3) * Parameter_array_GC2X_R3(420, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(421, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(442 + 0).Item(3), 151)
            Parameter_array_GC2X_R3(422, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(443 + 0).Item(3) * Parameter_array_GC2X_R3(422, 5)) 'Plus 1 Bytes to see the float!

            Parameter_array_GC2X_R3(423, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(444 + 0).Item(3) * Parameter_array_GC2X_R3(423, 5)) 'Plus 1 Bytes to see the float!

            Parameter_array_GC2X_R3(424, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(445 + 0).Item(3) * Parameter_array_GC2X_R3(424, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(425, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(446 + 0).Item(3) * Parameter_array_GC2X_R3(425, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(426, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(447 + 0).Item(3) * Parameter_array_GC2X_R3(426, 5)) 'Plus 1 Bytes to see the float!

            Parameter_array_GC2X_R3(427, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(448 + 0).Item(3), 157)
            Parameter_array_GC2X_R3(428, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(449 + 0).Item(3) * Parameter_array_GC2X_R3(428, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(429, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(450 + 0).Item(3) * Parameter_array_GC2X_R3(429, 5)) 'Plus 1 Bytes to see the float!

            Parameter_array_GC2X_R3(430, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(451 + 0).Item(3), 157)

            Parameter_array_GC2X_R3(431, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(452 + 0).Item(3) * Parameter_array_GC2X_R3(431, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(432, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(453 + 0).Item(3) * Parameter_array_GC2X_R3(432, 5)) 'Plus 1 Bytes to see the float!

            Parameter_array_GC2X_R3(433, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(454 + 0).Item(3), 157)

            Parameter_array_GC2X_R3(434, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(455 + 0).Item(3) * Parameter_array_GC2X_R3(434, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(435, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(456 + 0).Item(3) * Parameter_array_GC2X_R3(435, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(436, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(457 + 0).Item(3) * Parameter_array_GC2X_R3(436, 5)) 'Plus 1 Bytes to see the float!

            Parameter_array_GC2X_R3(437, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(458 + 0).Item(3), 151)

            Parameter_array_GC2X_R3(438, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(459 + 0).Item(3) * Parameter_array_GC2X_R3(438, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(439, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(460 + 0).Item(3), 155)
            Parameter_array_GC2X_R3(440, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(461 + 0).Item(3) * Parameter_array_GC2X_R3(440, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(441, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(462 + 0).Item(3) * Parameter_array_GC2X_R3(441, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(442, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(463 + 0).Item(3) * Parameter_array_GC2X_R3(442, 5)) 'Plus 1 Bytes to see the float!
            Parameter_array_GC2X_R3(443, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(464 + 0).Item(3) * Parameter_array_GC2X_R3(443, 5)) 'Plus 1 Bytes to see the float!

            Parameter_array_GC2X_R3(444, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(465 + 0).Item(3), 201)

            Parameter_array_GC2X_R3(445, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(466 + 0).Item(3) * Parameter_array_GC2X_R3(445, 5)) 'Plus 1 Bytes to see the float!
            'Count Time
            Parameter_array_GC2X_R3(446, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(467 + 0).Item(3), 171)
            'Country
            Parameter_array_GC2X_R3(447, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(72 + 0).Item(3), 187)

            'AO_Gas_Capacity 1
            Parameter_array_GC2X_R3(448, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80 + 0).Item(3) * Parameter_array_GC2X_R3(448, 5)) 'Plus 1 Bytes to see the float!
            'AO_Gas_Capacity 2
            Parameter_array_GC2X_R3(449, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81 + 0).Item(3) * Parameter_array_GC2X_R3(449, 5)) 'Plus 1 Bytes to see the float!
            'AO_Temperature 1
            Parameter_array_GC2X_R3(450, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(82 + 0).Item(3) * Parameter_array_GC2X_R3(450, 5)) 'Plus 1 Bytes to see the float!
            'AO_Temperature 2
            Parameter_array_GC2X_R3(451, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83 + 0).Item(3) * Parameter_array_GC2X_R3(451, 5)) 'Plus 1 Bytes to see the float!
            'AO_Water_Temp_Controller_1
            Parameter_array_GC2X_R3(452, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(85 + 0).Item(3) * Parameter_array_GC2X_R3(452, 5)) 'Plus 1 Bytes to see the float!
            'AO_Water_Temp_Controller_2
            Parameter_array_GC2X_R3(453, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86 + 0).Item(3) * Parameter_array_GC2X_R3(453, 5)) 'Plus 1 Bytes to see the float!
            'AO_AN_Exhaust_1
            Parameter_array_GC2X_R3(454, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(77 + 0).Item(3) * Parameter_array_GC2X_R3(454, 5)) 'Plus 1 Bytes to see the float!
            'AO_AN_Exhaust_2
            Parameter_array_GC2X_R3(455, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(78 + 0).Item(3) * Parameter_array_GC2X_R3(455, 5)) 'Plus 1 Bytes to see the float!

            'Archiving Parameters for adjusting SWAP
            For inx = 0 To 10
                ' This loop fills eleven pairs, entries 456 to 477 from rows 87 to 108. Each value
                ' is scaled by its own column-5 factor and limited to the unsigned 16-bit range by
                ' ToUInt16.
                Parameter_array_GC2X_R3(456 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(456 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
                Parameter_array_GC2X_R3(457 + 2 * inx, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88 + 2 * inx).Item(3)) * Parameter_array_GC2X_R3(457 + 2 * inx, 5)) 'Plus 1 Bytes to see the float!
            Next inx

            'AO_HMI_Screen_Saver_Setting
            Parameter_array_GC2X_R3(478, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73 + 0).Item(3), 202)
            'AO_HMI_Screen_Saver_time
            Parameter_array_GC2X_R3(479, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(75 + 0).Item(3) * Parameter_array_GC2X_R3(479, 5)) 'Plus 1 Bytes to see the float!
            'AO_HMI_Brightness
            Parameter_array_GC2X_R3(480, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(79 + 0).Item(3) * Parameter_array_GC2X_R3(480, 5)) 'Plus 1 Bytes to see the float!
            'AO_UT_Longt
            Parameter_array_GC2X_R3(481, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(109 + 0).Item(3) * Parameter_array_GC2X_R3(481, 5)) 'Plus 1 Bytes to see the float!
            'AO_UT_LAT
            Parameter_array_GC2X_R3(482, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(110 + 0).Item(3) * Parameter_array_GC2X_R3(482, 5)) 'Plus 1 Bytes to see the float
            'AO_GMT
            Parameter_array_GC2X_R3(483, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(111 + 0).Item(3) * Parameter_array_GC2X_R3(483, 5)) 'Plus 1 Bytes to see the float
            'AO_Latitude_direction
            Parameter_array_GC2X_R3(484, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(112 + 0).Item(3) * Parameter_array_GC2X_R3(484, 5)) 'Plus 1 Bytes to see the float
            'AO_latitude_degree
            Parameter_array_GC2X_R3(485, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(113 + 0).Item(3) * Parameter_array_GC2X_R3(485, 5)) 'Plus 1 Bytes to see the float
            'AO_latitude_minutes
            Parameter_array_GC2X_R3(486, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(114 + 0).Item(3) * Parameter_array_GC2X_R3(486, 5)) 'Plus 1 Bytes to see the float
            'AO_latitude_seconds
            Parameter_array_GC2X_R3(487, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(115 + 0).Item(3) * Parameter_array_GC2X_R3(487, 5)) 'Plus 1 Bytes to see the float
            'AO_Longitude_direction
            Parameter_array_GC2X_R3(488, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(509 + 0).Item(3) * Parameter_array_GC2X_R3(488, 5)) 'Plus 1 Bytes to see the float
            'AO_Longitude_degree
            Parameter_array_GC2X_R3(489, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(510 + 0).Item(3) * Parameter_array_GC2X_R3(489, 5)) 'Plus 1 Bytes to see the float
            'AO_Longitude_minutes
            Parameter_array_GC2X_R3(490, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(511 + 0).Item(3) * Parameter_array_GC2X_R3(490, 5)) 'Plus 1 Bytes to see the float
            'AO_Longitude_seconds
            Parameter_array_GC2X_R3(491, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(512 + 0).Item(3) * Parameter_array_GC2X_R3(491, 5)) 'Plus 1 Bytes to see the float
            'AO_T0_Summer
            Parameter_array_GC2X_R3(492, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(513 + 0).Item(3) * Parameter_array_GC2X_R3(492, 5)) 'Plus 1 Bytes to see the float
            'AO_Password_User_Panel
            Parameter_array_GC2X_R3(493, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(514 + 0).Item(3) * Parameter_array_GC2X_R3(493, 5)) 'Plus 1 Bytes to see the float
            'AO_Password_Open_PDF
            Parameter_array_GC2X_R3(494, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(515 + 0).Item(3) * Parameter_array_GC2X_R3(494, 5)) 'Plus 1 Bytes to see the float
            'AO_DP_Power_Factor_Control
            Parameter_array_GC2X_R3(495, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(516 + 0).Item(3) * Parameter_array_GC2X_R3(495, 5)) 'Plus 1 Bytes to see the float
            'AO_Relay_Association
            Parameter_array_GC2X_R3(496, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(74 + 0).Item(3) * Parameter_array_GC2X_R3(496, 5)) 'Plus 1 Bytes to see the float
            'System language
            Parameter_array_GC2X_R3(497, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(116 + 0).Item(3) * Parameter_array_GC2X_R3(497, 5)) 'Plus 1 Bytes to see the float
            'Smart Controller advanced controls
            Parameter_array_GC2X_R3(498, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(117 + 0).Item(3) * Parameter_array_GC2X_R3(498, 5)) 'Plus 1 Bytes to see the float
            'GC PLC
            Parameter_array_GC2X_R3(499, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(118 + 0).Item(3) * Parameter_array_GC2X_R3(499, 5)) 'Plus 1 Bytes to see the float
            'First Start O2 Configuration
            Parameter_array_GC2X_R3(500, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(119 + 0).Item(3) * Parameter_array_GC2X_R3(500, 5)) 'Plus 1 Bytes to see the float
            'Display Setpoint Correcton
            Parameter_array_GC2X_R3(502, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(523 + 0).Item(3) * Parameter_array_GC2X_R3(502, 5)) 'Plus 1 Bytes to see the float

            'Setting The Aux_inputs Strings
            For inx = 0 To 20
                ' Every field is reset to exactly 20 spaces on each successful pass through the
                ' numeric part. The centring arithmetic assumes that width. If one label then
                ' fails, it and all later fields stay blank.
                Aux_Inputs_Strings(inx) = "                    "
            Next inx

            Dim labelText As String
            Dim Find_half As Integer
            ' The text is not trimmed, so leading or trailing spaces in the cell count toward the
            ' length and shift the label off centre. Row 36 is the row the first AI loop steps
            ' over. Every label row used below is a row that the numeric reads skip inside its
            ' group.
            labelText = frmMain.DataSet_string.Tables(0).Rows(36).Item(3).ToString 'Intial String should be 20 Char
            ' The division is floating-point and the Integer assignment rounds half to even, so
            ' odd lengths round either way. A 7-character label gives 3.5, rounded to 4; a
            ' 5-character label gives 2.5, rounded to 2; a 9-character label gives 4.5, rounded to
            ' 4.
            Find_half = labelText.Length / 2
            ' This is the start column inside the 20-space field. With the numbers above, 7
            ' characters start at 6 (6 spaces left, 7 right), 5 characters start at 8 (8 left, 7
            ' right), 9 characters start at 6 (6 left, 5 right). A 20-character label starts at 0
            ' and fills the field.
            Find_half = 10 - Find_half
            ' The code removes exactly as many spaces as the label has characters, then inserts
            ' the label at the same place, so the field stays at 20 characters. At 21 characters
            ' the start is 0 but the removal runs past the end. At 22 or more the start is
            ' negative. Both throw, and the read returns False after every parameter value has
            ' already been stored. An empty cell, including DBNull, leaves the field as 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Find_half, labelText)

            ' Each block below repeats the same centring for one label. Only the source row and
            ' the target index change, and every label must be 20 characters or shorter.
            labelText = frmMain.DataSet_string.Tables(0).Rows(42).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(48).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(54).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(66).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(72).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(78).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(84).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(91).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(123).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(159).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(191).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(229).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(263).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(297).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(206).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(240).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(274).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Insert(Find_half, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(308).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Insert(Find_half, labelText)

            ' Index 20 takes its label from row 0, and no numeric entry reads that row.
            labelText = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString 'Intial String should be 20 Char
            Find_half = labelText.Length / 2
            Find_half = 10 - Find_half
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Remove(Find_half, labelText.Length)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Insert(Find_half, labelText)

        Catch ex As Exception
            ' Any exception ends up here: a missing row, text that does not parse, a ToUInt16
            ' overflow or a label longer than 20 characters. The caller gets only False, not which
            ' row failed.
            Return False
        End Try
        Return True
    End Function

End Module
