''' <summary>
''' Copies one parameter set out of the two-dimensional Parameter_array_1_83 into column 3 of the
''' first table of frmMain.DataSet_string, then shows that table in the grid on frmFinalise. Each
''' array-driven cell gets one of three things. It can be a number made by dividing the raw value in
''' column 0 of an array row by the value in column 5 of the same array row. It can be a raw value
''' divided by 100 or used unscaled. Or it can be the text GetStringFromInteger returns for the raw
''' value and a fixed second argument. Nine rows are filled from myDefinitions.Aux_Inputs_Strings
''' only after all array-driven rows are written. The table must already contain its rows, because
''' nothing here adds any, so the array layout, the row layout and this mapping have to be changed
''' together. The function returns True once the grid is bound, and False on any exception, with
''' earlier writes left in place.
''' </summary>
Module M_GC1100_R3

    ''' <summary>
    ''' The mapping from array index to table row follows one rule: row = index + 1 + the number of
    ''' auxiliary-input rows (29, 35, 41, 47, 53, 60, 92, 127) that sit above that row. For example,
    ''' row 96 has seven auxiliary rows above it (29 through 92), so it reads index 96 − 1 − 7 = 88.
    ''' Row 276 has all eight above it, so it reads index 267. Rows 0 and 1 are not array-driven,
    ''' and array index 0 is never read. The table therefore needs at least 277 rows and at least
    ''' four columns. When a row is inserted, every later index in this function shifts.
    ''' </summary>
    Function PrepareDatatable_1_83() As Boolean
        ' A single Try covers everything from the rename to the grid binding. The first step that
        ' throws jumps straight to the Catch. Such a step could be a row index beyond the table, a
        ' failed conversion, or an exception from GetStringFromInteger. The cells written before
        ' that point keep their new values, and the frmFinalise grid is not rebound.
        Try

            ' Only the name of table 0 changes here; its columns and existing rows are reused
            ' exactly as they are.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_83"

            ' Row 1 is given the constant 1.0 on every call, independent of the array contents.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = CDbl(1) ' Notation

            ' Gene solution

            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_83(1, 0), 193) 'Generator - Wye or Delta 

            ' Rows 3 to 6 all pass the same second argument, 151, and differ only in which array
            ' index supplies the raw value.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_1_83(2, 0), 151) 'Generator - Rated kVA
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_83(3, 0), 151) 'Generator - Rated Voltage L-L
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_1_83(4, 0), 151) 'Generator - Rated Current L
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_1_83(5, 0), 151) 'Generator - Rated Frequency
            ' The cell holds the quotient of the raw value in column 0 and the value in column 5
            ' of the same array row. For example, a raw 85 with 100 in column 5 stores 0.85. For
            ' integral or Double operands, Visual Basic's / works in floating point, so a zero in
            ' column 5 yields Infinity or NaN instead of an exception. The same
            ' column-0-over-column-5 pattern is used for every later CDbl(…/…) cell.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = CDbl(Parameter_array_1_83(6, 0) / Parameter_array_1_83(6, 5)) 'Generator - PF

            ' Rows 8 to 11 continue the offset-by-one mapping, reading array indices 7 to 10.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_1_83(7, 0), 151) 'Bus - Rated kVA
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_1_83(8, 0), 182) 'Bus - Incoming
            ' This uses the same column-0 / column-5 quotient as the earlier ratio row. For
            ' example, a raw 9 over 10 stores 0.9.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = CDbl(Parameter_array_1_83(9, 0) / Parameter_array_1_83(9, 5)) 'Bus - PF
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_1_83(10, 0), 184) 'Bus - NP control

            'Gen protections

            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_1_83(11, 0), 198) 'Gen - U> threshold
            ' Rows 12 to 14 read indices 11 to 13 with three different second arguments.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_1_83(12, 0), 151) 'Gen - U> delay
            ' The text stored in row 14 is read back immediately below, so this assignment must
            ' stay ahead of the row 15 logic.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_1_83(13, 0), 200) 'Gen - U> alarm


            ' The comparison checks the text GetStringFromInteger just returned against the
            ' literal "Weekly". The branch chosen decides whether row 15 holds text or a plain
            ' number.
            If frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = "Weekly" Then
                ' On the "Weekly" branch, index 14 is turned into text with second argument 199.
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_1_83(14, 0), 199) 'Gen - Weekly U> threshold
            Else
                ' On any other value, index 14 is stored as an unscaled number. For example, a raw
                ' 3 stores 3.0, so row 15 can hold either a string or a Double depending on row
                ' 14.
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = CDbl(Parameter_array_1_83(14, 0)) 'Gen - Weekly U> threshold
            End If

            ' This row is scaled by a fixed 100 rather than by column 5 of the array. For example,
            ' a raw 10500 stores 105.0 and a raw 95 stores 0.95. Rows 17, 22 and 23 use the same
            ' fixed divisor.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = CDbl(Parameter_array_1_83(15, 0)) / 100 'Gen - U< threshold

            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = CDbl(Parameter_array_1_83(16, 0)) / 100 'Gen - U< trip level

            ' Rows 18 and 19 both use second argument 151 and read indices 17 and 18.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_1_83(17, 0), 151) 'Gen - U< delay
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_1_83(18, 0), 151) 'Gen - U< alarm 


            ' Row 20 uses second argument 200, the same as row 14, and its result drives the
            ' choice for row 21 just below.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_1_83(19, 0), 200) 'Gen - U< alarm


            ' This mirrors the row 14/15 pair. Row 20 must already be written when this test runs,
            ' and row 21 gets text from argument 199 or the raw index-20 value as a number.
            If frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_1_83(20, 0), 199) 'Gen - Weekly U< threshold
            Else
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = CDbl(Parameter_array_1_83(20, 0)) 'Gen - Weekly U< threshold
            End If

            ' A fixed 100 divisor is used here as well. For example, a raw 5150 stores 51.5.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = CDbl(Parameter_array_1_83(21, 0)) / 100 'Gen - f> threshold

            ' This is also divided by 100. For example, a raw 5300 stores 53.0.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = CDbl(Parameter_array_1_83(22, 0)) / 100 'Gen - f> trip level
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_1_83(23, 0), 151) 'Gen - f> delay
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_1_83(24, 0), 151) 'Gen - f> alarm

            ' Unlike rows 22 and 23, rows 26 and 27 take their divisor from column 5 of indices 25
            ' and 26.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = CDbl(Parameter_array_1_83(25, 0) / Parameter_array_1_83(25, 5)) 'Gen - f< threshold
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = CDbl(Parameter_array_1_83(26, 0) / Parameter_array_1_83(26, 5)) 'Gen - f> trip level

            'Bus protections


            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_1_83(58, 0), 151) 'Bus  - Auto
            ' Rows 65 to 69 read indices 58 to 62, an offset of seven. The seven auxiliary-input
            ' rows 29 to 60 all lie above them.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = CDbl(Parameter_array_1_83(59, 0) / Parameter_array_1_83(59, 5)) 'Bus  - U> threshold
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_1_83(60, 0), 151) 'Bus  - U> delay
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = CDbl(Parameter_array_1_83(61, 0) / Parameter_array_1_83(61, 5)) 'Bus  - U< threshold
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_1_83(62, 0), 151) 'Bus  - U< delay

            ' Rows 97 to 103 read indices 89 to 95, an offset of eight. Row 92 adds one more
            ' auxiliary row above this block.
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_1_83(89, 0), 151) 'Gen - ROCOF Enable
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = CDbl(Parameter_array_1_83(90, 0) / Parameter_array_1_83(90, 5)) 'Gen - ROCOF Threshold
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_1_83(91, 0), 151) 'Gen - ROCOF delay
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = CDbl(Parameter_array_1_83(92, 0) / Parameter_array_1_83(92, 5)) 'Gen - Vector shift threshold
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = GetStringFromInteger(Parameter_array_1_83(93, 0), 151) 'Gen - Vector shift enable

            ' Rows 102 and 103 repeat the threshold/flag pattern of rows 100 and 101, using
            ' indices 94 and 95.
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = CDbl(Parameter_array_1_83(94, 0) / Parameter_array_1_83(94, 5)) 'Gen - Vector shift threshold
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = GetStringFromInteger(Parameter_array_1_83(95, 0), 151) 'Gen - Vector shift enable

            'Bus protections

            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(Parameter_array_1_83(96, 0), 204) 'Bus  - Vector shift enable


            ' Rows 132 to 136 read indices 123 to 127, an offset of nine, because auxiliary row
            ' 127 is now above them as well.
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array_1_83(123, 0), 151) 'Gen - ROCOF Enable
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = CDbl(Parameter_array_1_83(124, 0) / Parameter_array_1_83(124, 5)) 'Gen - ROCOF Threshold
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = GetStringFromInteger(Parameter_array_1_83(125, 0), 151) 'Gen - ROCOF delay
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = CDbl(Parameter_array_1_83(126, 0) / Parameter_array_1_83(126, 5)) 'Gen - Vector shift threshold
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = GetStringFromInteger(Parameter_array_1_83(127, 0), 151) 'Gen - Vector shift enable

            ' Reverse-power rows form six groups of six consecutive rows: 28–33, 34–39, 40–45,
            ' 46–51, 52–57 and 59–64. In each group the second row (29, 35, 41, 47, 53, 60) is
            ' left for the auxiliary-input step at the end. The other five take five consecutive
            ' indices: argument 7, then 166, then 157, then 55, then a column-0 / column-5
            ' quotient. For example, group 1 reads indices 27 to 31.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_1_83(27, 0), 7) '1. Reverse Power E
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_1_83(28, 0), 166) '1. Reverse Power Curve
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_1_83(29, 0), 157) '1. Reverse Power Reaction
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_1_83(30, 0), 55) '1. Reverse Power Mode
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = CDbl(Parameter_array_1_83(31, 0) / Parameter_array_1_83(31, 5)) '1. Reverse Power Threshold
            ' Group 2 occupies rows 34 and 36 to 39 and reads indices 32 to 36.
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_1_83(32, 0), 7) '2. Reverse Power E
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_1_83(33, 0), 166) '2. Reverse Power Curve
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_1_83(34, 0), 157) '2. Reverse Power Reaction
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_1_83(35, 0), 55) '2. Reverse Power Mode
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = CDbl(Parameter_array_1_83(36, 0) / Parameter_array_1_83(36, 5)) '2. Reverse Power Threshold
            ' Group 3 occupies rows 40 and 42 to 45 and reads indices 37 to 41.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_1_83(37, 0), 7) '3. Reverse Power E
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_1_83(38, 0), 166) '3. Reverse Power Curve
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_1_83(39, 0), 157) '3. Reverse Power Reaction
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_1_83(40, 0), 55) '3. Reverse Power Mode
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = CDbl(Parameter_array_1_83(41, 0) / Parameter_array_1_83(41, 5)) '3. Reverse Power Threshold
            ' Group 4 occupies rows 46 and 48 to 51 and reads indices 42 to 46.
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_1_83(42, 0), 7) '4. Reverse Power E
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_1_83(43, 0), 166) '4. Reverse Power Curve
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_1_83(44, 0), 157) '4. Reverse Power Reaction
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_1_83(45, 0), 55) '4. Reverse Power Mode
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = CDbl(Parameter_array_1_83(46, 0) / Parameter_array_1_83(46, 5)) '4. Reverse Power Threshold
            ' Group 5 occupies rows 52 and 54 to 57 and reads indices 47 to 51.
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_1_83(47, 0), 7) '5. Reverse Power E
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_1_83(48, 0), 166) '5. Reverse Power Curve
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_1_83(49, 0), 157) '5. Reverse Power Reaction
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_1_83(50, 0), 55) '5. Reverse Power Mode
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = CDbl(Parameter_array_1_83(51, 0) / Parameter_array_1_83(51, 5)) '5. Reverse Power Threshold
            ' Row 58 sits between groups 5 and 6 outside the six-row pattern. It reads index 52
            ' with second argument 70.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_1_83(52, 0), 70) '5. Reverse Power Mode
            ' Group 6 occupies rows 59 and 61 to 64 and reads indices 53 to 57. Row 60 is skipped
            ' here and filled later from Aux_Inputs_Strings(6).
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_1_83(53, 0), 7) '6. Reverse Power E
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_1_83(54, 0), 166) '6. Reverse Power Curve
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_1_83(55, 0), 157) '6. Reverse Power Reaction
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_1_83(56, 0), 55) '6. Reverse Power Mode
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = CDbl(Parameter_array_1_83(57, 0) / Parameter_array_1_83(57, 5)) '6. Reverse Power Threshold
            ' Rows 90 to 96 read indices 83 to 88 with auxiliary row 92 left out. Row 90 uses
            ' argument 71. Rows 91 and 93 to 96 then follow the same 7, 166, 157, 55, quotient
            ' sequence as the reverse-power groups.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_1_83(83, 0), 71) '1. NonVoltage E
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_1_83(84, 0), 7) '2. NonVoltage E
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_1_83(85, 0), 166) '2. NonVoltage Curve
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_1_83(86, 0), 157) '2. NonVoltage Reaction
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_1_83(87, 0), 55) '2. NonVoltage Mode
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = CDbl(Parameter_array_1_83(88, 0) / Parameter_array_1_83(88, 5)) '1. NonVoltage E Threshold
            ' Rows 125 to 131 repeat that layout with indices 117 to 122. Row 125 uses argument
            ' 72, and row 127 is left for Aux_Inputs_Strings(5).
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_1_83(117, 0), 72) '1. NonFrequency E
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_1_83(118, 0), 7) '1. NonFrequency E
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(Parameter_array_1_83(119, 0), 166) '2. NonFrequency Curve
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_1_83(120, 0), 157) '2. NonFrequency Reaction
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_1_83(121, 0), 55) '2. NonFrequency Mode
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = CDbl(Parameter_array_1_83(122, 0) / Parameter_array_1_83(122, 5)) '1. NonFrequency E Threshold
            ' Rows 70 to 89 are twenty consecutive quotients from indices 63 to 82, an offset of
            ' seven. For example, index 63 holding 1100 over 10 stores 110.0 in row 70.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = CDbl(Parameter_array_1_83(63, 0) / Parameter_array_1_83(63, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = CDbl(Parameter_array_1_83(64, 0) / Parameter_array_1_83(64, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = CDbl(Parameter_array_1_83(65, 0) / Parameter_array_1_83(65, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = CDbl(Parameter_array_1_83(66, 0) / Parameter_array_1_83(66, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = CDbl(Parameter_array_1_83(67, 0) / Parameter_array_1_83(67, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = CDbl(Parameter_array_1_83(68, 0) / Parameter_array_1_83(68, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = CDbl(Parameter_array_1_83(69, 0) / Parameter_array_1_83(69, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = CDbl(Parameter_array_1_83(70, 0) / Parameter_array_1_83(70, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = CDbl(Parameter_array_1_83(71, 0) / Parameter_array_1_83(71, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = CDbl(Parameter_array_1_83(72, 0) / Parameter_array_1_83(72, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = CDbl(Parameter_array_1_83(73, 0) / Parameter_array_1_83(73, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = CDbl(Parameter_array_1_83(74, 0) / Parameter_array_1_83(74, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = CDbl(Parameter_array_1_83(75, 0) / Parameter_array_1_83(75, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = CDbl(Parameter_array_1_83(76, 0) / Parameter_array_1_83(76, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = CDbl(Parameter_array_1_83(77, 0) / Parameter_array_1_83(77, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = CDbl(Parameter_array_1_83(78, 0) / Parameter_array_1_83(78, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = CDbl(Parameter_array_1_83(79, 0) / Parameter_array_1_83(79, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = CDbl(Parameter_array_1_83(80, 0) / Parameter_array_1_83(80, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = CDbl(Parameter_array_1_83(81, 0) / Parameter_array_1_83(81, 5)) '1. OverVoltage E Threshold
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = CDbl(Parameter_array_1_83(82, 0) / Parameter_array_1_83(82, 5)) '1. OverVoltage E Threshold
            ' Rows 105 to 124 are twenty consecutive quotients from indices 97 to 116, an offset
            ' of eight.
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = CDbl(Parameter_array_1_83(97, 0) / Parameter_array_1_83(97, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = CDbl(Parameter_array_1_83(98, 0) / Parameter_array_1_83(98, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = CDbl(Parameter_array_1_83(99, 0) / Parameter_array_1_83(99, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = CDbl(Parameter_array_1_83(100, 0) / Parameter_array_1_83(100, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = CDbl(Parameter_array_1_83(101, 0) / Parameter_array_1_83(101, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = CDbl(Parameter_array_1_83(102, 0) / Parameter_array_1_83(102, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = CDbl(Parameter_array_1_83(103, 0) / Parameter_array_1_83(103, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = CDbl(Parameter_array_1_83(104, 0) / Parameter_array_1_83(104, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = CDbl(Parameter_array_1_83(105, 0) / Parameter_array_1_83(105, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = CDbl(Parameter_array_1_83(106, 0) / Parameter_array_1_83(106, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = CDbl(Parameter_array_1_83(107, 0) / Parameter_array_1_83(107, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = CDbl(Parameter_array_1_83(108, 0) / Parameter_array_1_83(108, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = CDbl(Parameter_array_1_83(109, 0) / Parameter_array_1_83(109, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = CDbl(Parameter_array_1_83(110, 0) / Parameter_array_1_83(110, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = CDbl(Parameter_array_1_83(111, 0) / Parameter_array_1_83(111, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = CDbl(Parameter_array_1_83(112, 0) / Parameter_array_1_83(112, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = CDbl(Parameter_array_1_83(113, 0) / Parameter_array_1_83(113, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = CDbl(Parameter_array_1_83(114, 0) / Parameter_array_1_83(114, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = CDbl(Parameter_array_1_83(115, 0) / Parameter_array_1_83(115, 5)) '1. underfrequency E Threshold
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = CDbl(Parameter_array_1_83(116, 0) / Parameter_array_1_83(116, 5)) '1. underfrequency E Threshold
            ' Rows 137 to 156 are twenty consecutive quotients from indices 128 to 147. From here
            ' to row 276 the offset stays at nine.
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = CDbl(Parameter_array_1_83(128, 0) / Parameter_array_1_83(128, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = CDbl(Parameter_array_1_83(129, 0) / Parameter_array_1_83(129, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = CDbl(Parameter_array_1_83(130, 0) / Parameter_array_1_83(130, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = CDbl(Parameter_array_1_83(131, 0) / Parameter_array_1_83(131, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = CDbl(Parameter_array_1_83(132, 0) / Parameter_array_1_83(132, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = CDbl(Parameter_array_1_83(133, 0) / Parameter_array_1_83(133, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = CDbl(Parameter_array_1_83(134, 0) / Parameter_array_1_83(134, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = CDbl(Parameter_array_1_83(135, 0) / Parameter_array_1_83(135, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = CDbl(Parameter_array_1_83(136, 0) / Parameter_array_1_83(136, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = CDbl(Parameter_array_1_83(137, 0) / Parameter_array_1_83(137, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = CDbl(Parameter_array_1_83(138, 0) / Parameter_array_1_83(138, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = CDbl(Parameter_array_1_83(139, 0) / Parameter_array_1_83(139, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = CDbl(Parameter_array_1_83(140, 0) / Parameter_array_1_83(140, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = CDbl(Parameter_array_1_83(141, 0) / Parameter_array_1_83(141, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = CDbl(Parameter_array_1_83(142, 0) / Parameter_array_1_83(142, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = CDbl(Parameter_array_1_83(143, 0) / Parameter_array_1_83(143, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = CDbl(Parameter_array_1_83(144, 0) / Parameter_array_1_83(144, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = CDbl(Parameter_array_1_83(145, 0) / Parameter_array_1_83(145, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = CDbl(Parameter_array_1_83(146, 0) / Parameter_array_1_83(146, 5)) '1. E Threshold
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = CDbl(Parameter_array_1_83(147, 0) / Parameter_array_1_83(147, 5)) '1. E Threshold
            ' Rows 157 to 168 form six pairs from indices 148 to 159. The even rows of each pair
            ' use argument 93 and the odd rows use argument 167.
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_1_83(148, 0), 93) '1. E Reaction
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_1_83(149, 0), 167) '1. E Reset
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_1_83(150, 0), 93) '1. E Reaction
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_1_83(151, 0), 167) '1. E Reset
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_1_83(152, 0), 93) '1. E Reaction
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_1_83(153, 0), 167) '1. E Reset
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_1_83(154, 0), 93) '1. E Reaction
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = GetStringFromInteger(Parameter_array_1_83(155, 0), 167) '1. E Reset
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_1_83(156, 0), 93) '1. E Reaction
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = GetStringFromInteger(Parameter_array_1_83(157, 0), 167) '1. E Reset
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = GetStringFromInteger(Parameter_array_1_83(158, 0), 93) '1. E Reaction
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = GetStringFromInteger(Parameter_array_1_83(159, 0), 167) '1. E Reset

            ' Rows 169 to 185 are seventeen consecutive quotients from indices 160 to 176.
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = CDbl(Parameter_array_1_83(160, 0) / Parameter_array_1_83(160, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = CDbl(Parameter_array_1_83(161, 0) / Parameter_array_1_83(161, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = CDbl(Parameter_array_1_83(162, 0) / Parameter_array_1_83(162, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = CDbl(Parameter_array_1_83(163, 0) / Parameter_array_1_83(163, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = CDbl(Parameter_array_1_83(164, 0) / Parameter_array_1_83(164, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = CDbl(Parameter_array_1_83(165, 0) / Parameter_array_1_83(165, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = CDbl(Parameter_array_1_83(166, 0) / Parameter_array_1_83(166, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = CDbl(Parameter_array_1_83(167, 0) / Parameter_array_1_83(167, 5)) '1. E Timer

            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = CDbl(Parameter_array_1_83(168, 0) / Parameter_array_1_83(168, 5)) '1. E Timer

            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = CDbl(Parameter_array_1_83(169, 0) / Parameter_array_1_83(169, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = CDbl(Parameter_array_1_83(170, 0) / Parameter_array_1_83(170, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = CDbl(Parameter_array_1_83(171, 0) / Parameter_array_1_83(171, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = CDbl(Parameter_array_1_83(172, 0) / Parameter_array_1_83(172, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = CDbl(Parameter_array_1_83(173, 0) / Parameter_array_1_83(173, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = CDbl(Parameter_array_1_83(174, 0) / Parameter_array_1_83(174, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = CDbl(Parameter_array_1_83(175, 0) / Parameter_array_1_83(175, 5)) '1. E Timer
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = CDbl(Parameter_array_1_83(176, 0) / Parameter_array_1_83(176, 5)) '1. E Timer

            ' Rows 186 to 193 mix three ways of producing a cell value: text lookups, a computed
            ' count and quotients.
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_1_83(177, 0), 168) '1. E Hysteresis
            ' The raw value is turned into (raw + 1) × 2 and stored as text. For example, raw 0
            ' gives "2" and raw 4 gives "10", so the cell can only hold even numbers from 2 upward
            ' for non-negative input.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = CStr((Parameter_array_1_83(178, 0) + 1) * 2) '1. E Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_1_83(179, 0), 194) '1. E Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = CDbl(Parameter_array_1_83(180, 0) / Parameter_array_1_83(180, 5)) '1. E Hysteresis
            ' This quotient is stored as text via CStr rather than as a Double. CStr formats with
            ' the current culture, so 25 over 10 becomes "2.5" on a decimal-point system and "2,5"
            ' on a decimal-comma system.
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = CStr(Parameter_array_1_83(181, 0) / Parameter_array_1_83(181, 5)) '1. E Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_1_83(182, 0), 151) '1. E Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_1_83(183, 0), 157) '1. E Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_1_83(184, 0), 151) '1. E Hysteresis
            ' Rows 194 to 209 form eight pairs from indices 185 to 200. The even row of each pair
            ' is text from argument 168, and the odd row is a column-0 / column-5 quotient.
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_1_83(185, 0), 168) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = CDbl(Parameter_array_1_83(186, 0) / Parameter_array_1_83(186, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_1_83(187, 0), 168) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = CDbl(Parameter_array_1_83(188, 0) / Parameter_array_1_83(188, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_1_83(189, 0), 168) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = CDbl(Parameter_array_1_83(190, 0) / Parameter_array_1_83(190, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_1_83(191, 0), 168) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = CDbl(Parameter_array_1_83(192, 0) / Parameter_array_1_83(192, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = GetStringFromInteger(Parameter_array_1_83(193, 0), 168) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = CDbl(Parameter_array_1_83(194, 0) / Parameter_array_1_83(194, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = GetStringFromInteger(Parameter_array_1_83(195, 0), 168) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = CDbl(Parameter_array_1_83(196, 0) / Parameter_array_1_83(196, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(Parameter_array_1_83(197, 0), 168) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = CDbl(Parameter_array_1_83(198, 0) / Parameter_array_1_83(198, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(Parameter_array_1_83(199, 0), 168) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = CDbl(Parameter_array_1_83(200, 0) / Parameter_array_1_83(200, 5)) '1. E Enable

            ' Rows 210 to 213 are written out of row order, with 211 assigned last. Each
            ' assignment targets a different cell, so the order has no effect on the result. The
            ' row-to-index offset is still nine, with row 211 reading index 202.
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = CDbl(Parameter_array_1_83(201, 0) / Parameter_array_1_83(201, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = CDbl(Parameter_array_1_83(203, 0) / Parameter_array_1_83(203, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = CDbl(Parameter_array_1_83(204, 0) / Parameter_array_1_83(204, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array_1_83(202, 0), 154) '1. E Enable

            ' Rows 214 to 216 read indices 205 to 207. The middle row is text from argument 169
            ' and the outer rows are quotients.
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = CDbl(Parameter_array_1_83(205, 0) / Parameter_array_1_83(205, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_1_83(206, 0), 169) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = CDbl(Parameter_array_1_83(207, 0) / Parameter_array_1_83(207, 5)) '1. E Enable

            ' Rows 217 to 219 repeat the rows 211 to 213 pattern. Rows 218 and 219 are written
            ' before row 217, which reads index 208 with argument 154.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = CDbl(Parameter_array_1_83(209, 0) / Parameter_array_1_83(209, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = CDbl(Parameter_array_1_83(210, 0) / Parameter_array_1_83(210, 5)) '1. E Enable
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_1_83(208, 0), 154) '1. E Enable

            ' Rows 220 to 276 read indices 211 to 267 in strict order with offset nine. Each cell
            ' is either text from GetStringFromInteger, with one of several second arguments, or a
            ' column-0 / column-5 quotient.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_1_83(211, 0), 157) '1. Alarm Mode
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = CDbl(Parameter_array_1_83(212, 0) / Parameter_array_1_83(212, 5)) '1. InverseT
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = CDbl(Parameter_array_1_83(213, 0) / Parameter_array_1_83(213, 5)) '1. Inverse T
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_1_83(214, 0), 151) '1. Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = CDbl(Parameter_array_1_83(215, 0) / Parameter_array_1_83(215, 5)) '1. ReverseP E
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_1_83(216, 0), 151) '1. Reverse P E
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_1_83(217, 0), 194) '1 E Enable
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_1_83(218, 0), 151) '1 Enable Op
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_1_83(219, 0), 156) '1 Enable Op
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_1_83(220, 0), 151) '1 Enable Closed
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = CDbl(Parameter_array_1_83(221, 0) / Parameter_array_1_83(221, 5)) '1 Enable Closed
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = CDbl(Parameter_array_1_83(222, 0) / Parameter_array_1_83(222, 5)) '1 Enable Closed
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_1_83(223, 0), 151) '1 Comp Frequency
            ' Rows 233 and 234 are quotients. For example, index 224 holding 5 over 10 stores 0.5
            ' in row 233.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = CDbl(Parameter_array_1_83(224, 0) / Parameter_array_1_83(224, 5)) '1 ROCOF
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = CDbl(Parameter_array_1_83(225, 0) / Parameter_array_1_83(225, 5)) '1 ROCOF
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(Parameter_array_1_83(226, 0), 151) '1 ROCOF
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = CDbl(Parameter_array_1_83(227, 0) / Parameter_array_1_83(227, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = CDbl(Parameter_array_1_83(228, 0) / Parameter_array_1_83(228, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_1_83(229, 0), 151) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = CDbl(Parameter_array_1_83(230, 0) / Parameter_array_1_83(230, 5)) '1 Deadband Frequency
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = CDbl(Parameter_array_1_83(231, 0) / Parameter_array_1_83(231, 5)) '1 Deadband Frequency
            ' Index 232 is stored unscaled as text, with no divisor. For example, raw 3 gives "3".
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = CStr(Parameter_array_1_83(232, 0)) '1 Deadband Frequency
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_1_83(233, 0), 151) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = CDbl(Parameter_array_1_83(234, 0) / Parameter_array_1_83(234, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_1_83(235, 0), 151) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_1_83(236, 0), 151) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_1_83(237, 0), 151) '1 Trip Delay
            ' Rows 247 to 249 are three consecutive quotients from indices 238 to 240.
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = CDbl(Parameter_array_1_83(238, 0) / Parameter_array_1_83(238, 5)) '1 Voltage Vector Shift
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = CDbl(Parameter_array_1_83(239, 0) / Parameter_array_1_83(239, 5)) '1 Voltage Vector Shift
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = CDbl(Parameter_array_1_83(240, 0) / Parameter_array_1_83(240, 5)) '1 Voltage Vector Shift
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(Parameter_array_1_83(241, 0), 151) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = CDbl(Parameter_array_1_83(242, 0) / Parameter_array_1_83(242, 5)) '1 Trip Delay
            ' Row 252 is the only row in this stretch that uses second argument 175.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(Parameter_array_1_83(243, 0), 175) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = CDbl(Parameter_array_1_83(244, 0) / Parameter_array_1_83(244, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_1_83(245, 0), 151) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = CDbl(Parameter_array_1_83(246, 0) / Parameter_array_1_83(246, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = CDbl(Parameter_array_1_83(247, 0) / Parameter_array_1_83(247, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = CDbl(Parameter_array_1_83(248, 0) / Parameter_array_1_83(248, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = CDbl(Parameter_array_1_83(249, 0) / Parameter_array_1_83(249, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = CDbl(Parameter_array_1_83(250, 0) / Parameter_array_1_83(250, 5)) '1 Trip Delay
            ' Rows 260 and 263 use argument 157, matching the reaction rows of the reverse-power
            ' groups. The rows around them are quotients.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_1_83(251, 0), 157) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = CDbl(Parameter_array_1_83(252, 0) / Parameter_array_1_83(252, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = CDbl(Parameter_array_1_83(253, 0) / Parameter_array_1_83(253, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_1_83(254, 0), 157) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = CDbl(Parameter_array_1_83(255, 0) / Parameter_array_1_83(255, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = CDbl(Parameter_array_1_83(256, 0) / Parameter_array_1_83(256, 5)) '1 Trip Delay
            ' Rows 266 and 272 use arguments 153 and 155 respectively. Every other text row nearby
            ' uses 151.
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_1_83(257, 0), 153) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = CDbl(Parameter_array_1_83(258, 0) / Parameter_array_1_83(258, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = CDbl(Parameter_array_1_83(259, 0) / Parameter_array_1_83(259, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = CDbl(Parameter_array_1_83(260, 0) / Parameter_array_1_83(260, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_1_83(261, 0), 151) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = CDbl(Parameter_array_1_83(262, 0) / Parameter_array_1_83(262, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(Parameter_array_1_83(263, 0), 155) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = CDbl(Parameter_array_1_83(264, 0) / Parameter_array_1_83(264, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = CDbl(Parameter_array_1_83(265, 0) / Parameter_array_1_83(265, 5)) '1 Trip Delay
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = CDbl(Parameter_array_1_83(266, 0) / Parameter_array_1_83(266, 5)) '1 Trip Delay
            ' Index 267 into row 276 is the last array read. These are the highest index and
            ' highest row this function touches.
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = CDbl(Parameter_array_1_83(267, 0) / Parameter_array_1_83(267, 5)) '1 Trip Delay

            ' aux inputs

            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            ' Aux_Inputs_Strings entries 0 to 4 fill rows 29, 35, 41, 47 and 53 in row order.
            ' Entry 5 goes to row 127 and entry 6 to row 60, so the entry order does not follow
            ' the row order. The array needs at least nine entries, 0 to 8. These rows are
            ' disjoint from all array-driven rows, so writing them last overwrites nothing set
            ' above.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            ' Entry 7 fills row 92, the gap left in the rows 90 to 96 block.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = myDefinitions.Aux_Inputs_Strings(7)

            ' enabled

            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)

            ' Binding happens only after every row has been written, so the frmFinalise grid never
            ' shows a partly refreshed table from a call that succeeds.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is discarded, and the caller only sees False. The table may already be
            ' renamed and partly overwritten at this point.
            Return False
        End Try


        ' True is returned only when every assignment and the grid binding completed without an
        ' exception.
        Return True
    End Function

End Module
