' Reads the value column (column 3) of the first table of frmMain.DataSet_string and stores each
' setting in column 0 of Parameter_array_GC500_R3. Numeric settings are multiplied by a factor
' taken from column 5 of the same array, so column 5 must be filled before this runs. Text
' settings are turned into integers by GetIntegerFromString, with a second argument that differs
' from entry to entry. Some reads depend on values stored just before them (the mode cells at 13,
' 19 and 149), so their order matters. Once all 331 entries are set, column 0 is copied into
' column 1 and ten text rows are centred into the 32-character Aux_Inputs_Strings32 slots; any
' exception makes the function return False.
Partial Module M_GC500__R3


    ''' <summary>
    ''' Returns True only after every parameter cell and label slot has been written. If any step
    ''' throws it returns False at once and undoes nothing, so after a False result the array may
    ''' hold a mix of new and old values.
    ''' </summary>
    Function ReadFromFile_GC500_R3() As Boolean
        ' Every read below uses a fixed row index, up to row 340. Each of these raises an
        ' exception that the Catch turns into False: a table with fewer rows, a cell that cannot
        ' be converted, or a scaled value outside 0..65535 in a Convert.ToUInt16 step.
        Try

            '================================================================
            '   Group GENSET PROTECTIONS                         = 0
            '================================================================
            '**********************************************************************************************
            'Over current nominal current
            Parameter_array_GC500_R3(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            'Turn over step nomibal current
            Parameter_array_GC500_R3(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            'Turn over step power
            Parameter_array_GC500_R3(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            'Turn over step delay
            Parameter_array_GC500_R3(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            'OverCurrent for Genset breaker
            Parameter_array_GC500_R3(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            'OverLoading int the nominal power
            Parameter_array_GC500_R3(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)
            'OverLoad Time delay
            Parameter_array_GC500_R3(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC500_R3(6, 5))
            'Reverse power step Delay
            Parameter_array_GC500_R3(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            'Reverse power step
            Parameter_array_GC500_R3(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            'Reverse power step time delay
            Parameter_array_GC500_R3(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_GC500_R3(9, 5))
            'REVERSE ENABLE we need add 200 to have right value.
            Parameter_array_GC500_R3(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            'Transfer time
            Parameter_array_GC500_R3(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            'U<
            Parameter_array_GC500_R3(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)
            '27 DT/ INV    
            Parameter_array_GC500_R3(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200)
            'U< Delay
            If Parameter_array_GC500_R3(13, 0) = 1 Then 'DT Mode
                ' Index 13 is written from row 14 just above and must stay ahead of this test.
                ' With the mode equal to 1 (DT), row 15 goes through GetIntegerFromString; in any
                ' other mode the same row is read as a number.
                Parameter_array_GC500_R3(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199)
            Else                                        'INV MODE
                ' Here row 15 is a number scaled by the column-5 factor of index 14.
                ' Convert.ToUInt16 rounds to the nearest integer and sends halves to the even
                ' neighbour, so 1.25 with a factor of 10 gives 12.5, which is stored as 12.
                Parameter_array_GC500_R3(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC500_R3(14, 5))
            End If
            'U<< with delay
            Parameter_array_GC500_R3(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC500_R3(15, 5))
            'U<< Delay ( when excitation OFF)
            Parameter_array_GC500_R3(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC500_R3(16, 5))
            'U>
            Parameter_array_GC500_R3(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            '59 Time delay
            Parameter_array_GC500_R3(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)
            '59 DT/ INV
            Parameter_array_GC500_R3(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200)
            'U> Delay
            If Parameter_array_GC500_R3(19, 0) = 1 Then 'DT MODE
                ' This follows the same pattern as index 14. The mode cell at index 19 comes from
                ' row 20 just above, and it decides whether row 21 is looked up or scaled.
                Parameter_array_GC500_R3(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199)
            Else
                ' A negative or too-large product makes Convert.ToUInt16 throw OverflowException,
                ' and the function then returns False with indices 0..19 already overwritten.
                Parameter_array_GC500_R3(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC500_R3(20, 5))
            End If
            'U>> Limit
            Parameter_array_GC500_R3(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC500_R3(21, 5))
            ''U>> Delay
            Parameter_array_GC500_R3(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC500_R3(22, 5))
            'f<
            Parameter_array_GC500_R3(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151)
            'f< with Delay
            Parameter_array_GC500_R3(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)
            'f<< with delay
            Parameter_array_GC500_R3(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_GC500_R3(25, 5))
            'f<< Delay
            Parameter_array_GC500_R3(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_GC500_R3(26, 5))

            'U/f 1 to 5
            For i As Integer = 0 To 4
                'U/f
                Parameter_array_GC500_R3(27 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * i).Item(3), 16)
                'U start
                Parameter_array_GC500_R3(28 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + 6 * i).Item(3), 166)
                'f start
                Parameter_array_GC500_R3(29 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 6 * i).Item(3), 157)
                'U stop 
                Parameter_array_GC500_R3(30 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * i).Item(3), 55)
                'f stop
                Parameter_array_GC500_R3(31 + 5 * i, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + 6 * i).Item(3) * Parameter_array_GC500_R3(31 + 5 * i, 5))
            Next

            '------------- Sequence of protections -----------------

            'Sequence of protections - Reset ALL
            Parameter_array_GC500_R3(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 56)
            'Sequence of protections - Tx
            Parameter_array_GC500_R3(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 16)
            'Sequence of protections - Negative Limit
            Parameter_array_GC500_R3(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 166)
            'Sequence of protections - Over Current Limit
            Parameter_array_GC500_R3(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)
            'Sequence of protections - Negative/Over Current Delay
            Parameter_array_GC500_R3(122, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 55)
            'Sequence of protections - Earth over current Delay
            Parameter_array_GC500_R3(123, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC500_R3(123, 5))

            '51 NI - Inverse over current (Oil cooled only)
            Parameter_array_GC500_R3(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 57)
            '51 Definite Time Over current (Dry Type only)
            Parameter_array_GC500_R3(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 16)
            'Time multiplier Setting
            Parameter_array_GC500_R3(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)
            '51 Pick up Setting
            Parameter_array_GC500_R3(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            '51 Drop off Setting
            Parameter_array_GC500_R3(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)
            '51 Manual TMS Setting
            Parameter_array_GC500_R3(57, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_GC500_R3(57, 5))

            ' The block 83..88 has the same six-cell layout as 52..57, 118..123 and 149..154. Its
            ' rows run from 90 to 96 but skip row 92, which holds the text centred into
            ' Aux_Inputs_Strings32(7) further down.
            Parameter_array_GC500_R3(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 58)
            ' The second arguments 16, 166, 157 and 55 used here repeat the ones in the U/f loop
            ' and in the other six-cell blocks, entry for entry.
            Parameter_array_GC500_R3(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 16)
            ' This reads row 93 rather than 92; the skipped row is text, and the index does not
            ' advance past it.
            Parameter_array_GC500_R3(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)
            Parameter_array_GC500_R3(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)
            Parameter_array_GC500_R3(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)
            Parameter_array_GC500_R3(88, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC500_R3(88, 5))

            'BTB - Enable Comibation
            Parameter_array_GC500_R3(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 78)
            'Sequence of protections - Tx
            Parameter_array_GC500_R3(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 16)
            'Sequence of protections - Negative Limit
            Parameter_array_GC500_R3(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 166)
            'Sequence of protections - Over Current Limit
            Parameter_array_GC500_R3(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 157)
            'Sequence of protections - Negative/Over Current Delay
            Parameter_array_GC500_R3(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 55)
            'Sequence of protections - Earth over current Delay
            Parameter_array_GC500_R3(154, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164).Item(3) * Parameter_array_GC500_R3(154, 5))

            'U0> Limit 1-Zero Voltage                                               
            Parameter_array_GC500_R3(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)
            'U0> Limit 1-Time delay
            Parameter_array_GC500_R3(59, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_GC500_R3(59, 5))
            'U0> Limit 2-Zero Voltage                                               
            Parameter_array_GC500_R3(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)
            'U0> Limit 2-Time delay
            Parameter_array_GC500_R3(61, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_GC500_R3(61, 5))
            '59N Active/Inhibit 
            Parameter_array_GC500_R3(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 157)

            ' Indices 89..97 come from rows 97..105, an offset of 8 with no gaps. Each limit entry
            ' is looked up with 151, and the delay after it is scaled by its own factor.
            Parameter_array_GC500_R3(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            ' For a factor of 10, a cell holding 0.35 becomes 3.5 after scaling; any rounding
            ' happens only when the value is assigned into the array element.
            Parameter_array_GC500_R3(90, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_GC500_R3(90, 5))
            Parameter_array_GC500_R3(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)
            Parameter_array_GC500_R3(92, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_GC500_R3(92, 5))
            ' Indices 92 and 93 are two scaled values in a row, read from the consecutive rows 100
            ' and 101.
            Parameter_array_GC500_R3(93, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101).Item(3) * Parameter_array_GC500_R3(93, 5))
            'Under Voltage 2 - Enable/Inhibit
            Parameter_array_GC500_R3(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102).Item(3), 151)
            'Under Voltage(Under Voltage 1 and 2) - Input to Activate Under Voltage (Under Voltage 1 and 2)  protection Timer
            Parameter_array_GC500_R3(95, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(103).Item(3) * Parameter_array_GC500_R3(95, 5))
            'Under Voltage(Under Voltage 1 and 2) - Suspend when load step applied
            Parameter_array_GC500_R3(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 157)
            'Under Voltage(Under Voltage 1 and 2) -Select Phase
            Parameter_array_GC500_R3(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 204)

            ' Indices 124..128 come from rows 133..137 at an offset of 9. They have the same shape
            ' as 58..62 (limit, delay, limit, delay, switch) and the same second arguments, 151
            ' and 157.
            Parameter_array_GC500_R3(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            Parameter_array_GC500_R3(125, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC500_R3(125, 5))
            Parameter_array_GC500_R3(126, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135).Item(3), 151)
            Parameter_array_GC500_R3(127, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(136).Item(3) * Parameter_array_GC500_R3(127, 5))
            ' The switch entry uses 157, the same second argument as index 62 in the matching
            ' block.
            Parameter_array_GC500_R3(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137).Item(3), 157)

            ' Indices 155..159 come from rows 165..169 at an offset of 10, in the third copy of
            ' the same five-cell shape.
            Parameter_array_GC500_R3(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 151)
            Parameter_array_GC500_R3(156, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_GC500_R3(156, 5))
            Parameter_array_GC500_R3(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)
            Parameter_array_GC500_R3(158, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168).Item(3) * Parameter_array_GC500_R3(158, 5))
            Parameter_array_GC500_R3(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 157)

            ' This loop fills six pairs, 180..191, from rows 190..201. The even index of each pair
            ' uses 119 and the odd index uses 167; at i = 5 it writes 190 and 191 from rows 200
            ' and 201.
            For i As Integer = 0 To 5
                ' Even indices step by 2 from 180, and rows step by 2 from 190, so the row offset
                ' stays at 10 through the whole loop.
                Parameter_array_GC500_R3(180 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190 + 2 * i).Item(3), 119)
                Parameter_array_GC500_R3(181 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191 + 2 * i).Item(3), 167)
            Next

            ' Ten passes fill three interleaved runs of 20 cells each. These are 129..148 from
            ' rows 138..157, 63..82 from rows 70..89 and 98..117 from rows 106..125. Each cell is
            ' scaled by its own column-5 factor and must fit in UInt16.
            For i As Integer = 0 To 9
                ' At i = 9 this writes index 147 from row 156, and the next line writes index 148
                ' from row 157, which closes the gap before index 149.
                Parameter_array_GC500_R3(129 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + 2 * i).Item(3)) * Parameter_array_GC500_R3(129 + 2 * i, 5))
                Parameter_array_GC500_R3(130 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + 2 * i).Item(3)) * Parameter_array_GC500_R3(130 + 2 * i, 5))
                ' The offset here is 7, so i = 0 maps row 70 to index 63; it matches the offset
                ' used for 58..62 above.
                Parameter_array_GC500_R3(63 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + 2 * i).Item(3)) * Parameter_array_GC500_R3(63 + 2 * i, 5))
                Parameter_array_GC500_R3(64 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + 2 * i).Item(3)) * Parameter_array_GC500_R3(64 + 2 * i, 5))
                ' The offset here is 8, so i = 0 maps row 106 to index 98; it matches the offset
                ' used for 89..97.
                Parameter_array_GC500_R3(98 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + 2 * i).Item(3)) * Parameter_array_GC500_R3(98 + 2 * i, 5))
                Parameter_array_GC500_R3(99 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + 2 * i).Item(3)) * Parameter_array_GC500_R3(99 + 2 * i, 5))
            Next

            ' Index 149 was read from row 158 above, and it must be set before this test. Values 2
            ' and 4 read rows 170..189 with even cells unscaled, 3 multiplies the even cells by
            ' 10, and any other value writes constants without touching those rows.
            If Parameter_array_GC500_R3(149, 0) = 2 Or Parameter_array_GC500_R3(149, 0) = 4 Then
                For i As Integer = 0 To 9
                    ' The even cell takes no column-5 factor. After rounding half to even, 12.5 is
                    ' stored as 12 and 13.5 as 14.
                    Parameter_array_GC500_R3(160 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 2 * i).Item(3)))
                    ' Odd cells are scaled by their own factor in the 2, 3 and 4 modes alike; only
                    ' the even cells differ between the modes.
                    Parameter_array_GC500_R3(161 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + 2 * i).Item(3)) * Parameter_array_GC500_R3(161 + 2 * i, 5))
                Next
            ElseIf Parameter_array_GC500_R3(149, 0) = 3 Then
                For i As Integer = 0 To 9
                    ' With the extra ×10, an entry of 4.25 becomes 42.5 and is stored as 42.
                    ' Anything above 6553.5 overflows UInt16 and makes the function return False.
                    Parameter_array_GC500_R3(160 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + 2 * i).Item(3)) * 10)
                    ' This is the same odd-cell read as in the branch above.
                    Parameter_array_GC500_R3(161 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + 2 * i).Item(3)) * Parameter_array_GC500_R3(161 + 2 * i, 5))
                Next
            Else
                ' In this branch rows 170..189 are never read, so they need not hold numbers.
                For i As Integer = 0 To 9
                    ' The even cells of all ten pairs get the same constant.
                    Parameter_array_GC500_R3(160 + 2 * i, 0) = 40
                    ' The odd cells of all ten pairs get the same constant, so indices 160..179
                    ' are still filled when neither of the reading branches runs.
                    Parameter_array_GC500_R3(161 + 2 * i, 0) = 100
                Next
            End If

            ' From here to index 330, index n comes from row n + 10, in increasing order apart
            ' from the 311/312 swap. Inserting or removing a table row before row 340 shifts every
            ' later index by one.
            Parameter_array_GC500_R3(192, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC500_R3(192, 5))
            Parameter_array_GC500_R3(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC500_R3(193, 5))
            Parameter_array_GC500_R3(194, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC500_R3(194, 5))
            Parameter_array_GC500_R3(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC500_R3(195, 5))
            ' This is the fifth scaled entry in a row. Entries 192..209 are all scaled by their
            ' own column-5 factors, with no lookups between them.
            Parameter_array_GC500_R3(196, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC500_R3(196, 5))
            Parameter_array_GC500_R3(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC500_R3(197, 5))
            Parameter_array_GC500_R3(198, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC500_R3(198, 5))
            Parameter_array_GC500_R3(199, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC500_R3(199, 5))
            Parameter_array_GC500_R3(200, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC500_R3(200, 5))
            Parameter_array_GC500_R3(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC500_R3(201, 5))
            Parameter_array_GC500_R3(202, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC500_R3(202, 5))
            Parameter_array_GC500_R3(203, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC500_R3(203, 5))
            Parameter_array_GC500_R3(204, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC500_R3(204, 5))
            Parameter_array_GC500_R3(205, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_GC500_R3(205, 5))
            Parameter_array_GC500_R3(206, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC500_R3(206, 5))
            Parameter_array_GC500_R3(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC500_R3(207, 5))
            Parameter_array_GC500_R3(208, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC500_R3(208, 5))
            Parameter_array_GC500_R3(209, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC500_R3(209, 5))
            ' This is the first lookup in this run. Indices 210, 218, 220, 222, 224, 226, 228, 230
            ' and 232 all use 168.
            Parameter_array_GC500_R3(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168)
            Parameter_array_GC500_R3(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 172)
            ' Index 212 uses 194, and so does index 250 further down.
            Parameter_array_GC500_R3(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 194)
            Parameter_array_GC500_R3(213, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC500_R3(213, 5))
            Parameter_array_GC500_R3(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC500_R3(214, 5))
            ' Index 215 uses 151 and index 216 uses 157, the same pair used for the limit and
            ' switch entries of the earlier blocks.
            Parameter_array_GC500_R3(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 151)
            Parameter_array_GC500_R3(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 157)
            Parameter_array_GC500_R3(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)
            ' From index 218 to 233, a 168 lookup alternates with a scaled value at each step.
            Parameter_array_GC500_R3(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168)
            Parameter_array_GC500_R3(219, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC500_R3(219, 5))
            ' This repeats the 168-lookup and scaled-value pairing started at index 218.
            Parameter_array_GC500_R3(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_GC500_R3(221, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC500_R3(221, 5))
            Parameter_array_GC500_R3(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 168)
            Parameter_array_GC500_R3(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC500_R3(223, 5))
            Parameter_array_GC500_R3(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 168)
            Parameter_array_GC500_R3(225, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC500_R3(225, 5))
            Parameter_array_GC500_R3(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 168)
            Parameter_array_GC500_R3(227, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC500_R3(227, 5))
            Parameter_array_GC500_R3(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 168)
            Parameter_array_GC500_R3(229, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC500_R3(229, 5))
            Parameter_array_GC500_R3(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 168)
            Parameter_array_GC500_R3(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC500_R3(231, 5))
            ' This is the last pair of the alternating run; index 233 on the next line is the last
            ' scaled value in it.
            Parameter_array_GC500_R3(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 168)
            Parameter_array_GC500_R3(233, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC500_R3(233, 5))
            ' Index 234 is scaled and is followed by a 157 lookup at index 235.
            Parameter_array_GC500_R3(234, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC500_R3(234, 5))
            Parameter_array_GC500_R3(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 157)
            Parameter_array_GC500_R3(236, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC500_R3(236, 5))
            Parameter_array_GC500_R3(237, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC500_R3(237, 5))
            Parameter_array_GC500_R3(238, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC500_R3(238, 5))
            ' Index 239 uses 169, which is used only here in this function.
            Parameter_array_GC500_R3(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 169)
            Parameter_array_GC500_R3(240, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC500_R3(240, 5))
            Parameter_array_GC500_R3(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 157)
            Parameter_array_GC500_R3(242, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC500_R3(242, 5))
            Parameter_array_GC500_R3(243, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC500_R3(243, 5))
            ' Index 244 uses 157 and starts a three-cell group (lookup, scaled, scaled) like the
            ' group at indices 241..243.
            Parameter_array_GC500_R3(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 157)
            Parameter_array_GC500_R3(245, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_GC500_R3(245, 5))
            Parameter_array_GC500_R3(246, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_GC500_R3(246, 5))
            Parameter_array_GC500_R3(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 151)
            Parameter_array_GC500_R3(248, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_GC500_R3(248, 5))
            Parameter_array_GC500_R3(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            ' Index 250 uses 194, matching index 212.
            Parameter_array_GC500_R3(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 194)
            Parameter_array_GC500_R3(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 151)
            ' Index 252 uses 156, which is used only here.
            Parameter_array_GC500_R3(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 156)
            Parameter_array_GC500_R3(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_GC500_R3(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 151)
            ' Indices 255 and 256 are scaled and read the consecutive rows 265 and 266.
            Parameter_array_GC500_R3(255, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC500_R3(255, 5))
            Parameter_array_GC500_R3(256, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC500_R3(256, 5))
            Parameter_array_GC500_R3(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_GC500_R3(258, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC500_R3(258, 5))
            Parameter_array_GC500_R3(259, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC500_R3(259, 5))
            Parameter_array_GC500_R3(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 151)
            Parameter_array_GC500_R3(261, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC500_R3(261, 5))
            Parameter_array_GC500_R3(262, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC500_R3(262, 5))
            ' Index 263 uses 151 and starts another lookup-scaled-scaled group, like the ones at
            ' 257 and 260.
            Parameter_array_GC500_R3(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 151)
            Parameter_array_GC500_R3(264, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_GC500_R3(264, 5))
            Parameter_array_GC500_R3(265, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC500_R3(265, 5))
            ' Index 266 is converted without a column-5 factor, unlike the scaled cells around it,
            ' so the table value is stored as read.
            Parameter_array_GC500_R3(266, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3))
            Parameter_array_GC500_R3(267, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277).Item(3), 151)
            Parameter_array_GC500_R3(268, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC500_R3(268, 5))
            Parameter_array_GC500_R3(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279).Item(3), 151)
            ' Indices 269..271 are three 151 lookups in a row, read from rows 279..281.
            Parameter_array_GC500_R3(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 151)
            Parameter_array_GC500_R3(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(281).Item(3), 151)
            Parameter_array_GC500_R3(272, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC500_R3(272, 5))
            Parameter_array_GC500_R3(273, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC500_R3(273, 5))
            Parameter_array_GC500_R3(274, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC500_R3(274, 5))
            ' This is the same offset of 10 as above: row 285 goes to index 275.
            Parameter_array_GC500_R3(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 151)
            Parameter_array_GC500_R3(276, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC500_R3(276, 5))
            ' Index 277 uses 175, which is used only here.
            Parameter_array_GC500_R3(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287).Item(3), 175)
            Parameter_array_GC500_R3(278, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC500_R3(278, 5))
            Parameter_array_GC500_R3(279, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_GC500_R3(279, 5))
            Parameter_array_GC500_R3(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290).Item(3), 151)
            Parameter_array_GC500_R3(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC500_R3(281, 5))
            Parameter_array_GC500_R3(282, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC500_R3(282, 5))
            ' Indices 281..285 are five scaled values in a row, read from rows 291..295.
            Parameter_array_GC500_R3(283, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC500_R3(283, 5))
            Parameter_array_GC500_R3(284, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC500_R3(284, 5))
            Parameter_array_GC500_R3(285, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC500_R3(285, 5))
            ' Index 286 uses 157, and so do indices 289 and 292, each followed by two scaled
            ' cells.
            Parameter_array_GC500_R3(286, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 157)
            Parameter_array_GC500_R3(287, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC500_R3(287, 5))
            Parameter_array_GC500_R3(288, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC500_R3(288, 5))
            Parameter_array_GC500_R3(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)
            Parameter_array_GC500_R3(290, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC500_R3(290, 5))
            Parameter_array_GC500_R3(291, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC500_R3(291, 5))
            ' Index 292 is the last of the three 157 groups; indices 293..295 are scaled after it.
            Parameter_array_GC500_R3(292, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 157)
            Parameter_array_GC500_R3(293, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC500_R3(293, 5))
            Parameter_array_GC500_R3(294, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC500_R3(294, 5))
            Parameter_array_GC500_R3(295, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC500_R3(295, 5))
            ' Index 296 uses 151 and is followed by a scaled value at index 297.
            Parameter_array_GC500_R3(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 151)
            Parameter_array_GC500_R3(297, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC500_R3(297, 5))
            ' Index 298 uses 165, which is used only here.
            Parameter_array_GC500_R3(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), 165)
            Parameter_array_GC500_R3(299, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC500_R3(299, 5))
            Parameter_array_GC500_R3(300, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC500_R3(300, 5))
            Parameter_array_GC500_R3(301, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC500_R3(301, 5))
            Parameter_array_GC500_R3(302, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(312).Item(3) * Parameter_array_GC500_R3(302, 5))
            ' Index 303 uses 201, which is used only here.
            Parameter_array_GC500_R3(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313).Item(3), 201)
            Parameter_array_GC500_R3(304, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC500_R3(304, 5))
            ' Index 305 uses 171, which is used only here.
            Parameter_array_GC500_R3(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315).Item(3), 171)
            ' Index 306 is stored without a column-5 factor, like index 266.
            Parameter_array_GC500_R3(306, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3))
            Parameter_array_GC500_R3(307, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC500_R3(307, 5))
            Parameter_array_GC500_R3(308, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC500_R3(308, 5))
            Parameter_array_GC500_R3(309, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC500_R3(309, 5))
            Parameter_array_GC500_R3(310, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC500_R3(310, 5))
            ' Index 312 is written before 311, but the two read separate rows (322 and 321) and
            ' neither uses the other, so this order has no effect on the result.
            Parameter_array_GC500_R3(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322).Item(3), 202)
            ' Index 311 reads row 321, which keeps the offset of 10 despite the swapped order.
            Parameter_array_GC500_R3(311, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_GC500_R3(311, 5))
            Parameter_array_GC500_R3(313, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_GC500_R3(313, 5))
            Parameter_array_GC500_R3(314, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_GC500_R3(314, 5))
            Parameter_array_GC500_R3(315, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_GC500_R3(315, 5))
            Parameter_array_GC500_R3(316, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_GC500_R3(316, 5))
            ' Indices 313..330 are scaled values with no lookups between them.
            Parameter_array_GC500_R3(317, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(327).Item(3) * Parameter_array_GC500_R3(317, 5))
            Parameter_array_GC500_R3(318, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(328).Item(3) * Parameter_array_GC500_R3(318, 5))
            Parameter_array_GC500_R3(319, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_GC500_R3(319, 5))
            Parameter_array_GC500_R3(320, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_GC500_R3(320, 5))
            Parameter_array_GC500_R3(321, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_GC500_R3(321, 5))
            Parameter_array_GC500_R3(322, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_GC500_R3(322, 5))
            Parameter_array_GC500_R3(323, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_GC500_R3(323, 5))
            Parameter_array_GC500_R3(324, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_GC500_R3(324, 5))
            Parameter_array_GC500_R3(325, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_GC500_R3(325, 5))
            Parameter_array_GC500_R3(326, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336).Item(3) * Parameter_array_GC500_R3(326, 5))
            Parameter_array_GC500_R3(327, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_GC500_R3(327, 5))
            Parameter_array_GC500_R3(328, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_GC500_R3(328, 5))
            Parameter_array_GC500_R3(329, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_GC500_R3(329, 5))
            ' Index 330 from row 340 is the last parameter cell and the highest row read.
            Parameter_array_GC500_R3(330, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_GC500_R3(330, 5))


            ' At this point every index from 0 to 330 has been written, with 160..179 filled by
            ' whichever mode branch ran. This copy must come after all the reads, or column 1
            ' would receive old values.
            For i As Integer = 0 To 330
                ' Only column 0 is copied; columns 2 and above, including the column-5 factors,
                ' are left as they were.
                Parameter_array_GC500_R3(i, 1) = Parameter_array_GC500_R3(i, 0)
            Next


            ' Slots 0 to 9 are reset to exactly 32 spaces. The centring below relies on that
            ' width: Remove followed by Insert of the same length keeps each string at 32
            ' characters.
            Dim m As Integer
            ' The slots are blanked again on every call, so a short label cannot keep characters
            ' left over from a longer label loaded earlier.
            For m = 0 To 9
                Aux_Inputs_Strings32(m) = "                                "
            Next
            ' The labels come from rows that the numeric reads above skip, or from row 0.
            Dim text As String
            ' Row 29 is the row the U/f loop skips for i = 0, between its reads of rows 28 and 30.
            text = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString
            Dim pos As Integer
            ' This is a Double division, and assigning it to an Integer rounds half to even. A
            ' 5-character label gives 2.5, which becomes 2, and a 7-character label gives 3.5,
            ' which becomes 4. An empty label gives pos 16 and leaves the slot blank.
            pos = text.Length / 2
            ' Subtracting from 16 places the middle of the text on the centre of 32 characters. A
            ' 6-character label starts at 13 and fills positions 13..18, leaving 13 spaces on each
            ' side; a 5-character label starts at 14.
            pos = 16 - pos
            ' Remove throws ArgumentOutOfRangeException when pos + length exceeds 32. A
            ' 31-character label gives 15.5, rounded to 16, so pos is 0 and it still fits. A
            ' 33-character label gives 16.5, rounded to 16, so pos is 0 and Remove(0, 33) fails,
            ' which returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(pos, text.Length)
            ' Inserting the same length at the same position that Remove cleared brings the slot
            ' back to 32 characters.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(pos, text)

            ' Row 35 is the label row skipped by the U/f loop for i = 1.
            text = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString
            pos = text.Length / 2
            pos = 16 - pos
            ' The rounding and limits described for slot 0 apply here unchanged.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(pos, text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(pos, text)

            ' Row 41 is the label row skipped by the U/f loop for i = 2.
            text = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString
            pos = text.Length / 2
            pos = 16 - pos
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(pos, text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(pos, text)

            ' Row 47 is the label row skipped by the U/f loop for i = 3.
            text = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString
            pos = text.Length / 2
            pos = 16 - pos
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(pos, text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(pos, text)

            ' Row 53 is the label row skipped by the U/f loop for i = 4; it is the last of the
            ' five.
            text = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString
            pos = text.Length / 2
            pos = 16 - pos
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(pos, text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(pos, text)

            ' Row 128 sits between rows 127 and 129 of the block 118..123, which reads neither
            ' index from it.
            text = frmMain.DataSet_string.Tables(0).Rows(128).Item(3).ToString
            pos = text.Length / 2
            pos = 16 - pos
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(pos, text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(pos, text)

            ' Row 60 is the row skipped in the block 52..57, between its reads of rows 59 and 61.
            text = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            pos = text.Length / 2
            pos = 16 - pos
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(pos, text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(pos, text)

            ' Row 92 is the row skipped in the block 83..88.
            text = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString
            pos = text.Length / 2
            pos = 16 - pos
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(pos, text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(pos, text)

            ' Row 160 is the row skipped in the block 149..154, between its reads of rows 159 and
            ' 161.
            text = frmMain.DataSet_string.Tables(0).Rows(160).Item(3).ToString
            pos = text.Length / 2
            pos = 16 - pos
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(pos, text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(pos, text)

            ' Row 0, the first label row, goes to slot 9, which the blanking loop above also
            ' resets.
            text = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            ' This uses the same rounding and centring as the other slots; a label longer than 32
            ' characters fails here the same way.
            pos = text.Length / 2
            pos = 16 - pos
            ' This is the last write of the function, so a failure here leaves all 331 cells and
            ' slots 0..8 already updated.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(pos, text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(pos, text)

        Catch ex As Exception
            ' The exception object is discarded, and the caller sees only False. Parameter cells
            ' and label slots written before the failure keep their new values.
            Return False

        End Try

        ' This line is reached only when every conversion, lookup and centring step above
        ' completed without an exception.
        Return True

    End Function


End Module
