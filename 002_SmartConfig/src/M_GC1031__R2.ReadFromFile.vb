' Loads one settings sheet into the module's parameter table. Column 3 of each numbered row in the
' first table of frmMain.DataSet_string is converted and written to column 0 of
' Parameter_array_GC1031_R2. A value is converted either by getIntegerFromString or by parsing it
' as a number and multiplying by the factor already held in column 5 of that entry. Ten rows hold
' label text instead of values; the numeric mapping skips them, and at the end they are centred
' into Aux_Inputs_Strings. Column 0 is then copied to column 1, and the function returns True, or
' False if any lookup or conversion throws.
Imports ATS
Imports System.Data.SqlClient
Imports System.Math

Partial Module M_GC1031__R2



    ''' <summary>
    ''' Each array index reads the row equal to the index plus the number of label rows before it,
    ''' so the offset grows from 1 to 10. Index 0 reads row 1 because row 0 is a label. Index 311
    ''' reads row 321, after all ten label rows (0, 28, 34, 40, 46, 52, 59, 87, 123, 155). Adding or
    ''' removing a sheet row shifts every later index-to-row pair.
    ''' </summary>
    Public Function ReadFromFile_GC1031_R2() As Boolean

        ' Each assignment writes into the shared array as soon as it runs. If a line fails
        ' partway, entries before it are already changed in column 0, while later entries, column
        ' 1 and the labels keep their earlier contents.
        Try

            ' Coded reads pass the raw cell and a per-row number to getIntegerFromString. Rows
            ' that share that number, such as the many using 151, go through the same conversion.
            Parameter_array_GC1031_R2(0, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)    'Not for user manipulation

            Parameter_array_GC1031_R2(1, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)    'Not for user manipulation

            Parameter_array_GC1031_R2(2, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)    'Not for user manipulation
            Parameter_array_GC1031_R2(3, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)    'Not for user manipulation
            Parameter_array_GC1031_R2(4, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)    'Not for user manipulation
            Parameter_array_GC1031_R2(5, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 150)    'Not for user manipulation
            Parameter_array_GC1031_R2(6, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 151)    'Not for user manipulation
            ' This is the first scaled read. The cell text is parsed as a Double, multiplied by
            ' the factor in column 5 of the same entry, and rounded to the nearest whole number
            ' with ties to even. A cell of 12.5 with a factor of 10 stores 125. Convert.ToUInt16
            ' throws for results below 0 or above 65535, so a negative entry aborts the whole
            ' read.
            Parameter_array_GC1031_R2(7, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(8).Item(3)) * Parameter_array_GC1031_R2(7, 5))
            Parameter_array_GC1031_R2(8, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 151)    'Not for user manipulation
            ' This row and the index on the next scaled line both come from
            ' NumberOfAuxiliaryStings1X. The same value sets the centre column of the labels
            ' below, so changing it also moves these two reads.
            Parameter_array_GC1031_R2(9, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3), 182)    'Not for user manipulation

            Parameter_array_GC1031_R2(NumberOfAuxiliaryStings1X, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(11).Item(3)) * Parameter_array_GC1031_R2(NumberOfAuxiliaryStings1X, 5))
            Parameter_array_GC1031_R2(11, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 184)    'Not for user manipulation

            Parameter_array_GC1031_R2(12, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 198)    'Not for user manipulation
            Parameter_array_GC1031_R2(13, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 207)    'Not for user manipulation
            Parameter_array_GC1031_R2(14, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 208)    'Not for user manipulation
            Parameter_array_GC1031_R2(15, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(16).Item(3), 200)    'Not for user manipulation

            ' How row 17 is read depends on the value just stored at index 15. Zero means the cell
            ' is a coded choice read through getIntegerFromString; anything else means it is a
            ' number scaled by the column 5 factor. Index 15 must therefore be assigned before
            ' this test.
            If Parameter_array_GC1031_R2(15, 0) = 0 Then
                Parameter_array_GC1031_R2(16, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 199)

            Else
                ' CInt also rounds half to even, but it accepts negative results and fails only
                ' outside the Int32 range, unlike the Convert.ToUInt16 reads.
                Parameter_array_GC1031_R2(16, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC1031_R2(16, 5))
            End If

            Parameter_array_GC1031_R2(17, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)) * Parameter_array_GC1031_R2(17, 5))
            Parameter_array_GC1031_R2(18, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)    'Not for user manipulation
            Parameter_array_GC1031_R2(19, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 151)    'Not for user manipulation
            Parameter_array_GC1031_R2(20, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 209)    'Not for user manipulation
            Parameter_array_GC1031_R2(21, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC1031_R2(21, 5))

            ' Entries 22 and 25 go through Convert.ToUInt16, while 21 and 24 use CInt, so only 21
            ' and 24 can hold a negative scaled result.
            Parameter_array_GC1031_R2(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC1031_R2(22, 5))
            Parameter_array_GC1031_R2(23, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 210)
            Parameter_array_GC1031_R2(24, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(25).Item(3)) * Parameter_array_GC1031_R2(24, 5))
            Parameter_array_GC1031_R2(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_GC1031_R2(25, 5))

            ' This loop fills five repeated groups. Each group spans six sheet rows but only five
            ' array entries, because its second row (28, 34, 40, 46 or 52) is a label read later
            ' into Aux_Inputs_Strings(0) to (4). For i = 2, entries 36 to 40 come from rows 39,
            ' 41, 42, 43 and 44, and row 40 becomes the third label.
            For i = 0 To 4
                ' The first field of every group uses conversion number 20. So does the second
                ' entry of each single group below (114, 52, 79, 145).
                Parameter_array_GC1031_R2(26 + (5 * i), 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + (6 * i)).Item(3), 20)
                Parameter_array_GC1031_R2(27 + (5 * i), 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(29 + (6 * i)).Item(3), 166)  'Sensor 
                Parameter_array_GC1031_R2(28 + (5 * i), 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + (6 * i)).Item(3), 157)  'Gen 
                Parameter_array_GC1031_R2(29 + (5 * i), 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + (6 * i)).Item(3), 55)   'Bus 
                Parameter_array_GC1031_R2(30 + (5 * i), 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(32 + (6 * i)).Item(3) * Parameter_array_GC1031_R2(30 + (5 * i), 5)))  'CT prim
            Next


            ' These single groups use the same fields as the loop above, plus one extra leading
            ' coded entry, and each skips its own label row. Rows 123, 59, 87 and 155 are read as
            ' text later. This group fills entries 113 to 118 from rows 121, 122 and 124 to 127.
            Parameter_array_GC1031_R2(113, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 56)
            Parameter_array_GC1031_R2(114, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 20)
            Parameter_array_GC1031_R2(115, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124).Item(3), 166)    'Sensor
            Parameter_array_GC1031_R2(116, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 157)    'Gen
            Parameter_array_GC1031_R2(117, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 55)    'Bus
            Parameter_array_GC1031_R2(118, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127).Item(3) * Parameter_array_GC1031_R2(118, 5)))    'CT prim

            ' Entries 51 to 56 come from rows 57, 58 and 60 to 63. Row 59 is left for
            ' Aux_Inputs_Strings(6).
            Parameter_array_GC1031_R2(51, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57).Item(3), 57)
            Parameter_array_GC1031_R2(52, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 20)
            Parameter_array_GC1031_R2(53, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60).Item(3), 166)    'Sensor
            Parameter_array_GC1031_R2(54, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 157)    'Gen
            Parameter_array_GC1031_R2(55, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 55)    'Bus
            Parameter_array_GC1031_R2(56, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(63).Item(3) * Parameter_array_GC1031_R2(56, 5)))  'CT prim

            ' Entries 78 to 83 come from rows 85, 86 and 88 to 91. Row 87 is left for
            ' Aux_Inputs_Strings(7).
            Parameter_array_GC1031_R2(78, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85).Item(3), 58)
            Parameter_array_GC1031_R2(79, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(86).Item(3), 20)
            Parameter_array_GC1031_R2(80, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(88).Item(3), 166)    'Sensor
            Parameter_array_GC1031_R2(81, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 157)    'Gen
            Parameter_array_GC1031_R2(82, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 55)    'Bus
            Parameter_array_GC1031_R2(83, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(91).Item(3) * Parameter_array_GC1031_R2(83, 5)))  'CT prim


            ' Index 144 decides how the ten pairs at indices 155 to 174 are read further down, so
            ' it must be stored before that branch. Its group continues with entries 145 to 149
            ' and skips row 155, which becomes Aux_Inputs_Strings(8).
            Parameter_array_GC1031_R2(144, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153).Item(3), 78)    'Assymmetry - type of load calculation

            Parameter_array_GC1031_R2(145, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(154).Item(3), 20)
            Parameter_array_GC1031_R2(146, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(156).Item(3), 166)    'Sensor
            Parameter_array_GC1031_R2(147, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 157)    'Gen
            Parameter_array_GC1031_R2(148, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 55)    'Bus
            Parameter_array_GC1031_R2(149, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159).Item(3) * Parameter_array_GC1031_R2(149, 5)))  'CT prim

            ' The remaining single entries alternate between coded reads and scaled numbers. Each
            ' scaled one needs a column 5 factor already present for its index.
            Parameter_array_GC1031_R2(57, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(64).Item(3), 157)
            Parameter_array_GC1031_R2(84, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(92).Item(3), 151)
            Parameter_array_GC1031_R2(85, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(93).Item(3) * Parameter_array_GC1031_R2(85, 5)))
            Parameter_array_GC1031_R2(86, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 151)
            Parameter_array_GC1031_R2(87, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_GC1031_R2(87, 5)))
            Parameter_array_GC1031_R2(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC1031_R2(88, 5)))
            Parameter_array_GC1031_R2(89, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            Parameter_array_GC1031_R2(90, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_GC1031_R2(90, 5)))
            Parameter_array_GC1031_R2(91, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 157)
            Parameter_array_GC1031_R2(92, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(100).Item(3), 204)
            Parameter_array_GC1031_R2(119, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128).Item(3), 151)
            Parameter_array_GC1031_R2(120, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(129).Item(3) * Parameter_array_GC1031_R2(120, 5)))
            Parameter_array_GC1031_R2(121, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 151)
            Parameter_array_GC1031_R2(122, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131).Item(3) * Parameter_array_GC1031_R2(122, 5)))

            Parameter_array_GC1031_R2(123, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(132).Item(3), 157)

            Parameter_array_GC1031_R2(150, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(160).Item(3), 151)
            Parameter_array_GC1031_R2(151, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(161).Item(3) * Parameter_array_GC1031_R2(151, 5)))
            Parameter_array_GC1031_R2(152, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 151)
            Parameter_array_GC1031_R2(153, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163).Item(3) * Parameter_array_GC1031_R2(153, 5)))
            Parameter_array_GC1031_R2(154, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(164).Item(3), 157)

            ' Fills six pairs, entries 175 to 186 from rows 185 to 196, each pair a delay followed
            ' by a type. For c = 5 the pair is entries 185 and 186, from rows 195 and 196.
            For c = 0 To 5

                Parameter_array_GC1031_R2(175 + (2 * c), 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185 + (2 * c)).Item(3), 104)  'Delay
                Parameter_array_GC1031_R2(176 + (2 * c), 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186 + (2 * c)).Item(3), 167)  'Type
            Next

            ' One pass fills three ten-pair tables. Entries 124 to 143 come from rows 133 to 152,
            ' entries 58 to 77 from rows 65 to 84, and entries 93 to 112 from rows 101 to 120. For
            ' d = 9 the last pairs written are 142/143, 76/77 and 111/112.
            For d = 0 To 9

                ' Both values of each pair in this table are scaled by their own column 5 factor
                ' and must end up within 0 to 65535.
                Parameter_array_GC1031_R2(124 + (2 * d), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(133 + (2 * d)).Item(3)) * Parameter_array_GC1031_R2(124 + (2 * d), 5))
                Parameter_array_GC1031_R2(125 + (2 * d), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134 + (2 * d)).Item(3)) * Parameter_array_GC1031_R2(125 + (2 * d), 5))

                Parameter_array_GC1031_R2(58 + (2 * d), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65 + (2 * d)).Item(3)) * Parameter_array_GC1031_R2(58 + (2 * d), 5))
                ' The second value of each pair in this table is not scaled; 273 is added to the
                ' entered number instead. An entry of -40 stores 233. Anything below -273 gives a
                ' negative result that Convert.ToUInt16 rejects, which fails the whole read.
                Parameter_array_GC1031_R2(59 + (2 * d), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66 + (2 * d)).Item(3)) + 273)

                Parameter_array_GC1031_R2(93 + (2 * d), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + (2 * d)).Item(3)) * Parameter_array_GC1031_R2(93 + (2 * d), 5))
                Parameter_array_GC1031_R2(94 + (2 * d), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(102 + (2 * d)).Item(3)) * Parameter_array_GC1031_R2(94 + (2 * d), 5))
            Next

            ' This branch uses the code stored at index 144. For 2 or 4, the first value of each
            ' of the ten pairs is stored as entered. For 3 it is multiplied by ten. For any other
            ' code, sheet rows 165 to 184 are ignored and fixed values are written.
            If Parameter_array_GC1031_R2(144, 0) = 2 Or Parameter_array_GC1031_R2(144, 0) = 4 Then
                'line voltage
                For y = 0 To 9

                    ' With no multiplier, Convert.ToUInt16 still rounds half to even, so 23.5
                    ' stores 24 and 22.5 stores 22.
                    Parameter_array_GC1031_R2(155 + (2 * y), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165 + (2 * y)).Item(3)))
                    Parameter_array_GC1031_R2(156 + (2 * y), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166 + (2 * y)).Item(3)) * Parameter_array_GC1031_R2(156 + (2 * y), 5))    'Return value
                Next
            ElseIf Parameter_array_GC1031_R2(144, 0) = 3 Then
                'mean voltage
                For y = 0 To 9

                    ' Multiplying by ten before rounding keeps one decimal place: 23.47 becomes
                    ' 234.7 and is stored as 235.
                    Parameter_array_GC1031_R2(155 + (2 * y), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165 + (2 * y)).Item(3)) * 10)
                    Parameter_array_GC1031_R2(156 + (2 * y), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166 + (2 * y)).Item(3)) * Parameter_array_GC1031_R2(156 + (2 * y), 5))    'Return value
                Next
            Else 'phase voltage
                ' Every pair gets the same two fixed values here, so edits to rows 165 to 184 have
                ' no effect under this code.
                For y = 0 To 9
                    Parameter_array_GC1031_R2(155 + (2 * y), 0) = 4
                    Parameter_array_GC1031_R2(156 + (2 * y), 0) = 40    'Return value
                Next
            End If


            ' From here to index 311 the mapping is steady: entry n reads row n + 10. Each entry
            ' is either a coded read or a number scaled by its column 5 factor.
            Parameter_array_GC1031_R2(187, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_GC1031_R2(187, 5)))
            Parameter_array_GC1031_R2(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_GC1031_R2(188, 5)))
            Parameter_array_GC1031_R2(189, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_GC1031_R2(189, 5)))
            Parameter_array_GC1031_R2(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_GC1031_R2(190, 5)))
            Parameter_array_GC1031_R2(191, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_GC1031_R2(191, 5)))
            Parameter_array_GC1031_R2(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC1031_R2(192, 5)))
            Parameter_array_GC1031_R2(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC1031_R2(193, 5)))
            Parameter_array_GC1031_R2(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC1031_R2(194, 5)))
            Parameter_array_GC1031_R2(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC1031_R2(195, 5)))
            Parameter_array_GC1031_R2(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC1031_R2(196, 5)))
            Parameter_array_GC1031_R2(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC1031_R2(197, 5)))
            Parameter_array_GC1031_R2(198, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC1031_R2(198, 5)))
            Parameter_array_GC1031_R2(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC1031_R2(199, 5)))
            Parameter_array_GC1031_R2(200, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC1031_R2(200, 5)))
            Parameter_array_GC1031_R2(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC1031_R2(201, 5)))
            Parameter_array_GC1031_R2(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC1031_R2(202, 5)))
            Parameter_array_GC1031_R2(203, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC1031_R2(203, 5)))
            Parameter_array_GC1031_R2(204, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC1031_R2(204, 5)))
            ' Entries 205 to 207 each use a different conversion number. Number 168 recurs for
            ' every odd entry from 215 to 229, and each of those is followed by a scaled value.
            Parameter_array_GC1031_R2(205, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 168)
            Parameter_array_GC1031_R2(206, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(216).Item(3), 172)
            Parameter_array_GC1031_R2(207, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217).Item(3), 195)
            Parameter_array_GC1031_R2(208, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC1031_R2(208, 5)))
            Parameter_array_GC1031_R2(209, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC1031_R2(209, 5)))
            Parameter_array_GC1031_R2(210, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 151)
            Parameter_array_GC1031_R2(211, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 157)
            Parameter_array_GC1031_R2(212, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 151)
            Parameter_array_GC1031_R2(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC1031_R2(213, 5)))
            Parameter_array_GC1031_R2(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC1031_R2(214, 5)))
            Parameter_array_GC1031_R2(215, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 168)
            Parameter_array_GC1031_R2(216, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(226).Item(3) * Parameter_array_GC1031_R2(216, 5)))
            Parameter_array_GC1031_R2(217, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 168)
            Parameter_array_GC1031_R2(218, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228).Item(3) * Parameter_array_GC1031_R2(218, 5)))
            Parameter_array_GC1031_R2(219, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 168)
            Parameter_array_GC1031_R2(220, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230).Item(3) * Parameter_array_GC1031_R2(220, 5)))
            Parameter_array_GC1031_R2(221, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 168)
            Parameter_array_GC1031_R2(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_GC1031_R2(222, 5)))
            Parameter_array_GC1031_R2(223, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 168)
            Parameter_array_GC1031_R2(224, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_GC1031_R2(224, 5)))
            Parameter_array_GC1031_R2(225, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(235).Item(3), 168)
            Parameter_array_GC1031_R2(226, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_GC1031_R2(226, 5)))
            Parameter_array_GC1031_R2(227, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 168)
            Parameter_array_GC1031_R2(228, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_GC1031_R2(228, 5)))
            Parameter_array_GC1031_R2(229, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 168)
            Parameter_array_GC1031_R2(230, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_GC1031_R2(230, 5)))
            Parameter_array_GC1031_R2(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC1031_R2(231, 5)))
            Parameter_array_GC1031_R2(232, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 157)
            Parameter_array_GC1031_R2(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC1031_R2(233, 5)))
            Parameter_array_GC1031_R2(234, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC1031_R2(234, 5)))
            Parameter_array_GC1031_R2(235, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 169)
            Parameter_array_GC1031_R2(236, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC1031_R2(236, 5)))
            Parameter_array_GC1031_R2(237, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(247).Item(3), 157)
            Parameter_array_GC1031_R2(238, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC1031_R2(238, 5)))
            Parameter_array_GC1031_R2(239, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_GC1031_R2(239, 5)))
            Parameter_array_GC1031_R2(240, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250).Item(3), 157)
            Parameter_array_GC1031_R2(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_GC1031_R2(241, 5)))
            Parameter_array_GC1031_R2(242, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC1031_R2(242, 5)))
            Parameter_array_GC1031_R2(243, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253).Item(3), 151)
            Parameter_array_GC1031_R2(244, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_GC1031_R2(244, 5)))
            Parameter_array_GC1031_R2(245, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255).Item(3), 151)
            Parameter_array_GC1031_R2(246, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(256).Item(3), 195)
            Parameter_array_GC1031_R2(247, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 151)
            Parameter_array_GC1031_R2(248, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258).Item(3), 156)
            Parameter_array_GC1031_R2(249, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            Parameter_array_GC1031_R2(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_GC1031_R2(250, 5)))
            Parameter_array_GC1031_R2(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_GC1031_R2(251, 5)))
            Parameter_array_GC1031_R2(252, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 151)
            Parameter_array_GC1031_R2(253, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263).Item(3) * Parameter_array_GC1031_R2(253, 5)))
            Parameter_array_GC1031_R2(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_GC1031_R2(254, 5)))
            Parameter_array_GC1031_R2(255, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 151)
            Parameter_array_GC1031_R2(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC1031_R2(256, 5)))
            Parameter_array_GC1031_R2(257, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_GC1031_R2(257, 5)))
            Parameter_array_GC1031_R2(258, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(268).Item(3), 151)
            Parameter_array_GC1031_R2(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC1031_R2(259, 5)))
            Parameter_array_GC1031_R2(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_GC1031_R2(260, 5)))
            ' This entry and entry 295 take the number as entered, with no column 5 factor,
            ' rounded by CInt.
            Parameter_array_GC1031_R2(261, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3)))
            Parameter_array_GC1031_R2(262, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(272).Item(3), 151)
            Parameter_array_GC1031_R2(263, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273).Item(3) * Parameter_array_GC1031_R2(263, 5)))
            Parameter_array_GC1031_R2(264, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(274).Item(3), 151)
            Parameter_array_GC1031_R2(265, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(275).Item(3), 151)
            Parameter_array_GC1031_R2(266, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(276).Item(3), 151)
            Parameter_array_GC1031_R2(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_GC1031_R2(267, 5)))
            Parameter_array_GC1031_R2(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC1031_R2(268, 5)))
            Parameter_array_GC1031_R2(269, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_GC1031_R2(269, 5)))
            Parameter_array_GC1031_R2(270, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 177)
            Parameter_array_GC1031_R2(271, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_GC1031_R2(271, 5)))
            Parameter_array_GC1031_R2(272, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(282).Item(3), 151)
            Parameter_array_GC1031_R2(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC1031_R2(273, 5)))
            Parameter_array_GC1031_R2(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC1031_R2(274, 5)))
            Parameter_array_GC1031_R2(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_GC1031_R2(275, 5)))
            Parameter_array_GC1031_R2(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC1031_R2(276, 5)))
            Parameter_array_GC1031_R2(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_GC1031_R2(277, 5)))
            Parameter_array_GC1031_R2(278, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(288).Item(3), 157)
            Parameter_array_GC1031_R2(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_GC1031_R2(279, 5)))
            Parameter_array_GC1031_R2(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_GC1031_R2(280, 5)))
            Parameter_array_GC1031_R2(281, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(291).Item(3), 157)
            Parameter_array_GC1031_R2(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC1031_R2(282, 5)))
            Parameter_array_GC1031_R2(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC1031_R2(283, 5)))
            Parameter_array_GC1031_R2(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC1031_R2(284, 5)))
            Parameter_array_GC1031_R2(285, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 151)
            Parameter_array_GC1031_R2(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_GC1031_R2(286, 5)))
            Parameter_array_GC1031_R2(287, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(297).Item(3), 165)
            Parameter_array_GC1031_R2(288, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC1031_R2(288, 5)))
            Parameter_array_GC1031_R2(289, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(299).Item(3) * Parameter_array_GC1031_R2(289, 5)))
            Parameter_array_GC1031_R2(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC1031_R2(290, 5)))
            Parameter_array_GC1031_R2(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC1031_R2(291, 5)))
            Parameter_array_GC1031_R2(292, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 201)
            Parameter_array_GC1031_R2(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC1031_R2(293, 5)))
            Parameter_array_GC1031_R2(294, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(304).Item(3), 171)
            Parameter_array_GC1031_R2(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3)))
            Parameter_array_GC1031_R2(296, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * Parameter_array_GC1031_R2(296, 5)))
            Parameter_array_GC1031_R2(297, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC1031_R2(297, 5)))
            Parameter_array_GC1031_R2(298, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308).Item(3) * Parameter_array_GC1031_R2(298, 5)))
            Parameter_array_GC1031_R2(299, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC1031_R2(299, 5)))
            ' Entries 301 and 300 are read in reverse order. Neither depends on the other, so the
            ' order has no effect.
            Parameter_array_GC1031_R2(301, 0) = getIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(311).Item(3), 202)
            Parameter_array_GC1031_R2(300, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC1031_R2(300, 5)))
            Parameter_array_GC1031_R2(302, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(312).Item(3) * Parameter_array_GC1031_R2(302, 5)))
            Parameter_array_GC1031_R2(303, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(313).Item(3) * Parameter_array_GC1031_R2(303, 5)))
            Parameter_array_GC1031_R2(304, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC1031_R2(304, 5)))
            Parameter_array_GC1031_R2(305, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315).Item(3) * Parameter_array_GC1031_R2(305, 5)))
            Parameter_array_GC1031_R2(306, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * Parameter_array_GC1031_R2(306, 5)))
            Parameter_array_GC1031_R2(307, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC1031_R2(307, 5)))
            Parameter_array_GC1031_R2(308, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC1031_R2(308, 5)))
            Parameter_array_GC1031_R2(309, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC1031_R2(309, 5)))
            Parameter_array_GC1031_R2(310, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC1031_R2(310, 5)))
            Parameter_array_GC1031_R2(311, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_GC1031_R2(311, 5)))

            ' Copies every column 0 value from index 0 to 311 into column 1. This step is reached
            ' only when every read above succeeded.
            For i = 0 To 311
                Parameter_array_GC1031_R2(i, 1) = Parameter_array_GC1031_R2(i, 0)
            Next
            ' Every label starts as the same run of spaces. A label with empty text therefore
            ' stays blank, and each field keeps the width of that literal.
            For i = 0 To 9
                Aux_Inputs_Strings(i) = "                    "
            Next
            Dim x_aux As String
            Dim x_aux_number As Integer

            ' The text starts at NumberOfAuxiliaryStings1X minus half its length, which centres
            ' the text on that column. The half is rounded to even when assigned to an Integer. A
            ' 6-character label starts 3 places before it, a 5-character one 2 places (2.5 rounds
            ' to 2), and a 7-character one 4 places (3.5 rounds to 4).
            x_aux = frmMain.DataSet_string.Tables(0).Rows(28).Item(3).ToString
            x_aux_number = x_aux.Length / 2
            x_aux_number = NumberOfAuxiliaryStings1X - x_aux_number
            ' Remove takes out exactly as many spaces as the text is long, and Insert puts the
            ' text in their place, so the string length stays the same. Remove throws if the start
            ' is below zero or the text would run past the end, and the function then returns
            ' False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(x_aux_number, x_aux.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(x_aux_number, x_aux)

            ' Centres the label of the second loop group the same way. Rows 40, 46 and 52 follow
            ' for labels 2 to 4.
            x_aux = frmMain.DataSet_string.Tables(0).Rows(34).Item(3).ToString
            x_aux_number = x_aux.Length / 2
            x_aux_number = NumberOfAuxiliaryStings1X - x_aux_number
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(x_aux_number, x_aux.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(x_aux_number, x_aux)


            x_aux = frmMain.DataSet_string.Tables(0).Rows(40).Item(3).ToString
            x_aux_number = x_aux.Length / 2
            x_aux_number = NumberOfAuxiliaryStings1X - x_aux_number
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(x_aux_number, x_aux.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(x_aux_number, x_aux)

            x_aux = frmMain.DataSet_string.Tables(0).Rows(46).Item(3).ToString
            x_aux_number = x_aux.Length / 2
            x_aux_number = NumberOfAuxiliaryStings1X - x_aux_number
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(x_aux_number, x_aux.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(x_aux_number, x_aux)


            x_aux = frmMain.DataSet_string.Tables(0).Rows(52).Item(3).ToString
            x_aux_number = x_aux.Length / 2
            x_aux_number = NumberOfAuxiliaryStings1X - x_aux_number
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(x_aux_number, x_aux.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(x_aux_number, x_aux)

            ' Labels 5 to 8 come from the skipped rows of the single groups, in the order 123, 59,
            ' 87, 155 rather than ascending row order.
            x_aux = frmMain.DataSet_string.Tables(0).Rows(123).Item(3).ToString
            x_aux_number = x_aux.Length / 2
            x_aux_number = NumberOfAuxiliaryStings1X - x_aux_number
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(x_aux_number, x_aux.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(x_aux_number, x_aux)

            x_aux = frmMain.DataSet_string.Tables(0).Rows(59).Item(3).ToString
            x_aux_number = x_aux.Length / 2
            x_aux_number = NumberOfAuxiliaryStings1X - x_aux_number
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(x_aux_number, x_aux.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(x_aux_number, x_aux)

            x_aux = frmMain.DataSet_string.Tables(0).Rows(87).Item(3).ToString
            x_aux_number = x_aux.Length / 2
            x_aux_number = NumberOfAuxiliaryStings1X - x_aux_number
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(x_aux_number, x_aux.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(x_aux_number, x_aux)

            x_aux = frmMain.DataSet_string.Tables(0).Rows(155).Item(3).ToString
            x_aux_number = x_aux.Length / 2
            x_aux_number = NumberOfAuxiliaryStings1X - x_aux_number
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(x_aux_number, x_aux.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(x_aux_number, x_aux)


            ' Row 0 is the only label before the first value, and it fills the last slot,
            ' Aux_Inputs_Strings(9).
            x_aux = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            x_aux_number = x_aux.Length / 2
            x_aux_number = NumberOfAuxiliaryStings1X - x_aux_number
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(x_aux_number, x_aux.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(x_aux_number, x_aux)

        Catch ex As Exception

            ' Every exception type ends here with False and no message, so the caller cannot tell
            ' which row failed.
            Return False

        End Try

        ' True is returned only after every value and all ten labels have been written.
        Return True

    End Function

   
End Module
