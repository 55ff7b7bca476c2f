' Copies one parameter set from the first table of frmMain.DataSet_string into column 0 of
' Parameter_array_2_0, taking the value in column 3 of each row. Each field is converted in one of
' two ways: through GetIntegerFromString, or by multiplying the cell's number by the factor held
' in column 5 of the same parameter, so column 5 has to be filled before this runs. A few
' converted values act as selectors that decide how later rows are read or whether fixed values
' are written, which is why they are read first. Rows holding label text are skipped by the
' parameter reads and centered into Aux_Inputs_Strings at the end. The Boolean result reports
' whether every step ran without an exception.
Imports System.IO
Imports System.IO.Ports
Imports SmartConfig.myDefinitions
Imports SmartConfig.MyFunctions
Imports SmartConfig.M_FilesFromGC

Partial Module M_GC2100_R1

    'Small difference in parameter map file between this version and previous one
    Function ReadFromFile_2_0() As Boolean
        ' Every read below sits inside this Try. A missing row, an empty or non-numeric cell, or a
        ' value too large for its target type jumps to the Catch and the function returns False.
        ' Assignments made before the failing statement are not rolled back, so after False the
        ' arrays can hold a mix of new and earlier values. For parameters 0 to 19 the row index is
        ' the parameter index plus one, because row 0 holds the text used for the last auxiliary
        ' label.
        Try
            'SETTINGS
            '[WAGO]        
            '[Nominal system voltage]
            Parameter_array_2_0(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            '[Nominal system frequency]
            Parameter_array_2_0(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            '[Nominal generator frequency]
            Parameter_array_2_0(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            '[Generator Full Scale Voltage Range]
            Parameter_array_2_0(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            '[Generator Full Scale Current Range]
            '[0..9999] x 0.1
            Parameter_array_2_0(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            '[Lowest Value that will be measured as Generator Voltage]
            Parameter_array_2_0(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)
            '[Nominal generator current]
            Parameter_array_2_0(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_2_0(6, 5))
            '[Lowest Value that will Be measured As Generator current]
            Parameter_array_2_0(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            '[Gen Power Full Scale Range]
            '[Limited by parameters 6, 8 and various multipliers.]
            Parameter_array_2_0(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            '[Nominal active load]
            Parameter_array_2_0(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_2_0(9, 5))
            '[Three bits for CNI1 (0) Card]
            Parameter_array_2_0(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            '[Enable/Disable Ground fault]
            Parameter_array_2_0(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            '[Nominal generator Power factor]
            '[0.5 lag .. 0.5 lead]
            Parameter_array_2_0(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            '[Gen Active power Reference]
            Parameter_array_2_0(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_2_0(13, 5))
            '[Gen Reactive Power Reference]
            Parameter_array_2_0(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_2_0(14, 5))
            '[Gen Power Factor Control Ref]
            Parameter_array_2_0(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_2_0(15, 5))
            '[Enable/Disable Dead Bus connection]
            Parameter_array_2_0(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 151)
            '[Dead Bus Voltage Level]
            Parameter_array_2_0(17, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)) * Parameter_array_2_0(17, 5))
            '[Dead Bus Frequency Level]
            Parameter_array_2_0(18, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * Parameter_array_2_0(18, 5))
            '[Time for Neutral breaker for Dead Bus]
            Parameter_array_2_0(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 151)

            '[AUX Inputs]

            '[Function 1...20]

            Parameter_array_2_0(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 200)

            ' Parameter 20 selects the format of the next field, so it must be assigned before
            ' this test. When it converts to 1, the cell in row 22 goes through
            ' GetIntegerFromString; any other value makes it a number scaled by its column 5
            ' factor. NumberOfAuxiliaryStings is used both as the row index of the selector and as
            ' the parameter index of the dependent field.
            If Parameter_array_2_0(20, 0) = 1 Then
                ' With the selector at 1 the field is kept as a GetIntegerFromString result, and
                ' no column 5 factor is applied.
                Parameter_array_2_0(NumberOfAuxiliaryStings, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22).Item(3), 199)
            Else
                Parameter_array_2_0(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_2_0(NumberOfAuxiliaryStings, 5))
            End If

            '[Hardware Type]
            Parameter_array_2_0(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_2_0(22, 5))
            '[AUX POSITION]
            Parameter_array_2_0(23, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * Parameter_array_2_0(23, 5))

            '[GEN PROTECTIONS]
            '[Gen Over Current]
            '[Function]
            Parameter_array_2_0(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            '[Alarm]
            Parameter_array_2_0(25, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26).Item(3), 151)
            '[Event]
            Parameter_array_2_0(26, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27).Item(3), 200)
            ' The same selector pattern as parameter 20. The Event value read from row 27 decides
            ' whether row 28 is converted by GetIntegerFromString (value 1) or scaled by the
            ' column 5 factor of parameter 27.
            If Parameter_array_2_0(26, 0) = 1 Then
                Parameter_array_2_0(27, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28).Item(3), 199)
            Else
                Parameter_array_2_0(27, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(28).Item(3)) * Parameter_array_2_0(27, 5))
            End If
            '[Trip Route]
            Parameter_array_2_0(28, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29).Item(3)) * Parameter_array_2_0(28, 5))
            '[Relay]
            Parameter_array_2_0(29, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(30).Item(3)) * Parameter_array_2_0(29, 5))
            '[Auto Reset]
            Parameter_array_2_0(30, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31).Item(3), 151)

            '[ Gen Over Current #1...#2]

            'Texts
            Dim i As Integer
            ' Nine identical blocks of five parameters each. Parameters advance by 5 per block but
            ' rows advance by 6, because row 33 + 6 * i in every block carries label text that is
            ' centered into Aux_Inputs_Strings at the end. For i = 2 the block fills parameters 41
            ' to 45 from rows 44, 46, 47, 48 and 49, skipping row 45. For i = 8 it ends with
            ' parameter 75 from row 85, so the next section starts at parameter 76 and row 86.
            For i = 0 To 8
                ' GetIntegerFromString receives the cell object and a numeric argument. The same
                ' argument recurs on the matching field of every later section: 51 here, and again
                ' for parameters 77, 108, 143, 174, 210, 242 and 274.
                Parameter_array_2_0(31 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * i).Item(3), 51)
                ' The second field comes from row 34 + 6 * i, two rows after the first, because
                ' the label row sits between them.
                Parameter_array_2_0(32 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(34 + 6 * i).Item(3), 166)
                Parameter_array_2_0(33 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(35 + 6 * i).Item(3), 157)
                Parameter_array_2_0(34 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(36 + 6 * i).Item(3), 55)

                Parameter_array_2_0(35 + 5 * i, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(37 + 6 * i).Item(3) * Parameter_array_2_0(35 + 5 * i, 5)))
            Next

            '[Gen Power  #1...#5]

            'Texts
            Parameter_array_2_0(76, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(86).Item(3), 65)
            ' From here each protection section starts with two fields on consecutive rows and
            ' then skips one row that holds a label. Row 88 is skipped here and later becomes
            ' Aux_Inputs_Strings(9). As a result, parameter 78 comes from row 89 and the
            ' parameter-to-row offset grows from 10 to 11.
            Parameter_array_2_0(77, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87).Item(3), 51)
            Parameter_array_2_0(78, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 166)
            Parameter_array_2_0(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 157)
            Parameter_array_2_0(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 55)

            ' Parameters 81 to 86 alternate between scaled numbers and GetIntegerFromString
            ' values. Each scaled one uses the column 5 factor of its own index, for example
            ' parameter 83 is row 94 times Parameter_array_2_0(83, 5).
            Parameter_array_2_0(81, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(92).Item(3) * Parameter_array_2_0(81, 5)))
            Parameter_array_2_0(82, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 151)
            Parameter_array_2_0(83, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(94).Item(3) * Parameter_array_2_0(83, 5)))
            Parameter_array_2_0(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 151)
            Parameter_array_2_0(85, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_2_0(85, 5)))
            Parameter_array_2_0(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)

            '[Underload #1...#2]

            'Texts
            Parameter_array_2_0(107, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118).Item(3), 67)
            ' Same layout as the previous section: two rows, then one skipped label row (120,
            ' later Aux_Inputs_Strings(10)), then the rest at a row offset of 12. Parameters 87 to
            ' 106, which sit between these sections, are filled by the pair loop further down.
            Parameter_array_2_0(108, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119).Item(3), 51)
            Parameter_array_2_0(109, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 166)
            Parameter_array_2_0(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 157)
            Parameter_array_2_0(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(123).Item(3), 55)

            Parameter_array_2_0(112, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(124).Item(3) * Parameter_array_2_0(112, 5)))
            Parameter_array_2_0(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 151)
            ' In parameters 112 to 119 the scaled and helper-converted fields alternate, except
            ' that 116 and 117 are both scaled.
            Parameter_array_2_0(114, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(126).Item(3) * Parameter_array_2_0(114, 5)))
            Parameter_array_2_0(115, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 151)
            Parameter_array_2_0(116, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(128).Item(3) * Parameter_array_2_0(116, 5)))
            Parameter_array_2_0(117, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(129).Item(3) * Parameter_array_2_0(117, 5)))
            Parameter_array_2_0(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 151)
            Parameter_array_2_0(119, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131).Item(3) * Parameter_array_2_0(119, 5)))

            ' Parameter 121 takes row 133 and is converted by GetIntegerFromString. The rows after
            ' it, 134 to 153, belong to parameters 122 to 141, which the pair loop further down
            ' fills.
            Parameter_array_2_0(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 204)

            '[4. Reverse Power #1...#2]

            'Texts
            Parameter_array_2_0(142, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(154).Item(3), 68)
            ' Row 156 is skipped as the label for Aux_Inputs_Strings(11). From parameter 144 on,
            ' the row index is the parameter index plus 13.
            Parameter_array_2_0(143, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(155).Item(3), 51)
            Parameter_array_2_0(144, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 166)
            Parameter_array_2_0(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 157)
            Parameter_array_2_0(146, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 55)

            Parameter_array_2_0(147, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(160).Item(3) * Parameter_array_2_0(147, 5)))
            Parameter_array_2_0(148, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 157)
            Parameter_array_2_0(149, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162).Item(3) * Parameter_array_2_0(149, 5)))
            Parameter_array_2_0(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 151)
            ' Parameters 150 to 152 end this section at row 165. The paired rows 166 to 185 that
            ' follow are read into parameters 153 to 172 by the pair loop below.
            Parameter_array_2_0(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(164).Item(3), 151)
            Parameter_array_2_0(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 151)

            'Gen Over Voltage Substitute by Gen Mains Action
            'Gen Under Voltage Substitute by Gen Mains Action

            '???[8. Gen Over Voltage #1...#2]??? We don't mangle with Points
            '???[9. Gen Under Voltage #1...#2]??? We don't mangle with Points

            'ROCOF###############################################
            'Texts
            Parameter_array_2_0(173, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186).Item(3), 76)
            ' Parameter 173, read just above from row 186, is more than a stored value: it later
            ' selects how parameters 189 to 208 are filled, so it must be assigned before that
            ' branch. Row 188, skipped here, is the label for Aux_Inputs_Strings(12).
            Parameter_array_2_0(174, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(187).Item(3), 51)
            Parameter_array_2_0(175, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 166)
            Parameter_array_2_0(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190).Item(3), 157)
            Parameter_array_2_0(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191).Item(3), 55)

            Parameter_array_2_0(178, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(192).Item(3) * Parameter_array_2_0(178, 5)))
            ' Parameters 179 to 188 are all converted by GetIntegerFromString without any column 5
            ' factor. Argument 203 is used on the odd indexes and 151 or 157 on the even ones.
            Parameter_array_2_0(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 203)
            Parameter_array_2_0(180, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194).Item(3), 151)
            Parameter_array_2_0(181, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(195).Item(3), 203)
            Parameter_array_2_0(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 151)
            Parameter_array_2_0(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 203)
            Parameter_array_2_0(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198).Item(3), 157)
            Parameter_array_2_0(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 203)
            Parameter_array_2_0(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 151)
            Parameter_array_2_0(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201).Item(3), 203)
            Parameter_array_2_0(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202).Item(3), 157)

            'Actions!

            '###############################################[10. Gen Freq]###############################################
            'Texts
            Parameter_array_2_0(209, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 63)
            ' Row 226 is the label for Aux_Inputs_Strings(13), so parameters 211 to 220 come from
            ' rows 227 to 236 at an offset of 16. Row 237 is another label, and rows 238 to 257
            ' after it go to parameters 221 to 240 in the pair loop.
            Parameter_array_2_0(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 51)
            Parameter_array_2_0(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 166)
            Parameter_array_2_0(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 157)
            Parameter_array_2_0(213, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 55)

            ' Parameters 214 to 220 follow the field layout scaled, 203, 151, scaled, 151, scaled,
            ' 157. The sections starting at parameters 241 and 273 repeat this layout field for
            ' field.
            Parameter_array_2_0(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230).Item(3) * Parameter_array_2_0(214, 5)))
            Parameter_array_2_0(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 203)
            Parameter_array_2_0(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 151)
            Parameter_array_2_0(217, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_2_0(217, 5)))
            Parameter_array_2_0(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 151)
            Parameter_array_2_0(219, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_2_0(219, 5)))
            Parameter_array_2_0(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 157)

            '###############################################[11. Gen Volt]###############################################
            'Texts
            Parameter_array_2_0(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258).Item(3), 73)
            ' Parameter 241, read just above from row 258, later picks how parameters 253 to 272
            ' are filled. Row 260 is the label for Aux_Inputs_Strings(14).
            Parameter_array_2_0(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 51)
            Parameter_array_2_0(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 166)
            Parameter_array_2_0(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 157)
            Parameter_array_2_0(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 55)

            Parameter_array_2_0(246, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_2_0(246, 5)))
            Parameter_array_2_0(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 203)
            Parameter_array_2_0(248, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 151)
            Parameter_array_2_0(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_2_0(249, 5)))
            Parameter_array_2_0(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(268).Item(3), 151)
            Parameter_array_2_0(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_2_0(251, 5)))
            Parameter_array_2_0(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 157)

            '###############################################[12. Loss Excitation]###############################################
            'Texts
            Parameter_array_2_0(273, 1) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292).Item(3), 74)
            ' Row 294 is the label for Aux_Inputs_Strings(15), so the fields that follow come from
            ' rows 295 to 304 at an offset of 20.
            Parameter_array_2_0(274, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(293).Item(3), 51)
            Parameter_array_2_0(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 166)
            Parameter_array_2_0(276, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 157)
            Parameter_array_2_0(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(297).Item(3), 55)

            Parameter_array_2_0(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_2_0(278, 5)))
            Parameter_array_2_0(279, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 203)
            ' Column 0 of parameter 273 is assigned here from the same row 292 that was already
            ' written to column 1 a few statements up. The zero-sequence branch below tests column
            ' 0, so this assignment, not the column 1 write, decides that branch.
            Parameter_array_2_0(273, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292).Item(3), 74)
            Parameter_array_2_0(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(300).Item(3), 151)
            Parameter_array_2_0(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_2_0(281, 5)))
            Parameter_array_2_0(282, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 151)
            Parameter_array_2_0(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_2_0(283, 5)))
            Parameter_array_2_0(284, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(304).Item(3), 157)
            '#################################################################################[Gen Vector Jump]##################################################################################################

            For i = 0 To 9

                ' One pass fills four interleaved ranges of pairs, each pair taken from two
                ' consecutive rows. The ranges are: parameters 87 to 106 from rows 98 to 117, 153
                ' to 172 from rows 166 to 185, 122 to 141 from rows 134 to 153, and 221 to 240
                ' from rows 238 to 257. For i = 3 this statement reads row 104 into parameter 93.
                ' Every value goes through Convert.ToUInt16, so a negative or oversized product
                ' throws.
                Parameter_array_2_0(87 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + 2 * i).Item(3)) * Parameter_array_2_0(87 + 2 * i, 5))
                Parameter_array_2_0(88 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + 2 * i).Item(3)) * Parameter_array_2_0(88 + 2 * i, 5))
                Parameter_array_2_0(153 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166 + 2 * i).Item(3)) * Parameter_array_2_0(153 + 2 * i, 5))
                ' The second member of each pair in this range is not scaled by column 5; 273 is
                ' added to the parsed number instead. A cell of -10 gives 263, while anything
                ' below -273 makes the sum negative and Convert.ToUInt16 throws.
                Parameter_array_2_0(154 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(167 + 2 * i).Item(3)) + 273)
                ' Pairs for parameters 122 to 141: for i = 0, parameters 122 and 123 come from
                ' rows 134 and 135, each scaled by its own column 5 factor.
                Parameter_array_2_0(122 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134 + 2 * i).Item(3)) * Parameter_array_2_0(122 + 2 * i, 5))
                Parameter_array_2_0(123 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(135 + 2 * i).Item(3)) * Parameter_array_2_0(123 + 2 * i, 5))
                Parameter_array_2_0(221 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238 + 2 * i).Item(3)) * Parameter_array_2_0(221 + 2 * i, 5))
                Parameter_array_2_0(222 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239 + 2 * i).Item(3)) * Parameter_array_2_0(222 + 2 * i, 5))

            Next i

            '####################################################################################################################################################################################################

            'GEN Current Unbalance

            If Parameter_array_2_0(173, 0) = 2 Then

                ' This path runs when parameter 173 equals 2. The first member of each pair (rows
                ' 204, 206 up to 222) is scaled by its column 5 factor, and the second (rows 205
                ' up to 223) by a fixed 10, so 1.5 is stored as 15.
                For i = 0 To 9

                    Parameter_array_2_0(189 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204 + 2 * i).Item(3)) * Parameter_array_2_0(189 + 2 * i, 5))
                    Parameter_array_2_0(190 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205 + 2 * i).Item(3)) * 10)

                Next i

            ElseIf Parameter_array_2_0(173, 0) = 3 Then

                ' This path runs when parameter 173 equals 3. First members are scaled as in the
                ' previous path, and second members are shifted by 273 instead of multiplied.
                For i = 0 To 9

                    Parameter_array_2_0(189 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204 + 2 * i).Item(3)) * Parameter_array_2_0(189 + 2 * i, 5))
                    Parameter_array_2_0(190 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205 + 2 * i).Item(3) + 273))

                Next i

            Else

                ' Any other value of parameter 173 ignores rows 204 to 223 and writes 0 to all
                ' twenty parameters from 189 to 208, overwriting whatever an earlier load left
                ' there.
                For i = 0 To 9

                    Parameter_array_2_0(189 + 2 * i, 0) = 0
                    Parameter_array_2_0(190 + 2 * i, 0) = 0

                Next i

            End If

            'negative sequence overload

            If Parameter_array_2_0(241, 0) = 2 Or Parameter_array_2_0(241, 0) = 4 Then

                ' This path runs when parameter 241 equals 2 or 4. The first member of each pair
                ' is the parsed number rounded to UInt16 with no factor, and the second is scaled
                ' by column 5. Rows 272 to 291 feed parameters 253 to 272, so for i = 9 rows 290
                ' and 291 give parameters 271 and 272.
                For i = 0 To 9

                    Parameter_array_2_0(253 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272 + 2 * i).Item(3)))
                    Parameter_array_2_0(254 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273 + 2 * i).Item(3)) * Parameter_array_2_0(254 + 2 * i, 5))

                Next i

            ElseIf Parameter_array_2_0(241, 0) = 3 Then

                ' This path runs when parameter 241 equals 3. The first member is multiplied by a
                ' fixed 10 instead, so 0.8 becomes 8, and the second member is scaled as before.
                For i = 0 To 9

                    Parameter_array_2_0(253 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272 + 2 * i).Item(3)) * 10)
                    Parameter_array_2_0(254 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273 + 2 * i).Item(3)) * Parameter_array_2_0(254 + 2 * i, 5))

                Next i

            Else

                ' Any other value of parameter 241 leaves rows 272 to 291 unread and writes the
                ' constants 4 and 40 into every pair.
                For i = 0 To 9

                    Parameter_array_2_0(253 + 2 * i, 0) = 4
                    Parameter_array_2_0(254 + 2 * i, 0) = 40

                Next i

            End If

            'zero sequence overload

            If Parameter_array_2_0(273, 0) = 2 Or Parameter_array_2_0(273, 0) = 4 Then

                ' The same three-way choice as the negative-sequence block, keyed on column 0 of
                ' parameter 273 and reading rows 306 to 325 into parameters 285 to 304. Values 2
                ' and 4 keep the first member unscaled.
                For i = 0 To 9

                    Parameter_array_2_0(285 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306 + 2 * i).Item(3)))
                    Parameter_array_2_0(286 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307 + 2 * i).Item(3)) * Parameter_array_2_0(286 + 2 * i, 5))

                Next i

            ElseIf Parameter_array_2_0(273, 0) = 3 Then

                ' When parameter 273 equals 3, the first member of each pair is multiplied by 10
                ' and the second is scaled by its column 5 factor.
                For i = 0 To 9

                    Parameter_array_2_0(285 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306 + 2 * i).Item(3)) * 10)
                    Parameter_array_2_0(286 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307 + 2 * i).Item(3)) * Parameter_array_2_0(286 + 2 * i, 5))

                Next i

            Else

                ' Other values of parameter 273 write 4 and 40 into every pair without reading the
                ' rows.
                For i = 0 To 9

                    Parameter_array_2_0(285 + 2 * i, 0) = 4
                    Parameter_array_2_0(286 + 2 * i, 0) = 40

                Next i

            End If

            '####################################################################################################################################################################################################
            'protection dataset gen busbar (over and underfrequency)
            For i = 0 To 6
                ' Seven pairs, parameters 305 to 318 from rows 326 to 339, with both members
                ' converted by GetIntegerFromString. For i = 6 the last pair is parameters 317 and
                ' 318 from rows 338 and 339.
                Parameter_array_2_0(305 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(326 + 2 * i).Item(3), 97)
                Parameter_array_2_0(306 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(327 + 2 * i).Item(3), 167)
            Next

            '###############################################[0. Gen Power Factor ]###############################################

            '###############################################[1. Gen Reactive Power ]###############################################

            '###############################################[2. Gen Out Of Sync]###############################################
            'Texts
            Parameter_array_2_0(319, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_2_0(319, 5)))
            ' Parameters 319 to 337 form a plain run. Each takes the cell whose row index is the
            ' parameter index plus 21, scaled by the parameter's own column 5 factor.
            Parameter_array_2_0(320, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(341).Item(3) * Parameter_array_2_0(320, 5)))
            Parameter_array_2_0(321, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(342).Item(3) * Parameter_array_2_0(321, 5)))
            Parameter_array_2_0(322, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(343).Item(3) * Parameter_array_2_0(322, 5)))
            Parameter_array_2_0(323, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(344).Item(3) * Parameter_array_2_0(323, 5)))
            Parameter_array_2_0(324, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(345).Item(3) * Parameter_array_2_0(324, 5)))
            Parameter_array_2_0(325, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(346).Item(3) * Parameter_array_2_0(325, 5)))
            Parameter_array_2_0(326, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_2_0(326, 5)))
            Parameter_array_2_0(327, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_2_0(327, 5)))
            Parameter_array_2_0(328, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * Parameter_array_2_0(328, 5)))
            Parameter_array_2_0(329, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_2_0(329, 5)))
            Parameter_array_2_0(330, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_2_0(330, 5)))
            Parameter_array_2_0(331, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * Parameter_array_2_0(331, 5)))
            Parameter_array_2_0(332, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(353).Item(3) * Parameter_array_2_0(332, 5)))
            Parameter_array_2_0(333, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(354).Item(3) * Parameter_array_2_0(333, 5)))
            Parameter_array_2_0(334, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(355).Item(3) * Parameter_array_2_0(334, 5)))
            Parameter_array_2_0(335, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(356).Item(3) * Parameter_array_2_0(335, 5)))
            Parameter_array_2_0(336, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(357).Item(3) * Parameter_array_2_0(336, 5)))
            Parameter_array_2_0(337, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(358).Item(3) * Parameter_array_2_0(337, 5)))

            '###############################################[Mains Decoupling ]###############################################
            'texts
            Parameter_array_2_0(338, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(359).Item(3), 168)
            ' Parameters 338 to 345 come from rows 359 to 366, keeping the offset of 21 and mixing
            ' GetIntegerFromString values with scaled numbers.
            Parameter_array_2_0(339, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(360).Item(3), 172)
            Parameter_array_2_0(340, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(361).Item(3), 194)
            Parameter_array_2_0(341, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(362).Item(3) * Parameter_array_2_0(341, 5)))
            Parameter_array_2_0(342, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(363).Item(3) * Parameter_array_2_0(342, 5)))
            Parameter_array_2_0(343, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(364).Item(3), 151)
            Parameter_array_2_0(344, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(365).Item(3), 157)
            Parameter_array_2_0(345, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(366).Item(3), 151)
            'Actions
            Parameter_array_2_0(346, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(367).Item(3), 168)
            ' From parameter 346 to 361 the fields come in eight pairs: a GetIntegerFromString
            ' value with argument 168, then a scaled number. The pairs end at row 382.
            Parameter_array_2_0(347, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(368).Item(3) * Parameter_array_2_0(347, 5)))
            Parameter_array_2_0(348, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(369).Item(3), 168)
            Parameter_array_2_0(349, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(370).Item(3) * Parameter_array_2_0(349, 5)))
            Parameter_array_2_0(350, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(371).Item(3), 168)
            Parameter_array_2_0(351, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(372).Item(3) * Parameter_array_2_0(351, 5)))
            Parameter_array_2_0(352, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(373).Item(3), 168)
            Parameter_array_2_0(353, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(374).Item(3) * Parameter_array_2_0(353, 5)))
            Parameter_array_2_0(354, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(375).Item(3), 168)
            Parameter_array_2_0(355, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(376).Item(3) * Parameter_array_2_0(355, 5)))
            Parameter_array_2_0(356, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(377).Item(3), 168)
            Parameter_array_2_0(357, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(378).Item(3) * Parameter_array_2_0(357, 5)))
            Parameter_array_2_0(358, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(379).Item(3), 168)
            Parameter_array_2_0(359, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(380).Item(3) * Parameter_array_2_0(359, 5)))
            Parameter_array_2_0(360, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(381).Item(3), 168)
            Parameter_array_2_0(361, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(382).Item(3) * Parameter_array_2_0(361, 5)))
            ' Parameters 362 to 377 read rows 383 to 398. Only 363, 366, 368, 372 and 375 go
            ' through GetIntegerFromString; the rest are scaled by column 5.
            Parameter_array_2_0(362, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(383).Item(3) * Parameter_array_2_0(362, 5)))
            Parameter_array_2_0(363, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(384).Item(3), 157)
            Parameter_array_2_0(364, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(385).Item(3) * Parameter_array_2_0(364, 5)))
            Parameter_array_2_0(365, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(386).Item(3) * Parameter_array_2_0(365, 5)))
            Parameter_array_2_0(366, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(387).Item(3), 169)
            Parameter_array_2_0(367, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(388).Item(3) * Parameter_array_2_0(367, 5)))
            Parameter_array_2_0(368, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(389).Item(3), 157)
            Parameter_array_2_0(369, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(390).Item(3) * Parameter_array_2_0(369, 5)))
            Parameter_array_2_0(370, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(391).Item(3) * Parameter_array_2_0(370, 5)))
            Parameter_array_2_0(371, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(392).Item(3) * Parameter_array_2_0(371, 5)))
            Parameter_array_2_0(372, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(393).Item(3), 157)
            Parameter_array_2_0(373, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(394).Item(3) * Parameter_array_2_0(373, 5)))
            Parameter_array_2_0(374, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(395).Item(3) * Parameter_array_2_0(374, 5)))
            Parameter_array_2_0(375, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(396).Item(3), 157)
            Parameter_array_2_0(376, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(397).Item(3) * Parameter_array_2_0(376, 5)))
            Parameter_array_2_0(377, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(398).Item(3) * Parameter_array_2_0(377, 5)))

            '###############################################[5. Power Import/Export ]###############################################
            Parameter_array_2_0(380, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(401).Item(3), 151)
            ' The row index is still the parameter index plus 21, so parameter 381 reads row 402.
            Parameter_array_2_0(381, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(402).Item(3), 194)
            Parameter_array_2_0(382, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(403).Item(3), 151)
            Parameter_array_2_0(383, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(404).Item(3), 156)
            Parameter_array_2_0(384, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(405).Item(3), 151)
            Parameter_array_2_0(385, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(406).Item(3) * Parameter_array_2_0(385, 5)))
            Parameter_array_2_0(386, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(407).Item(3) * Parameter_array_2_0(386, 5)))
            Parameter_array_2_0(387, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(408).Item(3), 151)
            Parameter_array_2_0(388, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(409).Item(3) * Parameter_array_2_0(388, 5)))
            Parameter_array_2_0(389, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(410).Item(3) * Parameter_array_2_0(389, 5)))
            Parameter_array_2_0(390, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(411).Item(3), 151)
            Parameter_array_2_0(391, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(412).Item(3) * Parameter_array_2_0(391, 5)))
            Parameter_array_2_0(392, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(413).Item(3) * Parameter_array_2_0(392, 5)))
            Parameter_array_2_0(393, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(414).Item(3), 151)
            Parameter_array_2_0(394, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(415).Item(3) * Parameter_array_2_0(394, 5)))
            Parameter_array_2_0(395, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(416).Item(3) * Parameter_array_2_0(395, 5)))
            ' Parameter 396 is the one field in this section stored without a column 5 factor. The
            ' parsed number is only rounded by CInt, so 7.5 becomes 8 and 6.5 becomes 6.
            Parameter_array_2_0(396, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(417).Item(3)))
            Parameter_array_2_0(397, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(418).Item(3), 151)
            Parameter_array_2_0(398, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(419).Item(3) * Parameter_array_2_0(398, 5)))
            Parameter_array_2_0(399, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(420).Item(3), 151)
            Parameter_array_2_0(400, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(421).Item(3), 151)
            Parameter_array_2_0(401, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(422).Item(3), 151)
            Parameter_array_2_0(402, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(423).Item(3) * Parameter_array_2_0(402, 5)))
            Parameter_array_2_0(403, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(424).Item(3) * Parameter_array_2_0(403, 5)))
            Parameter_array_2_0(404, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(425).Item(3) * Parameter_array_2_0(404, 5)))
            Parameter_array_2_0(405, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(426).Item(3), 151)
            Parameter_array_2_0(406, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(427).Item(3) * Parameter_array_2_0(406, 5)))
            '[Threshold 1]
            Parameter_array_2_0(407, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(428).Item(3), 175)
            ' After the threshold selector, parameters 408 to 414 are all scaled numbers except
            ' 409.
            Parameter_array_2_0(408, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(429).Item(3) * Parameter_array_2_0(408, 5)))
            Parameter_array_2_0(409, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(430).Item(3), 151)
            Parameter_array_2_0(410, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(431).Item(3) * Parameter_array_2_0(410, 5)))
            Parameter_array_2_0(411, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(432).Item(3) * Parameter_array_2_0(411, 5)))
            Parameter_array_2_0(412, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(433).Item(3) * Parameter_array_2_0(412, 5)))
            Parameter_array_2_0(413, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(434).Item(3) * Parameter_array_2_0(413, 5)))
            Parameter_array_2_0(414, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(435).Item(3) * Parameter_array_2_0(414, 5)))

            ' Parameters 415 to 417 end this section at row 438.
            Parameter_array_2_0(415, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(436).Item(3), 157)
            Parameter_array_2_0(416, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(437).Item(3) * Parameter_array_2_0(416, 5)))
            Parameter_array_2_0(417, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(438).Item(3) * Parameter_array_2_0(417, 5)))

            '###############################################[6. Voltage Import/Export ]###############################################
            Parameter_array_2_0(418, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(439).Item(3), 157)
            ' The same offset continues: parameters 418 to 431 come from rows 439 to 452, and row
            ' 452 is the highest row read as a parameter here.
            Parameter_array_2_0(419, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(440).Item(3) * Parameter_array_2_0(419, 5)))
            Parameter_array_2_0(420, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(441).Item(3) * Parameter_array_2_0(420, 5)))
            Parameter_array_2_0(421, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(442).Item(3), 157)
            Parameter_array_2_0(422, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(443).Item(3) * Parameter_array_2_0(422, 5)))
            Parameter_array_2_0(423, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(444).Item(3) * Parameter_array_2_0(423, 5)))
            Parameter_array_2_0(424, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(445).Item(3) * Parameter_array_2_0(424, 5)))
            Parameter_array_2_0(425, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(446).Item(3), 151)
            Parameter_array_2_0(426, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(447).Item(3) * Parameter_array_2_0(426, 5)))
            Parameter_array_2_0(427, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(448).Item(3), 155)
            Parameter_array_2_0(428, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(449).Item(3) * Parameter_array_2_0(428, 5)))
            Parameter_array_2_0(429, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(450).Item(3) * Parameter_array_2_0(429, 5)))
            Parameter_array_2_0(430, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(451).Item(3) * Parameter_array_2_0(430, 5)))
            Parameter_array_2_0(431, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(452).Item(3) * Parameter_array_2_0(431, 5)))

            'Loading AUX Inputs Strings
            For i = 0 To 20

                ' Each of the 21 label slots starts as the same blank string. The centering below
                ' overwrites only part of it, so every slot keeps a fixed width and the unused
                ' columns stay spaces.
                Aux_Inputs_Strings(i) = "                    "

            Next

            Dim labelText As String
            Dim StartPosition As Integer
            ' Row 33 is the first label row skipped by the five-parameter block loop (33 + 6 * i
            ' with i = 0). Its text becomes Aux_Inputs_Strings(0).
            labelText = frmMain.DataSet_string.Tables(0).Rows(33).Item(3).ToString
            ' Centering subtracts half the label length, rounded by CInt with halves to even, from
            ' column 10. A 5-character label gives CInt(2.5) = 2 and starts at column 8. A
            ' 7-character label gives CInt(3.5) = 4 and starts at column 6. An empty label starts
            ' at 10 and changes nothing.
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            ' Removing exactly labelText.Length spaces before inserting the label keeps the slot
            ' length unchanged. A label too long for the blank field makes StartPosition negative
            ' or the removal run past the end. Remove then throws, and the function returns False
            ' with only the earlier slots filled.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, labelText)

            ' Rows 39, 45, 51, 57, 63, 69, 75 and 81 follow the same 6-row step. They give the
            ' labels of the other eight blocks of the loop, in order, into slots 1 to 8.
            labelText = frmMain.DataSet_string.Tables(0).Rows(39).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, labelText)


            labelText = frmMain.DataSet_string.Tables(0).Rows(45).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(51).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(57).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(63).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(69).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(75).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(81).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, labelText)

            ' Slot 9 takes row 88, the row skipped between parameters 77 and 78.
            labelText = frmMain.DataSet_string.Tables(0).Rows(88).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, labelText)

            ' Slots 10 to 15 take the rows skipped inside the later protection sections: 120, 156,
            ' 188, 226, 260 and 294. Each is the third row of its section.
            labelText = frmMain.DataSet_string.Tables(0).Rows(120).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(156).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(188).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(226).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(260).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(294).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(StartPosition, labelText)

            ' Slots 16 to 19 do not continue the ascending row order. They take rows 203, 237, 271
            ' and 305, each the row just before a block of pair rows read above (204, 238, 272 and
            ' 306).
            labelText = frmMain.DataSet_string.Tables(0).Rows(203).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(237).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(271).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Insert(StartPosition, labelText)

            labelText = frmMain.DataSet_string.Tables(0).Rows(305).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Insert(StartPosition, labelText)

            ' Slot 20 takes row 0, the row ahead of the first parameter, which the parameter reads
            ' never use.
            labelText = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            StartPosition = CInt(labelText.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Remove(StartPosition, labelText.Length)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Insert(StartPosition, labelText)

        Catch ex As Exception
            ' Any exception from a conversion, a row index or the label centering lands here. The
            ' exception is dropped and only the False result reaches the caller.
            Return False
        End Try
        ' Reached only when every assignment above, including all 21 labels, has completed.
        Return True

    End Function

End Module

''***End of Module***''
