Partial Public Class MyFunctions

    ''' <summary>
    ''' Reads column 3 of every row of table 0 and fills Parameter_array(x, 0) for x from 0 to 289,
    ''' then mirrors each value into column 1. Scaled entries multiply by Parameter_array(x, 5), so
    ''' column 5 must already hold the factors before this is called. The table itself is also
    ''' changed, because old solenoid wording is rewritten in place.
    ''' </summary>
    Friend Shared Function ReadFromFile_1_0() As Boolean
        Dim PasswordString As String
        ' This variable holds the serial number and is then reused to hold both FPGA revision
        ' strings.
        Dim SerialNumber As String
        ' The whole load sits in one Try block, so one bad row stops every assignment that comes
        ' after it.
        Try
            ' This value is replaced from row 8 before it is ever read, so it never reaches the
            ' parameter list.
            PasswordString = "ABC123DE4567"
            ' This value is replaced from row 9 before it is ever read.
            SerialNumber = "0000000000"
#Disable Warning BC42016 ' Implicit conversion.
            ' row is typed Object here, so row(3) and the comparisons below are late bound. That
            ' is why the implicit conversion warning is switched off around this loop.
            For Each row In frmMain.DataSet_string.Tables(0).Rows
                ' The wording is replaced in the DataSet itself and not in a copy, so the updated
                ' text stays in the table after this call. The loop runs before any conversion
                ' below, so every later read of column 3 sees the current wording.
                If row(3).Equals("Energise to stop") Then  'This rectifies terminology for the solenoid "NC/NO option" on password V4.3 and older.    Part 1 of 3
                    ' Equals on a string value is an exact, case-sensitive match, so a variant
                    ' such as "energise to stop" is left unchanged. A cell holding DBNull never
                    ' matches.
                    row(3) = "Stop solenoid"
                ElseIf row(3).Equals("Active Low") Then    'This rectifies terminology for the solenoid "NC/NO option" on password V4.3 and older.    Part 2 of 3
                    ' Each row matches at most one of these branches, and a replaced value is not
                    ' tested again within the same row.
                    row(3) = "De-energise"
                ElseIf row(3).Equals("Active High") Then    'This rectifies terminology for the solenoid "NC/NO option" on password V4.3 and older.    Part 3 of 3
                    row(3) = "Energise"
                End If
            Next
#Enable Warning BC42016 ' Implicit conversion.
            '0 Vehicle volume (wheel radius)
            myDefinitions.Parameter_array(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(0).Item(3), 21) 'Do not convert this one directly to a double because of the ".".
            '1 Transmission type
            myDefinitions.Parameter_array(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 33)
            '2 Number of basic pulses per revolution of diff rear (digital)
            myDefinitions.Parameter_array(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 22)
            '3 Number of basic pulses per revolution of diff rear (analogue)
            myDefinitions.Parameter_array(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 22)
            '4 Vehicle weight
            myDefinitions.Parameter_array(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 22)
            '5 Maximum speed
            myDefinitions.Parameter_array(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 22)
            '6 Distance level
            myDefinitions.Parameter_array(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)) * myDefinitions.Parameter_array(6, 5))
            '7 Speed drop off level
            myDefinitions.Parameter_array(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 22)
            '8 Door open time
            myDefinitions.Parameter_array(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 23)
            '9 Push time
            myDefinitions.Parameter_array(9, 0) = (frmMain.DataSet_string.Tables(0).Rows(13).Item(3)) * myDefinitions.Parameter_array(9, 5)
            '10 Top speed period
            myDefinitions.Parameter_array(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 22)
            '11 Draw off period
            myDefinitions.Parameter_array(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 23)
            '12 Accept stop time
            myDefinitions.Parameter_array(12, 0) = (frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * myDefinitions.Parameter_array(12, 5)
            '13 Send stop delay
            myDefinitions.Parameter_array(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 22)
            '14 Push block time
            myDefinitions.Parameter_array(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 23)
            '15 Door open speed
            myDefinitions.Parameter_array(15, 0) = (frmMain.DataSet_string.Tables(0).Rows(19).Item(3)) * myDefinitions.Parameter_array(15, 5)
            '16 Draw off speed
            myDefinitions.Parameter_array(16, 0) = (frmMain.DataSet_string.Tables(0).Rows(20).Item(3)) * myDefinitions.Parameter_array(16, 5)
            '17 Zero correction time
            myDefinitions.Parameter_array(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 22)
            '18 Maximum correction attempt
            myDefinitions.Parameter_array(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22).Item(3), 23)

            '19, 24, 29, 34, 39 Speed demand
            '19, 24, 29, 34, 39 Resolver used
            For x = 0 To 4
                ' Rows 8 to 11 hold the password, the serial number and the two revision strings,
                ' so from parameter 8 onward each parameter reads the row four places higher. For
                ' x = 4, parameters 39 to 43 come from rows 43 to 47, and across all x the loop
                ' covers parameters 19 to 43.
                myDefinitions.Parameter_array(19 + 5 * x, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23 + 5 * x).Item(3), 2)
                myDefinitions.Parameter_array(20 + 5 * x, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 5 * x).Item(3), 29)
                myDefinitions.Parameter_array(21 + 5 * x, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25 + 5 * x).Item(3), 24)
                myDefinitions.Parameter_array(22 + 5 * x, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26 + 5 * x).Item(3), 6)
                ' The cell text is multiplied late bound by the factor in column 5. For example,
                ' "1.5" with a factor of 10 gives 15. A cell that is not numeric throws, and the
                ' exception goes to the Catch.
                myDefinitions.Parameter_array(23 + 5 * x, 0) = (frmMain.DataSet_string.Tables(0).Rows(27 + 5 * x).Item(3)) * myDefinitions.Parameter_array(23 + 5 * x, 5)
            Next
            '44 Encoder base
            myDefinitions.Parameter_array(44, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(48).Item(3), 7)
            '45, 49, 54, 59, 64 Switch base
            myDefinitions.Parameter_array(45, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(49).Item(3), 2)
            ' Parameters 44 to 49 form a group of six entries: an option from a list, then lists
            ' 2, 29, 24 and 6, then one scaled value. The groups starting at 50 and 56 repeat this
            ' layout.
            myDefinitions.Parameter_array(46, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(50).Item(3), 29)
            myDefinitions.Parameter_array(47, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(51).Item(3), 24)
            myDefinitions.Parameter_array(48, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(52).Item(3), 6)
            ' This is the scaled last entry of the first group, read from row 53 with the same
            ' offset of four.
            myDefinitions.Parameter_array(49, 0) = (frmMain.DataSet_string.Tables(0).Rows(53).Item(3)) * myDefinitions.Parameter_array(49, 5)
            ' This starts the second group of six. Only its first entry uses a different option
            ' list, list 8.
            myDefinitions.Parameter_array(50, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(54).Item(3), 8)
            myDefinitions.Parameter_array(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(55).Item(3), 2)
            myDefinitions.Parameter_array(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(56).Item(3), 29)
            myDefinitions.Parameter_array(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57).Item(3), 24)
            myDefinitions.Parameter_array(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 6)
            ' This is the scaled last entry of the second group, read from row 59.
            myDefinitions.Parameter_array(55, 0) = (frmMain.DataSet_string.Tables(0).Rows(59).Item(3)) * myDefinitions.Parameter_array(55, 5)
            ' This starts the third group of six. Its first entry uses option list 9.
            myDefinitions.Parameter_array(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60).Item(3), 9)
            myDefinitions.Parameter_array(57, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 2)
            myDefinitions.Parameter_array(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 29)
            myDefinitions.Parameter_array(59, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 24)
            myDefinitions.Parameter_array(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(64).Item(3), 6)
            ' This is the last scaled entry of the third group. Parameter 61 comes from row 65,
            ' and the offset of four still holds.
            myDefinitions.Parameter_array(61, 0) = (frmMain.DataSet_string.Tables(0).Rows(65).Item(3)) * myDefinitions.Parameter_array(61, 5)
            'P110, P111, P112, P113, P114
            For x = 0 To 5
                ' The loop runs for x from 0 to 5, so these two lines fill parameters 122 to 133
                ' from rows 126 to 137. This range does not overlap the 62 to 121 loop below, so
                ' the order of the two loops has no effect on the result.
                myDefinitions.Parameter_array(122 + 2 * x, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126 + 2 * x).Item(3), 14)
                ' Odd parameters in this range use option list 30, and even parameters use option
                ' list 14.
                myDefinitions.Parameter_array(123 + 2 * x, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127 + 2 * x).Item(3), 30)
            Next
            '62, 64, 66, 68, 70, 72, 74, 76, 78, 80 Speed demand lock multiplier
            '63, 65, 67, 69, 71, 73, 75, 77, 79, 81 Switch lock multiplier
            '82, 84, 86, 88, 90, 92, 94, 96, 98, 100 Speed demand adcl multiplier
            '83, 85, 87, 89, 91, 93, 95, 97, 99, 101 Switch adcl multiplier
            '102, 104, 106, 108, 110, 112, 114, 116, 118, 120 Speed demand adatio multiplier
            '103, 105, 107, 109, 111, 113, 115, 117, 119, 121 Switch adatio multiplier
            For x = 0 To 9
                myDefinitions.Parameter_array(62 + 2 * x, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66 + 2 * x).Item(3)) * myDefinitions.Parameter_array(62 + 2 * x, 5))
                ' Odd parameters in this range read the odd row four places higher. For x = 0,
                ' parameter 63 comes from row 67.
                myDefinitions.Parameter_array(63 + 2 * x, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(67 + 2 * x).Item(3)) * myDefinitions.Parameter_array(63 + 2 * x, 5))
                ' The same pattern is shifted by 20. Parameters 82 to 101 come from rows 86 to
                ' 105.
                myDefinitions.Parameter_array(82 + 2 * x, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86 + 2 * x).Item(3)) * myDefinitions.Parameter_array(82 + 2 * x, 5))
                myDefinitions.Parameter_array(83 + 2 * x, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + 2 * x).Item(3)) * myDefinitions.Parameter_array(83 + 2 * x, 5))
                ' The same pattern is shifted by 40. Parameters 102 to 121 come from rows 106 to
                ' 125.
                myDefinitions.Parameter_array(102 + 2 * x, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + 2 * x).Item(3)) * myDefinitions.Parameter_array(102 + 2 * x, 5))
                myDefinitions.Parameter_array(103 + 2 * x, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + 2 * x).Item(3)) * myDefinitions.Parameter_array(103 + 2 * x, 5))
            Next

            '134 Stop speed demand
            myDefinitions.Parameter_array(134, 0) = (frmMain.DataSet_string.Tables(0).Rows(138).Item(3)) * myDefinitions.Parameter_array(134, 5)
            '135 Stop distance to go
            myDefinitions.Parameter_array(135, 0) = (frmMain.DataSet_string.Tables(0).Rows(139).Item(3)) * myDefinitions.Parameter_array(135, 5)
            '136 Zero speed demand 1
            myDefinitions.Parameter_array(136, 0) = (frmMain.DataSet_string.Tables(0).Rows(140).Item(3)) * myDefinitions.Parameter_array(136, 5)
            '137 Zero speed demand 2
            myDefinitions.Parameter_array(137, 0) = (frmMain.DataSet_string.Tables(0).Rows(141).Item(3)) * myDefinitions.Parameter_array(137, 5)
            '138 Zero job level
            myDefinitions.Parameter_array(138, 0) = (frmMain.DataSet_string.Tables(0).Rows(142).Item(3)) * myDefinitions.Parameter_array(138, 5)
            '139 Proximity Level
            myDefinitions.Parameter_array(139, 0) = (frmMain.DataSet_string.Tables(0).Rows(143).Item(3)) * myDefinitions.Parameter_array(139, 5)
            '140 Stop adcl
            myDefinitions.Parameter_array(140, 0) = (frmMain.DataSet_string.Tables(0).Rows(144).Item(3)) * myDefinitions.Parameter_array(140, 5)
            '141 Stop adatio
            myDefinitions.Parameter_array(141, 0) = (frmMain.DataSet_string.Tables(0).Rows(145).Item(3)) * myDefinitions.Parameter_array(141, 5)
            '142 Stop lock offset
            myDefinitions.Parameter_array(142, 0) = (frmMain.DataSet_string.Tables(0).Rows(146).Item(3)) * myDefinitions.Parameter_array(142, 5)
            '143 Return adcl
            myDefinitions.Parameter_array(143, 0) = (frmMain.DataSet_string.Tables(0).Rows(147).Item(3)) * myDefinitions.Parameter_array(143, 5)
            '144 Return adatio
            myDefinitions.Parameter_array(144, 0) = (frmMain.DataSet_string.Tables(0).Rows(148).Item(3)) * myDefinitions.Parameter_array(144, 5)
            '145 Return lock offset
            myDefinitions.Parameter_array(145, 0) = (frmMain.DataSet_string.Tables(0).Rows(149).Item(3)) * myDefinitions.Parameter_array(145, 5)
            '146 Bypass adcl
            myDefinitions.Parameter_array(146, 0) = (frmMain.DataSet_string.Tables(0).Rows(150).Item(3)) * myDefinitions.Parameter_array(146, 5)
            '147 Bypass adatio
            myDefinitions.Parameter_array(147, 0) = (frmMain.DataSet_string.Tables(0).Rows(151).Item(3)) * myDefinitions.Parameter_array(147, 5)
            '148 Bypass lock offset
            myDefinitions.Parameter_array(148, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(152).Item(3), 31)
            '149 Bypass level 
            myDefinitions.Parameter_array(149, 0) = ((frmMain.DataSet_string.Tables(0).Rows(153).Item(3)) / 2) - 1
            '150 Follow speed (base)
            myDefinitions.Parameter_array(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(154).Item(3), 19)
            '151 Follow speed level
            myDefinitions.Parameter_array(151, 0) = (frmMain.DataSet_string.Tables(0).Rows(155).Item(3)) * myDefinitions.Parameter_array(151, 5)
            '152 Follow speed region 1 (outer)
            myDefinitions.Parameter_array(152, 0) = (frmMain.DataSet_string.Tables(0).Rows(156).Item(3)) * myDefinitions.Parameter_array(152, 5)
            '153 Drop off function
            myDefinitions.Parameter_array(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 34)
            '154 Draw off function
            myDefinitions.Parameter_array(154, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 22)
            '155 Drop off speed profile for drop off
            myDefinitions.Parameter_array(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 31)
            '156 Drop off acceleration level high
            myDefinitions.Parameter_array(156, 0) = (frmMain.DataSet_string.Tables(0).Rows(160).Item(3)) * myDefinitions.Parameter_array(156, 5)
            '157 Drop off acceleration ratio high
            myDefinitions.Parameter_array(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 31)
            '158 Drop off acceleration level high
            myDefinitions.Parameter_array(158, 0) = (frmMain.DataSet_string.Tables(0).Rows(162).Item(3)) * myDefinitions.Parameter_array(158, 5)
            '159 Drop off acceleration ratio high
            myDefinitions.Parameter_array(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 31)
            '160 Drop off acceleration level med
            myDefinitions.Parameter_array(160, 0) = (frmMain.DataSet_string.Tables(0).Rows(164).Item(3)) * myDefinitions.Parameter_array(160, 5)
            '161 Drop off acceleration ratio med
            myDefinitions.Parameter_array(161, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 31)
            '162 Drop off acceleration level med
            myDefinitions.Parameter_array(162, 0) = (frmMain.DataSet_string.Tables(0).Rows(166).Item(3)) * myDefinitions.Parameter_array(162, 5)
            '163 Drop off acceleration ratio med
            myDefinitions.Parameter_array(163, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 31)
            '164 Drop off acceleration level med
            myDefinitions.Parameter_array(164, 0) = (frmMain.DataSet_string.Tables(0).Rows(168).Item(3)) * myDefinitions.Parameter_array(164, 5)
            '165 Drop off acceleration ratio med
            myDefinitions.Parameter_array(165, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 31)
            '166 Drop off acceleration level high
            myDefinitions.Parameter_array(166, 0) = (frmMain.DataSet_string.Tables(0).Rows(170).Item(3)) * myDefinitions.Parameter_array(166, 5)
            '167 Drop off acceleration ratio high
            myDefinitions.Parameter_array(167, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(171).Item(3), 31)
            '168 Drop off acceleration level med
            myDefinitions.Parameter_array(168, 0) = (frmMain.DataSet_string.Tables(0).Rows(172).Item(3)) * myDefinitions.Parameter_array(168, 5)
            '169 Drop off acceleration ratio med
            myDefinitions.Parameter_array(169, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(173).Item(3), 31)
            '170 Drop off acceleration level med
            myDefinitions.Parameter_array(170, 0) = (frmMain.DataSet_string.Tables(0).Rows(174).Item(3)) * myDefinitions.Parameter_array(170, 5)
            '171 Drop off acceleration level med
            myDefinitions.Parameter_array(171, 0) = (frmMain.DataSet_string.Tables(0).Rows(175).Item(3)) * myDefinitions.Parameter_array(171, 5)
            '172 Drop off acceleration adcl variation enable
            myDefinitions.Parameter_array(172, 0) = (frmMain.DataSet_string.Tables(0).Rows(176).Item(3)) * myDefinitions.Parameter_array(172, 5)
            '173 Drop off acceleration adcl variation level
            myDefinitions.Parameter_array(173, 0) = (frmMain.DataSet_string.Tables(0).Rows(177).Item(3)) * myDefinitions.Parameter_array(173, 5)
            '174 first fast deceleration adcl variation enable
            myDefinitions.Parameter_array(174, 0) = (frmMain.DataSet_string.Tables(0).Rows(178).Item(3)) * myDefinitions.Parameter_array(174, 5)
            '175 Go active lock offset
            myDefinitions.Parameter_array(175, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(179).Item(3), 24)
            '176 Go active adcl variation enable
            myDefinitions.Parameter_array(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(180).Item(3), 32)
            '177 Go active adcl variation level
            myDefinitions.Parameter_array(177, 0) = (frmMain.DataSet_string.Tables(0).Rows(181).Item(3)) * myDefinitions.Parameter_array(177, 5)
            '178 Initial high speed demand
            myDefinitions.Parameter_array(178, 0) = (frmMain.DataSet_string.Tables(0).Rows(182).Item(3)) * myDefinitions.Parameter_array(178, 5)
            '179 Initial high speed demand adatio
            myDefinitions.Parameter_array(179, 0) = (frmMain.DataSet_string.Tables(0).Rows(183).Item(3)) * myDefinitions.Parameter_array(179, 5)
            '180 Profile acceleration time
            myDefinitions.Parameter_array(180, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184).Item(3), 23)
            '181 Active move lock offset option
            myDefinitions.Parameter_array(181, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185).Item(3), 22)
            '182 Number of differential during dce
            myDefinitions.Parameter_array(182, 0) = (frmMain.DataSet_string.Tables(0).Rows(186).Item(3)) * myDefinitions.Parameter_array(182, 5)
            '183 Number of differential during active move
            myDefinitions.Parameter_array(183, 0) = (frmMain.DataSet_string.Tables(0).Rows(187).Item(3)) * myDefinitions.Parameter_array(183, 5)
            '184 Prevent door bounce or not
            myDefinitions.Parameter_array(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188).Item(3), 19)
            '185 Speed demand type for door open option
            myDefinitions.Parameter_array(185, 0) = (frmMain.DataSet_string.Tables(0).Rows(189).Item(3))
            '186 Maximum acceleration adcl
            myDefinitions.Parameter_array(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190).Item(3), 22)
            '187 High speed demand jump
            myDefinitions.Parameter_array(187, 0) = (frmMain.DataSet_string.Tables(0).Rows(191).Item(3)) * myDefinitions.Parameter_array(187, 5)
            '188 Search Angular Speed
            myDefinitions.Parameter_array(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192).Item(3), 22)
            '189 Run angular speed
            myDefinitions.Parameter_array(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 22)
            '190 Distance level (trapped)
            myDefinitions.Parameter_array(190, 0) = (frmMain.DataSet_string.Tables(0).Rows(194).Item(3)) * myDefinitions.Parameter_array(190, 5)
            '191 Stop region search lock offset
            myDefinitions.Parameter_array(191, 0) = (frmMain.DataSet_string.Tables(0).Rows(195).Item(3)) * myDefinitions.Parameter_array(191, 5)
            '192 Stop distance search timeout period
            myDefinitions.Parameter_array(192, 0) = (frmMain.DataSet_string.Tables(0).Rows(196).Item(3)) * myDefinitions.Parameter_array(192, 5)
            '193 Stop distance holding torque option
            myDefinitions.Parameter_array(193, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 37)
            '194 Stop distance holding torque level
            myDefinitions.Parameter_array(194, 0) = (frmMain.DataSet_string.Tables(0).Rows(198).Item(3)) * myDefinitions.Parameter_array(194, 5)
            '195 Stop distance offset
            myDefinitions.Parameter_array(195, 0) = (frmMain.DataSet_string.Tables(0).Rows(199).Item(3)) * myDefinitions.Parameter_array(195, 5)
            '196 Direction change speed offset
            myDefinitions.Parameter_array(196, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 22)
            '197 Forced drift speed
            myDefinitions.Parameter_array(197, 0) = (frmMain.DataSet_string.Tables(0).Rows(201).Item(3)) * myDefinitions.Parameter_array(197, 5)
            '198 Running adcl variaiton of speed regulation
            myDefinitions.Parameter_array(198, 0) = (frmMain.DataSet_string.Tables(0).Rows(202).Item(3)) * myDefinitions.Parameter_array(198, 5)
            '199 First fast acceleration adcl variation of speed regulation
            myDefinitions.Parameter_array(199, 0) = (frmMain.DataSet_string.Tables(0).Rows(203).Item(3)) * myDefinitions.Parameter_array(199, 5)
            '200 First fast acceleration adatio variation of speed regulation
            myDefinitions.Parameter_array(200, 0) = (frmMain.DataSet_string.Tables(0).Rows(204).Item(3)) * myDefinitions.Parameter_array(200, 5)
            '201 First fast profile time for acceleration
            myDefinitions.Parameter_array(201, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 23)
            '202 dce total process for jump time option
            myDefinitions.Parameter_array(202, 0) = (frmMain.DataSet_string.Tables(0).Rows(206).Item(3)) * myDefinitions.Parameter_array(202, 5)
            '203 dce total process for time out value
            myDefinitions.Parameter_array(203, 0) = (frmMain.DataSet_string.Tables(0).Rows(207).Item(3)) * myDefinitions.Parameter_array(203, 5)
            '204 first fast profile time for deceleration
            myDefinitions.Parameter_array(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208).Item(3), 23)

            '205 second fast profile time for acceleration
            myDefinitions.Parameter_array(205, 0) = (frmMain.DataSet_string.Tables(0).Rows(209).Item(3)) * myDefinitions.Parameter_array(205, 5)
            '206 second fast profile time for acceleration
            myDefinitions.Parameter_array(206, 0) = (frmMain.DataSet_string.Tables(0).Rows(210).Item(3)) * myDefinitions.Parameter_array(206, 5)
            '207 second fast profile time for deceleration
            myDefinitions.Parameter_array(207, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211).Item(3), 23)
            '208 second fast profile time for deceleration
            myDefinitions.Parameter_array(208, 0) = (frmMain.DataSet_string.Tables(0).Rows(212).Item(3)) * myDefinitions.Parameter_array(208, 5)
            '209 second fast profile time for deceleration
            myDefinitions.Parameter_array(209, 0) = (frmMain.DataSet_string.Tables(0).Rows(213).Item(3)) * myDefinitions.Parameter_array(209, 5)
            '210 second fast profile time for deceleration
            myDefinitions.Parameter_array(210, 0) = (frmMain.DataSet_string.Tables(0).Rows(214).Item(3)) * myDefinitions.Parameter_array(210, 5)
            '211 second fast profile time for deceleration
            myDefinitions.Parameter_array(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 36)
            '212 door adatio in dor
            myDefinitions.Parameter_array(212, 0) = (frmMain.DataSet_string.Tables(0).Rows(216).Item(3)) * myDefinitions.Parameter_array(212, 5)
            '213 door lock offset in dor
            myDefinitions.Parameter_array(213, 0) = (frmMain.DataSet_string.Tables(0).Rows(217).Item(3)) * myDefinitions.Parameter_array(213, 5)
            '214 first fast deceleration adcl variation enable in dor
            myDefinitions.Parameter_array(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218).Item(3), 36)
            '215 adcl variation level in dor
            myDefinitions.Parameter_array(215, 0) = (frmMain.DataSet_string.Tables(0).Rows(219).Item(3)) * myDefinitions.Parameter_array(215, 5)
            '216 lock offset in dor
            myDefinitions.Parameter_array(216, 0) = (frmMain.DataSet_string.Tables(0).Rows(220).Item(3)) * myDefinitions.Parameter_array(216, 5)
            '217 region 1 lock offset in dor
            myDefinitions.Parameter_array(217, 0) = (frmMain.DataSet_string.Tables(0).Rows(221).Item(3)) * myDefinitions.Parameter_array(217, 5)
            '218 number of differential during dce
            myDefinitions.Parameter_array(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 36)
            '219 dce adcl for active move
            myDefinitions.Parameter_array(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223).Item(3), 22)
            '220 adcl for active move
            myDefinitions.Parameter_array(220, 0) = (frmMain.DataSet_string.Tables(0).Rows(224).Item(3)) * myDefinitions.Parameter_array(220, 5)
            '221 high speed adcl in drift
            myDefinitions.Parameter_array(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 22)
            '222 distance-level offset in drift
            myDefinitions.Parameter_array(222, 0) = (frmMain.DataSet_string.Tables(0).Rows(226).Item(3)) * myDefinitions.Parameter_array(222, 5)
            '223 adcl profile speed variation in drift
            myDefinitions.Parameter_array(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 25)
            '224 distance-level offset in drift
            myDefinitions.Parameter_array(224, 0) = (frmMain.DataSet_string.Tables(0).Rows(228).Item(3)) * myDefinitions.Parameter_array(224, 5)
            '225 adcl profile speed variation in drift
            myDefinitions.Parameter_array(225, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 25)
            '226 distance-level offset in drift
            myDefinitions.Parameter_array(226, 0) = (frmMain.DataSet_string.Tables(0).Rows(230).Item(3)) * myDefinitions.Parameter_array(226, 5)
            '227 adcl profile speed variation in drift
            myDefinitions.Parameter_array(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 25)
            '228 distance-level offset in drift
            myDefinitions.Parameter_array(228, 0) = (frmMain.DataSet_string.Tables(0).Rows(232).Item(3)) * myDefinitions.Parameter_array(228, 5)
            '229 forced brake factor
            myDefinitions.Parameter_array(229, 0) = (frmMain.DataSet_string.Tables(0).Rows(233).Item(3))
            '230 follow speed base option
            myDefinitions.Parameter_array(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 34)
            '231 initial high speed demand sign option
            myDefinitions.Parameter_array(231, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(235).Item(3), 41)
            '232 adcl profile acceleration time
            myDefinitions.Parameter_array(232, 0) = (frmMain.DataSet_string.Tables(0).Rows(236).Item(3))
            '233 adcl profile deceleration time
            myDefinitions.Parameter_array(233, 0) = (frmMain.DataSet_string.Tables(0).Rows(237).Item(3))
            '234 first fast profile time for adcl variation
            myDefinitions.Parameter_array(234, 0) = (frmMain.DataSet_string.Tables(0).Rows(238).Item(3)) * myDefinitions.Parameter_array(234, 5)
            '235 first fast profile time for adcl variation
            myDefinitions.Parameter_array(235, 0) = (frmMain.DataSet_string.Tables(0).Rows(239).Item(3)) * myDefinitions.Parameter_array(235, 5)
            '236 high speed adcl variation in drift
            myDefinitions.Parameter_array(236, 0) = (frmMain.DataSet_string.Tables(0).Rows(240).Item(3)) * myDefinitions.Parameter_array(236, 5)
            '237 deceleration adcl variation in drift by speed
            myDefinitions.Parameter_array(237, 0) = (frmMain.DataSet_string.Tables(0).Rows(241).Item(3)) * myDefinitions.Parameter_array(237, 5)
            '238 quick detect for tacho speed decrease during dor
            myDefinitions.Parameter_array(238, 0) = (frmMain.DataSet_string.Tables(0).Rows(242).Item(3)) * myDefinitions.Parameter_array(238, 5)
            '239 adcl profile speed variation in drift
            myDefinitions.Parameter_array(239, 0) = (frmMain.DataSet_string.Tables(0).Rows(243).Item(3)) * myDefinitions.Parameter_array(239, 5)
            '240 adcl profile speed variation in drift
            myDefinitions.Parameter_array(240, 0) = (frmMain.DataSet_string.Tables(0).Rows(244).Item(3)) * myDefinitions.Parameter_array(240, 5)
            '241 stop region search option
            myDefinitions.Parameter_array(241, 0) = (frmMain.DataSet_string.Tables(0).Rows(245).Item(3))
            '242 initial high speed jump up factor
            myDefinitions.Parameter_array(242, 0) = (frmMain.DataSet_string.Tables(0).Rows(246).Item(3)) * myDefinitions.Parameter_array(242, 5)
            '243 first jump time of sarching stop regoin
            myDefinitions.Parameter_array(243, 0) = (frmMain.DataSet_string.Tables(0).Rows(247).Item(3)) * myDefinitions.Parameter_array(243, 5)
            '244 second jump time of sarching stop regoin
            myDefinitions.Parameter_array(244, 0) = (frmMain.DataSet_string.Tables(0).Rows(248).Item(3)) * myDefinitions.Parameter_array(244, 5)
            '245 initial high speed demand lock offset in trapped situation
            myDefinitions.Parameter_array(245, 0) = (frmMain.DataSet_string.Tables(0).Rows(249).Item(3)) * myDefinitions.Parameter_array(245, 5)
            '246 acceleration adcl in trapped situation
            myDefinitions.Parameter_array(246, 0) = (frmMain.DataSet_string.Tables(0).Rows(250).Item(3)) * myDefinitions.Parameter_array(246, 5)
            '247 initial high speed demand in trapped situation
            myDefinitions.Parameter_array(247, 0) = (frmMain.DataSet_string.Tables(0).Rows(251).Item(3)) * myDefinitions.Parameter_array(247, 5)
            '248 creep speed demand in trapped situation
            myDefinitions.Parameter_array(248, 0) = (frmMain.DataSet_string.Tables(0).Rows(252).Item(3)) * myDefinitions.Parameter_array(248, 5)

            ' The password string must have at least 11 characters. Only the first 11 are stored,
            ' and any extra characters are ignored.
            PasswordString = frmMain.DataSet_string.Tables(0).Rows(8).Item(3).ToString
            ' Eleven characters fill parameters 249 to 259. A shorter string makes ElementAt throw
            ' ArgumentOutOfRangeException, which ends the load at the Catch.
            For x = 0 To 10
                ' AscW stores the UTF-16 code of each character unchanged, so "A" becomes 65.
                myDefinitions.Parameter_array(249 + x, 0) = AscW(PasswordString.ElementAt(x))
            Next

            'Serial number
            SerialNumber = frmMain.DataSet_string.Tables(0).Rows(9).Item(3).ToString
            ' The serial number must have at least 10 characters. They fill parameters 260 to 269,
            ' and characters after the tenth are ignored.
            For x = 0 To 9
                ' Each digit is stored as its value, as FinaliseConfiguration stores it.
                myDefinitions.Parameter_array(260 + x, 0) = AscW(SerialNumber.ElementAt(x)) - 48
            Next

            'FPGA Revision
            SerialNumber = frmMain.DataSet_string.Tables(0).Rows(10).Item(3).ToString
            ' The FPGA revision must have at least 10 characters. They fill parameters 270 to 279.
            For x = 0 To 9
                ' Only the characters "0" to "9" map to 0 to 9. Any other character gives a
                ' different number, for example "A" gives 65 - 48 = 17, and "." gives -2.
                myDefinitions.Parameter_array(270 + x, 0) = AscW(SerialNumber.ElementAt(x)) - 48      'Take away 48 of the ASCII / Decimal equivelent to get the correct binary number (stops the character 0 becoming 48). 
            Next

            'Old FPGA Revision
            SerialNumber = frmMain.DataSet_string.Tables(0).Rows(11).Item(3).ToString
            ' The old FPGA revision follows the same rule. Ten characters fill parameters 280 to
            ' 289, the last index that the copy below handles.
            For x = 0 To 9
                ' Each character is reduced by 48 in the same way as the FPGA revision block
                ' above.
                myDefinitions.Parameter_array(280 + x, 0) = AscW(SerialNumber.ElementAt(x)) - 48      'Take away 48 of the ASCII / Decimal equivelent to get the correct binary number (stops the character 0 becoming 48). 
            Next

            ' This copy runs only when every read above succeeded, so column 1 matches column 0
            ' only after a complete load. The upper bound 289 is the last index written, the final
            ' entry of the old FPGA revision block (280 + 9).
            For x = 0 To 289
                ' Column 1 receives the same number as column 0 for every index from 0 to 289.
                myDefinitions.Parameter_array(x, 1) = myDefinitions.Parameter_array(x, 0)
            Next

        Catch ex As Exception
            ' Any exception ends the load here. Causes include a missing row, an empty or
            ' non-numeric cell, a text value shorter than its loop expects, or a scaled value
            ' outside 0 to 65535. Entries written before the failure stay in column 0, and the
            ' copy into column 1 further down is skipped, so the two columns can disagree
            ' afterwards.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            Return False
        End Try


        ' True is returned only when the Try block finished; a failure returns False from the
        ' Catch after the message box.
        ReadFromFile_1_0 = True
    End Function
End Class
