' Copies the decoded parameter set for version 1.84 into the fourth column (index 3) of the first
' table of frmMain.DataSet_string, then binds that table to the grid on frmFinalise. Most table
' rows take their value from one row of the two-dimensional Parameter_array_1_84. The value is
' either the raw number in column 0 passed with a fixed second argument to GetStringFromInteger,
' that raw number divided by the divisor in column 5, the raw number divided by 100, or the raw
' number converted unchanged. Nine rows instead receive text from Aux_Inputs_Strings, and they
' fill gaps deliberately left between the parameter rows. Both arrays must be filled, and the
' table must already contain every row it indexes, before PrepareDatatable_1_84 is called.
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Management


Partial Module M_1100_R4

#Region "Prepare Datatable version 1.84"
    ''' <summary>
    ''' Returns True only when every assignment succeeds and the grid is bound, and returns False as
    ''' soon as any statement throws. The table needs at least 305 rows and a column at index 3.
    ''' Parameter_array_1_84 needs rows up to index 295 and, for the scaled rows, a column at index
    ''' 5. The target row follows one rule: row = parameter index + 1 + the number of
    ''' Aux_Inputs_Strings rows (29, 35, 41, 47, 53, 60, 92, 128) below it. For example, parameter
    ''' 89 goes to row 97 = 89 + 1 + 7, because seven of those rows lie below 97.
    ''' </summary>
    Public Function PrepareDatatable_1_84() As Boolean
        ' Any failure inside this block turns into a False return. That includes an index outside
        ' the table or the array, a zero divisor for an element type that throws on it, and a
        ' value that the DataColumn cannot convert to its type. Rows assigned before the failing
        ' statement keep their new values, so a False result can leave the table partly updated
        ' and the grid not rebound.
        Try
            ' The rename happens before any value is written, so even a run that returns False
            ' leaves the table named for version 1.84. Every later line reaches the table by
            ' position, Tables(0), and not by this name.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_84"
            '=== GENERATOR PARAMETERS ===
            ' Prepare Generator Settings

            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_1_84(0, 0), 193)
            ' A row written through GetStringFromInteger gets whatever that function returns for
            ' the raw value in column 0 and the fixed second argument. Only column 0 of the
            ' parameter row is read here, never the divisor in column 5. Rows sharing a second
            ' argument, such as 151, which appears throughout this method, go through the same
            ' call with only the raw value differing.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_84(1, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_1_84(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_84(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_1_84(4, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_1_84(5, 0), 149)
            ' The scaled form divides the raw value in column 0 by the divisor stored in column 5
            ' of the same parameter row. Each parameter therefore carries its own scale. With
            ' integral operands, Visual Basic's / gives a Double, so a raw 2305 with divisor 10
            ' stores 230.5 and not 230. A zero divisor then yields Infinity or NaN instead of
            ' throwing.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Parameter_array_1_84(6, 0) / Parameter_array_1_84(6, 5)
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_1_84(7, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_1_84(8, 0), 182)
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Parameter_array_1_84(9, 0) / Parameter_array_1_84(9, 5)
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_1_84(10, 0), 184)
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_1_84(11, 0), 198)
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_1_84(12, 0), 151)
            ' Row 14 must be written before the test that follows, because that test reads back
            ' the value just stored in this cell, not the raw parameter.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_1_84(13, 0), 200)

            ' The test compares the freshly stored result of GetStringFromInteger with second
            ' argument 200 against the exact text Weekly. Only that result sends parameter 14
            ' through the named conversion. Every other result, including the daily and monthly
            ' cases, stores the raw parameter as a plain number instead.
            If frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = "Weekly" Then
                ' For a weekly setting, parameter 14 becomes text through the second argument 199.
                ' Row 15 can therefore hold either a named value or a number, depending on row 14,
                ' and anything that later reads row 15 has to accept both forms.
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_1_84(14, 0), 199)
            Else ' Daily/monthly
                ' CDbl keeps the raw value unscaled, so a raw 15 is stored as 15.0, and the
                ' divisor in column 5 is ignored for this row.
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = CDbl(Parameter_array_1_84(14, 0))
            End If

            ' Rows 16 and 17 use a fixed divisor of 100 instead of column 5, so a raw 1250 becomes
            ' 12.5 whatever column 5 of parameters 15 and 16 holds. Rows 22 and 23 below repeat
            ' this.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Parameter_array_1_84(15, 0) / 100
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Parameter_array_1_84(16, 0) / 100
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_1_84(17, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_1_84(18, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_1_84(19, 0), 200)

            ' This repeats the dependency of rows 14 and 15: row 20 is written first and then read
            ' back to choose how parameter 20 is stored in row 21.
            If frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_1_84(20, 0), 199)
            Else ' Daily/monthly
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = CDbl(Parameter_array_1_84(20, 0))
            End If

            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Parameter_array_1_84(21, 0) / 100
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Parameter_array_1_84(22, 0) / 100
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_1_84(23, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_1_84(24, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Parameter_array_1_84(25, 0) / Parameter_array_1_84(25, 5)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Parameter_array_1_84(26, 0) / Parameter_array_1_84(26, 5)
            ' Generator configure
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_1_84(58, 0), 151)
            ' Parameter numbering jumps from 26 to 58 and row numbering from 27 to 65 in this
            ' block, and rows 28 to 64 are filled further down. The gap of seven between row and
            ' parameter here comes from the +1 plus the six Aux_Inputs_Strings rows 29, 35, 41,
            ' 47, 53 and 60 below row 65.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Parameter_array_1_84(59, 0) / Parameter_array_1_84(59, 5)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_1_84(60, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Parameter_array_1_84(61, 0) / Parameter_array_1_84(61, 5)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_1_84(62, 0), 157)
            ' Over Current
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_1_84(89, 0), 151)
            ' The gap between row and parameter is eight here (row 98 from parameter 90), because
            ' row 92, which also receives an Aux_Inputs_Strings entry, now lies below these rows.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Parameter_array_1_84(90, 0) / Parameter_array_1_84(90, 5)
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_1_84(91, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Parameter_array_1_84(92, 0) / Parameter_array_1_84(92, 5)
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Parameter_array_1_84(93, 0) / Parameter_array_1_84(93, 5)
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = GetStringFromInteger(Parameter_array_1_84(94, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Parameter_array_1_84(95, 0) / Parameter_array_1_84(95, 5)
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(Parameter_array_1_84(96, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(Parameter_array_1_84(97, 0), 204)
            ' Load Dependant Start
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = GetStringFromInteger(Parameter_array_1_84(124, 0), 151)
            ' From this block to the end, the gap is nine, because row 128 is the last
            ' Aux_Inputs_Strings row below it. Parameter 125 therefore goes to row 134.
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Parameter_array_1_84(125, 0) / Parameter_array_1_84(125, 5)
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = GetStringFromInteger(Parameter_array_1_84(126, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Parameter_array_1_84(127, 0) / Parameter_array_1_84(127, 5)
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = GetStringFromInteger(Parameter_array_1_84(128, 0), 157)

            ' Rows 28 to 64 repeat a group of second arguments 7, 166, 157 and 55 followed by a
            ' scaled value. The row right after each row converted with 7 is skipped, and those
            ' skipped rows receive Aux_Inputs_Strings entries at the end of the method. The row
            ' numbers here and the indexes used there have to stay in step, or a parameter would
            ' overwrite an auxiliary string or the reverse.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_1_84(27, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_1_84(28, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_1_84(29, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_1_84(30, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Parameter_array_1_84(31, 0) / Parameter_array_1_84(31, 5)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_1_84(32, 0), 7)

            ' Second group of the repeating pattern: parameters 33 to 37 go to rows 36 to 40, with
            ' row 35 left for Aux_Inputs_Strings(1).
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_1_84(33, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_1_84(34, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_1_84(35, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Parameter_array_1_84(36, 0) / Parameter_array_1_84(36, 5)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_1_84(37, 0), 7)

            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_1_84(38, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_1_84(39, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_1_84(40, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Parameter_array_1_84(41, 0) / Parameter_array_1_84(41, 5)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_1_84(42, 0), 7)

            ' Fourth group: parameters 43 to 47 go to rows 48 to 52, and row 53 after this group
            ' is left for Aux_Inputs_Strings(4).
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_1_84(43, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_1_84(44, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_1_84(45, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Parameter_array_1_84(46, 0) / Parameter_array_1_84(46, 5)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_1_84(47, 0), 7)


            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_1_84(48, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_1_84(49, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_1_84(50, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Parameter_array_1_84(51, 0) / Parameter_array_1_84(51, 5)

            ' This group breaks the six-row stride. After the scaled value in row 57, row 58 uses
            ' the second argument 57 and row 59 uses 7, so the next gap for Aux_Inputs_Strings is
            ' row 60, and the last group starts at row 61.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_1_84(52, 0), 57)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_1_84(53, 0), 7)


            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_1_84(54, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_1_84(55, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_1_84(56, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Parameter_array_1_84(57, 0) / Parameter_array_1_84(57, 5)


            '=== DATA STRINGS (alarm sections)

            'Frequency sections

            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_1_84(83, 0), 58)
            ' As in the earlier groups, this row converted with 7 is followed by a gap, row 92,
            ' which receives Aux_Inputs_Strings(7) at the end of the method. The next parameter
            ' therefore goes to row 93.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_1_84(84, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_1_84(85, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_1_84(86, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_1_84(87, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Parameter_array_1_84(88, 0) / Parameter_array_1_84(88, 5)

            'Voltage

            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_1_84(118, 0), 56)
            ' Row 128, right after this line, is left for Aux_Inputs_Strings(5). That is why
            ' parameter 120 goes to row 129 and not 128.
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array_1_84(119, 0), 7)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_1_84(120, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_1_84(121, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = GetStringFromInteger(Parameter_array_1_84(122, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Parameter_array_1_84(123, 0) / Parameter_array_1_84(123, 5)
            'Import/Export
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Parameter_array_1_84(63, 0) / Parameter_array_1_84(63, 5)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Parameter_array_1_84(64, 0) / Parameter_array_1_84(64, 5)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Parameter_array_1_84(65, 0) / Parameter_array_1_84(65, 5)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Parameter_array_1_84(66, 0) / Parameter_array_1_84(66, 5)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Parameter_array_1_84(67, 0) / Parameter_array_1_84(67, 5)
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Parameter_array_1_84(68, 0) / Parameter_array_1_84(68, 5)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Parameter_array_1_84(69, 0) / Parameter_array_1_84(69, 5)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Parameter_array_1_84(70, 0) / Parameter_array_1_84(70, 5)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Parameter_array_1_84(71, 0) / Parameter_array_1_84(71, 5)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Parameter_array_1_84(72, 0) / Parameter_array_1_84(72, 5)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Parameter_array_1_84(73, 0) / Parameter_array_1_84(73, 5)
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Parameter_array_1_84(74, 0) / Parameter_array_1_84(74, 5)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Parameter_array_1_84(75, 0) / Parameter_array_1_84(75, 5)
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Parameter_array_1_84(76, 0) / Parameter_array_1_84(76, 5)
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Parameter_array_1_84(77, 0) / Parameter_array_1_84(77, 5)
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Parameter_array_1_84(78, 0) / Parameter_array_1_84(78, 5)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Parameter_array_1_84(79, 0) / Parameter_array_1_84(79, 5)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Parameter_array_1_84(80, 0) / Parameter_array_1_84(80, 5)
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Parameter_array_1_84(81, 0) / Parameter_array_1_84(81, 5)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Parameter_array_1_84(82, 0) / Parameter_array_1_84(82, 5)
            'Short circuit

            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Parameter_array_1_84(98, 0) / Parameter_array_1_84(98, 5)
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Parameter_array_1_84(99, 0) / Parameter_array_1_84(99, 5)
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Parameter_array_1_84(100, 0) / Parameter_array_1_84(100, 5)
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Parameter_array_1_84(101, 0) / Parameter_array_1_84(101, 5)
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Parameter_array_1_84(102, 0) / Parameter_array_1_84(102, 5)
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Parameter_array_1_84(103, 0) / Parameter_array_1_84(103, 5)
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Parameter_array_1_84(104, 0) / Parameter_array_1_84(104, 5)
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Parameter_array_1_84(105, 0) / Parameter_array_1_84(105, 5)
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Parameter_array_1_84(106, 0) / Parameter_array_1_84(106, 5)
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Parameter_array_1_84(107, 0) / Parameter_array_1_84(107, 5)
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Parameter_array_1_84(108, 0) / Parameter_array_1_84(108, 5)
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Parameter_array_1_84(109, 0) / Parameter_array_1_84(109, 5)
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Parameter_array_1_84(110, 0) / Parameter_array_1_84(110, 5)
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Parameter_array_1_84(111, 0) / Parameter_array_1_84(111, 5)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Parameter_array_1_84(112, 0) / Parameter_array_1_84(112, 5)
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Parameter_array_1_84(113, 0) / Parameter_array_1_84(113, 5)
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Parameter_array_1_84(114, 0) / Parameter_array_1_84(114, 5)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Parameter_array_1_84(115, 0) / Parameter_array_1_84(115, 5)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Parameter_array_1_84(116, 0) / Parameter_array_1_84(116, 5)
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Parameter_array_1_84(117, 0) / Parameter_array_1_84(117, 5)

            'Overcurrent
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Parameter_array_1_84(129, 0) / Parameter_array_1_84(129, 5)
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Parameter_array_1_84(130, 0) / Parameter_array_1_84(130, 5)
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Parameter_array_1_84(131, 0) / Parameter_array_1_84(131, 5)
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Parameter_array_1_84(132, 0) / Parameter_array_1_84(132, 5)
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Parameter_array_1_84(133, 0) / Parameter_array_1_84(133, 5)
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Parameter_array_1_84(134, 0) / Parameter_array_1_84(134, 5)
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Parameter_array_1_84(135, 0) / Parameter_array_1_84(135, 5)
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Parameter_array_1_84(136, 0) / Parameter_array_1_84(136, 5)
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Parameter_array_1_84(137, 0) / Parameter_array_1_84(137, 5)
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Parameter_array_1_84(138, 0) / Parameter_array_1_84(138, 5)
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Parameter_array_1_84(139, 0) / Parameter_array_1_84(139, 5)
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Parameter_array_1_84(140, 0) / Parameter_array_1_84(140, 5)
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Parameter_array_1_84(141, 0) / Parameter_array_1_84(141, 5)
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Parameter_array_1_84(142, 0) / Parameter_array_1_84(142, 5)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Parameter_array_1_84(143, 0) / Parameter_array_1_84(143, 5)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Parameter_array_1_84(144, 0) / Parameter_array_1_84(144, 5)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Parameter_array_1_84(145, 0) / Parameter_array_1_84(145, 5)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Parameter_array_1_84(146, 0) / Parameter_array_1_84(146, 5)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Parameter_array_1_84(147, 0) / Parameter_array_1_84(147, 5)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Parameter_array_1_84(148, 0) / Parameter_array_1_84(148, 5)
            ' I/O settings
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_1_84(149, 0), 94)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_1_84(150, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_1_84(151, 0), 94)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_1_84(152, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_1_84(153, 0), 94)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_1_84(154, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = GetStringFromInteger(Parameter_array_1_84(155, 0), 94)
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_1_84(156, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = GetStringFromInteger(Parameter_array_1_84(157, 0), 94)
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = GetStringFromInteger(Parameter_array_1_84(158, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = GetStringFromInteger(Parameter_array_1_84(159, 0), 94)
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = GetStringFromInteger(Parameter_array_1_84(160, 0), 167)


            ' Parameters 161 to 177 fill rows 170 to 186 as scaled values. The blank line before
            ' row 178 does not change the mapping.
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Parameter_array_1_84(161, 0) / Parameter_array_1_84(161, 5)
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Parameter_array_1_84(162, 0) / Parameter_array_1_84(162, 5)
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Parameter_array_1_84(163, 0) / Parameter_array_1_84(163, 5)
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Parameter_array_1_84(164, 0) / Parameter_array_1_84(164, 5)
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Parameter_array_1_84(165, 0) / Parameter_array_1_84(165, 5)
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Parameter_array_1_84(166, 0) / Parameter_array_1_84(166, 5)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Parameter_array_1_84(167, 0) / Parameter_array_1_84(167, 5)
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Parameter_array_1_84(168, 0) / Parameter_array_1_84(168, 5)

            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Parameter_array_1_84(169, 0) / Parameter_array_1_84(169, 5)
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Parameter_array_1_84(170, 0) / Parameter_array_1_84(170, 5)
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Parameter_array_1_84(171, 0) / Parameter_array_1_84(171, 5)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Parameter_array_1_84(172, 0) / Parameter_array_1_84(172, 5)
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Parameter_array_1_84(173, 0) / Parameter_array_1_84(173, 5)
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Parameter_array_1_84(174, 0) / Parameter_array_1_84(174, 5)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Parameter_array_1_84(175, 0) / Parameter_array_1_84(175, 5)
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Parameter_array_1_84(176, 0) / Parameter_array_1_84(176, 5)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Parameter_array_1_84(177, 0) / Parameter_array_1_84(177, 5)
            ' From here on, the conversion changes from row to row, using the second arguments
            ' 168, 172 and 194, so each line has to be read on its own and not as part of a run.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_1_84(178, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_1_84(179, 0), 172)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_1_84(180, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Parameter_array_1_84(181, 0) / Parameter_array_1_84(181, 5)
            ' Unlike the other scaled rows, the quotient here goes through CStr before it is
            ' stored, so row 191 receives text formatted with the current culture. For example,
            ' 2305 over 100 becomes 23.05 or 23,05 depending on that culture's decimal separator.
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = CStr(Parameter_array_1_84(182, 0) / Parameter_array_1_84(182, 5))
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_1_84(183, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_1_84(184, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_1_84(185, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = GetStringFromInteger(Parameter_array_1_84(186, 0), 168)
            ' Rows 195 to 210 alternate a named value with second argument 168 and a scaled value.
            ' They pair parameters 186 and 187, 188 and 189, and so on up to 200 and 201.
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Parameter_array_1_84(187, 0) / Parameter_array_1_84(187, 5)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array_1_84(188, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Parameter_array_1_84(189, 0) / Parameter_array_1_84(189, 5)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_1_84(190, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Parameter_array_1_84(191, 0) / Parameter_array_1_84(191, 5)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_1_84(192, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Parameter_array_1_84(193, 0) / Parameter_array_1_84(193, 5)
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = GetStringFromInteger(Parameter_array_1_84(194, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Parameter_array_1_84(195, 0) / Parameter_array_1_84(195, 5)
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = GetStringFromInteger(Parameter_array_1_84(196, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Parameter_array_1_84(197, 0) / Parameter_array_1_84(197, 5)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(Parameter_array_1_84(198, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Parameter_array_1_84(199, 0) / Parameter_array_1_84(199, 5)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(Parameter_array_1_84(200, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Parameter_array_1_84(201, 0) / Parameter_array_1_84(201, 5)
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Parameter_array_1_84(202, 0) / Parameter_array_1_84(202, 5)

            ' Rows 213 and 214 are written before row 212. The order has no effect, because none
            ' of these cells is read back inside the method.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Parameter_array_1_84(204, 0) / Parameter_array_1_84(204, 5)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Parameter_array_1_84(205, 0) / Parameter_array_1_84(205, 5)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = GetStringFromInteger(Parameter_array_1_84(203, 0), 157)

            'Genset events
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Parameter_array_1_84(206, 0) / Parameter_array_1_84(206, 5)
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = GetStringFromInteger(Parameter_array_1_84(207, 0), 169)
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Parameter_array_1_84(208, 0) / Parameter_array_1_84(208, 5)
            'Analogue inputs
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Parameter_array_1_84(210, 0) / Parameter_array_1_84(210, 5)
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Parameter_array_1_84(211, 0) / Parameter_array_1_84(211, 5)
            ' Row 218 is also written after its neighbours 219 and 220, and, as with row 212,
            ' nothing in this method reads these cells, so the order has no effect.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = GetStringFromInteger(Parameter_array_1_84(209, 0), 157)
            'Automation

            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_1_84(212, 0), 157)
            ' The automation block mixes named values (mostly second argument 151, some 157, 175
            ' and 155) with scaled values, parameter by parameter. There is no repeating group to
            ' rely on.
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Parameter_array_1_84(213, 0) / Parameter_array_1_84(213, 5)
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Parameter_array_1_84(214, 0) / Parameter_array_1_84(214, 5)
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_1_84(215, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Parameter_array_1_84(216, 0) / Parameter_array_1_84(216, 5)
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_1_84(217, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_1_84(218, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_1_84(219, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_1_84(220, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_1_84(221, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Parameter_array_1_84(222, 0) / Parameter_array_1_84(222, 5)
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Parameter_array_1_84(223, 0) / Parameter_array_1_84(223, 5)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_1_84(224, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Parameter_array_1_84(225, 0) / Parameter_array_1_84(225, 5)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Parameter_array_1_84(226, 0) / Parameter_array_1_84(226, 5)
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_1_84(227, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Parameter_array_1_84(228, 0) / Parameter_array_1_84(228, 5)
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Parameter_array_1_84(229, 0) / Parameter_array_1_84(229, 5)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(Parameter_array_1_84(230, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Parameter_array_1_84(231, 0) / Parameter_array_1_84(231, 5)
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Parameter_array_1_84(232, 0) / Parameter_array_1_84(232, 5)
            ' Parameter 233 goes through CStr with no divisor, so a raw 42 becomes the text 42. It
            ' is the only row that stores an unscaled raw value as a string.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = CStr(Parameter_array_1_84(233, 0))
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = GetStringFromInteger(Parameter_array_1_84(234, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Parameter_array_1_84(235, 0) / Parameter_array_1_84(235, 5)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_1_84(236, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_1_84(237, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = GetStringFromInteger(Parameter_array_1_84(238, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Parameter_array_1_84(239, 0) / Parameter_array_1_84(239, 5)
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Parameter_array_1_84(240, 0) / Parameter_array_1_84(240, 5)
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Parameter_array_1_84(241, 0) / Parameter_array_1_84(241, 5)
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(Parameter_array_1_84(242, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Parameter_array_1_84(243, 0) / Parameter_array_1_84(243, 5)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(Parameter_array_1_84(244, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Parameter_array_1_84(245, 0) / Parameter_array_1_84(245, 5)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(Parameter_array_1_84(246, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Parameter_array_1_84(247, 0) / Parameter_array_1_84(247, 5)
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Parameter_array_1_84(248, 0) / Parameter_array_1_84(248, 5)
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Parameter_array_1_84(249, 0) / Parameter_array_1_84(249, 5)
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Parameter_array_1_84(250, 0) / Parameter_array_1_84(250, 5)
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Parameter_array_1_84(251, 0) / Parameter_array_1_84(251, 5)
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_1_84(252, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Parameter_array_1_84(253, 0) / Parameter_array_1_84(253, 5)
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Parameter_array_1_84(254, 0) / Parameter_array_1_84(254, 5)
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_1_84(255, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Parameter_array_1_84(256, 0) / Parameter_array_1_84(256, 5)
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Parameter_array_1_84(257, 0) / Parameter_array_1_84(257, 5)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = GetStringFromInteger(Parameter_array_1_84(258, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Parameter_array_1_84(259, 0) / Parameter_array_1_84(259, 5)
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Parameter_array_1_84(260, 0) / Parameter_array_1_84(260, 5)
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Parameter_array_1_84(261, 0) / Parameter_array_1_84(261, 5)
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = GetStringFromInteger(Parameter_array_1_84(262, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Parameter_array_1_84(263, 0) / Parameter_array_1_84(263, 5)
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_1_84(264, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Parameter_array_1_84(265, 0) / Parameter_array_1_84(265, 5)
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Parameter_array_1_84(266, 0) / Parameter_array_1_84(266, 5)
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Parameter_array_1_84(267, 0) / Parameter_array_1_84(267, 5)
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Parameter_array_1_84(268, 0) / Parameter_array_1_84(268, 5)
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = GetStringFromInteger(Parameter_array_1_84(269, 0), 201)
            ' CType to Double stores the raw value without using column 5, so a raw 60 becomes
            ' 60.0 even if parameter 270 has a divisor there. Between here and row 304, this
            ' unscaled form is mixed with scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = CType((Parameter_array_1_84(270, 0)), Double)
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(Parameter_array_1_84(271, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = CType((Parameter_array_1_84(272, 0)), Double)
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = CType((Parameter_array_1_84(273, 0)), Double)
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = CType((Parameter_array_1_84(274, 0)), Double)
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = CType((Parameter_array_1_84(275, 0)), Double)
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = CType((Parameter_array_1_84(276, 0)), Double)
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = GetStringFromInteger(Parameter_array_1_84(277, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = CType((Parameter_array_1_84(278, 0)), Double)
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = CType((Parameter_array_1_84(279, 0)), Double)
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Parameter_array_1_84(280, 0) / Parameter_array_1_84(280, 5)
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Parameter_array_1_84(281, 0) / Parameter_array_1_84(281, 5)
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Parameter_array_1_84(282, 0) / Parameter_array_1_84(282, 5)
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Parameter_array_1_84(283, 0) / Parameter_array_1_84(283, 5)
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Parameter_array_1_84(284, 0) / Parameter_array_1_84(284, 5)
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Parameter_array_1_84(285, 0) / Parameter_array_1_84(285, 5)
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Parameter_array_1_84(286, 0) / Parameter_array_1_84(286, 5)
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = CType((Parameter_array_1_84(287, 0)), Double)
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Parameter_array_1_84(288, 0) / Parameter_array_1_84(288, 5)
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Parameter_array_1_84(289, 0) / Parameter_array_1_84(289, 5)
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = Parameter_array_1_84(290, 0) / Parameter_array_1_84(290, 5)
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Parameter_array_1_84(291, 0) / Parameter_array_1_84(291, 5)
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Parameter_array_1_84(292, 0) / Parameter_array_1_84(292, 5)
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Parameter_array_1_84(293, 0) / Parameter_array_1_84(293, 5)
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Parameter_array_1_84(294, 0) / Parameter_array_1_84(294, 5)
            ' Parameter 295 in row 304 is the highest array index and the highest row read or
            ' written, so it sets the minimum sizes of both the array and the table for this
            ' method.
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = CType((Parameter_array_1_84(295, 0)), Double)

            ' AUX inputs
            ' Potential Free Inputs
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Aux_Inputs_Strings(7)

            ' Row 0 is the only row before the parameter rows and is filled from entry 8, so
            ' Aux_Inputs_Strings must have at least nine entries. It is written last, after every
            ' parameter row.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(8)

            ' Binding happens only after every assignment above has succeeded, so frmFinalise's
            ' grid is given this table only on a run that returns True. On a failed run, the
            ' DataSource keeps whatever it had before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' The exception object is discarded, so the caller learns only that preparation
            ' failed, not which row, parameter or conversion caused it.
            Return False
        End Try
        ' Reached only when no statement in the Try block threw, which means every row was written
        ' and the grid was bound.
        Return True
    End Function
#End Region

End Module
