' Loads one saved configuration for the SGC120_R3 unit from the text table
' frmMain.DataSet_string.Tables(0) into the shared Parameter_array_SGC120_R3 and the ten label
' strings Aux_Inputs_Strings32. Column 3 of each table row holds the value, and each value goes to
' column 0 of a fixed array index. The value is either handed to GetIntegerFromString with a
' per-row integer code, or parsed as a Double and multiplied by the factor already stored in
' column 5 of the same index, or offset by 273, or taken as it is. After column 0 is filled, it is
' copied into column 1, and the name rows are centred into 32-character strings. The table and the
' column-5 factors must be in place before the call, and any exception ends the load with False.
Partial Module M_SGC120_R3

#Region "Functions read parameters from to PC to file or from file to PC"
    ''' <summary>
    ''' Returns True only when every row below was read and converted without an exception. Row and
    ''' array indices are not the same: up to array index 142 the row offset varies from block to
    ''' block, and from index 143 through 343 the row is always the index plus 10 (for example,
    ''' index 200 is read from row 210). Moving or inserting a row in the table shifts every later
    ''' mapping, so both sides must change together.
    ''' </summary>
    Public Function ReadFromFile_SGC120_R3() As Boolean

        ' A single Try covers the whole load, so the first failing cell (a missing row, a text
        ' that does not parse, or a result out of range) skips all later assignments. Everything
        ' written before that point stays in the array.
        Try
            'tab SYSTEM CONFIGURATION
            '##############################################################
            ' Nominal system Voltage (kV)
            Parameter_array_SGC120_R3(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            'Nominal current of gen. CT (A)
            Parameter_array_SGC120_R3(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            'Mains CT primary (A)
            Parameter_array_SGC120_R3(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            'Bus-tie CT primary
            Parameter_array_SGC120_R3(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            'Bus-tie CT primary secondary
            Parameter_array_SGC120_R3(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 149)
            'PT Primary Voltage
            Parameter_array_SGC120_R3(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)) * Parameter_array_SGC120_R3(5, 5))
            'PT Secondary Voltage
            Parameter_array_SGC120_R3(6, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 151)
            'Voltage measurement
            Parameter_array_SGC120_R3(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 182)
            'Power measurement
            Parameter_array_SGC120_R3(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(9).Item(3)) * Parameter_array_SGC120_R3(8, 5))
            'Running hours stop command
            Parameter_array_SGC120_R3(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3), 184)
            'Motor current when stopped (A)
            Parameter_array_SGC120_R3(NumberOfAuxiliaryStings1X, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 198)
            'Power factor measurement
            Parameter_array_SGC120_R3(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 151)
            'Calibration of power factor the zero point (degrees)
            Parameter_array_SGC120_R3(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 200)
            ' Index 13 depends on index 12, so index 12 must be assigned first. When the converted
            ' value at index 12 is 0, row 14 is not read at all and index 13 is forced to 0.
            ' Otherwise row 14 is parsed and scaled by factor (13, 5); for example, a cell of 2.5
            ' with a factor of 10 stores 25.
            If Parameter_array_SGC120_R3(12, 0) = 0 Then
                'Calibration of power factor the max current angle (degrees)
                Parameter_array_SGC120_R3(13, 0) = 0
            Else
                'Calibration of power factor the max current angle(degrees)
                Parameter_array_SGC120_R3(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_SGC120_R3(13, 5))
            End If
            'Factory parameter (Download after PC)
            Parameter_array_SGC120_R3(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_SGC120_R3(14, 5))
            'Factory parametr (CT secondary sides pairs of generators (0-4))
            Parameter_array_SGC120_R3(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_SGC120_R3(15, 5))
            'Automatic CT angle calibration
            Parameter_array_SGC120_R3(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 151)
            'Automatic CT angle calibration the result (ok,not ok,identical channels)
            Parameter_array_SGC120_R3(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            'Calibration of power factor the zero point(degrees)
            Parameter_array_SGC120_R3(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 200)
            ' Index 19 is gated by index 18 in the same way as the 12/13 pair. A 0 at index 18
            ' forces 0 into index 19 and leaves row 20 unread. Any other value makes row 20 parsed
            ' and multiplied by factor (19, 5).
            If Parameter_array_SGC120_R3(18, 0) = 0 Then
                'Calibration of power factor the max current angle(degrees)
                Parameter_array_SGC120_R3(19, 0) = 0
            Else
                'Calibration of power factor the max current angle(degrees)
                Parameter_array_SGC120_R3(19, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(20).Item(3)) * Parameter_array_SGC120_R3(19, 5))
            End If
            'Factory parametr (PT pair of generators)
            Parameter_array_SGC120_R3(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_SGC120_R3(20, 5))
            ' Fast trip function active
            Parameter_array_SGC120_R3(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_SGC120_R3(21, 5))
            ' Index 22 is the last entry of the fixed header block; from here the mapping switches
            ' to repeated groups.
            Parameter_array_SGC120_R3(22, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23).Item(3), 151)

            ' Both locals are used only by the name-centring steps at the end. They are reused for
            ' all ten names.
            Dim name_text As String
            Dim start_position As Integer

            ' Five repeated groups fill array indices 23-47, five per group, from rows 24-53, six
            ' per group. The row at offset 1 of each group (rows 25, 31, 37, 43, 49) is skipped
            ' here because it holds a name that is later centred into Aux_Inputs_Strings32(0) to
            ' (4). For example, i = 2 fills indices 33-37 from rows 36, 38, 39, 40, 41, while row
            ' 37 becomes name slot 2.
            For i As Integer = 0 To 4
                Parameter_array_SGC120_R3(23 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 6 * i).Item(3), 46)
                Parameter_array_SGC120_R3(24 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26 + 6 * i).Item(3), 166)
                Parameter_array_SGC120_R3(25 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + 6 * i).Item(3), 157)
                Parameter_array_SGC120_R3(26 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * i).Item(3), 55)
                Parameter_array_SGC120_R3(27 + 5 * i, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * i).Item(3) * Parameter_array_SGC120_R3(27 + 5 * i, 5)))
            Next
            ' This group has the same five-value layout as the loop above, applied to indices
            ' 111-115 and rows 119 and 121-124. Row 120 is skipped because it is the name for
            ' Aux_Inputs_Strings32(5).
            Parameter_array_SGC120_R3(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119).Item(3), 46)
            Parameter_array_SGC120_R3(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 166)
            Parameter_array_SGC120_R3(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 157)
            Parameter_array_SGC120_R3(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(123).Item(3), 55)
            Parameter_array_SGC120_R3(115, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(124).Item(3) * Parameter_array_SGC120_R3(115, 5)))
            ' Indices 49-53 are filled from rows 55 and 57-60 with the same per-slot codes and
            ' scaling. Row 56 is left for name slot 6.
            Parameter_array_SGC120_R3(49, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(55).Item(3), 46)
            Parameter_array_SGC120_R3(50, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57).Item(3), 166)
            Parameter_array_SGC120_R3(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 157)
            Parameter_array_SGC120_R3(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 55)
            Parameter_array_SGC120_R3(53, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(60).Item(3) * Parameter_array_SGC120_R3(53, 5)))
            ' Indices 76-80 are filled from rows 83 and 85-88 in the same pattern. Row 84 is left
            ' for name slot 7.
            Parameter_array_SGC120_R3(76, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(83).Item(3), 46)
            Parameter_array_SGC120_R3(77, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85).Item(3), 166)
            Parameter_array_SGC120_R3(78, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(86).Item(3), 157)
            Parameter_array_SGC120_R3(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87).Item(3), 55)
            Parameter_array_SGC120_R3(80, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88).Item(3) * Parameter_array_SGC120_R3(80, 5)))
            ' Index 137 is read first, from row 146, and its converted value later selects one of
            ' three branches for indices 148-167. The group that follows (indices 138-142 from
            ' rows 147 and 149-152) repeats the five-value layout, leaving row 148 for name slot
            ' 8.
            Parameter_array_SGC120_R3(137, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146).Item(3), 78)
            Parameter_array_SGC120_R3(138, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(147).Item(3), 46)
            Parameter_array_SGC120_R3(139, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(149).Item(3), 166)
            Parameter_array_SGC120_R3(140, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(150).Item(3), 157)
            Parameter_array_SGC120_R3(141, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(151).Item(3), 55)
            Parameter_array_SGC120_R3(142, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(152).Item(3) * Parameter_array_SGC120_R3(142, 5)))
            ' These single entries fill the gaps the groups leave: 48, 54, 75, 81-89, 110, 116 and
            ' 143-147. Each one is taken either through GetIntegerFromString or as a scaled
            ' number, depending on the row.
            Parameter_array_SGC120_R3(48, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(54).Item(3), 88)
            Parameter_array_SGC120_R3(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 151)
            Parameter_array_SGC120_R3(75, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82).Item(3), 58)
            Parameter_array_SGC120_R3(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 151)
            Parameter_array_SGC120_R3(82, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(90).Item(3) * Parameter_array_SGC120_R3(82, 5)))
            Parameter_array_SGC120_R3(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 151)
            Parameter_array_SGC120_R3(84, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(92).Item(3) * Parameter_array_SGC120_R3(84, 5)))
            Parameter_array_SGC120_R3(85, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(93).Item(3) * Parameter_array_SGC120_R3(85, 5)))
            Parameter_array_SGC120_R3(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 151)
            Parameter_array_SGC120_R3(87, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_SGC120_R3(87, 5)))
            Parameter_array_SGC120_R3(88, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96).Item(3), 157)
            Parameter_array_SGC120_R3(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 204)
            Parameter_array_SGC120_R3(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118).Item(3), 56)
            Parameter_array_SGC120_R3(116, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 151)
            Parameter_array_SGC120_R3(143, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153).Item(3), 151)
            Parameter_array_SGC120_R3(144, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(154).Item(3) * Parameter_array_SGC120_R3(144, 5)))
            Parameter_array_SGC120_R3(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(155).Item(3), 151)
            Parameter_array_SGC120_R3(146, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(156).Item(3) * Parameter_array_SGC120_R3(146, 5)))
            Parameter_array_SGC120_R3(147, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 157)

            ' Ten passes fill three interleaved pairs of indices: 117-136 from rows 126-145, 55-74
            ' from rows 62-81, and 90-109 from rows 98-117. Each pass advances both the index and
            ' the row by 2. For example, i = 3 writes indices 123, 124, 61, 62, 96 and 97.
            For i As Integer = 0 To 9
                ' Convert.ToUInt16 limits the scaled result to the range 0-65535 after rounding. A
                ' negative product, or one above that range, raises an exception that ends the
                ' whole load with False.
                Parameter_array_SGC120_R3(117 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(126 + 2 * i).Item(3)) * Parameter_array_SGC120_R3(117 + 2 * i, 5))
                Parameter_array_SGC120_R3(118 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127 + 2 * i).Item(3)) * Parameter_array_SGC120_R3(118 + 2 * i, 5))
                Parameter_array_SGC120_R3(55 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(62 + 2 * i).Item(3)) * Parameter_array_SGC120_R3(55 + 2 * i, 5))
                ' The odd member of this pair is not scaled; 273 is added instead. A cell of -20
                ' stores 253, and 25.6 gives 298.6, which rounds to 299. Any cell below -273 makes
                ' the sum negative, so ToUInt16 throws and the load fails.
                Parameter_array_SGC120_R3(56 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(63 + 2 * i).Item(3)) + 273)
                ' This is the third pair of the pass. Both values use their own column-5 factors,
                ' and both are limited to the UInt16 range like the first pair.
                Parameter_array_SGC120_R3(90 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + 2 * i).Item(3)) * Parameter_array_SGC120_R3(90 + 2 * i, 5))
                Parameter_array_SGC120_R3(91 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + 2 * i).Item(3)) * Parameter_array_SGC120_R3(91 + 2 * i, 5))
            Next

            ' The mode at index 137 decides how indices 148-167 are filled. Values 2 and 4 read
            ' the even member unscaled, value 3 reads it times 10, and any other value reads
            ' neither row 158-177 and writes fixed numbers instead. Because index 137 is assigned
            ' earlier in this method, the branch always follows the file's own row 146.
            If Parameter_array_SGC120_R3(137, 0) = 2 Or Parameter_array_SGC120_R3(137, 0) = 4 Then
                For i As Integer = 0 To 9
                    ' In modes 2 and 4, the even member is the cell rounded to a whole number with
                    ' no factor; for example, 1.5 becomes 2 and 2.5 becomes 2 (half to even). The
                    ' odd member is scaled by its column-5 factor.
                    Parameter_array_SGC120_R3(148 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * i).Item(3)))
                    Parameter_array_SGC120_R3(149 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159 + 2 * i).Item(3)) * Parameter_array_SGC120_R3(149 + 2 * i, 5))
                Next
            ElseIf Parameter_array_SGC120_R3(137, 0) = 3 Then
                ' In mode 3, the even member is stored in tenths, so a cell of 1.5 becomes 15. Any
                ' cell above 6553.5 overflows UInt16 and fails the load.
                For i As Integer = 0 To 9
                    Parameter_array_SGC120_R3(148 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * i).Item(3)) * 10)
                    Parameter_array_SGC120_R3(149 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159 + 2 * i).Item(3)) * Parameter_array_SGC120_R3(149 + 2 * i, 5))
                Next
            Else
                ' For every other mode value, including 0, the ten pairs get the constants 4 and
                ' 100. The table rows 158-177 are ignored, so their content cannot cause a failure
                ' in this case.
                For i As Integer = 0 To 9
                    Parameter_array_SGC120_R3(148 + 2 * i, 0) = 4
                    Parameter_array_SGC120_R3(149 + 2 * i, 0) = 100
                Next
            End If

            ' Six passes fill indices 168-179 from rows 178-189. Even indices use code 143 and odd
            ' indices use code 167, so each pass takes one pair of rows in order.
            For i As Integer = 0 To 5
                'OUTPUT/INPUT CONFIGURATION
                Parameter_array_SGC120_R3(168 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178 + 2 * i).Item(3), 143)
                Parameter_array_SGC120_R3(169 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(179 + 2 * i).Item(3), 167)
            Next

            ' From here to index 343 the row is always the index plus 10. Most entries are scaled
            ' numbers rounded by CInt into the Int32 range, with no UInt16 limit.
            Parameter_array_SGC120_R3(180, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_SGC120_R3(180, 5)))
            Parameter_array_SGC120_R3(181, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(191).Item(3) * Parameter_array_SGC120_R3(181, 5)))
            Parameter_array_SGC120_R3(182, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(192).Item(3) * Parameter_array_SGC120_R3(182, 5)))
            Parameter_array_SGC120_R3(183, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(193).Item(3) * Parameter_array_SGC120_R3(183, 5)))
            Parameter_array_SGC120_R3(184, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(194).Item(3) * Parameter_array_SGC120_R3(184, 5)))
            Parameter_array_SGC120_R3(185, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_SGC120_R3(185, 5)))
            Parameter_array_SGC120_R3(186, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_SGC120_R3(186, 5)))
            Parameter_array_SGC120_R3(187, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_SGC120_R3(187, 5)))
            Parameter_array_SGC120_R3(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_SGC120_R3(188, 5)))
            Parameter_array_SGC120_R3(189, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_SGC120_R3(189, 5)))
            Parameter_array_SGC120_R3(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_SGC120_R3(190, 5)))
            Parameter_array_SGC120_R3(191, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_SGC120_R3(191, 5)))
            Parameter_array_SGC120_R3(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_SGC120_R3(192, 5)))
            Parameter_array_SGC120_R3(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_SGC120_R3(193, 5)))
            Parameter_array_SGC120_R3(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_SGC120_R3(194, 5)))
            Parameter_array_SGC120_R3(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_SGC120_R3(195, 5)))
            Parameter_array_SGC120_R3(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_SGC120_R3(196, 5)))
            Parameter_array_SGC120_R3(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_SGC120_R3(197, 5)))
            ' Indices 198-200 switch back to GetIntegerFromString, each with its own code. The
            ' lines that follow alternate between the two conversion styles as the table layout
            ' requires.
            Parameter_array_SGC120_R3(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208).Item(3), 168)
            Parameter_array_SGC120_R3(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209).Item(3), 172)
            Parameter_array_SGC120_R3(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210).Item(3), 194)
            Parameter_array_SGC120_R3(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_SGC120_R3(201, 5)))
            Parameter_array_SGC120_R3(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_SGC120_R3(202, 5)))
            Parameter_array_SGC120_R3(203, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(213).Item(3), 151)
            Parameter_array_SGC120_R3(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214).Item(3), 157)
            Parameter_array_SGC120_R3(205, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 151)
            Parameter_array_SGC120_R3(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(216).Item(3), 168)
            Parameter_array_SGC120_R3(207, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_SGC120_R3(207, 5)))
            Parameter_array_SGC120_R3(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218).Item(3), 168)
            Parameter_array_SGC120_R3(209, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_SGC120_R3(209, 5)))
            Parameter_array_SGC120_R3(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168)
            Parameter_array_SGC120_R3(211, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(221).Item(3) * Parameter_array_SGC120_R3(211, 5)))
            Parameter_array_SGC120_R3(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 168)
            Parameter_array_SGC120_R3(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_SGC120_R3(213, 5)))
            Parameter_array_SGC120_R3(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 168)
            Parameter_array_SGC120_R3(215, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_SGC120_R3(215, 5)))
            Parameter_array_SGC120_R3(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 168)
            Parameter_array_SGC120_R3(217, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(227).Item(3) * Parameter_array_SGC120_R3(217, 5)))
            Parameter_array_SGC120_R3(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168)
            Parameter_array_SGC120_R3(219, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_SGC120_R3(219, 5)))
            Parameter_array_SGC120_R3(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_SGC120_R3(221, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_SGC120_R3(221, 5)))
            Parameter_array_SGC120_R3(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_SGC120_R3(222, 5)))
            Parameter_array_SGC120_R3(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 157)
            Parameter_array_SGC120_R3(224, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_SGC120_R3(224, 5)))
            Parameter_array_SGC120_R3(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_SGC120_R3(225, 5)))
            Parameter_array_SGC120_R3(226, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_SGC120_R3(226, 5)))
            Parameter_array_SGC120_R3(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 169)
            Parameter_array_SGC120_R3(228, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_SGC120_R3(228, 5)))
            Parameter_array_SGC120_R3(229, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 157)
            Parameter_array_SGC120_R3(230, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_SGC120_R3(230, 5)))
            Parameter_array_SGC120_R3(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_SGC120_R3(231, 5)))
            Parameter_array_SGC120_R3(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 157)
            Parameter_array_SGC120_R3(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_SGC120_R3(233, 5)))
            Parameter_array_SGC120_R3(234, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_SGC120_R3(234, 5)))
            Parameter_array_SGC120_R3(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 151)
            Parameter_array_SGC120_R3(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246).Item(3), 194)
            Parameter_array_SGC120_R3(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(247).Item(3), 151)
            Parameter_array_SGC120_R3(238, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(248).Item(3), 156)
            Parameter_array_SGC120_R3(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 151)
            Parameter_array_SGC120_R3(240, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250).Item(3), 151)
            Parameter_array_SGC120_R3(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_SGC120_R3(241, 5)))
            Parameter_array_SGC120_R3(242, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_SGC120_R3(242, 5)))
            Parameter_array_SGC120_R3(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253).Item(3), 151)
            Parameter_array_SGC120_R3(244, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_SGC120_R3(244, 5)))
            Parameter_array_SGC120_R3(245, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_SGC120_R3(245, 5)))
            Parameter_array_SGC120_R3(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(256).Item(3), 151)
            Parameter_array_SGC120_R3(247, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257).Item(3) * Parameter_array_SGC120_R3(247, 5)))
            Parameter_array_SGC120_R3(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_SGC120_R3(248, 5)))
            Parameter_array_SGC120_R3(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            Parameter_array_SGC120_R3(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_SGC120_R3(250, 5)))
            Parameter_array_SGC120_R3(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_SGC120_R3(251, 5)))
            ' Index 252 is one of two entries (the other is 327) that take the cell as a plain
            ' rounded number, with no column-5 factor applied.
            Parameter_array_SGC120_R3(252, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3)))
            Parameter_array_SGC120_R3(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_SGC120_R3(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_SGC120_R3(254, 5)))
            Parameter_array_SGC120_R3(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 151)
            Parameter_array_SGC120_R3(256, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 151)
            Parameter_array_SGC120_R3(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_SGC120_R3(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_SGC120_R3(258, 5)))
            Parameter_array_SGC120_R3(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_SGC120_R3(259, 5)))
            Parameter_array_SGC120_R3(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_SGC120_R3(260, 5)))
            Parameter_array_SGC120_R3(261, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 151)
            Parameter_array_SGC120_R3(262, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_SGC120_R3(262, 5)))
            Parameter_array_SGC120_R3(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 174)
            Parameter_array_SGC120_R3(264, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_SGC120_R3(264, 5)))
            Parameter_array_SGC120_R3(265, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_SGC120_R3(265, 5)))
            Parameter_array_SGC120_R3(266, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(276).Item(3), 151)
            Parameter_array_SGC120_R3(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_SGC120_R3(267, 5)))
            Parameter_array_SGC120_R3(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_SGC120_R3(268, 5)))
            Parameter_array_SGC120_R3(269, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_SGC120_R3(269, 5)))
            Parameter_array_SGC120_R3(270, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(280).Item(3) * Parameter_array_SGC120_R3(270, 5)))
            Parameter_array_SGC120_R3(271, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_SGC120_R3(271, 5)))
            Parameter_array_SGC120_R3(272, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(282).Item(3), 157)
            Parameter_array_SGC120_R3(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_SGC120_R3(273, 5)))
            Parameter_array_SGC120_R3(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_SGC120_R3(274, 5)))
            Parameter_array_SGC120_R3(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 157)
            Parameter_array_SGC120_R3(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_SGC120_R3(276, 5)))
            Parameter_array_SGC120_R3(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_SGC120_R3(277, 5)))
            Parameter_array_SGC120_R3(278, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(288).Item(3), 157)
            Parameter_array_SGC120_R3(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_SGC120_R3(279, 5)))
            Parameter_array_SGC120_R3(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_SGC120_R3(280, 5)))
            Parameter_array_SGC120_R3(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_SGC120_R3(281, 5)))
            Parameter_array_SGC120_R3(282, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292).Item(3), 151)
            Parameter_array_SGC120_R3(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_SGC120_R3(283, 5)))
            Parameter_array_SGC120_R3(284, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(294).Item(3), 211)
            Parameter_array_SGC120_R3(285, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295).Item(3), 151)
            Parameter_array_SGC120_R3(286, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296).Item(3), 151)
            Parameter_array_SGC120_R3(287, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(297).Item(3), 151)
            Parameter_array_SGC120_R3(288, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(298).Item(3), 151)
            Parameter_array_SGC120_R3(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 151)
            Parameter_array_SGC120_R3(290, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(300).Item(3), 151)
            Parameter_array_SGC120_R3(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_SGC120_R3(291, 5)))
            Parameter_array_SGC120_R3(292, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 151)
            Parameter_array_SGC120_R3(293, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(303).Item(3), 151)
            Parameter_array_SGC120_R3(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_SGC120_R3(294, 5)))
            Parameter_array_SGC120_R3(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_SGC120_R3(295, 5)))
            Parameter_array_SGC120_R3(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 157)
            Parameter_array_SGC120_R3(297, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(307).Item(3), 212)
            Parameter_array_SGC120_R3(298, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308).Item(3) * Parameter_array_SGC120_R3(298, 5)))
            Parameter_array_SGC120_R3(299, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(309).Item(3), 157)
            Parameter_array_SGC120_R3(300, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(310).Item(3), 55)
            Parameter_array_SGC120_R3(301, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_SGC120_R3(301, 5)))
            Parameter_array_SGC120_R3(302, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312).Item(3), 157)
            Parameter_array_SGC120_R3(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313).Item(3), 55)
            Parameter_array_SGC120_R3(304, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_SGC120_R3(304, 5)))
            Parameter_array_SGC120_R3(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315).Item(3), 157)
            Parameter_array_SGC120_R3(306, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(316).Item(3), 55)
            Parameter_array_SGC120_R3(307, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_SGC120_R3(307, 5)))
            Parameter_array_SGC120_R3(308, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(318).Item(3), 157)
            Parameter_array_SGC120_R3(309, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(319).Item(3), 55)
            Parameter_array_SGC120_R3(310, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_SGC120_R3(310, 5)))
            Parameter_array_SGC120_R3(311, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(321).Item(3), 151)
            Parameter_array_SGC120_R3(312, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(322).Item(3) * Parameter_array_SGC120_R3(312, 5)))
            Parameter_array_SGC120_R3(313, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(323).Item(3), 151)
            Parameter_array_SGC120_R3(314, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_SGC120_R3(314, 5)))
            Parameter_array_SGC120_R3(315, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(325).Item(3), 157)
            Parameter_array_SGC120_R3(316, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_SGC120_R3(316, 5)))
            Parameter_array_SGC120_R3(317, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(327).Item(3), 151)
            Parameter_array_SGC120_R3(318, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(328).Item(3), 151)
            Parameter_array_SGC120_R3(319, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(329).Item(3), 165)
            Parameter_array_SGC120_R3(320, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_SGC120_R3(320, 5)))
            Parameter_array_SGC120_R3(321, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_SGC120_R3(321, 5)))
            Parameter_array_SGC120_R3(322, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_SGC120_R3(322, 5)))
            Parameter_array_SGC120_R3(323, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_SGC120_R3(323, 5)))
            Parameter_array_SGC120_R3(324, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(334).Item(3), 201)
            Parameter_array_SGC120_R3(325, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_SGC120_R3(325, 5)))
            Parameter_array_SGC120_R3(326, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(336).Item(3), 171)
            ' Like index 252, index 327 skips the column-5 factor. A cell of 7.5 stores 8 and 6.5
            ' stores 6.
            Parameter_array_SGC120_R3(327, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3)))
            Parameter_array_SGC120_R3(328, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_SGC120_R3(328, 5)))
            Parameter_array_SGC120_R3(329, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_SGC120_R3(329, 5)))
            Parameter_array_SGC120_R3(330, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_SGC120_R3(330, 5)))
            Parameter_array_SGC120_R3(331, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(341).Item(3) * Parameter_array_SGC120_R3(331, 5)))
            ' Index 333 is written before 332. The order has no effect, because neither entry
            ' reads the other.
            Parameter_array_SGC120_R3(333, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(343).Item(3), 213)
            Parameter_array_SGC120_R3(332, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(342).Item(3) * Parameter_array_SGC120_R3(332, 5)))
            Parameter_array_SGC120_R3(334, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(344).Item(3) * Parameter_array_SGC120_R3(334, 5)))
            Parameter_array_SGC120_R3(335, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(345).Item(3) * Parameter_array_SGC120_R3(335, 5)))
            Parameter_array_SGC120_R3(336, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(346).Item(3) * Parameter_array_SGC120_R3(336, 5)))
            Parameter_array_SGC120_R3(337, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_SGC120_R3(337, 5)))
            Parameter_array_SGC120_R3(338, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_SGC120_R3(338, 5)))
            Parameter_array_SGC120_R3(339, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * Parameter_array_SGC120_R3(339, 5)))
            Parameter_array_SGC120_R3(340, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_SGC120_R3(340, 5)))
            Parameter_array_SGC120_R3(341, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_SGC120_R3(341, 5)))
            Parameter_array_SGC120_R3(342, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * Parameter_array_SGC120_R3(342, 5)))
            ' Index 343 is the last array entry that this method fills from the table (row 353).
            Parameter_array_SGC120_R3(343, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(353).Item(3) * Parameter_array_SGC120_R3(343, 5)))

            ' Column 1 is made equal to column 0 for indices 0-343. Any index that the steps above
            ' did not write carries into column 1 whatever column 0 already held. This copy runs
            ' only if every conversion succeeded, so after a failed load the two columns can
            ' differ.
            For i As Integer = 0 To 343
                Parameter_array_SGC120_R3(i, 1) = Parameter_array_SGC120_R3(i, 0)
            Next

            ' All ten label slots are reset to exactly 32 spaces before any name is placed.
            ' Without this reset, characters of a longer name from an earlier load would survive
            ' around a shorter new one.
            For i As Integer = 0 To 9
                Aux_Inputs_Strings32(i) = "                                "
            Next

            ' The first label comes from row 25, one of the rows the repeated groups skipped.
            ' Calling ToString on a database null yields an empty string, and an empty name leaves
            ' the slot all spaces.
            name_text = frmMain.DataSet_string.Tables(0).Rows(25).Item(3).ToString()
            ' Centring: the start is 16 minus half the length, with CInt rounding half to even.
            ' For "PUMP" (4 characters), the start is 16 - 2 = 14, giving 14 spaces on each side.
            ' For "ALARM" (5 characters), 2.5 rounds to 2, so the start is 14, with 14 spaces
            ' before and 13 after. For 7 characters, 3.5 rounds to 4, so the start is 12.
            start_position = CInt(name_text.Length / 2)
            start_position = 16 - start_position
            ' Removing exactly as many spaces as the name is long, then inserting the name, keeps
            ' every slot at 32 characters. A name of 32 characters starts at 0 and fills the slot.
            ' A name of 33 or more makes Remove run past the end, which throws and returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString().Remove(start_position, name_text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString().Insert(start_position, name_text)
            ' Slot 1 is read from row 31 (group 1's skipped row) and centred the same way as slot
            ' 0.
            name_text = frmMain.DataSet_string.Tables(0).Rows(31).Item(3).ToString()
            start_position = CInt(name_text.Length / 2)
            start_position = 16 - start_position
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString().Remove(start_position, name_text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString().Insert(start_position, name_text)
            ' Slot 2 is read from row 37, the skipped row of group 2.
            name_text = frmMain.DataSet_string.Tables(0).Rows(37).Item(3).ToString()
            start_position = CInt(name_text.Length / 2)
            start_position = 16 - start_position
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString().Remove(start_position, name_text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString().Insert(start_position, name_text)
            ' Slot 3 is read from row 43, the skipped row of group 3.
            name_text = frmMain.DataSet_string.Tables(0).Rows(43).Item(3).ToString()
            start_position = CInt(name_text.Length / 2)
            start_position = 16 - start_position
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString().Remove(start_position, name_text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString().Insert(start_position, name_text)
            ' Slot 4 is read from row 49, the skipped row of group 4.
            name_text = frmMain.DataSet_string.Tables(0).Rows(49).Item(3).ToString()
            start_position = CInt(name_text.Length / 2)
            start_position = 16 - start_position
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString().Remove(start_position, name_text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString().Insert(start_position, name_text)
            ' Slot 5 is read from row 120, the row left out of the index 111-115 group.
            name_text = frmMain.DataSet_string.Tables(0).Rows(120).Item(3).ToString()
            start_position = CInt(name_text.Length / 2)
            start_position = 16 - start_position
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString().Remove(start_position, name_text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString().Insert(start_position, name_text)
            ' Slot 6 is read from row 56, the row left out of the index 49-53 group.
            name_text = frmMain.DataSet_string.Tables(0).Rows(56).Item(3).ToString()
            start_position = CInt(name_text.Length / 2)
            start_position = 16 - start_position
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString().Remove(start_position, name_text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString().Insert(start_position, name_text)
            ' Slot 7 is read from row 84, the row left out of the index 76-80 group.
            name_text = frmMain.DataSet_string.Tables(0).Rows(84).Item(3).ToString()
            start_position = CInt(name_text.Length / 2)
            start_position = 16 - start_position
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString().Remove(start_position, name_text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString().Insert(start_position, name_text)
            ' Slot 8 is read from row 148, the row left out of the index 138-142 group.
            name_text = frmMain.DataSet_string.Tables(0).Rows(148).Item(3).ToString()
            start_position = CInt(name_text.Length / 2)
            start_position = 16 - start_position
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString().Remove(start_position, name_text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString().Insert(start_position, name_text)
            ' Slot 9 is read from row 0, the first table row, which no numeric step reads.
            name_text = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString()
            start_position = CInt(name_text.Length / 2)
            start_position = 16 - start_position
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString().Remove(start_position, name_text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString().Insert(start_position, name_text)

        Catch ex As Exception
            ' Every failure lands here: an unparsable or empty number, an overflow in ToUInt16 or
            ' CInt, a missing row, or a name too long for 32 characters. Nothing is undone, so the
            ' array and the label slots may be only partly updated.
            Return False
        End Try

        ' Reached only after all numeric entries, the column-1 copy and all ten labels have been
        ' written.
        Return True
    End Function
#End Region

End Module
