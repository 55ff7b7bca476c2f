' Loads one device parameter set from the first table of frmMain.DataSet_string into the module's
' two-dimensional Parameter_array_GC1100_R6 and into the ten Aux_Inputs_Strings32 text slots. Each
' parameter index from 0 to 330 gets its column 0 value from column 3 of one table row. That value
' comes either from GetIntegerFromString with a per-parameter number or from scaling the cell by
' the factor already held in column 5 of the same array row, so column 5 must be filled before
' this runs. A few parameters decide how later ones are read, so their assignments must stay ahead
' of the tests that use them. Once every value is in, column 0 is copied to column 1 and ten text
' cells are centred into blank-padded strings.
Partial Module M_GC1100_R6
#Region "readFromFile_GC1100_R6()"
    ''' <summary>
    ''' Returns True only when every row read, conversion and string edit finishes; any exception
    ''' returns False instead. Rows 0 to 340 of the table are addressed directly, so a table with
    ''' fewer than 341 rows throws on the first missing row and fails the load. The row for a
    ''' parameter is its index plus a shift that grows from 1 to 10 through the method. The shift
    ''' grows because the rows holding text for Aux_Inputs_Strings32 are skipped by the numeric
    ''' reads.
    ''' </summary>
    Public Function ReadFromFile_GC1100_R6() As Boolean
        ' Nothing written before a failure is rolled back. If a read throws partway, the array
        ' keeps the new values up to that point and the old values after it.
        Try

            ' Indices 0 to 12 come from rows 1 to 13, row = index + 1. Row 0 is kept for the text
            ' placed in Aux_Inputs_Strings32(9). GetIntegerFromString gets the raw cell and a
            ' number that differs per parameter. Several parameters share the same number, for
            ' example 151.
            Parameter_array_GC1100_R6(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1)(3), 193)
            Parameter_array_GC1100_R6(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 151)
            Parameter_array_GC1100_R6(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 151)
            Parameter_array_GC1100_R6(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4)(3), 151)
            Parameter_array_GC1100_R6(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5)(3), 151)
            Parameter_array_GC1100_R6(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6)(3), 149)
            Parameter_array_GC1100_R6(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7)(3)) * Parameter_array_GC1100_R6(6, 5))
            Parameter_array_GC1100_R6(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8)(3), 151)
            Parameter_array_GC1100_R6(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9)(3), 182)
            ' Same scaled pattern as index 6; a factor of 0 in column 5 stores 0 whatever the cell
            ' holds.
            Parameter_array_GC1100_R6(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10)(3)) * Parameter_array_GC1100_R6(9, 5))

            Parameter_array_GC1100_R6(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11)(3), 184)
            Parameter_array_GC1100_R6(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12)(3), 198)
            Parameter_array_GC1100_R6(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13)(3), 151)
            ' Index 13 must be assigned before the test on the next line. Moving it below would
            ' test whatever value a previous load left there.
            Parameter_array_GC1100_R6(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14)(3), 200)
            ' When index 13 is exactly 1, row 15 goes through GetIntegerFromString. Any other
            ' value, including 0, treats row 15 as a number scaled by the column 5 factor of index
            ' 14.
            If Parameter_array_GC1100_R6(13, 0) = 1 Then
                Parameter_array_GC1100_R6(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15)(3), 199)
            Else
                Parameter_array_GC1100_R6(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15)(3)) * Parameter_array_GC1100_R6(14, 5))
            End If
            Parameter_array_GC1100_R6(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16)(3)) * Parameter_array_GC1100_R6(15, 5))
            Parameter_array_GC1100_R6(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17)(3)) * Parameter_array_GC1100_R6(16, 5))
            Parameter_array_GC1100_R6(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18)(3), 151)
            Parameter_array_GC1100_R6(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19)(3), 151)
            ' Index 19 is read here so the test below sees the current value, like the index 13 /
            ' 14 pair above.
            Parameter_array_GC1100_R6(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20)(3), 200)
            ' Same selector rule for index 20 from row 21: GetIntegerFromString when index 19 is
            ' 1, otherwise a scaled number.
            If Parameter_array_GC1100_R6(19, 0) = 1 Then
                Parameter_array_GC1100_R6(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21)(3), 199)
            Else
                Parameter_array_GC1100_R6(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21)(3)) * Parameter_array_GC1100_R6(20, 5))
            End If
            ' Indices 21 to 26 continue row = index + 1 up to row 27. This is the last row before
            ' the shift changes.
            Parameter_array_GC1100_R6(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22)(3)) * Parameter_array_GC1100_R6(21, 5))
            Parameter_array_GC1100_R6(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23)(3)) * Parameter_array_GC1100_R6(22, 5))
            Parameter_array_GC1100_R6(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24)(3), 151)
            Parameter_array_GC1100_R6(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25)(3), 151)
            Parameter_array_GC1100_R6(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26)(3)) * Parameter_array_GC1100_R6(25, 5))
            Parameter_array_GC1100_R6(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27)(3)) * Parameter_array_GC1100_R6(26, 5))
            ' Five blocks of five parameters each: indices 27+5I to 31+5I read rows 28+6I and
            ' 30+6I to 33+6I. Row 29+6I is skipped here because it holds the text later centred
            ' into Aux_Inputs_Strings32(I). Example: I = 4 fills indices 47 to 51 from rows 52 and
            ' 54 to 57, and row 53 goes to Aux_Inputs_Strings32(4).
            For I As Int32 = 0 To 4
                ' The first entry of each block takes the row just before the skipped text row.
                ' The other four entries take the four rows after it.
                Parameter_array_GC1100_R6(27 + (5 * I), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + (6 * I))(3), 14) '+strings & offset
                Parameter_array_GC1100_R6(28 + (5 * I), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + (6 * I))(3), 166) '+strings & offset
                Parameter_array_GC1100_R6(29 + (5 * I), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + (6 * I))(3), 157) '+strings & offset
                Parameter_array_GC1100_R6(30 + (5 * I), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + (6 * I))(3), 55) '+strings & offset
                Parameter_array_GC1100_R6(31 + (5 * I), 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + (6 * I))(3) * Parameter_array_GC1100_R6(31 + (5 * I), 5))
            Next I
            ' Four more blocks repeat the five-wide shape, each with a leading entry. Index n
            ' reads row r, n+1 reads r+1, row r+2 is skipped as text, and n+2 to n+5 read rows r+3
            ' to r+6. For this block row 128 is skipped and later centred into
            ' Aux_Inputs_Strings32(5).
            Parameter_array_GC1100_R6(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126)(3), 56) '+strings & offset
            Parameter_array_GC1100_R6(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127)(3), 14) '+strings & offset
            Parameter_array_GC1100_R6(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129)(3), 166) '+strings & offset
            Parameter_array_GC1100_R6(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(122, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131)(3), 55) '+strings & offset
            Parameter_array_GC1100_R6(123, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132)(3) * Parameter_array_GC1100_R6(123, 5)) '+strings & offset
            ' Indices 52 to 57 from rows 58 to 64. Row 60 is skipped here and later centred into
            ' Aux_Inputs_Strings32(6). Each index is written only once, so these blocks appearing
            ' out of index order changes nothing.
            Parameter_array_GC1100_R6(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58)(3), 57) '+strings & offset
            Parameter_array_GC1100_R6(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59)(3), 14) '+strings & offset
            Parameter_array_GC1100_R6(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61)(3), 166) '+strings & offset
            Parameter_array_GC1100_R6(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63)(3), 55) '+strings & offset
            Parameter_array_GC1100_R6(57, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64)(3) * Parameter_array_GC1100_R6(57, 5)) '+strings & offset
            ' Indices 83 to 88 from rows 90 to 96. Row 92 is skipped here and later centred into
            ' Aux_Inputs_Strings32(7).
            Parameter_array_GC1100_R6(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90)(3), 58) '+strings & offset
            Parameter_array_GC1100_R6(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91)(3), 14) '+strings & offset
            Parameter_array_GC1100_R6(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93)(3), 166) '+strings & offset
            Parameter_array_GC1100_R6(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95)(3), 55) '+strings & offset
            Parameter_array_GC1100_R6(88, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96)(3) * Parameter_array_GC1100_R6(88, 5)) '+strings & offset
            ' Index 149 is read here from row 158. Its value later chooses between the three
            ' branches for indices 160 to 179, so this line must stay above that test. Row 160 is
            ' skipped and later centred into Aux_Inputs_Strings32(8).
            Parameter_array_GC1100_R6(149, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158)(3), 78) '+strings & offset
            Parameter_array_GC1100_R6(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159)(3), 14) '+strings & offset
            Parameter_array_GC1100_R6(151, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(161)(3), 166) '+strings & offset
            Parameter_array_GC1100_R6(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(153, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(163)(3), 55) '+strings & offset
            Parameter_array_GC1100_R6(154, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164)(3) * Parameter_array_GC1100_R6(154, 5)) '+strings & offset
            ' Indices 58 to 62 from rows 65 to 69, row = index + 7. Entries read through
            ' GetIntegerFromString alternate with entries scaled by their column 5 factor.
            Parameter_array_GC1100_R6(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(59, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66)(3) * Parameter_array_GC1100_R6(59, 5)) '+strings & offset
            Parameter_array_GC1100_R6(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(61, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68)(3) * Parameter_array_GC1100_R6(61, 5)) '+strings & offset
            Parameter_array_GC1100_R6(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69)(3), 157) '+strings & offset
            ' Indices 89 to 97 from rows 97 to 105, row = index + 8, with the same mix of
            ' GetIntegerFromString entries and scaled entries.
            Parameter_array_GC1100_R6(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(90, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98)(3) * Parameter_array_GC1100_R6(90, 5)) '+strings & offset
            Parameter_array_GC1100_R6(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(92, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100)(3) * Parameter_array_GC1100_R6(92, 5)) '+strings & offset
            Parameter_array_GC1100_R6(93, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101)(3) * Parameter_array_GC1100_R6(93, 5)) '+strings & offset
            Parameter_array_GC1100_R6(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(95, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(103)(3) * Parameter_array_GC1100_R6(95, 5)) '+strings & offset
            Parameter_array_GC1100_R6(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105)(3), 204) '+strings & offset
            ' Indices 124 to 128 from rows 133 to 137, row = index + 9.
            Parameter_array_GC1100_R6(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(125, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134)(3) * Parameter_array_GC1100_R6(125, 5)) '+strings & offset
            Parameter_array_GC1100_R6(126, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(127, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(136)(3) * Parameter_array_GC1100_R6(127, 5)) '+strings & offset
            Parameter_array_GC1100_R6(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137)(3), 157) '+strings & offset
            ' Indices 155 to 159 from rows 165 to 169, row = index + 10. This is the same shift
            ' used for the long block from 192 onward.
            Parameter_array_GC1100_R6(155, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(165)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(156, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166)(3) * Parameter_array_GC1100_R6(156, 5)) '+strings & offset
            Parameter_array_GC1100_R6(157, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(167)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(158, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168)(3) * Parameter_array_GC1100_R6(158, 5)) '+strings & offset
            Parameter_array_GC1100_R6(159, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(169)(3), 157) '+strings & offset
            ' Six pairs: even indices 180 to 190 use GetIntegerFromString with 101, and odd
            ' indices 181 to 191 use it with 167. Rows 190 to 201 are read in order. Example: I =
            ' 5 fills 190 and 191 from rows 200 and 201.
            For I As Int32 = 0 To 5
                Parameter_array_GC1100_R6(180 + (2 * I), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190 + (2 * I))(3), 101) '+strings & offset
                Parameter_array_GC1100_R6(181 + (2 * I), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191 + (2 * I))(3), 167) '+strings & offset
            Next I
            ' Three interleaved tables of ten scaled pairs each fill indices 129 to 148 from rows
            ' 138 to 157, 63 to 82 from rows 70 to 89, and 98 to 117 from rows 106 to 125.
            ' Example: I = 9 writes 147 and 148 from rows 156 and 157, 81 and 82 from rows 88 and
            ' 89, and 116 and 117 from rows 124 and 125.
            For I As Int32 = 0 To 9
                ' Every entry in this loop goes through Convert.ToUInt16, so each scaled result is
                ' rounded and must fit 0 to 65535 or the load fails.
                Parameter_array_GC1100_R6(129 + (2 * I), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + (2 * I))(3)) * Parameter_array_GC1100_R6(129 + (2 * I), 5)) '+strings & offset
                Parameter_array_GC1100_R6(130 + (2 * I), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + (2 * I))(3)) * Parameter_array_GC1100_R6(130 + (2 * I), 5)) '+strings & offset
                Parameter_array_GC1100_R6(63 + (2 * I), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + (2 * I))(3)) * Parameter_array_GC1100_R6(63 + (2 * I), 5)) '+strings & offset
                Parameter_array_GC1100_R6(64 + (2 * I), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + (2 * I))(3)) * Parameter_array_GC1100_R6(64 + (2 * I), 5)) '+strings & offset
                Parameter_array_GC1100_R6(98 + (2 * I), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + (2 * I))(3)) * Parameter_array_GC1100_R6(98 + (2 * I), 5)) '+strings & offset
                Parameter_array_GC1100_R6(99 + (2 * I), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + (2 * I))(3)) * Parameter_array_GC1100_R6(99 + (2 * I), 5)) '+strings & offset
            Next I
            ' The value of index 149 picks how the ten pairs at 160 to 179 are read. 2 or 4 reads
            ' the even entry unscaled, 3 multiplies it by 10, and any other value writes fixed
            ' numbers without touching rows 170 to 189.
            If Parameter_array_GC1100_R6(149, 0) = 2 Or Parameter_array_GC1100_R6(149, 0) = 4 Then
                For I As Int32 = 0 To 9
                    ' In this branch the even entries ignore their column 5 factor and store the
                    ' cell rounded to a whole number. Example: "3.6" becomes 4. The odd entries
                    ' are still scaled by column 5.
                    Parameter_array_GC1100_R6(160 + (2 * I), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + (2 * I))(3))) '+strings & offset
                    Parameter_array_GC1100_R6(161 + (2 * I), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + (2 * I))(3)) * Parameter_array_GC1100_R6(161 + (2 * I), 5)) '+strings & offset
                Next I
            ElseIf Parameter_array_GC1100_R6(149, 0) = 3 Then
                For I As Int32 = 0 To 9
                    ' In this branch the even entries are multiplied by a fixed 10 instead of the
                    ' column 5 factor. Example: "3.6" becomes 36, and "0.25" gives 2.5, which
                    ' rounds to 2.
                    Parameter_array_GC1100_R6(160 + (2 * I), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170 + (2 * I))(3)) * 10) '+strings & offset
                    Parameter_array_GC1100_R6(161 + (2 * I), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171 + (2 * I))(3)) * Parameter_array_GC1100_R6(161 + (2 * I), 5)) '+strings & offset
                Next I
            Else
                ' Every other value of index 149, including 0, stores 40 and 100 in each of the
                ' ten pairs. Rows 170 to 189 are not read at all, so bad text in those rows cannot
                ' fail the load here.
                For I As Int32 = 0 To 9
                    Parameter_array_GC1100_R6(160 + (2 * I), 0) = 40
                    Parameter_array_GC1100_R6(161 + (2 * I), 0) = 100
                Next I
            End If
            ' #Configuration - capability Automatically extended parameters
            Parameter_array_GC1100_R6(192, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202)(3) * Parameter_array_GC1100_R6(192, 5)) '+strings & offset
            ' Indices 192 to 330 read rows 202 to 340, row = index + 10. Most entries use the
            ' late-bound multiply by column 5 with no 16-bit rounding. The others read through
            ' GetIntegerFromString with their own number.
            Parameter_array_GC1100_R6(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203)(3) * Parameter_array_GC1100_R6(193, 5)) '+strings & offset
            Parameter_array_GC1100_R6(194, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204)(3) * Parameter_array_GC1100_R6(194, 5)) '+strings & offset
            Parameter_array_GC1100_R6(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205)(3) * Parameter_array_GC1100_R6(195, 5)) '+strings & offset
            Parameter_array_GC1100_R6(196, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206)(3) * Parameter_array_GC1100_R6(196, 5)) '+strings & offset
            Parameter_array_GC1100_R6(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207)(3) * Parameter_array_GC1100_R6(197, 5)) '+strings & offset
            Parameter_array_GC1100_R6(198, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208)(3) * Parameter_array_GC1100_R6(198, 5)) '+strings & offset
            Parameter_array_GC1100_R6(199, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209)(3) * Parameter_array_GC1100_R6(199, 5)) '+strings & offset
            Parameter_array_GC1100_R6(200, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210)(3) * Parameter_array_GC1100_R6(200, 5)) '+strings & offset
            Parameter_array_GC1100_R6(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211)(3) * Parameter_array_GC1100_R6(201, 5)) '+strings & offset
            Parameter_array_GC1100_R6(202, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212)(3) * Parameter_array_GC1100_R6(202, 5)) '+strings & offset
            Parameter_array_GC1100_R6(203, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213)(3) * Parameter_array_GC1100_R6(203, 5)) '+strings & offset
            Parameter_array_GC1100_R6(204, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214)(3) * Parameter_array_GC1100_R6(204, 5)) '+strings & offset
            Parameter_array_GC1100_R6(205, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215)(3) * Parameter_array_GC1100_R6(205, 5)) '+strings & offset
            Parameter_array_GC1100_R6(206, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216)(3) * Parameter_array_GC1100_R6(206, 5)) '+strings & offset
            Parameter_array_GC1100_R6(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217)(3) * Parameter_array_GC1100_R6(207, 5)) '+strings & offset
            Parameter_array_GC1100_R6(208, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218)(3) * Parameter_array_GC1100_R6(208, 5)) '+strings & offset
            Parameter_array_GC1100_R6(209, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219)(3) * Parameter_array_GC1100_R6(209, 5)) '+strings & offset
            ' GetIntegerFromString entries in this block use several different numbers, such as
            ' 168, 172 and 194. Each number stays tied to its index, so moving a row means moving
            ' its number with it.
            Parameter_array_GC1100_R6(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220)(3), 168) '+strings & offset
            Parameter_array_GC1100_R6(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221)(3), 172) '+strings & offset
            Parameter_array_GC1100_R6(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222)(3), 194) '+strings & offset
            Parameter_array_GC1100_R6(213, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223)(3) * Parameter_array_GC1100_R6(213, 5)) '+strings & offset
            Parameter_array_GC1100_R6(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224)(3) * Parameter_array_GC1100_R6(214, 5)) '+strings & offset
            Parameter_array_GC1100_R6(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228)(3), 168) '+strings & offset
            Parameter_array_GC1100_R6(219, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229)(3) * Parameter_array_GC1100_R6(219, 5)) '+strings & offset
            Parameter_array_GC1100_R6(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230)(3), 168) '+strings & offset
            Parameter_array_GC1100_R6(221, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231)(3) * Parameter_array_GC1100_R6(221, 5)) '+strings & offset
            Parameter_array_GC1100_R6(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232)(3), 168) '+strings & offset
            Parameter_array_GC1100_R6(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233)(3) * Parameter_array_GC1100_R6(223, 5)) '+strings & offset
            Parameter_array_GC1100_R6(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234)(3), 168) '+strings & offset
            Parameter_array_GC1100_R6(225, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235)(3) * Parameter_array_GC1100_R6(225, 5)) '+strings & offset
            Parameter_array_GC1100_R6(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236)(3), 168) '+strings & offset
            Parameter_array_GC1100_R6(227, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237)(3) * Parameter_array_GC1100_R6(227, 5)) '+strings & offset
            Parameter_array_GC1100_R6(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238)(3), 168) '+strings & offset
            Parameter_array_GC1100_R6(229, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239)(3) * Parameter_array_GC1100_R6(229, 5)) '+strings & offset
            Parameter_array_GC1100_R6(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240)(3), 168) '+strings & offset
            Parameter_array_GC1100_R6(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241)(3) * Parameter_array_GC1100_R6(231, 5)) '+strings & offset
            Parameter_array_GC1100_R6(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242)(3), 168) '+strings & offset
            Parameter_array_GC1100_R6(233, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243)(3) * Parameter_array_GC1100_R6(233, 5)) '+strings & offset
            Parameter_array_GC1100_R6(234, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244)(3) * Parameter_array_GC1100_R6(234, 5)) '+strings & offset
            Parameter_array_GC1100_R6(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(236, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246)(3) * Parameter_array_GC1100_R6(236, 5)) '+strings & offset
            Parameter_array_GC1100_R6(237, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247)(3) * Parameter_array_GC1100_R6(237, 5)) '+strings & offset
            Parameter_array_GC1100_R6(238, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248)(3) * Parameter_array_GC1100_R6(238, 5)) '+strings & offset
            Parameter_array_GC1100_R6(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249)(3), 169) '+strings & offset
            Parameter_array_GC1100_R6(240, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250)(3) * Parameter_array_GC1100_R6(240, 5)) '+strings & offset
            Parameter_array_GC1100_R6(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(242, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252)(3) * Parameter_array_GC1100_R6(242, 5)) '+strings & offset
            Parameter_array_GC1100_R6(243, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253)(3) * Parameter_array_GC1100_R6(243, 5)) '+strings & offset
            Parameter_array_GC1100_R6(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(245, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255)(3) * Parameter_array_GC1100_R6(245, 5)) '+strings & offset
            Parameter_array_GC1100_R6(246, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256)(3) * Parameter_array_GC1100_R6(246, 5)) '+strings & offset
            Parameter_array_GC1100_R6(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(248, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258)(3) * Parameter_array_GC1100_R6(248, 5)) '+strings & offset
            Parameter_array_GC1100_R6(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260)(3), 194) '+strings & offset
            Parameter_array_GC1100_R6(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262)(3), 156) '+strings & offset
            Parameter_array_GC1100_R6(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(255, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265)(3) * Parameter_array_GC1100_R6(255, 5)) '+strings & offset
            Parameter_array_GC1100_R6(256, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266)(3) * Parameter_array_GC1100_R6(256, 5)) '+strings & offset
            Parameter_array_GC1100_R6(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(258, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268)(3) * Parameter_array_GC1100_R6(258, 5)) '+strings & offset
            Parameter_array_GC1100_R6(259, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269)(3) * Parameter_array_GC1100_R6(259, 5)) '+strings & offset
            Parameter_array_GC1100_R6(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(261, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271)(3) * Parameter_array_GC1100_R6(261, 5)) '+strings & offset
            Parameter_array_GC1100_R6(262, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272)(3) * Parameter_array_GC1100_R6(262, 5)) '+strings & offset
            Parameter_array_GC1100_R6(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(264, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274)(3) * Parameter_array_GC1100_R6(264, 5)) '+strings & offset
            Parameter_array_GC1100_R6(265, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275)(3) * Parameter_array_GC1100_R6(265, 5)) '+strings & offset
            Parameter_array_GC1100_R6(266, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276)(3)) '+strings & offset
            Parameter_array_GC1100_R6(267, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(268, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278)(3) * Parameter_array_GC1100_R6(268, 5)) '+strings & offset
            Parameter_array_GC1100_R6(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(279)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(281)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(272, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282)(3) * Parameter_array_GC1100_R6(272, 5)) '+strings & offset
            Parameter_array_GC1100_R6(273, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283)(3) * Parameter_array_GC1100_R6(273, 5)) '+strings & offset
            Parameter_array_GC1100_R6(274, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284)(3) * Parameter_array_GC1100_R6(274, 5)) '+strings & offset
            Parameter_array_GC1100_R6(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(276, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286)(3) * Parameter_array_GC1100_R6(276, 5)) '+strings & offset
            Parameter_array_GC1100_R6(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287)(3), 174) '+strings & offset
            Parameter_array_GC1100_R6(278, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288)(3) * Parameter_array_GC1100_R6(278, 5)) '+strings & offset
            Parameter_array_GC1100_R6(279, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289)(3) * Parameter_array_GC1100_R6(279, 5)) '+strings & offset
            Parameter_array_GC1100_R6(280, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291)(3) * Parameter_array_GC1100_R6(281, 5)) '+strings & offset
            Parameter_array_GC1100_R6(282, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292)(3) * Parameter_array_GC1100_R6(282, 5)) '+strings & offset
            Parameter_array_GC1100_R6(283, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293)(3) * Parameter_array_GC1100_R6(283, 5)) '+strings & offset
            Parameter_array_GC1100_R6(284, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294)(3) * Parameter_array_GC1100_R6(284, 5)) '+strings & offset
            Parameter_array_GC1100_R6(285, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295)(3) * Parameter_array_GC1100_R6(285, 5)) '+strings & offset
            Parameter_array_GC1100_R6(286, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(296)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(287, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297)(3) * Parameter_array_GC1100_R6(287, 5)) '+strings & offset
            Parameter_array_GC1100_R6(288, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298)(3) * Parameter_array_GC1100_R6(288, 5)) '+strings & offset
            Parameter_array_GC1100_R6(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(290, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300)(3) * Parameter_array_GC1100_R6(290, 5)) '+strings & offset
            Parameter_array_GC1100_R6(291, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301)(3) * Parameter_array_GC1100_R6(291, 5)) '+strings & offset
            Parameter_array_GC1100_R6(292, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302)(3), 157) '+strings & offset
            Parameter_array_GC1100_R6(293, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303)(3) * Parameter_array_GC1100_R6(293, 5)) '+strings & offset
            Parameter_array_GC1100_R6(294, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304)(3) * Parameter_array_GC1100_R6(294, 5)) '+strings & offset
            Parameter_array_GC1100_R6(295, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305)(3) * Parameter_array_GC1100_R6(295, 5)) '+strings & offset
            Parameter_array_GC1100_R6(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306)(3), 151) '+strings & offset
            Parameter_array_GC1100_R6(297, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307)(3) * Parameter_array_GC1100_R6(297, 5)) '+strings & offset
            ' The GetIntegerFromString entries here and below use the numbers 165, 201, 171 and
            ' 202, each tied to its own index.
            Parameter_array_GC1100_R6(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308)(3), 165) '+strings & offset
            Parameter_array_GC1100_R6(299, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309)(3) * Parameter_array_GC1100_R6(299, 5)) '+strings & offset
            Parameter_array_GC1100_R6(300, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310)(3) * Parameter_array_GC1100_R6(300, 5)) '+strings & offset
            Parameter_array_GC1100_R6(301, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311)(3) * Parameter_array_GC1100_R6(301, 5)) '+strings & offset
            Parameter_array_GC1100_R6(302, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(312)(3) * Parameter_array_GC1100_R6(302, 5)) '+strings & offset
            Parameter_array_GC1100_R6(303, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(313)(3), 201) '+strings & offset
            Parameter_array_GC1100_R6(304, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314)(3) * Parameter_array_GC1100_R6(304, 5)) '+strings & offset
            Parameter_array_GC1100_R6(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315)(3), 171) '+strings & offset
            ' Index 306, like 266, takes the cell value unscaled and does not use its column 5
            ' factor.
            Parameter_array_GC1100_R6(306, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316)(3)) '+strings & offset
            Parameter_array_GC1100_R6(307, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317)(3) * Parameter_array_GC1100_R6(307, 5)) '+strings & offset
            Parameter_array_GC1100_R6(308, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318)(3) * Parameter_array_GC1100_R6(308, 5)) '+strings & offset
            Parameter_array_GC1100_R6(309, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319)(3) * Parameter_array_GC1100_R6(309, 5)) '+strings & offset
            Parameter_array_GC1100_R6(310, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320)(3) * Parameter_array_GC1100_R6(310, 5)) '+strings & offset
            ' Index 312 is written before 311. Each reads only its own row (322 and 321), so this
            ' order has no effect on the results.
            Parameter_array_GC1100_R6(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322)(3), 202) '+strings & offset
            Parameter_array_GC1100_R6(311, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321)(3) * Parameter_array_GC1100_R6(311, 5)) '+strings & offset
            Parameter_array_GC1100_R6(313, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323)(3) * Parameter_array_GC1100_R6(313, 5)) '+strings & offset
            Parameter_array_GC1100_R6(314, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324)(3) * Parameter_array_GC1100_R6(314, 5)) '+strings & offset
            Parameter_array_GC1100_R6(315, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(325)(3) * Parameter_array_GC1100_R6(315, 5)) '+strings & offset
            Parameter_array_GC1100_R6(316, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326)(3) * Parameter_array_GC1100_R6(316, 5)) '+strings & offset
            Parameter_array_GC1100_R6(317, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(327)(3) * Parameter_array_GC1100_R6(317, 5)) '+strings & offset
            Parameter_array_GC1100_R6(318, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(328)(3) * Parameter_array_GC1100_R6(318, 5)) '+strings & offset
            Parameter_array_GC1100_R6(319, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329)(3) * Parameter_array_GC1100_R6(319, 5)) '+strings & offset
            Parameter_array_GC1100_R6(320, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330)(3) * Parameter_array_GC1100_R6(320, 5)) '+strings & offset
            Parameter_array_GC1100_R6(321, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331)(3) * Parameter_array_GC1100_R6(321, 5)) '+strings & offset
            Parameter_array_GC1100_R6(322, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332)(3) * Parameter_array_GC1100_R6(322, 5)) '+strings & offset
            Parameter_array_GC1100_R6(323, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333)(3) * Parameter_array_GC1100_R6(323, 5)) '+strings & offset
            Parameter_array_GC1100_R6(324, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334)(3) * Parameter_array_GC1100_R6(324, 5)) '+strings & offset
            Parameter_array_GC1100_R6(325, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335)(3) * Parameter_array_GC1100_R6(325, 5)) '+strings & offset
            Parameter_array_GC1100_R6(326, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336)(3) * Parameter_array_GC1100_R6(326, 5)) '+strings & offset
            Parameter_array_GC1100_R6(327, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337)(3) * Parameter_array_GC1100_R6(327, 5)) '+strings & offset
            Parameter_array_GC1100_R6(328, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338)(3) * Parameter_array_GC1100_R6(328, 5)) '+strings & offset
            Parameter_array_GC1100_R6(329, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339)(3) * Parameter_array_GC1100_R6(329, 5)) '+strings & offset
            ' Index 330 from row 340 is the last numeric read. Row 340 is the highest row this
            ' method needs.
            Parameter_array_GC1100_R6(330, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340)(3) * Parameter_array_GC1100_R6(330, 5)) '+strings & offset
            ' After every read above succeeds, column 1 of indices 0 to 330 gets the same value as
            ' column 0. Each of those indices is assigned above, so the two columns match for all
            ' 331 entries. If a read above throws, this copy never runs, and column 1 keeps its
            ' earlier values while column 0 is partly new.
            For j = 0 To 330
                Parameter_array_GC1100_R6(j, 1) = Parameter_array_GC1100_R6(j, 0)
            Next
            'Number Of Auxiliary Strings32
            For J = 0 To 9
                ' Each of the ten slots is reset to the same blank literal. Text from an earlier
                ' load cannot survive, and every slot starts at the fixed width the Remove /
                ' Insert pairs below rely on.
                Aux_Inputs_Strings32(J) = "                                "
            Next
            ' A holds the cell text for one slot at a time. ToString turns the cell object into
            ' text before the length arithmetic.
            Dim A As String
            A = frmMain.DataSet_string.Tables(0).Rows(29)(3).ToString
            ' A.Length / 2 is a floating-point division, and assigning it to an Integer rounds to
            ' nearest with ties to even. Example: length 4 gives 2, length 5 gives 2.5 rounded to
            ' 2, and length 7 gives 3.5 rounded to 4.
            Dim StringLenght As Integer = A.Length / 2
            ' The start position is 16 minus half the text length, which centres the text around
            ' position 16 of the blank slot. Example: "ABCD" starts at 14 and fills positions 14
            ' to 17.
            StringLenght = 16 - (StringLenght)
            ' Remove takes out exactly A.Length spaces at the start position, and the Insert below
            ' puts A back there, so the slot keeps its total length. An empty cell gives start 16,
            ' removes nothing and leaves the slot blank. If start plus A.Length is past the end of
            ' the slot, Remove throws ArgumentOutOfRangeException. The function then returns False
            ' even though the parameter array is already fully loaded.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(StringLenght, A.Length)
            ' Inserting at the same position that was just cleared places A over the removed
            ' spaces, so the padding on both sides stays as it was.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(StringLenght, A)
            ' Row 35 is the text row skipped by the five-block loop when I = 1. The same centring
            ' steps are applied to it for Aux_Inputs_Strings32(1).
            A = frmMain.DataSet_string.Tables(0).Rows(35)(3).ToString
            StringLenght = A.Length / 2
            StringLenght = 16 - (StringLenght)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(StringLenght, A.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(StringLenght, A)
            ' Row 41 is the text row skipped when I = 2, centred into Aux_Inputs_Strings32(2).
            A = frmMain.DataSet_string.Tables(0).Rows(41)(3).ToString
            StringLenght = A.Length / 2
            StringLenght = 16 - (StringLenght)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(StringLenght, A.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(StringLenght, A)
            ' Row 47 is the text row skipped when I = 3, centred into Aux_Inputs_Strings32(3).
            A = frmMain.DataSet_string.Tables(0).Rows(47)(3).ToString
            StringLenght = A.Length / 2
            StringLenght = 16 - (StringLenght)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(StringLenght, A.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(StringLenght, A)
            ' Row 53 is the text row skipped when I = 4, centred into Aux_Inputs_Strings32(4).
            A = frmMain.DataSet_string.Tables(0).Rows(53)(3).ToString
            StringLenght = A.Length / 2
            StringLenght = 16 - (StringLenght)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(StringLenght, A.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(StringLenght, A)
            ' Row 128 is the row skipped in the block that starts at index 118, centred into
            ' Aux_Inputs_Strings32(5).
            A = frmMain.DataSet_string.Tables(0).Rows(128)(3).ToString
            StringLenght = A.Length / 2
            StringLenght = 16 - (StringLenght)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(StringLenght, A.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(StringLenght, A)
            ' Row 60 is the row skipped in the block for indices 52 to 57, centred into
            ' Aux_Inputs_Strings32(6).
            A = frmMain.DataSet_string.Tables(0).Rows(60)(3).ToString
            StringLenght = A.Length / 2
            StringLenght = 16 - (StringLenght)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(StringLenght, A.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(StringLenght, A)
            ' Row 92 is the row skipped in the block for indices 83 to 88, centred into
            ' Aux_Inputs_Strings32(7).
            A = frmMain.DataSet_string.Tables(0).Rows(92)(3).ToString
            StringLenght = A.Length / 2
            StringLenght = 16 - (StringLenght)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(StringLenght, A.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(StringLenght, A)
            ' Row 160 is the row skipped in the block that starts at index 149, centred into
            ' Aux_Inputs_Strings32(8).
            A = frmMain.DataSet_string.Tables(0).Rows(160)(3).ToString
            StringLenght = A.Length / 2
            StringLenght = 16 - (StringLenght)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(StringLenght, A.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(StringLenght, A)
            ' Row 0 is never used by the numeric reads, which start at row 1. Its text is centred
            ' into the last slot, Aux_Inputs_Strings32(9).
            A = frmMain.DataSet_string.Tables(0).Rows(0)(3).ToString
            StringLenght = A.Length / 2
            StringLenght = 16 - (StringLenght)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(StringLenght, A.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(StringLenght, A)
        Catch ex As Exception
            ' The exception is dropped without being logged or rethrown. Callers only see False
            ' and cannot tell which row or step failed.
            Return False
        End Try
        ' Reached only when every statement in the Try block has finished, including all ten
        ' string placements.
        Return True
    End Function
#End Region

End Module
