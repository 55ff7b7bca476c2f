' Fills the shared Parameter_array_SGC110_R2 and the ten Aux_Inputs_Strings32 labels from the text
' settings held in column 3 of the first table of frmMain.DataSet_string. Each array entry is tied
' to one fixed row. Integer-coded settings go through GetIntegerFromString, while numeric ones are
' parsed as Double and multiplied by the factor already stored in column 5 of the same array
' entry. A few entries depend on values loaded earlier in the same pass: indices 12, 18 and 137
' decide whether, and how, later rows are read, so the order of the reads matters. After all
' numeric entries load, column 0 is copied into column 1, and ten rows of text are then centred
' into 32-character labels, with True or False returned to show whether every step completed.
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading.Thread
Partial Module M_SGC110__R2

    ''' <summary>
    ''' Returns True only when every row was found, every conversion fitted and all ten labels were
    ''' placed. DataSet_string must already be filled, with at least 353 rows in table 0, because
    ''' the highest row read is 352. Column 5 of each scaled array entry must already hold its
    ''' factor, because this function reads that column but never writes it.
    ''' </summary>
    Public Function ReadFromFile_SGC110_R2() As Boolean
        ' Any exception from a row lookup, a text-to-number conversion, a UInt16 overflow or a
        ' label Remove lands in the Catch and yields False. Nothing is rolled back, so entries
        ' written before the failing line keep their new values while later ones keep whatever
        ' they held before.
        Try
            ' In this opening block the array index is one less than the row: index 0 comes from
            ' row 1 and index 22 from row 23. Row 0 is not read as a setting here; it is read only
            ' at the end as the tenth label. Integer settings pass the cell plus a number chosen
            ' per line to GetIntegerFromString.
            Parameter_array_SGC110_R2(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193) ' 'System ID [Int] = 0 - 999;
            Parameter_array_SGC110_R2(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151) 'System Language: 0 = English; 1 = Chinese; 2 = German; 3 = French; 4 = Turkish
            Parameter_array_SGC110_R2(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151) 'Load share IOA ID [Int] %c 0 - 15;
            Parameter_array_SGC110_R2(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151) 'Unit ID in load share line [Int] %c 0 - 17;
            Parameter_array_SGC110_R2(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 149) 'Number of Gensets to run [Int] %c 0 - 18;
            ' Scaled settings multiply the parsed cell by the factor in column 5 of the same
            ' entry. Convert.ToUInt16 then rounds halves to even and throws OverflowException
            ' outside 0 to 65535. With a factor of 10, a cell of 12.25 gives 122.5 and is stored
            ' as 122, while a cell of 7000 gives 70000 and makes the whole load return False.
            Parameter_array_SGC110_R2(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)) * Parameter_array_SGC110_R2(5, 5)) 'Nominal Generator kW at PF = 0.8 [Int] %c 1 - 32000; 10 x
            Parameter_array_SGC110_R2(6, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 151) 'Nominal Power Format %c 0 - 9;
            Parameter_array_SGC110_R2(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 182) 'Nominal Current: 1 0 - 32000;
            Parameter_array_SGC110_R2(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(9).Item(3)) * Parameter_array_SGC110_R2(8, 5)) 'Nominal Differential Current: 0 0 - 60000; 10 x
            ' The row here, and the array index on the next line, come from
            ' NumberOfAuxiliaryStings instead of a literal. The neighbouring lines follow row =
            ' index + 1, so changing that shared value moves which row feeds index 9 and which
            ' entry receives row 11.
            Parameter_array_SGC110_R2(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 184) 'Language Selection %c 0 - 5;  10
            Parameter_array_SGC110_R2(NumberOfAuxiliaryStings, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 198) 'Synch. Type %c 0 - 3; 10
            Parameter_array_SGC110_R2(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 151) 'Startup System %c 0 - 5; 10
            Parameter_array_SGC110_R2(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 200) 'Startup Menu % c 0 - 2; 10
            ' Startup Level depends on Startup Menu. Index 12 must already be loaded before this
            ' test, and when it holds 0 the level row is not used.
            If Parameter_array_SGC110_R2(12, 0) = 0 Then
                ' Forcing 0 means row 14 is neither parsed nor range-checked in this case, so any
                ' text in it cannot fail the load.
                Parameter_array_SGC110_R2(13, 0) = 0 'Startup Level [Int] %c 0 - 60000; 10 x ??? %c
            Else
                Parameter_array_SGC110_R2(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_SGC110_R2(13, 5)) 'Startup Level [Int] %c 0 - 60000; 10 x ??? %c
            End If

            ' Unlike indices 13 and 19, these two levels are read unconditionally, so rows 15 and
            ' 16 must always parse as numbers and fit UInt16 after scaling.
            Parameter_array_SGC110_R2(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_SGC110_R2(14, 5)) 'Blackout kW level [Int] %c 0 - 32000;10 x
            Parameter_array_SGC110_R2(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_SGC110_R2(15, 5)) 'Power - To Be Decided Level [Int] %c 0 - 32000;10 x
            Parameter_array_SGC110_R2(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 151) 'Source Telephone No [Int][4] %c 0 - 9; 10
            Parameter_array_SGC110_R2(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151) 'Dest. Telephone No [Int][4] %c 0 - 9; 10
            Parameter_array_SGC110_R2(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 200) 'Blackout Sensor % c 0 - 2; % c 10
            ' This follows the same pattern as Startup Level: a Blackout Sensor value of 0 at
            ' index 18 makes index 19 zero without reading row 20.
            If Parameter_array_SGC110_R2(18, 0) = 0 Then
                Parameter_array_SGC110_R2(19, 0) = 0
            Else
                ' Only a non-zero sensor value reaches this conversion, so a non-numeric row 20
                ' fails the load only in that case.
                Parameter_array_SGC110_R2(19, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(20).Item(3)) * Parameter_array_SGC110_R2(19, 5)) 'Blackout Sensor Level [Int] %c 0 - 60000; %c 10 x
            End If

            Parameter_array_SGC110_R2(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_SGC110_R2(20, 5)) 'Blackout Current protection Level [Int] %c 10 - 60000; %c 10 x
            Parameter_array_SGC110_R2(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_SGC110_R2(21, 5)) 'Fuse Failure Current Level [Int] %c 00 - 60000; %c 10 x
            ' Index 22 is the last entry of the opening block. Indices 23 to 47 come from the loop
            ' below, which no longer follows row = index + 1.
            Parameter_array_SGC110_R2(22, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23).Item(3), 151) 'Start Mode Setting %c 0 - 1; 10

            ' The loop fills five groups of five entries, and each group spans six rows. The array
            ' index steps by 5 and the row by 6 because the second row of each group (25 + 6 * I)
            ' is a text label, read at the end into Aux_Inputs_Strings32(I). For I = 2 the loop
            ' fills indices 33 to 37 from rows 36, 38, 39, 40 and 41, leaving row 37 for the third
            ' label.
            For I = 0 To 4
                ' Within a group the settings pass 43, 166, 157 and 55 to GetIntegerFromString and
                ' end with one scaled value. The standalone groups below repeat that same sequence
                ' after one extra leading setting.
                Parameter_array_SGC110_R2(23 + 5 * I, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 6 * I).Item(3), 43) 'IOA unit status 0 - 16;
                Parameter_array_SGC110_R2(24 + 5 * I, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26 + 6 * I).Item(3), 166) 'Constant Speed level change %c 0 - 5; 10
                Parameter_array_SGC110_R2(25 + 5 * I, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + 6 * I).Item(3), 157) '%c 0 - 5; 10
                Parameter_array_SGC110_R2(26 + 5 * I, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * I).Item(3), 55) '%c 0 - 3;
                ' This form multiplies the raw cell object by the factor before converting,
                ' relying on late-bound arithmetic to turn the text into a number. It converts
                ' only to Double, so, unlike the ToUInt16 lines, no 0 to 65535 check happens
                ' before the store.
                Parameter_array_SGC110_R2(27 + 5 * I, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * I).Item(3) * Parameter_array_SGC110_R2(27 + 5 * I, 5)) 'kW [Int] %c 0 - 60000; x 10
            Next

            ' Indices 110 to 115 form a six-entry group: one extra leading setting from row 118,
            ' then the loop's five-setting shape from row 119 and rows 121 to 124. Row 120 is
            ' skipped here because it becomes Aux_Inputs_Strings32(5).
            Parameter_array_SGC110_R2(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118).Item(3), 56)
            Parameter_array_SGC110_R2(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119).Item(3), 43)
            Parameter_array_SGC110_R2(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 166)
            Parameter_array_SGC110_R2(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 157)
            Parameter_array_SGC110_R2(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(123).Item(3), 55)
            Parameter_array_SGC110_R2(115, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(124).Item(3) * Parameter_array_SGC110_R2(115, 5))

            ' The same six-entry shape fills indices 48 to 53 from rows 54, 55 and 57 to 60. Row
            ' 56 becomes Aux_Inputs_Strings32(6).
            Parameter_array_SGC110_R2(48, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(54).Item(3), 88)
            Parameter_array_SGC110_R2(49, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(55).Item(3), 43)
            Parameter_array_SGC110_R2(50, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57).Item(3), 166)
            Parameter_array_SGC110_R2(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 157)
            Parameter_array_SGC110_R2(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 55)
            Parameter_array_SGC110_R2(53, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(60).Item(3) * Parameter_array_SGC110_R2(53, 5))

            ' Indices 75 to 80 come from rows 82, 83 and 85 to 88. Row 84 becomes
            ' Aux_Inputs_Strings32(7).
            Parameter_array_SGC110_R2(75, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82).Item(3), 58)
            Parameter_array_SGC110_R2(76, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(83).Item(3), 43)
            Parameter_array_SGC110_R2(77, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85).Item(3), 166)
            Parameter_array_SGC110_R2(78, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(86).Item(3), 157)
            Parameter_array_SGC110_R2(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87).Item(3), 55)
            Parameter_array_SGC110_R2(80, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88).Item(3) * Parameter_array_SGC110_R2(80, 5))

            ' Indices 137 to 142 come from rows 146, 147 and 149 to 152, and row 148 becomes
            ' Aux_Inputs_Strings32(8). The value at index 137 also selects how indices 148 to 167
            ' are filled further down, so this line must run before that branch.
            Parameter_array_SGC110_R2(137, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146).Item(3), 78)
            Parameter_array_SGC110_R2(138, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(147).Item(3), 43)
            Parameter_array_SGC110_R2(139, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(149).Item(3), 166)
            Parameter_array_SGC110_R2(140, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(150).Item(3), 157)
            Parameter_array_SGC110_R2(141, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(151).Item(3), 55)
            Parameter_array_SGC110_R2(142, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(152).Item(3) * Parameter_array_SGC110_R2(142, 5))

            ' The remaining single settings are ordered by group rather than by index. The
            ' index-to-row offset differs per group: index 54 reads row 61, index 81 row 89, index
            ' 116 row 125 and index 143 row 153.
            Parameter_array_SGC110_R2(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 157)
            Parameter_array_SGC110_R2(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 151)
            Parameter_array_SGC110_R2(82, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(90).Item(3) * Parameter_array_SGC110_R2(82, 5))
            ' The entries in this stretch alternate an integer setting and a scaled value. The
            ' scaled ones use the Double-only form, so they carry no UInt16 range check.
            Parameter_array_SGC110_R2(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 151)
            Parameter_array_SGC110_R2(84, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(92).Item(3) * Parameter_array_SGC110_R2(84, 5))
            Parameter_array_SGC110_R2(85, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(93).Item(3) * Parameter_array_SGC110_R2(85, 5))
            Parameter_array_SGC110_R2(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 151)
            Parameter_array_SGC110_R2(87, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_SGC110_R2(87, 5))
            Parameter_array_SGC110_R2(88, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96).Item(3), 157)
            Parameter_array_SGC110_R2(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 204)
            Parameter_array_SGC110_R2(116, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 157)
            Parameter_array_SGC110_R2(143, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153).Item(3), 151)
            Parameter_array_SGC110_R2(144, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(154).Item(3) * Parameter_array_SGC110_R2(144, 5))
            Parameter_array_SGC110_R2(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(155).Item(3), 151)
            Parameter_array_SGC110_R2(146, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(156).Item(3) * Parameter_array_SGC110_R2(146, 5))
            Parameter_array_SGC110_R2(147, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 157)

            ' This loop fills six pairs at indices 168 to 179 from rows 178 to 189, so row = index
            ' + 10. For I = 3 the pair is indices 174 and 175, read from rows 184 and 185.
            For I = 0 To 5
                Parameter_array_SGC110_R2(168 + 2 * I, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178 + 2 * I).Item(3), 140)
                Parameter_array_SGC110_R2(169 + 2 * I, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(179 + 2 * I).Item(3), 167)
            Next
            ' Three series of ten pairs load in one pass: indices 117 to 136 from rows 126 to 145,
            ' indices 55 to 74 from rows 62 to 81, and indices 90 to 109 from rows 98 to 117. For
            ' I = 9 the last pairs are 135 and 136, 73 and 74, and 108 and 109.
            For I = 0 To 9
                Parameter_array_SGC110_R2(117 + 2 * I, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(126 + 2 * I).Item(3)) * Parameter_array_SGC110_R2(117 + 2 * I, 5))
                Parameter_array_SGC110_R2(118 + 2 * I, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127 + 2 * I).Item(3)) * Parameter_array_SGC110_R2(118 + 2 * I, 5))
                ' In this series only the first value of each pair is scaled by its column 5
                ' factor.
                Parameter_array_SGC110_R2(55 + 2 * I, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(62 + 2 * I).Item(3)) * Parameter_array_SGC110_R2(55 + 2 * I, 5))
                ' The second value of each pair in this series gets 273 added instead of being
                ' multiplied, and column 5 is not consulted. A cell of 25 stores 298, while a cell
                ' of -300 gives -27, makes ToUInt16 overflow and fails the load.
                Parameter_array_SGC110_R2(56 + 2 * I, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(63 + 2 * I).Item(3)) + 273)
                Parameter_array_SGC110_R2(90 + 2 * I, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + 2 * I).Item(3)) * Parameter_array_SGC110_R2(90 + 2 * I, 5))
                Parameter_array_SGC110_R2(91 + 2 * I, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + 2 * I).Item(3)) * Parameter_array_SGC110_R2(91 + 2 * I, 5))
            Next
            ' The mode loaded at index 137 chooses how the ten pairs at indices 148 to 167 are
            ' filled. Every branch writes all twenty entries, so none of them keeps a value from
            ' an earlier load.
            If Parameter_array_SGC110_R2(137, 0) = 2 Or Parameter_array_SGC110_R2(137, 0) = 4 Then
                For I = 0 To 9
                    ' Modes 2 and 4 store the first value of each pair as read, only rounded to
                    ' even, so a cell of 12.5 stores 12. The second value is scaled by its own
                    ' column 5 factor.
                    Parameter_array_SGC110_R2(148 + 2 * I, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * I).Item(3)))
                    Parameter_array_SGC110_R2(149 + 2 * I, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159 + 2 * I).Item(3)) * Parameter_array_SGC110_R2(149 + 2 * I, 5))
                Next
            ElseIf Parameter_array_SGC110_R2(137, 0) = 3 Then
                For I = 0 To 9
                    ' Mode 3 multiplies the first value by a fixed 10 instead of a column 5
                    ' factor, so the same cell of 12.5 stores 125.
                    Parameter_array_SGC110_R2(148 + 2 * I, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * I).Item(3)) * 10)
                    Parameter_array_SGC110_R2(149 + 2 * I, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159 + 2 * I).Item(3)) * Parameter_array_SGC110_R2(149 + 2 * I, 5))
                Next
            Else
                ' For any other mode, rows 158 to 177 are not read at all. Each pair gets the
                ' fixed values 40 and 100, so those rows cannot fail the load in this mode.
                For I = 0 To 9
                    Parameter_array_SGC110_R2(148 + 2 * I, 0) = 40
                    Parameter_array_SGC110_R2(149 + 2 * I, 0) = 100
                Next
            End If
            ' From here to index 342 the row is always the index plus 10: index 180 comes from row
            ' 190 and index 342 from row 352.
            Parameter_array_SGC110_R2(180, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_SGC110_R2(180, 5))
            Parameter_array_SGC110_R2(181, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(191).Item(3) * Parameter_array_SGC110_R2(181, 5))
            Parameter_array_SGC110_R2(182, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(192).Item(3) * Parameter_array_SGC110_R2(182, 5))
            Parameter_array_SGC110_R2(183, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(193).Item(3) * Parameter_array_SGC110_R2(183, 5))
            Parameter_array_SGC110_R2(184, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(194).Item(3) * Parameter_array_SGC110_R2(184, 5))
            Parameter_array_SGC110_R2(185, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_SGC110_R2(185, 5))
            Parameter_array_SGC110_R2(186, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_SGC110_R2(186, 5))
            Parameter_array_SGC110_R2(187, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_SGC110_R2(187, 5))
            Parameter_array_SGC110_R2(188, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_SGC110_R2(188, 5))
            Parameter_array_SGC110_R2(189, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_SGC110_R2(189, 5))
            Parameter_array_SGC110_R2(190, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_SGC110_R2(190, 5))
            Parameter_array_SGC110_R2(191, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_SGC110_R2(191, 5))
            Parameter_array_SGC110_R2(192, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_SGC110_R2(192, 5))
            Parameter_array_SGC110_R2(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_SGC110_R2(193, 5))
            Parameter_array_SGC110_R2(194, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_SGC110_R2(194, 5))
            Parameter_array_SGC110_R2(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_SGC110_R2(195, 5))
            Parameter_array_SGC110_R2(196, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_SGC110_R2(196, 5))
            Parameter_array_SGC110_R2(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_SGC110_R2(197, 5))
            ' Integer settings are interleaved with scaled ones. The second argument to
            ' GetIntegerFromString is chosen per line, so moving a line to another index means
            ' checking that number as well.
            Parameter_array_SGC110_R2(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208).Item(3), 168)
            Parameter_array_SGC110_R2(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209).Item(3), 172)
            Parameter_array_SGC110_R2(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210).Item(3), 194)
            Parameter_array_SGC110_R2(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_SGC110_R2(201, 5))
            Parameter_array_SGC110_R2(202, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_SGC110_R2(202, 5))
            Parameter_array_SGC110_R2(203, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(213).Item(3), 151)
            Parameter_array_SGC110_R2(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214).Item(3), 157)
            Parameter_array_SGC110_R2(205, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 151)
            ' Indices 206 to 221 form eight pairs, each an integer setting passed 168 followed by
            ' a scaled value.
            Parameter_array_SGC110_R2(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(216).Item(3), 168)
            Parameter_array_SGC110_R2(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_SGC110_R2(207, 5))
            Parameter_array_SGC110_R2(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218).Item(3), 168)
            Parameter_array_SGC110_R2(209, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_SGC110_R2(209, 5))
            Parameter_array_SGC110_R2(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168)
            Parameter_array_SGC110_R2(211, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(221).Item(3) * Parameter_array_SGC110_R2(211, 5))
            Parameter_array_SGC110_R2(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 168)
            Parameter_array_SGC110_R2(213, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_SGC110_R2(213, 5))
            Parameter_array_SGC110_R2(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 168)
            Parameter_array_SGC110_R2(215, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_SGC110_R2(215, 5))
            Parameter_array_SGC110_R2(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 168)
            Parameter_array_SGC110_R2(217, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(227).Item(3) * Parameter_array_SGC110_R2(217, 5))
            Parameter_array_SGC110_R2(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168)
            Parameter_array_SGC110_R2(219, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_SGC110_R2(219, 5))
            Parameter_array_SGC110_R2(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168)
            Parameter_array_SGC110_R2(221, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_SGC110_R2(221, 5))
            Parameter_array_SGC110_R2(222, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_SGC110_R2(222, 5))
            Parameter_array_SGC110_R2(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 157)
            Parameter_array_SGC110_R2(224, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_SGC110_R2(224, 5))
            Parameter_array_SGC110_R2(225, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_SGC110_R2(225, 5))
            Parameter_array_SGC110_R2(226, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_SGC110_R2(226, 5))
            Parameter_array_SGC110_R2(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 169)
            Parameter_array_SGC110_R2(228, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_SGC110_R2(228, 5))
            Parameter_array_SGC110_R2(229, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 157)
            Parameter_array_SGC110_R2(230, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_SGC110_R2(230, 5))
            Parameter_array_SGC110_R2(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_SGC110_R2(231, 5))
            Parameter_array_SGC110_R2(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 157)
            Parameter_array_SGC110_R2(233, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_SGC110_R2(233, 5))
            Parameter_array_SGC110_R2(234, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_SGC110_R2(234, 5))
            Parameter_array_SGC110_R2(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 151)
            Parameter_array_SGC110_R2(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246).Item(3), 194)
            Parameter_array_SGC110_R2(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(247).Item(3), 151)
            Parameter_array_SGC110_R2(238, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(248).Item(3), 156)
            Parameter_array_SGC110_R2(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 151)
            Parameter_array_SGC110_R2(240, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250).Item(3), 151)
            Parameter_array_SGC110_R2(241, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_SGC110_R2(241, 5))
            Parameter_array_SGC110_R2(242, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_SGC110_R2(242, 5))
            Parameter_array_SGC110_R2(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253).Item(3), 151)
            Parameter_array_SGC110_R2(244, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_SGC110_R2(244, 5))
            Parameter_array_SGC110_R2(245, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_SGC110_R2(245, 5))
            Parameter_array_SGC110_R2(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(256).Item(3), 151)
            Parameter_array_SGC110_R2(247, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257).Item(3) * Parameter_array_SGC110_R2(247, 5))
            Parameter_array_SGC110_R2(248, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_SGC110_R2(248, 5))
            Parameter_array_SGC110_R2(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151)
            Parameter_array_SGC110_R2(250, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_SGC110_R2(250, 5))
            Parameter_array_SGC110_R2(251, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_SGC110_R2(251, 5))

            ' Index 252 is converted without a factor, so the number in the cell is stored
            ' unscaled.
            Parameter_array_SGC110_R2(252, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3))
            Parameter_array_SGC110_R2(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_SGC110_R2(254, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_SGC110_R2(254, 5))
            Parameter_array_SGC110_R2(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 151)
            Parameter_array_SGC110_R2(256, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 151)
            Parameter_array_SGC110_R2(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151)
            Parameter_array_SGC110_R2(258, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_SGC110_R2(258, 5))
            Parameter_array_SGC110_R2(259, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_SGC110_R2(259, 5))
            Parameter_array_SGC110_R2(260, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_SGC110_R2(260, 5))
            Parameter_array_SGC110_R2(261, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 151)
            Parameter_array_SGC110_R2(262, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_SGC110_R2(262, 5))
            Parameter_array_SGC110_R2(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 175)
            Parameter_array_SGC110_R2(264, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_SGC110_R2(264, 5))
            Parameter_array_SGC110_R2(265, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_SGC110_R2(265, 5))
            Parameter_array_SGC110_R2(266, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(276).Item(3), 151)
            Parameter_array_SGC110_R2(267, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_SGC110_R2(267, 5))
            Parameter_array_SGC110_R2(268, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_SGC110_R2(268, 5))
            Parameter_array_SGC110_R2(269, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_SGC110_R2(269, 5))
            Parameter_array_SGC110_R2(270, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(280).Item(3) * Parameter_array_SGC110_R2(270, 5))
            Parameter_array_SGC110_R2(271, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_SGC110_R2(271, 5))
            Parameter_array_SGC110_R2(272, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(282).Item(3), 157)
            Parameter_array_SGC110_R2(273, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_SGC110_R2(273, 5))
            Parameter_array_SGC110_R2(274, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_SGC110_R2(274, 5))
            Parameter_array_SGC110_R2(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 157)
            Parameter_array_SGC110_R2(276, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_SGC110_R2(276, 5))
            Parameter_array_SGC110_R2(277, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_SGC110_R2(277, 5))
            Parameter_array_SGC110_R2(278, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(288).Item(3), 157)
            Parameter_array_SGC110_R2(279, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_SGC110_R2(279, 5))
            Parameter_array_SGC110_R2(280, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_SGC110_R2(280, 5))
            Parameter_array_SGC110_R2(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_SGC110_R2(281, 5))
            Parameter_array_SGC110_R2(282, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292).Item(3), 151)
            Parameter_array_SGC110_R2(283, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_SGC110_R2(283, 5))
            Parameter_array_SGC110_R2(284, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(294).Item(3), 211)
            Parameter_array_SGC110_R2(285, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_SGC110_R2(285, 5))
            Parameter_array_SGC110_R2(286, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_SGC110_R2(286, 5))
            Parameter_array_SGC110_R2(287, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(297).Item(3), 151)
            Parameter_array_SGC110_R2(288, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(298).Item(3), 151)
            Parameter_array_SGC110_R2(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 151)
            Parameter_array_SGC110_R2(290, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(300).Item(3), 151)
            Parameter_array_SGC110_R2(291, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(301).Item(3), 151)
            Parameter_array_SGC110_R2(292, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 151)
            Parameter_array_SGC110_R2(293, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(303).Item(3), 151)
            Parameter_array_SGC110_R2(294, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(304).Item(3), 151)
            ' Indices 295 to 309 form five triples: two integer settings, passed 157 and 55, then
            ' one scaled value. For example, indices 298, 299 and 300 come from rows 308, 309 and
            ' 310.
            Parameter_array_SGC110_R2(295, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(305).Item(3), 157)
            Parameter_array_SGC110_R2(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 55)

            Parameter_array_SGC110_R2(297, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_SGC110_R2(297, 5))
            Parameter_array_SGC110_R2(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), 157)
            Parameter_array_SGC110_R2(299, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(309).Item(3), 55)
            Parameter_array_SGC110_R2(300, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_SGC110_R2(300, 5))
            Parameter_array_SGC110_R2(301, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(311).Item(3), 157)
            Parameter_array_SGC110_R2(302, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312).Item(3), 55)
            Parameter_array_SGC110_R2(303, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(313).Item(3) * Parameter_array_SGC110_R2(303, 5))
            Parameter_array_SGC110_R2(304, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(314).Item(3), 157)
            Parameter_array_SGC110_R2(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315).Item(3), 55)
            Parameter_array_SGC110_R2(306, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * Parameter_array_SGC110_R2(306, 5))
            Parameter_array_SGC110_R2(307, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(317).Item(3), 157)
            Parameter_array_SGC110_R2(308, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(318).Item(3), 55)
            Parameter_array_SGC110_R2(309, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_SGC110_R2(309, 5))

            ' Indices 310 to 315 alternate an integer setting and a scaled value, and indices 316
            ' and 317 close the stretch with two integer settings.
            Parameter_array_SGC110_R2(310, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(320).Item(3), 151)
            Parameter_array_SGC110_R2(311, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_SGC110_R2(311, 5))
            Parameter_array_SGC110_R2(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322).Item(3), 151)
            Parameter_array_SGC110_R2(313, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_SGC110_R2(313, 5))
            Parameter_array_SGC110_R2(314, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(324).Item(3), 157)
            Parameter_array_SGC110_R2(315, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_SGC110_R2(315, 5))
            Parameter_array_SGC110_R2(316, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(326).Item(3), 151)
            Parameter_array_SGC110_R2(317, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(327).Item(3), 151)

            Parameter_array_SGC110_R2(318, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(328).Item(3), 165)
            Parameter_array_SGC110_R2(319, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_SGC110_R2(319, 5))
            Parameter_array_SGC110_R2(320, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_SGC110_R2(320, 5))
            Parameter_array_SGC110_R2(321, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_SGC110_R2(321, 5))
            Parameter_array_SGC110_R2(322, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_SGC110_R2(322, 5))
            Parameter_array_SGC110_R2(323, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(333).Item(3), 201)
            Parameter_array_SGC110_R2(324, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_SGC110_R2(324, 5))
            Parameter_array_SGC110_R2(325, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(335).Item(3), 171)
            ' Index 326, like index 252, is stored without a factor.
            Parameter_array_SGC110_R2(326, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336).Item(3))
            Parameter_array_SGC110_R2(327, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_SGC110_R2(327, 5))
            Parameter_array_SGC110_R2(328, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_SGC110_R2(328, 5))
            Parameter_array_SGC110_R2(329, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_SGC110_R2(329, 5))
            Parameter_array_SGC110_R2(330, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_SGC110_R2(330, 5))
            ' Index 332 is loaded before 331. The two reads touch different rows and entries, so
            ' their order has no effect on the result.
            Parameter_array_SGC110_R2(332, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(342).Item(3), 202)
            Parameter_array_SGC110_R2(331, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(341).Item(3) * Parameter_array_SGC110_R2(331, 5))
            Parameter_array_SGC110_R2(333, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(343).Item(3) * Parameter_array_SGC110_R2(333, 5))
            Parameter_array_SGC110_R2(334, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(344).Item(3) * Parameter_array_SGC110_R2(334, 5))
            Parameter_array_SGC110_R2(335, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(345).Item(3) * Parameter_array_SGC110_R2(335, 5))
            Parameter_array_SGC110_R2(336, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(346).Item(3) * Parameter_array_SGC110_R2(336, 5))
            Parameter_array_SGC110_R2(337, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_SGC110_R2(337, 5))
            Parameter_array_SGC110_R2(338, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_SGC110_R2(338, 5))
            Parameter_array_SGC110_R2(339, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * Parameter_array_SGC110_R2(339, 5))
            Parameter_array_SGC110_R2(340, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_SGC110_R2(340, 5))
            Parameter_array_SGC110_R2(341, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_SGC110_R2(341, 5))
            Parameter_array_SGC110_R2(342, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * Parameter_array_SGC110_R2(342, 5))
            ' Once every numeric setting has parsed, column 1 of each entry from 0 to 342 receives
            ' a copy of column 0. Every index in that range is written above, so no value from an
            ' earlier load is copied. The label section runs afterwards, so a label failure
            ' returns False with both columns already updated.
            For I = 0 To 342
                Parameter_array_SGC110_R2(I, 1) = Parameter_array_SGC110_R2(I, 0)
            Next I


            ' Each of the ten labels starts as exactly 32 spaces. The centring below replaces
            ' characters in place and relies on that fixed length.
            For p = 0 To 9
                Aux_Inputs_Strings32(p) = "                                " '32 spaces
            Next

            Dim getStringToSearch As String

            ' Label 0 comes from row 25, the text row skipped by the first iteration of the group
            ' loop.
            getStringToSearch = frmMain.DataSet_string.Tables(0).Rows(25).Item(3).ToString
            'This is how you insert smth in the middle of a string
            Dim getIndexStartOfStringToWrite As Integer = CInt(getStringToSearch.Length / 2)
            ' The start is 16 minus half the text length, and CInt rounds halves to even. A
            ' 5-character text gives 2.5, rounded to 2, and starts at 14; a 7-character text gives
            ' 3.5, rounded to 4, and starts at 12.
            getIndexStartOfStringToWrite = 16 - getIndexStartOfStringToWrite

            ' Removing exactly the text's length before inserting the text keeps the label at 32
            ' characters. A 32-character text starts at 0 and fills the label. At 33 characters
            ' the start is still 0, but Remove runs past the end, throws, and the whole load
            ' returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(getIndexStartOfStringToWrite, getStringToSearch.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(getIndexStartOfStringToWrite, getStringToSearch)

            ' Labels 1 to 4 come from rows 31, 37, 43 and 49, the text rows skipped by the later
            ' iterations of the group loop, and each is centred the same way.
            getStringToSearch = frmMain.DataSet_string.Tables(0).Rows(31).Item(3).ToString
            'This is how you insert smth in the middle of a string
            getIndexStartOfStringToWrite = CInt(getStringToSearch.Length / 2)
            getIndexStartOfStringToWrite = 16 - getIndexStartOfStringToWrite
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(getIndexStartOfStringToWrite, getStringToSearch.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(getIndexStartOfStringToWrite, getStringToSearch)

            getStringToSearch = frmMain.DataSet_string.Tables(0).Rows(37).Item(3).ToString
            'This is how you insert smth in the middle of a string
            getIndexStartOfStringToWrite = CInt(getStringToSearch.Length / 2)
            getIndexStartOfStringToWrite = 16 - getIndexStartOfStringToWrite
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(getIndexStartOfStringToWrite, getStringToSearch.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(getIndexStartOfStringToWrite, getStringToSearch)

            getStringToSearch = frmMain.DataSet_string.Tables(0).Rows(43).Item(3).ToString
            'This is how you insert smth in the middle of a string
            getIndexStartOfStringToWrite = CInt(getStringToSearch.Length / 2)
            getIndexStartOfStringToWrite = 16 - getIndexStartOfStringToWrite
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(getIndexStartOfStringToWrite, getStringToSearch.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(getIndexStartOfStringToWrite, getStringToSearch)

            getStringToSearch = frmMain.DataSet_string.Tables(0).Rows(49).Item(3).ToString
            'This is how you insert smth in the middle of a string
            getIndexStartOfStringToWrite = CInt(getStringToSearch.Length / 2)
            getIndexStartOfStringToWrite = 16 - getIndexStartOfStringToWrite
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(getIndexStartOfStringToWrite, getStringToSearch.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(getIndexStartOfStringToWrite, getStringToSearch)

            ' Label 5 comes from row 120, the row skipped in the group that fills indices 110 to
            ' 115.
            getStringToSearch = frmMain.DataSet_string.Tables(0).Rows(120).Item(3).ToString
            'This is how you insert smth in the middle of a string
            getIndexStartOfStringToWrite = CInt(getStringToSearch.Length / 2)
            getIndexStartOfStringToWrite = 16 - getIndexStartOfStringToWrite
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(getIndexStartOfStringToWrite, getStringToSearch.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(getIndexStartOfStringToWrite, getStringToSearch)

            ' Label 6 comes from row 56, skipped in the group that fills indices 48 to 53.
            getStringToSearch = frmMain.DataSet_string.Tables(0).Rows(56).Item(3).ToString
            'This is how you insert smth in the middle of a string
            getIndexStartOfStringToWrite = CInt(getStringToSearch.Length / 2)
            getIndexStartOfStringToWrite = 16 - getIndexStartOfStringToWrite
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(getIndexStartOfStringToWrite, getStringToSearch.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(getIndexStartOfStringToWrite, getStringToSearch)

            ' Label 7 comes from row 84, skipped in the group that fills indices 75 to 80.
            getStringToSearch = frmMain.DataSet_string.Tables(0).Rows(84).Item(3).ToString
            'This is how you insert smth in the middle of a string
            getIndexStartOfStringToWrite = CInt(getStringToSearch.Length / 2)
            getIndexStartOfStringToWrite = 16 - getIndexStartOfStringToWrite
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(getIndexStartOfStringToWrite, getStringToSearch.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(getIndexStartOfStringToWrite, getStringToSearch)

            ' Label 8 comes from row 148, skipped in the group that fills indices 137 to 142.
            getStringToSearch = frmMain.DataSet_string.Tables(0).Rows(148).Item(3).ToString
            'This is how you insert smth in the middle of a string
            getIndexStartOfStringToWrite = CInt(getStringToSearch.Length / 2)
            getIndexStartOfStringToWrite = 16 - getIndexStartOfStringToWrite
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(getIndexStartOfStringToWrite, getStringToSearch.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(getIndexStartOfStringToWrite, getStringToSearch)

            ' Label 9 comes from row 0, which no numeric setting reads.
            getStringToSearch = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            'This is how you insert smth in the middle of a string
            getIndexStartOfStringToWrite = CInt(getStringToSearch.Length / 2)
            getIndexStartOfStringToWrite = 16 - getIndexStartOfStringToWrite
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(getIndexStartOfStringToWrite, getStringToSearch.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(getIndexStartOfStringToWrite, getStringToSearch)

            ' This point is reached only after all 343 numeric entries, their column 1 copies and
            ' all ten labels have been written.
            Return True
        Catch ex As Exception
            ' The exception detail is discarded, so the caller sees only False and cannot tell
            ' which row or conversion failed.
            Return False
        End Try
    End Function

End Module
