' Loads one settings table into the module's parameter array and builds centred label strings from
' it. ReadFromFile_GC701_R1 reads column 3 of frmMain.DataSet_string.Tables(0) row by row. Each
' cell becomes either a coded value through GetIntegerFromString or a number scaled by the factor
' in column 5 of the same parameter row, and the result goes into column 0. Once every parameter
' read has passed, column 0 is copied to column 1 and ten label cells are centred into
' Aux_Inputs_Strings. Column 5 therefore has to be filled before this is called, and any exception
' ends the read with False.
Partial Module M_GC701__R1

    ' ReadFromFile function
    Public Function ReadFromFile_GC701_R1() As Boolean

        ' Any parse, overflow, index or string error in this block jumps to the Catch and the
        ' function returns False. Entries already written to column 0 before the failing line keep
        ' their new values. Column 1 is refreshed only after every parameter read has passed, and
        ' the labels are built only after that copy.
        Try

            'System info
            Parameter_array_GC701_R1(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)  'Modbus address

            'Auxiliary inputs:
            Parameter_array_GC701_R1(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151) 'Confirmation input 1 L1
            ' Coded settings pass the cell and a second number to GetIntegerFromString and store
            ' what it returns. Rows that share that second number, such as 151 for these
            ' confirmation inputs, are read the same way.
            Parameter_array_GC701_R1(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151) 'Confirmation input 1 L3
            Parameter_array_GC701_R1(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151) 'Confirmation input 2 L1
            Parameter_array_GC701_R1(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151) 'Confirmation input 2 L3
            Parameter_array_GC701_R1(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149) 'Input type
            ' Numeric settings are scaled rather than coded: the cell is parsed as Double,
            ' multiplied by the factor in column 5 of the same parameter row, and converted with
            ' Convert.ToUInt16. That conversion rounds to the nearest whole number with ties to
            ' even, and it throws OverflowException below 0 or above 65535. For example, a cell of
            ' 2.5 with a factor of 10 stores 25.
            Parameter_array_GC701_R1(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC701_R1(6, 5)) 'max deviation mains export (applies differently on mains import)
            Parameter_array_GC701_R1(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151) 'Mains import cut-in L1
            Parameter_array_GC701_R1(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182) 'Mains import cut-in L3
            ' NumberOfAuxiliaryStings1X serves here as the row index for parameter 9 and on the
            ' next line as a parameter index. It is also the centring column for the label strings
            ' at the end, so changing it moves all three at once.
            Parameter_array_GC701_R1(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)) * Parameter_array_GC701_R1(9, 5)) 'Max.deviation act.to target islanded operation
            Parameter_array_GC701_R1(NumberOfAuxiliaryStings1X, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184) 'Fixed level min GE demand
            Parameter_array_GC701_R1(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198) 'PMSS operation mode
            Parameter_array_GC701_R1(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151) 'Nominal grid frequency
            Parameter_array_GC701_R1(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200) 'Selection of target net.Ptot in MCB
            ' Parameter 13 decides how row 15 is read, so it must be stored before parameter 14. A
            ' value of 1 takes the cell as a code with argument 199; any other value reads it as a
            ' number scaled by parameter 14's own factor.
            If Parameter_array_GC701_R1(13, 0) = 1 Then
                Parameter_array_GC701_R1(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199) 'Export limit setting to MCB
            Else
                Parameter_array_GC701_R1(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_GC701_R1(14, 5)) 'Export limit setting to MCB
            End If
            Parameter_array_GC701_R1(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC701_R1(15, 5)) 'Width of regulation zone net.P
            Parameter_array_GC701_R1(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC701_R1(16, 5)) 'Max deviation actual value net.P

            'Import Load Share System
            Parameter_array_GC701_R1(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151) 'Fixed generation margin
            Parameter_array_GC701_R1(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151) 'Generation margin opt.L1
            Parameter_array_GC701_R1(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200) 'Generation margin opt.L3
            ' Same dependency as parameters 13 and 14: parameter 19 must already hold its value. A
            ' value of 1 makes row 21 a coded entry; any other value reads it as a number scaled
            ' by the factor of parameter 20.
            If Parameter_array_GC701_R1(19, 0) = 1 Then
                Parameter_array_GC701_R1(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199) 'Generation margin setting to load Share
            Else
                Parameter_array_GC701_R1(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC701_R1(20, 5)) 'Generation margin setting to load Share
            End If
            ' Parameters 21 and 22 are UInt16 reads, so a negative cell or a scaled product above
            ' 65535 throws and fails the whole read rather than being clipped.
            Parameter_array_GC701_R1(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC701_R1(21, 5)) 'Width regulation zone net.P
            Parameter_array_GC701_R1(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC701_R1(22, 5)) 'Max.dev.act.value net.P

            'Transformer configuration
            Parameter_array_GC701_R1(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151) 'Selection 3w Transf commutation
            Parameter_array_GC701_R1(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151) 'Transmission ratio Transf. U1
            ' Rows 26 and 27 use the same scaled UInt16 conversion, so these cells must hold
            ' numbers, not coded text.
            Parameter_array_GC701_R1(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_GC701_R1(25, 5))
            Parameter_array_GC701_R1(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_GC701_R1(26, 5))

            ' Work variables for the label centring at the end of the Try block: labelText holds a
            ' cell's text and my_string_position the column where that text starts.
            Dim labelText As String
            Dim my_string_position As Integer

            'Profiles 1 to 5
            For ii As Integer = 0 To 4
                ' Each pass fills five consecutive parameters from a block of six rows and skips
                ' the block's second row (29, 35, 41, 47, 53). That row holds a label read later
                ' into Aux_Inputs_Strings 0 to 4. For ii = 2, parameters 37 to 41 come from rows
                ' 40, 42, 43, 44 and 45; at ii = 4 the loop ends at parameter 51.
                Parameter_array_GC701_R1(27 + (5 * ii), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + (6 * ii)).Item(3), 34) 'Day
                ' The From, To and unit entries use codes 166, 157 and 55 in every profile. The
                ' four six-entry groups below use the same codes for the same positions.
                Parameter_array_GC701_R1(28 + (5 * ii), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + (6 * ii)).Item(3), 166) 'From
                Parameter_array_GC701_R1(29 + (5 * ii), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + (6 * ii)).Item(3), 157) 'To
                Parameter_array_GC701_R1(30 + (5 * ii), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + (6 * ii)).Item(3), 55) 'Profile unit
                Parameter_array_GC701_R1(31 + (5 * ii), 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + (6 * ii)).Item(3) * Parameter_array_GC701_R1(31 + (5 * ii), 5))) 'Profile power value
            Next ii

            'Transf.Bus RefProfiles
            Parameter_array_GC701_R1(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 56)
            ' Parameters 118 to 123 have the same shape as the three groups below: a
            ' group-specific code, then day, from, to and unit codes, then a scaled power value.
            ' Row 128, skipped between rows 127 and 129, is the label for Aux_Inputs_Strings(5).
            Parameter_array_GC701_R1(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 34)
            Parameter_array_GC701_R1(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 166)
            Parameter_array_GC701_R1(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)
            Parameter_array_GC701_R1(122, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 55)
            ' The power value of each group is scaled with its own column 5 factor and stored as a
            ' rounded Integer.
            Parameter_array_GC701_R1(123, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_GC701_R1(123, 5)))

            ' Parameters 52 to 57 come from rows 58 to 64 with row 60 left out; that row is the
            ' label for Aux_Inputs_Strings(6).
            Parameter_array_GC701_R1(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 57)
            Parameter_array_GC701_R1(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 34)
            Parameter_array_GC701_R1(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)
            Parameter_array_GC701_R1(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            Parameter_array_GC701_R1(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)
            Parameter_array_GC701_R1(57, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_GC701_R1(57, 5)))

            ' Parameters 83 to 88 come from rows 90 to 96 with row 92 left out; that row is the
            ' label for Aux_Inputs_Strings(7).
            Parameter_array_GC701_R1(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 58)
            Parameter_array_GC701_R1(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 34)
            Parameter_array_GC701_R1(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)
            Parameter_array_GC701_R1(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)
            Parameter_array_GC701_R1(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)
            Parameter_array_GC701_R1(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC701_R1(88, 5)))

            ' Parameter 149 is read from row 158 and later decides how rows 170 to 189 are read,
            ' so it must be assigned before that If. Row 160, skipped in this group, is the label
            ' for Aux_Inputs_Strings(8).
            Parameter_array_GC701_R1(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 78)
            Parameter_array_GC701_R1(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159).Item(3), 34)
            Parameter_array_GC701_R1(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161).Item(3), 166)
            Parameter_array_GC701_R1(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 157)
            Parameter_array_GC701_R1(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163).Item(3), 55)
            Parameter_array_GC701_R1(154, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164).Item(3) * Parameter_array_GC701_R1(154, 5)))

            ' Parameters 58 to 62 come from rows 65 to 69, seven above each index, mixing coded
            ' and scaled entries.
            Parameter_array_GC701_R1(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)
            Parameter_array_GC701_R1(59, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_GC701_R1(59, 5)))
            Parameter_array_GC701_R1(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)
            Parameter_array_GC701_R1(61, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_GC701_R1(61, 5)))
            ' Parameter 62 closes this group with a code-157 entry, the same code the profiles use
            ' for their To entry.
            Parameter_array_GC701_R1(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 157)

            ' Parameters 89 to 97 come from rows 97 to 105, eight above each index, again mixing
            ' coded and scaled reads.
            Parameter_array_GC701_R1(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            Parameter_array_GC701_R1(90, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_GC701_R1(90, 5)))
            Parameter_array_GC701_R1(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)
            Parameter_array_GC701_R1(92, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_GC701_R1(92, 5)))
            Parameter_array_GC701_R1(93, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101).Item(3) * Parameter_array_GC701_R1(93, 5)))
            Parameter_array_GC701_R1(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102).Item(3), 151)
            Parameter_array_GC701_R1(95, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(103).Item(3) * Parameter_array_GC701_R1(95, 5)))
            Parameter_array_GC701_R1(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 157)
            Parameter_array_GC701_R1(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 204)

            'Transf.Bus NPT PLF RefProfiles
            Parameter_array_GC701_R1(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)
            ' Parameters 124 to 128 come from rows 133 to 137, nine above each index.
            Parameter_array_GC701_R1(125, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_GC701_R1(125, 5)))
            Parameter_array_GC701_R1(126, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135).Item(3), 151)
            Parameter_array_GC701_R1(127, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(136).Item(3) * Parameter_array_GC701_R1(127, 5)))
            Parameter_array_GC701_R1(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137).Item(3), 157)

            ' Parameters 155 to 159 come from rows 165 to 169, ten above each index. That offset
            ' of ten is the one used from parameter 180 onward.
            Parameter_array_GC701_R1(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165).Item(3), 151)
            Parameter_array_GC701_R1(156, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_GC701_R1(156, 5)))
            Parameter_array_GC701_R1(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167).Item(3), 151)
            Parameter_array_GC701_R1(158, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168).Item(3) * Parameter_array_GC701_R1(158, 5)))
            Parameter_array_GC701_R1(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169).Item(3), 157)

            For ii As Integer = 0 To 5
                ' Six pairs of coded entries, from rows 190 to 201: even parameters 180 to 190 use
                ' code 114 and odd parameters 181 to 191 use code 167. For ii = 5 this writes
                ' parameters 190 and 191 from rows 200 and 201.
                Parameter_array_GC701_R1(180 + (2 * ii), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190 + (2 * ii)).Item(3), 114)
                Parameter_array_GC701_R1(181 + (2 * ii), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191 + (2 * ii)).Item(3), 167)
            Next ii

            ' Each iteration fills one pair in each of three ten-pair tables, all scaled and
            ' range-checked as UInt16. The tables are parameters 129 to 148 from rows 138 to 157,
            ' 63 to 82 from rows 70 to 89, and 98 to 117 from rows 106 to 125. At ii = 9 the first
            ' table writes parameters 147 and 148 from rows 156 and 157.
            For ii As Integer = 0 To 9
                Parameter_array_GC701_R1(129 + (2 * ii), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + (2 * ii)).Item(3)) * Parameter_array_GC701_R1(129 + (2 * ii), 5))
                Parameter_array_GC701_R1(130 + (2 * ii), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + (2 * ii)).Item(3)) * Parameter_array_GC701_R1(130 + (2 * ii), 5))
                ' The second table's row index is seven above its parameter index, matching the
                ' offset of parameters 52 to 62.
                Parameter_array_GC701_R1(63 + (2 * ii), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + (2 * ii)).Item(3)) * Parameter_array_GC701_R1(63 + (2 * ii), 5))
                Parameter_array_GC701_R1(64 + (2 * ii), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + (2 * ii)).Item(3)) * Parameter_array_GC701_R1(64 + (2 * ii), 5))
                ' The third table's row index is eight above its parameter index, matching the
                ' offset of parameters 89 to 97.
                Parameter_array_GC701_R1(98 + (2 * ii), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + (2 * ii)).Item(3)) * Parameter_array_GC701_R1(98 + (2 * ii), 5))
                Parameter_array_GC701_R1(99 + (2 * ii), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + (2 * ii)).Item(3)) * Parameter_array_GC701_R1(99 + (2 * ii), 5))
            Next ii

            ' The table in parameters 160 to 179 depends on parameter 149. For 2 or 4 the even
            ' entries are stored unscaled; for 3 they are multiplied by a fixed 10 instead of a
            ' column 5 factor. In both branches the odd entries use their own factor.
            If Parameter_array_GC701_R1(149, 0) = 2 Or Parameter_array_GC701_R1(149, 0) = 4 Then
                For ii As Integer = 0 To 9
                    ' With no factor, Convert.ToUInt16 only rounds the cell, ties to even: 12.5
                    ' stores 12 and 13.5 stores 14.
                    Parameter_array_GC701_R1(160 + (2 * ii), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + (2 * ii)).Item(3)))
                    Parameter_array_GC701_R1(161 + (2 * ii), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + (2 * ii)).Item(3)) * Parameter_array_GC701_R1(161 + (2 * ii), 5))
                Next ii
            ElseIf Parameter_array_GC701_R1(149, 0) = 3 Then
                For ii As Integer = 0 To 9
                    ' The fixed factor of 10 turns a cell of 4.5 into 45. A cell of 6554 or more
                    ' gives at least 65540, overflows UInt16 and fails the whole read.
                    Parameter_array_GC701_R1(160 + (2 * ii), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + (2 * ii)).Item(3)) * 10)
                    Parameter_array_GC701_R1(161 + (2 * ii), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + (2 * ii)).Item(3)) * Parameter_array_GC701_R1(161 + (2 * ii), 5))
                Next ii
            Else
                ' Any other value of parameter 149 ignores rows 170 to 189 and fills all ten pairs
                ' with 40 and 100. Edits to those rows only take effect when parameter 149 is 2, 3
                ' or 4.
                For ii As Integer = 0 To 9
                    Parameter_array_GC701_R1(160 + (2 * ii), 0) = 40
                    Parameter_array_GC701_R1(161 + (2 * ii), 0) = 100
                Next ii
            End If

            ' From parameter 192 to parameter 330, each parameter index maps to the row ten above
            ' it, ending with row 340. Most entries are scaled CInt reads, with coded entries
            ' mixed in.
            Parameter_array_GC701_R1(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC701_R1(192, 5)))
            Parameter_array_GC701_R1(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC701_R1(193, 5)))
            Parameter_array_GC701_R1(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC701_R1(194, 5)))
            Parameter_array_GC701_R1(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC701_R1(195, 5)))
            Parameter_array_GC701_R1(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC701_R1(196, 5)))
            Parameter_array_GC701_R1(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC701_R1(197, 5)))
            Parameter_array_GC701_R1(198, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC701_R1(198, 5)))
            Parameter_array_GC701_R1(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC701_R1(199, 5)))
            Parameter_array_GC701_R1(200, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC701_R1(200, 5)))
            Parameter_array_GC701_R1(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC701_R1(201, 5)))
            Parameter_array_GC701_R1(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC701_R1(202, 5)))
            Parameter_array_GC701_R1(203, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC701_R1(203, 5)))
            Parameter_array_GC701_R1(204, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC701_R1(204, 5)))
            Parameter_array_GC701_R1(205, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_GC701_R1(205, 5)))
            Parameter_array_GC701_R1(206, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC701_R1(206, 5)))
            Parameter_array_GC701_R1(207, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC701_R1(207, 5)))
            Parameter_array_GC701_R1(208, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC701_R1(208, 5)))
            Parameter_array_GC701_R1(209, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC701_R1(209, 5)))
            ' Parameters 210 to 212 are coded entries with three different code arguments; scaled
            ' reads resume at parameter 213.
            Parameter_array_GC701_R1(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168)
            Parameter_array_GC701_R1(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 172)
            Parameter_array_GC701_R1(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 194)
            Parameter_array_GC701_R1(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC701_R1(213, 5)))
            Parameter_array_GC701_R1(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC701_R1(214, 5)))

            'Additional configuration:
            Parameter_array_GC701_R1(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 151)
            Parameter_array_GC701_R1(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 157)
            Parameter_array_GC701_R1(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)
            ' Parameters 218 to 233 alternate a code-168 entry with a scaled value, eight pairs in
            ' all, taken from rows 228 to 243.
            Parameter_array_GC701_R1(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168)
            Parameter_array_GC701_R1(219, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC701_R1(219, 5)))
            Parameter_array_GC701_R1(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_GC701_R1(221, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC701_R1(221, 5)))
            Parameter_array_GC701_R1(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 168)
            Parameter_array_GC701_R1(223, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC701_R1(223, 5)))
            Parameter_array_GC701_R1(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 168)
            Parameter_array_GC701_R1(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC701_R1(225, 5)))
            Parameter_array_GC701_R1(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 168)
            Parameter_array_GC701_R1(227, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC701_R1(227, 5)))
            Parameter_array_GC701_R1(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 168)
            Parameter_array_GC701_R1(229, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC701_R1(229, 5)))
            Parameter_array_GC701_R1(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 168)
            Parameter_array_GC701_R1(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC701_R1(231, 5)))
            Parameter_array_GC701_R1(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 168)
            Parameter_array_GC701_R1(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC701_R1(233, 5)))
            Parameter_array_GC701_R1(234, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC701_R1(234, 5)))
            ' Parameter 235 is the first code-157 entry in this block; parameters 241, 244, 286,
            ' 289 and 292 use the same code.
            Parameter_array_GC701_R1(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 157)
            Parameter_array_GC701_R1(236, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC701_R1(236, 5)))
            Parameter_array_GC701_R1(237, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC701_R1(237, 5)))
            Parameter_array_GC701_R1(238, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC701_R1(238, 5)))
            Parameter_array_GC701_R1(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 169)
            Parameter_array_GC701_R1(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC701_R1(240, 5)))
            Parameter_array_GC701_R1(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 157)
            Parameter_array_GC701_R1(242, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC701_R1(242, 5)))
            Parameter_array_GC701_R1(243, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC701_R1(243, 5)))
            Parameter_array_GC701_R1(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 157)
            Parameter_array_GC701_R1(245, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_GC701_R1(245, 5)))
            Parameter_array_GC701_R1(246, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_GC701_R1(246, 5)))
            Parameter_array_GC701_R1(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 151)
            Parameter_array_GC701_R1(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_GC701_R1(248, 5)))
            Parameter_array_GC701_R1(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            Parameter_array_GC701_R1(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 194)
            Parameter_array_GC701_R1(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 151)
            Parameter_array_GC701_R1(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 156)
            Parameter_array_GC701_R1(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_GC701_R1(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 151)
            Parameter_array_GC701_R1(255, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC701_R1(255, 5)))
            Parameter_array_GC701_R1(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC701_R1(256, 5)))
            Parameter_array_GC701_R1(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_GC701_R1(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC701_R1(258, 5)))
            Parameter_array_GC701_R1(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC701_R1(259, 5)))
            Parameter_array_GC701_R1(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 151)
            Parameter_array_GC701_R1(261, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC701_R1(261, 5)))
            Parameter_array_GC701_R1(262, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC701_R1(262, 5)))
            Parameter_array_GC701_R1(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 151)
            Parameter_array_GC701_R1(264, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_GC701_R1(264, 5)))
            Parameter_array_GC701_R1(265, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC701_R1(265, 5)))
            ' Parameter 266 is converted without a column 5 factor, so the cell value is only
            ' rounded to the nearest Integer.
            Parameter_array_GC701_R1(266, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3)))
            Parameter_array_GC701_R1(267, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277).Item(3), 151)
            Parameter_array_GC701_R1(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC701_R1(268, 5)))
            Parameter_array_GC701_R1(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279).Item(3), 151)
            Parameter_array_GC701_R1(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 151)
            Parameter_array_GC701_R1(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(281).Item(3), 151)
            Parameter_array_GC701_R1(272, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC701_R1(272, 5)))
            Parameter_array_GC701_R1(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC701_R1(273, 5)))
            Parameter_array_GC701_R1(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC701_R1(274, 5)))
            Parameter_array_GC701_R1(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 151)
            Parameter_array_GC701_R1(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC701_R1(276, 5)))
            ' Parameter 277 is the only entry here read with code 180; its scaled neighbours keep
            ' the offset of ten.
            Parameter_array_GC701_R1(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287).Item(3), 180)
            Parameter_array_GC701_R1(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC701_R1(278, 5)))
            Parameter_array_GC701_R1(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_GC701_R1(279, 5)))
            Parameter_array_GC701_R1(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290).Item(3), 151)
            Parameter_array_GC701_R1(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC701_R1(281, 5)))
            Parameter_array_GC701_R1(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC701_R1(282, 5)))
            Parameter_array_GC701_R1(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC701_R1(283, 5)))
            Parameter_array_GC701_R1(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC701_R1(284, 5)))
            Parameter_array_GC701_R1(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC701_R1(285, 5)))
            Parameter_array_GC701_R1(286, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 157)
            Parameter_array_GC701_R1(287, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC701_R1(287, 5)))
            Parameter_array_GC701_R1(288, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC701_R1(288, 5)))
            Parameter_array_GC701_R1(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 157)
            Parameter_array_GC701_R1(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_GC701_R1(290, 5)))
            Parameter_array_GC701_R1(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC701_R1(291, 5)))
            Parameter_array_GC701_R1(292, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 157)
            Parameter_array_GC701_R1(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC701_R1(293, 5)))
            Parameter_array_GC701_R1(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC701_R1(294, 5)))
            Parameter_array_GC701_R1(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC701_R1(295, 5)))
            Parameter_array_GC701_R1(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 151)
            Parameter_array_GC701_R1(297, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC701_R1(297, 5)))
            ' Parameter 298 uses code 165 and parameter 303 below uses code 201. Each cell is
            ' matched against its own code set, not against a shared one.
            Parameter_array_GC701_R1(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), 165)
            Parameter_array_GC701_R1(299, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC701_R1(299, 5)))
            Parameter_array_GC701_R1(300, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC701_R1(300, 5)))
            Parameter_array_GC701_R1(301, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC701_R1(301, 5)))
            Parameter_array_GC701_R1(302, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(312).Item(3) * Parameter_array_GC701_R1(302, 5)))
            Parameter_array_GC701_R1(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313).Item(3), 201)
            Parameter_array_GC701_R1(304, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC701_R1(304, 5)))
            Parameter_array_GC701_R1(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315).Item(3), 171)
            ' Like parameter 266, parameter 306 is stored unscaled, rounded to the nearest Integer
            ' with ties to even.
            Parameter_array_GC701_R1(306, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3)))
            Parameter_array_GC701_R1(307, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC701_R1(307, 5)))
            Parameter_array_GC701_R1(308, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC701_R1(308, 5)))
            Parameter_array_GC701_R1(309, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC701_R1(309, 5)))
            Parameter_array_GC701_R1(310, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC701_R1(310, 5)))
            ' Parameter 312 is read before 311. Each read depends only on its own row and factor,
            ' so swapping these two lines does not change the result.
            Parameter_array_GC701_R1(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322).Item(3), 202)
            Parameter_array_GC701_R1(311, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_GC701_R1(311, 5)))
            Parameter_array_GC701_R1(313, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_GC701_R1(313, 5)))
            Parameter_array_GC701_R1(314, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_GC701_R1(314, 5)))
            Parameter_array_GC701_R1(315, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_GC701_R1(315, 5)))
            Parameter_array_GC701_R1(316, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_GC701_R1(316, 5)))
            Parameter_array_GC701_R1(317, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(327).Item(3) * Parameter_array_GC701_R1(317, 5)))
            Parameter_array_GC701_R1(318, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(328).Item(3) * Parameter_array_GC701_R1(318, 5)))
            Parameter_array_GC701_R1(319, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_GC701_R1(319, 5)))
            Parameter_array_GC701_R1(320, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_GC701_R1(320, 5)))
            Parameter_array_GC701_R1(321, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_GC701_R1(321, 5)))
            Parameter_array_GC701_R1(322, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_GC701_R1(322, 5)))
            Parameter_array_GC701_R1(323, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_GC701_R1(323, 5)))
            Parameter_array_GC701_R1(324, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_GC701_R1(324, 5)))
            Parameter_array_GC701_R1(325, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_GC701_R1(325, 5)))
            Parameter_array_GC701_R1(326, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336).Item(3) * Parameter_array_GC701_R1(326, 5)))
            Parameter_array_GC701_R1(327, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_GC701_R1(327, 5)))
            Parameter_array_GC701_R1(328, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_GC701_R1(328, 5)))
            Parameter_array_GC701_R1(329, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_GC701_R1(329, 5)))
            Parameter_array_GC701_R1(330, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_GC701_R1(330, 5)))

            ' Copies every value in column 0 from 0 to 330 into column 1. The copy runs only after
            ' all parameter reads have succeeded, so after a failed parameter read column 1 still
            ' holds the values from before the call.
            For i As Integer = 0 To 330

                Parameter_array_GC701_R1(i, 1) = Parameter_array_GC701_R1(i, 0)

            Next

            ' Resets each of the ten label strings to the same run of spaces. Remove and Insert
            ' then overwrite part of a fixed-width field instead of building on text left from an
            ' earlier call.
            For i As Integer = 0 To 9
                Aux_Inputs_Strings(i) = "                    "
            Next

            'Line 1 - AUX IN 1L1:
            labelText = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString

            ' The / operator yields a Double, which is rounded to the nearest Integer with ties to
            ' even when assigned. A 5-character label gives 2.5 and rounds to 2; a 7-character
            ' label gives 3.5 and rounds to 4. Subtracting that half from
            ' NumberOfAuxiliaryStings1X gives the start column that centres the label on it.
            my_string_position = (labelText.Length / 2)
            my_string_position = (NumberOfAuxiliaryStings1X - my_string_position)

            ' Removing exactly labelText.Length spaces before inserting the label keeps the field
            ' at its original width. A negative start column, or a label that runs past the end of
            ' the spaces, makes Remove throw ArgumentOutOfRangeException. The function then
            ' returns False, with column 1 already refreshed.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(my_string_position, labelText.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(my_string_position, labelText)

            'Line 2 - Anka1 L3:
            labelText = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString

            ' Row 35 is the second label row the profile loop skips; the same centring steps apply
            ' to each remaining label.
            my_string_position = (labelText.Length / 2)
            my_string_position = (NumberOfAuxiliaryStings1X - my_string_position)

            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(my_string_position, labelText.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(my_string_position, labelText)

            'Line 3 - Anka2 L1:
            labelText = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString

            ' Row 41 is the label row skipped for ii = 2 of the profile loop.
            my_string_position = (labelText.Length / 2)
            my_string_position = (NumberOfAuxiliaryStings1X - my_string_position)

            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(my_string_position, labelText.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(my_string_position, labelText)

            'Line 4 - Anka2 L3:
            labelText = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString

            ' Row 47 is the label row skipped for ii = 3 of the profile loop.
            my_string_position = (labelText.Length / 2)
            my_string_position = (NumberOfAuxiliaryStings1X - my_string_position)

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(my_string_position, labelText.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(my_string_position, labelText)

            'Line 5 - AUX. IN:
            labelText = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString

            ' Row 53 is the label row skipped for ii = 4, the last pass of the profile loop.
            my_string_position = (labelText.Length / 2)
            my_string_position = (NumberOfAuxiliaryStings1X - my_string_position)

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(my_string_position, labelText.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(my_string_position, labelText)

            'Line 6 Gen.Prot.Loss of mains:
            labelText = frmMain.DataSet_string.Tables(0).Rows(128).Item(3).ToString

            ' Row 128 is the row left out of the parameter 118 to 123 group.
            my_string_position = (labelText.Length / 2)
            my_string_position = (NumberOfAuxiliaryStings1X - my_string_position)

            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(my_string_position, labelText.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(my_string_position, labelText)

            'Line 7 Transf.bus Gr.4 MCB:
            labelText = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString

            ' Row 60 is the row left out of the parameter 52 to 57 group.
            my_string_position = (labelText.Length / 2)
            my_string_position = (NumberOfAuxiliaryStings1X - my_string_position)

            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(my_string_position, labelText.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(my_string_position, labelText)

            'Line 8 Transf.bus Gr.5 MCB:
            labelText = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString

            ' Row 92 is the row left out of the parameter 83 to 88 group.
            my_string_position = (labelText.Length / 2)
            my_string_position = (NumberOfAuxiliaryStings1X - my_string_position)

            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(my_string_position, labelText.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(my_string_position, labelText)

            'Line 9 BtB control system
            labelText = frmMain.DataSet_string.Tables(0).Rows(160).Item(3).ToString

            ' Row 160 is the row left out of the parameter 149 to 154 group.
            my_string_position = (labelText.Length / 2)
            my_string_position = (NumberOfAuxiliaryStings1X - my_string_position)

            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(my_string_position, labelText.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(my_string_position, labelText)

            'Line 10 DCBB device name
            labelText = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString

            ' Row 0 is never read as a parameter, since the parameter reads start at row 1; its
            ' text becomes the last label.
            my_string_position = (labelText.Length / 2)
            my_string_position = (NumberOfAuxiliaryStings1X - my_string_position)

            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(my_string_position, labelText.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(my_string_position, labelText)
        Catch ex As Exception
            ' Reached on any exception from the Try block. Exit Function skips the True assignment
            ' below, and the exception object is dropped without being reported.
            ReadFromFile_GC701_R1 = False
            Exit Function
        End Try

        ' True is returned only when every parameter read, the column copy and all ten label
        ' placements completed without an exception.
        ReadFromFile_GC701_R1 = True

    End Function

End Module
