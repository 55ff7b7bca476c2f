' Copies a block of controller parameters from Parameter_array_SGC421_R2 into column 3 of the
' first table in frmMain.DataSet_string, one value per row, and then binds that table to the grid
' on frmFinalise. Each row's value comes from column 0 of one array entry, handled in one of these
' ways: turned into text by GetStringFromInteger, divided by the same entry's column 5, divided by
' a fixed 10 or 100, lowered by 273, or copied as is. A few rows choose their conversion by
' reading back text written earlier in the same pass, so the order of the writes matters. Rows
' that the array walk skips are filled last from Aux_Inputs_Strings32. Any exception ends the pass
' and returns False instead of True.
Partial Module M_SGC421__R2


    ''' <summary>
    ''' Returns True only after every row has been written and the grid has been bound. If any step
    ''' throws, it returns False. Nothing is rolled back on False: rows written before the failing
    ''' line keep their new values, later rows keep whatever they held, and the grid's data source
    ''' is not reassigned. The array and the table are not parameters, so the caller must fill
    ''' Parameter_array_SGC421_R2 first. The table must already contain rows 0 to 549, because the
    ''' function only indexes existing rows and never adds any.
    ''' </summary>
    Public Function PrepareDatatable_SGC421_R2() As Boolean

        ' One Try covers every assignment. An out-of-range row or array index, a failed conversion
        ' or an exception raised inside GetStringFromInteger all end up in the same Catch. The
        ' caller therefore cannot tell which row failed, or how far the pass got before it
        ' stopped.
        Try

            ' Up to entry 20, each array entry lands one row below its own index: entry 0 goes to
            ' row 1, entry 1 to row 2, and so on. Row 0 is written only in the final block, from
            ' Aux_Inputs_Strings32(20). Text rows like this one pass column 0 of the entry to
            ' GetStringFromInteger together with a fixed second integer, and they store whatever
            ' text comes back. The cell therefore receives a String even though the source value
            ' is a number.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(0, 0), 193) 'Language
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(1, 0), 151) 'Date format
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(2, 0), 151) 'Date and time
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(3, 0), 151) 'Date and time
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(4, 0), 151) 'Date and time
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(5, 0), 149) 'Unit Name
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(6, 0) / Parameter_array_SGC421_R2(6, 5)) 'Page Return
            ' Text rows and numeric rows are interleaved with no pattern beyond the one-row
            ' offset. Here entries 7 and 8 go back to GetStringFromInteger, with arguments 151 and
            ' 182. Check which kind each line is before moving or copying it.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(7, 0), 151) 'Return to default page
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(8, 0), 182) 'Default page
            ' This row uses the same ratio rule as entry 6. A raw 300 with a column 5 of 10 gives
            ' 30. If column 5 held 1, the same raw value would show as 300, so the displayed scale
            ' follows whatever the array holds in column 5.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(9, 0) / Parameter_array_SGC421_R2(9, 5)) 'Return to default page after time
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(10, 0), 184) 'Navigation Type
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(11, 0), 198) 'Load applicable alarm list for selected unit
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(12, 0), 151) 'Set Point Default
            ' Entries 13, 14 and 15 go to rows 14, 15 and 16 by the ratio rule. Each row reads its
            ' own column 5, so neighbouring rows can use different divisors. For example, 4000
            ' over 10 gives 400, while 4000 over 100 on the next row would give 40.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(13, 0) / Parameter_array_SGC421_R2(13, 5)) 'Nominal Voltage
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(14, 0) / Parameter_array_SGC421_R2(14, 5)) 'Nominal Frequency
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(15, 0) / Parameter_array_SGC421_R2(15, 5))

            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(16, 0), 151) 'Enable Money Scaling
            ' Rows 18 and 19 are both numeric ratios, and both receive a Double. A raw 25 with a
            ' column 5 of 100 is stored as 0.25, and a raw 25 with a column 5 of 1 stays 25.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(17, 0) / Parameter_array_SGC421_R2(17, 5)) 'Euro per kWh
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(18, 0) / Parameter_array_SGC421_R2(18, 5)) 'Money Sign

            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(19, 0), 151) 'Enable unit deviation alarms
            ' The target row here is NumberOfAuxiliaryStings, not a literal number, and this
            ' function never sets that value. The If below reads the same row back, and its Else
            ' branch uses the same name as the array's first index. So the row written here, the
            ' test below and the entry copied into row 22 all depend on that single value. If it
            ' points past the table's last row, this write throws and the function returns False.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(20, 0), 200) 'Enabele non-unit deviation alarms

            ' The cell's Object value is compared with the literal "Daily" through late-bound
            ' comparison. It matches only if GetStringFromInteger returned exactly that text for
            ' entry 20 with argument 200. This test must stay after the write on the line above,
            ' otherwise it would see the row's previous contents rather than this call's value.
            If (frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)) = "Daily" Then
                ' In the matching case, row 22 receives fixed text instead of a number. Code that
                ' reads row 22 afterwards may therefore find either this String or a Double from
                ' the Else branch.
                frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = "Runs Everyday"
            Else
                ' In the Else case, the raw column 0 value is stored without dividing by column 5,
                ' so a raw 6 shows as 6. The array index is the same NumberOfAuxiliaryStings name
                ' used for the row tested above, so one value controls both which row is tested
                ' and which entry is shown here.
                frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(NumberOfAuxiliaryStings, 0)) 'Weekend Days
            End If

            ' These rows ignore column 5 and divide by a fixed 100 after converting to Double. A
            ' raw 830 gives 8.3 and a raw 1745 gives 17.45. The conversion comes before the
            ' division here, which is the reverse of the ratio rows, but the result is a Double
            ' either way.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(22, 0)) / 100 'Start Hour
            ' Column 5 of entries 22 and 23 is never read in this function, so changing it has no
            ' effect on rows 23 and 24.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(23, 0)) / 100 'Stop Hour
            ' Entries 24 and 25 are text rows with argument 151 that sit between the two
            ' scheduling groups. No test in this function reads them back.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(24, 0), 151) 'Enable Welcome screen
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(25, 0), 151) 'Enable reset before returning to welcome screen

            ' The second scheduling group repeats the pattern of rows 21 to 24, but with literal
            ' indices throughout. Entry 26 goes into row 27, that row is tested against "Daily" on
            ' the next line, and rows 28 to 30 follow. Argument 200 is used only here and in the
            ' first group's tested row.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(26, 0), 200) 'Return to default page
            ' This test reads row 27, which was written on the previous line, so that line must
            ' stay first. The literal 27 plays the role that NumberOfAuxiliaryStings plays in the
            ' first group's test.
            If (frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) = "Daily" Then
                frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = "Runs Everyday"
            Else
                ' Like the first group's Else branch, this stores raw entry 27 without scaling, so
                ' a raw 5 stays 5. Only column 0 is read.
                frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(27, 0)) 'Weekend Days
            End If


            ' Rows 29 and 30 use the fixed /100 rule again. A raw 2200 becomes 22 and a raw 45
            ' becomes 0.45, whatever column 5 holds.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(28, 0)) / 100 'Start Hour
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(29, 0)) / 100 'Stop Hour

            ' Entries 30 and 31 are text rows. Entries 32 and 33 then use the ratio rule into rows
            ' 33 and 34, still at the one-row offset, which ends after row 35.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(30, 0), 151) 'View Alarm Configuration
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(31, 0), 151) 'Enable ECU Diagnostic Codes
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(32, 0) / Parameter_array_SGC421_R2(32, 5))
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(33, 0) / Parameter_array_SGC421_R2(33, 5))
            ' Row 35 takes entry 34. Row 36 is skipped here and filled at the end from
            ' Aux_Inputs_Strings32(0). From this point on, the gap between row and array index
            ' grows from one to two, so the next entry, 35, lands in row 37.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(34, 0), 47) 'Dropdownlist

            ' Each of input blocks 1 to 8 writes five consecutive entries into five rows and then
            ' leaves one row empty for the final pass. The five rows are three text rows with
            ' arguments 166, 157 and 55, then one ratio row, then a text row with 47. Block 1
            ' covers entries 35 to 39 in rows 37 to 41 and skips row 42, which gets
            ' Aux_Inputs_Strings32(1). Each later block moves forward by five entries and six
            ' rows, so the offset grows by one per block.
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(35, 0), 166) 'Auxiliary inputs module 1
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(36, 0), 157) 'Enable Input
            ' Argument 55 appears on the third row of every input block and on several output and
            ' sensor rows. Anything that changes the text GetStringFromInteger returns for 55
            ' changes all of those rows together.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(37, 0), 55) 'Input type
            ' The fourth row of each input block is its only numeric row. For example, a raw 150
            ' with a column 5 of 10 is stored as 15.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(38, 0) / Parameter_array_SGC421_R2(38, 5))
            ' Argument 47 always comes on the last written row before a skipped row. That skipped
            ' row is the one later filled from Aux_Inputs_Strings32.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(39, 0), 47) 'Dropdownlist
            ' Block 2 maps entries 40 to 44 into rows 43 to 47 at an offset of three. Row 48 is
            ' left for Aux_Inputs_Strings32(2).
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(40, 0), 166) 'Auxiliary inputs module 2
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(41, 0), 157) 'Enable Input
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(42, 0), 55) 'Input type
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(43, 0) / Parameter_array_SGC421_R2(43, 5))
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(44, 0), 47) 'Dropdownlist
            ' Block 3 maps entries 45 to 49 into rows 49 to 53 at an offset of four. Row 54 is
            ' left for Aux_Inputs_Strings32(3).
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(45, 0), 166) 'Auxiliary inputs module 3
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(46, 0), 157) 'Enable Input
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(47, 0), 55) 'Input type
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(48, 0) / Parameter_array_SGC421_R2(48, 5))
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(49, 0), 47) 'Dropdownlist
            ' Block 4 maps entries 50 to 54 into rows 55 to 59 at an offset of five. Row 60 is
            ' left for Aux_Inputs_Strings32(4).
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(50, 0), 166) 'Auxiliary inputs module 4
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(51, 0), 157) 'Enable Input
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(52, 0), 55) 'Input type
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(53, 0) / Parameter_array_SGC421_R2(53, 5))
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(54, 0), 47) 'Dropdownlist
            ' Trace for block 5: entry 55 lands in row 61, so the offset is now six. Entry 59 ends
            ' in row 65, and row 66 waits for Aux_Inputs_Strings32(5).
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(55, 0), 166) 'Auxiliary inputs module 5
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(56, 0), 157) 'Enable Input
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(57, 0), 55) 'Input type
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(58, 0) / Parameter_array_SGC421_R2(58, 5))
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(59, 0), 47) 'Dropdownlist
            ' Block 6 maps entries 60 to 64 into rows 67 to 71 at an offset of seven. Row 72 is
            ' left for Aux_Inputs_Strings32(6).
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(60, 0), 166) 'Auxiliary inputs module 6
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(61, 0), 157) 'Enable Input
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(62, 0), 55) 'Input type
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(63, 0) / Parameter_array_SGC421_R2(63, 5))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(64, 0), 47) 'Dropdownlist
            ' Block 7 maps entries 65 to 69 into rows 73 to 77 at an offset of eight. Row 78 is
            ' left for Aux_Inputs_Strings32(7).
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(65, 0), 166) 'Auxiliary inputs module 7
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(66, 0), 157) 'Enable Input
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(67, 0), 55) 'Input type
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(68, 0) / Parameter_array_SGC421_R2(68, 5))
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(69, 0), 47) 'Dropdownlist
            ' Block 8 maps entries 70 to 74 into rows 79 to 83 at an offset of nine. Row 84 is
            ' left for Aux_Inputs_Strings32(8).
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(70, 0), 166) 'Auxiliary inputs module 8
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(71, 0), 157) 'Enable Input
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(72, 0), 55) 'Input type
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(73, 0) / Parameter_array_SGC421_R2(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(74, 0), 47) 'Dropdownlist
            ' Block 9 starts at entry 75 in row 85, at an offset of ten.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(75, 0), 166) 'Auxiliary inputs module 9
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(76, 0), 157) 'Enable Input
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(77, 0), 55) 'Input type
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(78, 0) / Parameter_array_SGC421_R2(78, 5))
            ' Block 9 is one row longer than the others. An extra text row with argument 65 sits
            ' before the 47 row, so the block covers entries 75 to 80 in rows 85 to 90. It then
            ' skips row 91, which gets Aux_Inputs_Strings32(9), and the offset becomes eleven for
            ' the next block.
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(79, 0), 65) '(Shelter temp)
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(80, 0), 47) 'Dropdownlist
            ' Block 10 starts at entry 81 in row 92, at an offset of eleven, with the same 166,
            ' 157 and 55 opening as the earlier blocks.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(81, 0), 166) 'Auxiliary inputs module 10
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(82, 0), 157) 'Enable Input
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(83, 0), 55) 'Input type
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(84, 0) / Parameter_array_SGC421_R2(84, 5))
            ' Row 96 passes 157. Twenty ratio rows follow with no gap: entries 86 to 105 go into
            ' rows 97 to 116. Block 10 is the only input block with no skipped row after it.
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(85, 0), 157) 'Enable wire break alarm
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(86, 0) / Parameter_array_SGC421_R2(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(87, 0) / Parameter_array_SGC421_R2(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(88, 0) / Parameter_array_SGC421_R2(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(89, 0) / Parameter_array_SGC421_R2(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(90, 0) / Parameter_array_SGC421_R2(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(91, 0) / Parameter_array_SGC421_R2(91, 5))
            ' Every ratio row in this run reads its own column 5. For example, 150 over 10 gives
            ' 15 on one row, while 150 over 100 gives 1.5 on the next.
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(92, 0) / Parameter_array_SGC421_R2(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(93, 0) / Parameter_array_SGC421_R2(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(94, 0) / Parameter_array_SGC421_R2(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(95, 0) / Parameter_array_SGC421_R2(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(96, 0) / Parameter_array_SGC421_R2(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(97, 0) / Parameter_array_SGC421_R2(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(98, 0) / Parameter_array_SGC421_R2(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(99, 0) / Parameter_array_SGC421_R2(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(100, 0) / Parameter_array_SGC421_R2(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(101, 0) / Parameter_array_SGC421_R2(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(102, 0) / Parameter_array_SGC421_R2(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(103, 0) / Parameter_array_SGC421_R2(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(104, 0) / Parameter_array_SGC421_R2(104, 5))
            ' Entry 105 in row 116 closes the input section, with the offset still at eleven.
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(105, 0) / Parameter_array_SGC421_R2(105, 5))

            ' Output block 1 writes entries 106 and 107 into rows 117 and 118, with arguments 67
            ' and 47. Row 119 is skipped for Aux_Inputs_Strings32(10), which raises the offset to
            ' twelve from entry 108 onward.
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(106, 0), 67) 'Auxiliary Outputs Module 1 (Final stop)
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(107, 0), 47) 'Dropdownlist
            ' Rows 120 to 152 take entries 108 to 140 with no further gaps. Everything that does
            ' not go through GetStringFromInteger is a ratio of column 0 over column 5.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(108, 0), 166) 'Auxiliary Outputs Module 2
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(109, 0), 157) 'Enable Output
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(110, 0), 55)  'Enable Output
            ' Output block 2 opens with the same 166, 157 and 55 sequence as the input blocks.
            ' After that, its ratio rows alternate with text rows using 151, 157 and 204 instead
            ' of forming one run.
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(111, 0) / Parameter_array_SGC421_R2(111, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(112, 0), 151) 'Enable Very high digital out
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(113, 0) / Parameter_array_SGC421_R2(113, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(114, 0), 151) 'Enable High digital out
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(115, 0) / Parameter_array_SGC421_R2(115, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(116, 0) / Parameter_array_SGC421_R2(116, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(117, 0), 151) 'Enable Low digital out
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(118, 0) / Parameter_array_SGC421_R2(118, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(119, 0), 157) 'Enable low digital out
            ' Entry 120 uses argument 204, which appears nowhere else in this function. Entries
            ' 121 to 140 then form twenty ratio rows in rows 133 to 152.
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(120, 0), 204) 'Open Transducer switch Mode
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(121, 0) / Parameter_array_SGC421_R2(121, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(122, 0) / Parameter_array_SGC421_R2(122, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(123, 0) / Parameter_array_SGC421_R2(123, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(124, 0) / Parameter_array_SGC421_R2(124, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(125, 0) / Parameter_array_SGC421_R2(125, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(126, 0) / Parameter_array_SGC421_R2(126, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(127, 0) / Parameter_array_SGC421_R2(127, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(128, 0) / Parameter_array_SGC421_R2(128, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(129, 0) / Parameter_array_SGC421_R2(129, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(130, 0) / Parameter_array_SGC421_R2(130, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(131, 0) / Parameter_array_SGC421_R2(131, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(132, 0) / Parameter_array_SGC421_R2(132, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(133, 0) / Parameter_array_SGC421_R2(133, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(134, 0) / Parameter_array_SGC421_R2(134, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(135, 0) / Parameter_array_SGC421_R2(135, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(136, 0) / Parameter_array_SGC421_R2(136, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(137, 0) / Parameter_array_SGC421_R2(137, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(138, 0) / Parameter_array_SGC421_R2(138, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(139, 0) / Parameter_array_SGC421_R2(139, 5))  'Hysteresis
            ' Entry 140 in row 152 ends this run. The next line starts the second pair of output
            ' blocks at an offset of twelve.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(140, 0) / Parameter_array_SGC421_R2(140, 5))  'Hysteresis

            ' Output block 3 follows the layout of output block 1 but passes 87 instead of 67 on
            ' its first row. Row 155 is skipped for Aux_Inputs_Strings32(11), so the offset
            ' becomes thirteen from entry 143.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(141, 0), 87) 'Auxiliary Outputs Module 3 (Final stop)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(142, 0), 47) 'Dropdownlist
            ' Output block 4 starts at entry 143 in row 156 with the same 166, 157 and 55 opening.
            ' No row is skipped from here to row 180.
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(143, 0), 166) 'Auxiliary Outputs Module 4
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(144, 0), 157) 'Enable Output
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(145, 0), 55)  'Enable Output
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(146, 0) / Parameter_array_SGC421_R2(146, 5))  'Hysteresis
            ' At the position where output block 2 passed 151, this block passes 157. Each row
            ' uses its own literal, so the two blocks can show different text for the same raw
            ' value.
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(147, 0), 157) 'Enable Very high digital out
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(148, 0) / Parameter_array_SGC421_R2(148, 5))  'Hysteresis
            ' From here to row 180 the conversions alternate. Odd entries from 149 to 167 have 273
            ' subtracted and never read column 5, while even entries from 148 to 166 divide by
            ' their column 5. For example, a raw 298 gives 25 and a raw 263 gives -10.
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(149, 0) - 273)  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(150, 0) / Parameter_array_SGC421_R2(150, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(151, 0) - 273)  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(152, 0) / Parameter_array_SGC421_R2(152, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(153, 0) - 273)  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(154, 0) / Parameter_array_SGC421_R2(154, 5))  'Hysteresis
            ' The alternation continues through each pair. With entry 154 at 200 over a column 5
            ' of 10, and entry 155 at 253, rows 167 and 168 receive 20 and -20.
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(155, 0) - 273)  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(156, 0) / Parameter_array_SGC421_R2(156, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(157, 0) - 273)  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(158, 0) / Parameter_array_SGC421_R2(158, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(159, 0) - 273)  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(160, 0) / Parameter_array_SGC421_R2(160, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(161, 0) - 273)  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(162, 0) / Parameter_array_SGC421_R2(162, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(163, 0) - 273)  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(164, 0) / Parameter_array_SGC421_R2(164, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(165, 0) - 273)  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(166, 0) / Parameter_array_SGC421_R2(166, 5))  'Hysteresis
            ' Entry 167 in row 180 closes the output section at an offset of thirteen.
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(167, 0) - 273)  'Hysteresis

            ' Sensor block 1 writes entries 168 and 169 into rows 181 and 182, with arguments 76
            ' and 47. Row 183 is skipped for Aux_Inputs_Strings32(12), so the offset becomes
            ' fourteen from entry 170. The If further down reads row 181 back to decide how rows
            ' 199 to 218 are scaled, so this write must come first.
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(168, 0), 76) 'Shelter configuration
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(169, 0), 47) 'Dropdownlist
            ' Rows 184 to 187 repeat the input blocks' 166, 157, 55 and ratio sequence, starting
            ' at entry 170.
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(170, 0), 166) 'Shelter temperature
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(171, 0), 157) 'Enable temperature alarm
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(172, 0), 55)  'Enable temperature alarm
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(173, 0) / Parameter_array_SGC421_R2(173, 5))  'Hysteresis

            ' Argument 203 first appears here. It recurs at the same position in sensor blocks 2,
            ' 3 and 4, on rows 226, 260 and 294.
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(174, 0), 203) 'Enable High shutdown delay
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(175, 0), 151) 'Enable high shutdown alarm
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(176, 0) / Parameter_array_SGC421_R2(176, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(177, 0), 151) 'Enable high warning alarm
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(178, 0) / Parameter_array_SGC421_R2(178, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(179, 0), 157) 'Enable low warning alarm

            ' Entries 180 to 183 go into rows 194 to 197. Row 198 is then skipped for
            ' Aux_Inputs_Strings32(16), so entry 184 lands in row 199 at an offset of fifteen.
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(180, 0) / Parameter_array_SGC421_R2(180, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(181, 0) / Parameter_array_SGC421_R2(181, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(182, 0) / Parameter_array_SGC421_R2(182, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(183, 0) / Parameter_array_SGC421_R2(183, 5))  'Hysteresis

            ' This branch is chosen by the text just stored in row 181. Both branches write the
            ' same twenty rows, 199 to 218, from the same twenty entries, 184 to 203, and differ
            ' only in how they scale them. If row 181 holds neither literal, none of these rows is
            ' written, and they keep their previous contents.
            If (frmMain.DataSet_string.Tables(0).Rows(181).Item(3)) = "S1 Sensor" Then

                ' In the S1 branch, even entries are copied unscaled and odd entries are divided
                ' by a fixed 10, without reading column 5. For example, entries 184 = 40 and 185 =
                ' 125 give 40 in row 199 and 12.5 in row 200.
                frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(184, 0))
                frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(185, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(186, 0))
                frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(187, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(188, 0))
                frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(189, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(190, 0))
                frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(191, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(192, 0))
                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(193, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(194, 0))
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(195, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(196, 0))
                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(197, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(198, 0))
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(199, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(200, 0))
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(201, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(202, 0))
                ' Entry 203 in row 218 is the last write of this branch. Both branches end on the
                ' same row, so the offset after the If is fifteen whichever branch ran.
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(203, 0) / 10)

            ElseIf (frmMain.DataSet_string.Tables(0).Rows(181).Item(3)) = "Shelter Temperature Sensor" Then

                ' In this branch, even entries divide by their column 5 and odd entries have 273
                ' subtracted. With entry 184 = 40 over a column 5 of 10, and entry 185 = 300, rows
                ' 199 and 200 receive 4 and 27.
                frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(184, 0) / Parameter_array_SGC421_R2(184, 5))
                frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(185, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(186, 0) / Parameter_array_SGC421_R2(186, 5))
                frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(187, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(188, 0) / Parameter_array_SGC421_R2(188, 5))
                frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(189, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(190, 0) / Parameter_array_SGC421_R2(190, 5))
                frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(191, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(192, 0) / Parameter_array_SGC421_R2(192, 5))
                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(193, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(194, 0) / Parameter_array_SGC421_R2(194, 5))
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(195, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(196, 0) / Parameter_array_SGC421_R2(196, 5))
                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(197, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(198, 0) / Parameter_array_SGC421_R2(198, 5))
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(199, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(200, 0) / Parameter_array_SGC421_R2(200, 5))
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(201, 0) - 273)
                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(202, 0) / Parameter_array_SGC421_R2(202, 5))
                ' Entry 203 ends this branch too, and row 218 receives entry 203 minus 273. A raw
                ' 273 therefore gives 0, and a raw 250 gives -23.
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(203, 0) - 273)

            End If

            ' Sensor block 2 writes entries 204 and 205 into rows 219 and 220, with arguments 63
            ' and 47. Row 221 is skipped for Aux_Inputs_Strings32(13), so the offset becomes
            ' sixteen from entry 206. Unlike sensor blocks 1, 3 and 4, this block has no If, and
            ' its rows use the same conversions whatever text row 219 holds.
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(204, 0), 63) 'Shelter Temperature Regulation
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(205, 0), 47) 'Dropdownlist
            ' Rows 222 to 231 repeat sensor block 1's ten-row layout, starting at entry 206. The
            ' arguments run 166, 157, 55, then a ratio, then 203, 151, a ratio, 151, a ratio and
            ' 157.
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(206, 0), 166) 'Heater
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(207, 0), 157) 'Enable Output
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(208, 0), 55) 'Enable Output
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(209, 0) / Parameter_array_SGC421_R2(209, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(210, 0), 203) 'Enable High shutdown delay
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(211, 0), 151) 'Enable high shutdown alarm
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(212, 0) / Parameter_array_SGC421_R2(212, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(213, 0), 151) 'Enable high warning alarm
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(214, 0) / Parameter_array_SGC421_R2(214, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(215, 0), 157) 'Enable low warning alarm
            ' Row 232 is skipped before this line and later filled from Aux_Inputs_Strings32(17).
            ' Entry 216 therefore lands in row 233, and the offset becomes seventeen.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(216, 0) / Parameter_array_SGC421_R2(216, 5))  'Set Point
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(217, 0) / Parameter_array_SGC421_R2(217, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(218, 0) / Parameter_array_SGC421_R2(218, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(219, 0) / Parameter_array_SGC421_R2(219, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(220, 0) / Parameter_array_SGC421_R2(220, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(221, 0) / Parameter_array_SGC421_R2(221, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(222, 0) / Parameter_array_SGC421_R2(222, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(223, 0) / Parameter_array_SGC421_R2(223, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(224, 0) / Parameter_array_SGC421_R2(224, 5))  'Hysteresis
            ' Entries 216 to 235 fill rows 233 to 252, and every one of them uses the ratio rule.
            ' This is where the other sensor blocks have their branch-dependent twenty-row range.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(225, 0) / Parameter_array_SGC421_R2(225, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(226, 0) / Parameter_array_SGC421_R2(226, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(227, 0) / Parameter_array_SGC421_R2(227, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(228, 0) / Parameter_array_SGC421_R2(228, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(229, 0) / Parameter_array_SGC421_R2(229, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(230, 0) / Parameter_array_SGC421_R2(230, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(231, 0) / Parameter_array_SGC421_R2(231, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(232, 0) / Parameter_array_SGC421_R2(232, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(233, 0) / Parameter_array_SGC421_R2(233, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(234, 0) / Parameter_array_SGC421_R2(234, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(235, 0) / Parameter_array_SGC421_R2(235, 5))  'Hysteresis

            ' Sensor block 3 follows block 1's layout. Entries 236 and 237 go into rows 253 and
            ' 254, with arguments 85 and 47. Row 255 is skipped for Aux_Inputs_Strings32(14), so
            ' the offset becomes eighteen.
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(236, 0), 85) 'Auxiliary sensor S3
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(237, 0), 47) 'Dropdownlist
            ' Rows 256 to 265 take entries 238 to 247 in the same ten-row layout. Row 266 is then
            ' skipped for Aux_Inputs_Strings32(18), and the offset rises to nineteen.
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(238, 0), 166) 'Shelter temperature
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(239, 0), 157) 'Enable shelter temperature alarm
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(240, 0), 55) 'Enable shelter temp alarm
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(241, 0) / Parameter_array_SGC421_R2(241, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(242, 0), 203) 'Enable High shutdown delay
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(243, 0), 151) 'Enable high shutdown alarm
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(244, 0) / Parameter_array_SGC421_R2(244, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(245, 0), 151) 'Enable high warning alarm
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(246, 0) / Parameter_array_SGC421_R2(246, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(247, 0), 157) 'Enable low warning alarm

            ' Any of three texts selects the first scaling. Or evaluates all three comparisons,
            ' each of which reads row 253 again, but they have no side effects, so only the
            ' combined result matters. Row 253 was written at the top of this block, so the test
            ' sees this call's value. Any text other than these three and "0-5V Sensor" leaves
            ' rows 267 to 286 unwritten.
            If (frmMain.DataSet_string.Tables(0).Rows(253).Item(3)) = "S3 Sensor" Or (frmMain.DataSet_string.Tables(0).Rows(253).Item(3)) = "4-20mA Sensor" Or (frmMain.DataSet_string.Tables(0).Rows(253).Item(3)) = "Lube Oil Pressure" Then

                ' In this branch, even entries 248 to 266 are copied unscaled and odd entries 249
                ' to 267 are divided by their column 5. For example, entry 248 = 4 and entry 249 =
                ' 350 over a column 5 of 100 give 4 in row 267 and 3.5 in row 268.
                frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(248, 0))
                frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(249, 0) / Parameter_array_SGC421_R2(249, 5))
                frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(250, 0))
                frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(251, 0) / Parameter_array_SGC421_R2(251, 5))
                frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(252, 0))
                frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(253, 0) / Parameter_array_SGC421_R2(253, 5))
                frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(254, 0))
                frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(255, 0) / Parameter_array_SGC421_R2(255, 5))
                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(256, 0))
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(257, 0) / Parameter_array_SGC421_R2(257, 5))
                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(258, 0))
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(259, 0) / Parameter_array_SGC421_R2(259, 5))
                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(260, 0))
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(261, 0) / Parameter_array_SGC421_R2(261, 5))
                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(262, 0))
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(263, 0) / Parameter_array_SGC421_R2(263, 5))
                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(264, 0))
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(265, 0) / Parameter_array_SGC421_R2(265, 5))
                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(266, 0))
                ' Entry 267 in row 286 ends the first branch. The offset after either branch is
                ' nineteen.
                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(267, 0) / Parameter_array_SGC421_R2(267, 5))

            ElseIf (frmMain.DataSet_string.Tables(0).Rows(253).Item(3)) = "0-5V Sensor" Then

                ' The 0-5V branch differs only on even entries, which are divided by a fixed 10,
                ' so a raw 45 shows as 4.5. Odd entries still use column 5, so both branches
                ' produce the same values in rows 268, 270 and so on up to 286.
                frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(248, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(249, 0) / Parameter_array_SGC421_R2(249, 5))
                frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(250, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(251, 0) / Parameter_array_SGC421_R2(251, 5))
                frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(252, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(253, 0) / Parameter_array_SGC421_R2(253, 5))
                frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(254, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(255, 0) / Parameter_array_SGC421_R2(255, 5))
                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(256, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(257, 0) / Parameter_array_SGC421_R2(257, 5))
                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(258, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(259, 0) / Parameter_array_SGC421_R2(259, 5))
                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(260, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(261, 0) / Parameter_array_SGC421_R2(261, 5))
                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(262, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(263, 0) / Parameter_array_SGC421_R2(263, 5))
                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(264, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(265, 0) / Parameter_array_SGC421_R2(265, 5))
                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(266, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(267, 0) / Parameter_array_SGC421_R2(267, 5))

            End If

            ' Sensor block 4 writes entries 268 and 269 into rows 287 and 288, with arguments 86
            ' and 47. Row 289 is skipped for Aux_Inputs_Strings32(15), so the offset becomes
            ' twenty from entry 270. The If below reads row 287 back, so this write must come
            ' before it.
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(268, 0), 86) 'Auxiliary sensor S4
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(269, 0), 47) 'Dropdownlist
            ' Rows 290 to 299 take entries 270 to 279 in the same ten-row layout. Row 300 is then
            ' skipped for Aux_Inputs_Strings32(19), so entry 280 lands in row 301. From there the
            ' offset is twenty-one and stays that way to the end of the function.
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(270, 0), 166) 'Shelter temperature
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(271, 0), 157) 'Enable shelter temperature alarm
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(272, 0), 55) 'Enable shelter temp alarm
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(273, 0) / Parameter_array_SGC421_R2(273, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(274, 0), 203) 'Enable High shutdown delay
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(275, 0), 151) 'Enable high shutdown alarm
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(276, 0) / Parameter_array_SGC421_R2(276, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(277, 0), 151) 'Enable high warning alarm
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(278, 0) / Parameter_array_SGC421_R2(278, 5))  'Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(279, 0), 157) 'Enable low warning alarm

            ' This test accepts either "S4 Sensor" or "4-20mA Sensor". Any text other than these
            ' two and "0-5V Sensor" leaves rows 301 to 320 unwritten, and they keep their previous
            ' contents.
            If (frmMain.DataSet_string.Tables(0).Rows(287).Item(3)) = "S4 Sensor" Or (frmMain.DataSet_string.Tables(0).Rows(287).Item(3)) = "4-20mA Sensor" Then

                ' The pairing matches sensor block 3. Entry 280 goes unscaled into row 301 and
                ' entry 281 over its column 5 goes into row 302, continuing through entry 299 in
                ' row 320.
                frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(280, 0))
                frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(281, 0) / Parameter_array_SGC421_R2(281, 5))
                frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(282, 0))
                frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(283, 0) / Parameter_array_SGC421_R2(283, 5))
                frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(284, 0))
                frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(285, 0) / Parameter_array_SGC421_R2(285, 5))
                frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(286, 0))
                frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(287, 0) / Parameter_array_SGC421_R2(287, 5))
                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(288, 0))
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(289, 0) / Parameter_array_SGC421_R2(289, 5))
                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(290, 0))
                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(291, 0) / Parameter_array_SGC421_R2(291, 5))
                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(292, 0))
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(293, 0) / Parameter_array_SGC421_R2(293, 5))
                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(294, 0))
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(295, 0) / Parameter_array_SGC421_R2(295, 5))
                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(296, 0))
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(297, 0) / Parameter_array_SGC421_R2(297, 5))
                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(298, 0))
                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(299, 0) / Parameter_array_SGC421_R2(299, 5))

            ElseIf (frmMain.DataSet_string.Tables(0).Rows(287).Item(3)) = "0-5V Sensor" Then

                ' The 0-5V branch divides even entries by 10, so a raw 12 becomes 1.2. Odd entries
                ' keep the column 5 ratio, exactly as in the other branch.
                frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(280, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(281, 0) / Parameter_array_SGC421_R2(281, 5))
                frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(282, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(283, 0) / Parameter_array_SGC421_R2(283, 5))
                frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(284, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(285, 0) / Parameter_array_SGC421_R2(285, 5))
                frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(286, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(287, 0) / Parameter_array_SGC421_R2(287, 5))
                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(288, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(289, 0) / Parameter_array_SGC421_R2(289, 5))
                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(290, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(291, 0) / Parameter_array_SGC421_R2(291, 5))
                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(292, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(293, 0) / Parameter_array_SGC421_R2(293, 5))
                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(294, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(295, 0) / Parameter_array_SGC421_R2(295, 5))
                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(296, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(297, 0) / Parameter_array_SGC421_R2(297, 5))
                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(298, 0) / 10)
                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(299, 0) / Parameter_array_SGC421_R2(299, 5))

            End If

            ' From here on, entries map to rows at a fixed offset of twenty-one, with no more
            ' skipped rows: entry 300 goes to row 321 and entry 528 to row 549. Rows 321 to 338
            ' are nine pairs that alternate arguments 144 and 167.
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(300, 0), 144) 'Auxiliary Outputs module 1
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(301, 0), 167) 'Status indication
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(302, 0), 144) 'Auxiliary Outputs module 2
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(303, 0), 167) 'Status indication
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(304, 0), 144) 'Auxiliary Outputs module 3
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(305, 0), 167) 'Status indication
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(306, 0), 144) 'Auxiliary Outputs module 4
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(307, 0), 167) 'Status indication
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(308, 0), 144) 'Auxiliary Outputs module 5
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(309, 0), 167) 'Status indication
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(310, 0), 144) 'Auxiliary Outputs module 6
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(311, 0), 167) 'Status indication
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(312, 0), 144) 'Auxiliary Outputs module 7
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(313, 0), 167) 'Status indication
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(314, 0), 144) 'Auxiliary Outputs module 8
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(315, 0), 167) 'Status indication
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(316, 0), 144) 'Auxiliary Outputs module 9
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(317, 0), 167) 'Status indication
            ' Entries 318 to 336 fill rows 339 to 357 as nineteen consecutive ratio rows.
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(318, 0) / Parameter_array_SGC421_R2(318, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(319, 0) / Parameter_array_SGC421_R2(319, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(320, 0) / Parameter_array_SGC421_R2(320, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(321, 0) / Parameter_array_SGC421_R2(321, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(322, 0) / Parameter_array_SGC421_R2(322, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(323, 0) / Parameter_array_SGC421_R2(323, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(324, 0) / Parameter_array_SGC421_R2(324, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(325, 0) / Parameter_array_SGC421_R2(325, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(347).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(326, 0) / Parameter_array_SGC421_R2(326, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(348).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(327, 0) / Parameter_array_SGC421_R2(327, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(349).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(328, 0) / Parameter_array_SGC421_R2(328, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(350).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(329, 0) / Parameter_array_SGC421_R2(329, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(351).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(330, 0) / Parameter_array_SGC421_R2(330, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(352).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(331, 0) / Parameter_array_SGC421_R2(331, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(332, 0) / Parameter_array_SGC421_R2(332, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(354).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(333, 0) / Parameter_array_SGC421_R2(333, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(355).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(334, 0) / Parameter_array_SGC421_R2(334, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(356).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(335, 0) / Parameter_array_SGC421_R2(335, 5))  'Status hysteresis
            frmMain.DataSet_string.Tables(0).Rows(357).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(336, 0) / Parameter_array_SGC421_R2(336, 5))  'Status hysteresis

            ' Arguments 168, 172 and 194 begin this group. Argument 168 recurs below, alternating
            ' with ratio rows.
            frmMain.DataSet_string.Tables(0).Rows(358).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(337, 0), 168) 'Power Factor Correction
            frmMain.DataSet_string.Tables(0).Rows(359).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(338, 0), 172) 'Power factor
            frmMain.DataSet_string.Tables(0).Rows(360).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(339, 0), 194) 'Power factor
            frmMain.DataSet_string.Tables(0).Rows(361).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(340, 0) / Parameter_array_SGC421_R2(340, 5))  'Power factor
            frmMain.DataSet_string.Tables(0).Rows(362).Item(3) = Convert.ToString(Parameter_array_SGC421_R2(341, 0) / Parameter_array_SGC421_R2(341, 5))  'Power factor
            frmMain.DataSet_string.Tables(0).Rows(363).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(342, 0), 151) 'Enable PF control
            frmMain.DataSet_string.Tables(0).Rows(364).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(343, 0), 157) 'PF control mode (none/pulses/shunts)
            frmMain.DataSet_string.Tables(0).Rows(365).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(344, 0), 151) 'Activation above MA
            frmMain.DataSet_string.Tables(0).Rows(366).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(345, 0), 151) 'Select PF control mode
            ' Rows 367 to 382 are eight pairs, from entries 346 to 361. Each pair is a text row
            ' with argument 168 followed by a ratio row.
            frmMain.DataSet_string.Tables(0).Rows(367).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(346, 0), 168) 'Deadband time (Pulses)
            frmMain.DataSet_string.Tables(0).Rows(368).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(347, 0) / Parameter_array_SGC421_R2(347, 5))  'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(369).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(348, 0), 168) 'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(370).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(349, 0) / Parameter_array_SGC421_R2(349, 5))  'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(371).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(350, 0), 168) 'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(372).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(351, 0) / Parameter_array_SGC421_R2(351, 5))  'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(373).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(352, 0), 168) 'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(374).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(353, 0) / Parameter_array_SGC421_R2(353, 5))  'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(375).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(354, 0), 168) 'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(376).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(355, 0) / Parameter_array_SGC421_R2(355, 5))  'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(377).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(356, 0), 168) 'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(378).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(357, 0) / Parameter_array_SGC421_R2(357, 5))  'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(379).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(358, 0), 168) 'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(380).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(359, 0) / Parameter_array_SGC421_R2(359, 5))  'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(381).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(360, 0), 168) 'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(382).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(361, 0) / Parameter_array_SGC421_R2(361, 5))  'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(383).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(362, 0) / Parameter_array_SGC421_R2(362, 5))  'Power factor
            frmMain.DataSet_string.Tables(0).Rows(384).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(363, 0), 157) 'Enable secondary PF control stage
            frmMain.DataSet_string.Tables(0).Rows(385).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(364, 0) / Parameter_array_SGC421_R2(364, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(386).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(365, 0) / Parameter_array_SGC421_R2(365, 5))  'Deadtime
            ' Arguments 169 and 205, on entries 366 and 367, appear nowhere else. From entry 368
            ' onward, text rows using 157 alternate with one or two ratio rows each.
            frmMain.DataSet_string.Tables(0).Rows(387).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(366, 0), 169) 'Regulation mode
            frmMain.DataSet_string.Tables(0).Rows(388).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(367, 0), 205) 'Kp
            frmMain.DataSet_string.Tables(0).Rows(389).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(368, 0) / Parameter_array_SGC421_R2(368, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(390).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(369, 0), 157) 'Ti
            frmMain.DataSet_string.Tables(0).Rows(391).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(370, 0) / Parameter_array_SGC421_R2(370, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(392).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(371, 0) / Parameter_array_SGC421_R2(371, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(393).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(372, 0), 157) 'Td
            frmMain.DataSet_string.Tables(0).Rows(394).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(373, 0) / Parameter_array_SGC421_R2(373, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(395).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(374, 0) / Parameter_array_SGC421_R2(374, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(396).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(375, 0), 157) 'Secondary PF regulation mode
            frmMain.DataSet_string.Tables(0).Rows(397).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(376, 0) / Parameter_array_SGC421_R2(376, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(398).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(377, 0) / Parameter_array_SGC421_R2(377, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(399).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(378, 0), 157) 'Secondary PF regulation Ki
            frmMain.DataSet_string.Tables(0).Rows(400).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(379, 0) / Parameter_array_SGC421_R2(379, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(401).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(380, 0) / Parameter_array_SGC421_R2(380, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(402).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(381, 0), 151) 'PF local/remote control
            ' Row 403 is the only ratio row among entries 381 to 388. The other rows in that range
            ' pass 151, 194 or 156.
            frmMain.DataSet_string.Tables(0).Rows(403).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(382, 0) / Parameter_array_SGC421_R2(382, 5))  'PF setpoint
            frmMain.DataSet_string.Tables(0).Rows(404).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(383, 0), 151) 'Shunt Compensation
            frmMain.DataSet_string.Tables(0).Rows(405).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(384, 0), 194) 'Shunt
            frmMain.DataSet_string.Tables(0).Rows(406).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(385, 0), 151) 'Activation above kVAr 
            frmMain.DataSet_string.Tables(0).Rows(407).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(386, 0), 156) 'Shunt control
            frmMain.DataSet_string.Tables(0).Rows(408).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(387, 0), 151) 'Local/Remote control
            frmMain.DataSet_string.Tables(0).Rows(409).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(388, 0), 151) 'Shunt setpoint

            ' Three similar triples follow, from entry 389 to entry 397. Each triple is two ratio
            ' rows and then a text row with 151. A final ratio pair at entries 398 and 399 closes
            ' the group.
            frmMain.DataSet_string.Tables(0).Rows(410).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(389, 0) / Parameter_array_SGC421_R2(389, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(411).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(390, 0) / Parameter_array_SGC421_R2(390, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(412).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(391, 0), 151) 'Local/Remote control

            frmMain.DataSet_string.Tables(0).Rows(413).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(392, 0) / Parameter_array_SGC421_R2(392, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(414).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(393, 0) / Parameter_array_SGC421_R2(393, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(415).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(394, 0), 151) 'Local/Remote control

            frmMain.DataSet_string.Tables(0).Rows(416).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(395, 0) / Parameter_array_SGC421_R2(395, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(417).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(396, 0) / Parameter_array_SGC421_R2(396, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(418).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(397, 0), 151) 'Local/Remote control
            frmMain.DataSet_string.Tables(0).Rows(419).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(398, 0) / Parameter_array_SGC421_R2(398, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(420).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(399, 0) / Parameter_array_SGC421_R2(399, 5))  'Deadtime

            ' Entry 400 is converted to text as is, with no division and no GetStringFromInteger
            ' lookup. A raw 1 is assigned as "1", and a raw 12 as "12".
            frmMain.DataSet_string.Tables(0).Rows(421).Item(3) = Convert.ToString(Parameter_array_SGC421_R2(400, 0))  'Enable Free Running Mode
            frmMain.DataSet_string.Tables(0).Rows(422).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(401, 0), 151) 'Deadband time
            frmMain.DataSet_string.Tables(0).Rows(423).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(402, 0) / Parameter_array_SGC421_R2(402, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(424).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(403, 0), 151) 'Activation above kW
            frmMain.DataSet_string.Tables(0).Rows(425).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(404, 0), 151) 'Activation above MA
            frmMain.DataSet_string.Tables(0).Rows(426).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(405, 0), 151) 'Activation above kVAr
            frmMain.DataSet_string.Tables(0).Rows(427).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(406, 0) / Parameter_array_SGC421_R2(406, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(428).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(407, 0) / Parameter_array_SGC421_R2(407, 5))  'Power factor

            frmMain.DataSet_string.Tables(0).Rows(429).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(408, 0) / Parameter_array_SGC421_R2(408, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(430).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(409, 0), 151) 'PF control
            frmMain.DataSet_string.Tables(0).Rows(431).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(410, 0) / Parameter_array_SGC421_R2(410, 5))  'Deadtime
            ' Argument 179, on entry 411, appears only here. The surrounding rows alternate ratio
            ' values with text rows using 151.
            frmMain.DataSet_string.Tables(0).Rows(432).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(411, 0), 179) 'Activation above 
            frmMain.DataSet_string.Tables(0).Rows(433).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(412, 0) / Parameter_array_SGC421_R2(412, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(434).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(413, 0), 151) 'PF Control
            frmMain.DataSet_string.Tables(0).Rows(435).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(414, 0) / Parameter_array_SGC421_R2(414, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(436).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(415, 0) / Parameter_array_SGC421_R2(415, 5))  'Level
            frmMain.DataSet_string.Tables(0).Rows(437).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(416, 0) / Parameter_array_SGC421_R2(416, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(438).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(417, 0) / Parameter_array_SGC421_R2(417, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(439).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(418, 0) / Parameter_array_SGC421_R2(418, 5))  'Power factor
            ' Entries 419, 422 and 425 each pass 157 and are each followed by two ratio rows. This
            ' pattern fills rows 440 to 448.
            frmMain.DataSet_string.Tables(0).Rows(440).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(419, 0), 157) 'Select PF control mode (none,pulses,shunts)
            frmMain.DataSet_string.Tables(0).Rows(441).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(420, 0) / Parameter_array_SGC421_R2(420, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(442).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(421, 0) / Parameter_array_SGC421_R2(421, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(443).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(422, 0), 157) 'PF regulation mode 
            frmMain.DataSet_string.Tables(0).Rows(444).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(423, 0) / Parameter_array_SGC421_R2(423, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(445).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(424, 0) / Parameter_array_SGC421_R2(424, 5))  'Deadtime

            frmMain.DataSet_string.Tables(0).Rows(446).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(425, 0), 157) 'Secondary PF regulation mode
            frmMain.DataSet_string.Tables(0).Rows(447).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(426, 0) / Parameter_array_SGC421_R2(426, 5))  'Activation time
            frmMain.DataSet_string.Tables(0).Rows(448).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(427, 0) / Parameter_array_SGC421_R2(427, 5))  'Deadtime
            frmMain.DataSet_string.Tables(0).Rows(449).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(428, 0) / Parameter_array_SGC421_R2(428, 5))  'Power factor
            frmMain.DataSet_string.Tables(0).Rows(450).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(429, 0), 151) 'Secondory PF Control
            ' Entry 430 in row 451 is the last row before the VT group, and the offset is still
            ' twenty-one.
            frmMain.DataSet_string.Tables(0).Rows(451).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(430, 0) / Parameter_array_SGC421_R2(430, 5))  'Deadtime

            'VT
            frmMain.DataSet_string.Tables(0).Rows(452).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(431, 0), 211) 'VT Module
            ' Entries 432 and 433 use the ratio rule. For example, a raw 1050 with a column 5 of
            ' 1000 gives 1.05.
            frmMain.DataSet_string.Tables(0).Rows(453).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(432, 0) / Parameter_array_SGC421_R2(432, 5))  'VT rising limit
            frmMain.DataSet_string.Tables(0).Rows(454).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(433, 0) / Parameter_array_SGC421_R2(433, 5))  'VT falling limit
            frmMain.DataSet_string.Tables(0).Rows(455).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(434, 0), 151) 'Enable ECO

            ' Entries 434 to 441, in rows 455 to 462, all pass argument 151. Each row therefore
            ' shows whatever text GetStringFromInteger returns for its own raw value with that
            ' argument.
            frmMain.DataSet_string.Tables(0).Rows(456).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(435, 0), 151) 'Enable Linefault ride through
            frmMain.DataSet_string.Tables(0).Rows(457).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(436, 0), 151) 'Measurement method
            frmMain.DataSet_string.Tables(0).Rows(458).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(437, 0), 151) 'Enable transient ride through
            frmMain.DataSet_string.Tables(0).Rows(459).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(438, 0), 151) 'Enable PLC conditions
            frmMain.DataSet_string.Tables(0).Rows(460).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(439, 0), 151) 'Enable PLC conditions
            frmMain.DataSet_string.Tables(0).Rows(461).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(440, 0), 151) 'Enable PLC conditions
            frmMain.DataSet_string.Tables(0).Rows(462).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(441, 0), 151) 'Enable PLC conditions

            ' Five triples follow from entry 442 to entry 456, filling rows 463 to 477. Each
            ' triple is a text row with 157, a text row with 55 and then a ratio row.
            frmMain.DataSet_string.Tables(0).Rows(463).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(442, 0), 157) 'Activate at over power factor  : Bump less mode
            frmMain.DataSet_string.Tables(0).Rows(464).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(443, 0), 55)  'Ramp down time
            frmMain.DataSet_string.Tables(0).Rows(465).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(444, 0) / Parameter_array_SGC421_R2(444, 5))
            frmMain.DataSet_string.Tables(0).Rows(466).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(445, 0), 157) 'Activate at under power factor  : Bump less mode
            frmMain.DataSet_string.Tables(0).Rows(467).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(446, 0), 55)  'Ramp down time
            frmMain.DataSet_string.Tables(0).Rows(468).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(447, 0) / Parameter_array_SGC421_R2(447, 5))

            frmMain.DataSet_string.Tables(0).Rows(469).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(448, 0), 157) 'Activate at over power factor  : Bump less mode
            frmMain.DataSet_string.Tables(0).Rows(470).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(449, 0), 55)  'Ramp down time
            frmMain.DataSet_string.Tables(0).Rows(471).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(450, 0) / Parameter_array_SGC421_R2(450, 5))
            frmMain.DataSet_string.Tables(0).Rows(472).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(451, 0), 157) 'Activate at under power factor  : Bump less mode
            frmMain.DataSet_string.Tables(0).Rows(473).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(452, 0), 55)  'Ramp down time
            frmMain.DataSet_string.Tables(0).Rows(474).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(453, 0) / Parameter_array_SGC421_R2(453, 5))
            frmMain.DataSet_string.Tables(0).Rows(475).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(454, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(476).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(455, 0), 55)  'Ramp down time
            frmMain.DataSet_string.Tables(0).Rows(477).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(456, 0) / Parameter_array_SGC421_R2(456, 5))

            ' Entries 457 to 462 form three pairs, each a text row with 151 followed by a ratio
            ' row.
            frmMain.DataSet_string.Tables(0).Rows(478).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(457, 0), 151) 'Regulation mode
            frmMain.DataSet_string.Tables(0).Rows(479).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(458, 0) / Parameter_array_SGC421_R2(458, 5))  'Power factor
            frmMain.DataSet_string.Tables(0).Rows(480).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(459, 0), 151) 'Regulation mode
            frmMain.DataSet_string.Tables(0).Rows(481).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(460, 0) / Parameter_array_SGC421_R2(460, 5))  'Power factor
            frmMain.DataSet_string.Tables(0).Rows(482).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(461, 0), 151) 'Regulation mode
            frmMain.DataSet_string.Tables(0).Rows(483).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(462, 0) / Parameter_array_SGC421_R2(462, 5))  'Power factor

            ' Entries 463 to 469 start with a 151 row and a ratio row, then a 165 row and four
            ' ratio rows. Argument 165 appears only here.
            frmMain.DataSet_string.Tables(0).Rows(484).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(463, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(485).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(464, 0) / Parameter_array_SGC421_R2(464, 5))
            frmMain.DataSet_string.Tables(0).Rows(486).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(465, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(487).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(466, 0) / Parameter_array_SGC421_R2(466, 5))
            frmMain.DataSet_string.Tables(0).Rows(488).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(467, 0) / Parameter_array_SGC421_R2(467, 5))
            frmMain.DataSet_string.Tables(0).Rows(489).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(468, 0) / Parameter_array_SGC421_R2(468, 5))
            frmMain.DataSet_string.Tables(0).Rows(490).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(469, 0) / Parameter_array_SGC421_R2(469, 5))
            frmMain.DataSet_string.Tables(0).Rows(491).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(470, 0), 201) 'Ramp down/up
            ' Entry 471 is copied without scaling, unlike its neighbours. A raw 180 shows as 180
            ' whatever column 5 holds.
            frmMain.DataSet_string.Tables(0).Rows(492).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(471, 0))  'VT low limit
            ' Arguments 171 and 187 appear only on these two rows. Every row after them is a ratio
            ' row, up to entry 503.
            frmMain.DataSet_string.Tables(0).Rows(493).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(472, 0), 171) 'Working mode
            frmMain.DataSet_string.Tables(0).Rows(494).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(473, 0), 187) 'Voltage waveform
            ' Rows 495 to 508 hold three ratio runs of five, five and four entries, from entry 474
            ' to entry 487. The blank lines between them separate groups of rows only; the
            ' conversion is the same in all three.
            frmMain.DataSet_string.Tables(0).Rows(495).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(474, 0) / Parameter_array_SGC421_R2(474, 5))  'Ramp down time
            frmMain.DataSet_string.Tables(0).Rows(496).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(475, 0) / Parameter_array_SGC421_R2(475, 5))  'Increasing slope
            frmMain.DataSet_string.Tables(0).Rows(497).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(476, 0) / Parameter_array_SGC421_R2(476, 5))  'Decreasing slope
            frmMain.DataSet_string.Tables(0).Rows(498).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(477, 0) / Parameter_array_SGC421_R2(477, 5))  'First ramping value
            frmMain.DataSet_string.Tables(0).Rows(499).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(478, 0) / Parameter_array_SGC421_R2(478, 5))  'Second ramping value

            frmMain.DataSet_string.Tables(0).Rows(500).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(479, 0) / Parameter_array_SGC421_R2(479, 5))  'Ramp down time
            frmMain.DataSet_string.Tables(0).Rows(501).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(480, 0) / Parameter_array_SGC421_R2(480, 5))  'Increasing slope
            frmMain.DataSet_string.Tables(0).Rows(502).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(481, 0) / Parameter_array_SGC421_R2(481, 5))  'Decreasing slope
            frmMain.DataSet_string.Tables(0).Rows(503).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(482, 0) / Parameter_array_SGC421_R2(482, 5))  'First ramping value
            frmMain.DataSet_string.Tables(0).Rows(504).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(483, 0) / Parameter_array_SGC421_R2(483, 5))  'Second ramping value

            frmMain.DataSet_string.Tables(0).Rows(505).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(484, 0) / Parameter_array_SGC421_R2(484, 5))  'Ramp down time
            frmMain.DataSet_string.Tables(0).Rows(506).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(485, 0) / Parameter_array_SGC421_R2(485, 5))  'Open/close time
            frmMain.DataSet_string.Tables(0).Rows(507).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(486, 0) / Parameter_array_SGC421_R2(486, 5))  'Step value
            frmMain.DataSet_string.Tables(0).Rows(508).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(487, 0) / Parameter_array_SGC421_R2(487, 5))  'Step value delay

            ' Entries 488 to 503 fill rows 509 to 524 as sixteen consecutive ratio rows.
            frmMain.DataSet_string.Tables(0).Rows(509).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(488, 0) / Parameter_array_SGC421_R2(488, 5))
            frmMain.DataSet_string.Tables(0).Rows(510).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(489, 0) / Parameter_array_SGC421_R2(489, 5))
            frmMain.DataSet_string.Tables(0).Rows(511).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(490, 0) / Parameter_array_SGC421_R2(490, 5))
            frmMain.DataSet_string.Tables(0).Rows(512).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(491, 0) / Parameter_array_SGC421_R2(491, 5))
            frmMain.DataSet_string.Tables(0).Rows(513).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(492, 0) / Parameter_array_SGC421_R2(492, 5))
            frmMain.DataSet_string.Tables(0).Rows(514).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(493, 0) / Parameter_array_SGC421_R2(493, 5))
            frmMain.DataSet_string.Tables(0).Rows(515).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(494, 0) / Parameter_array_SGC421_R2(494, 5))
            frmMain.DataSet_string.Tables(0).Rows(516).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(495, 0) / Parameter_array_SGC421_R2(495, 5))
            frmMain.DataSet_string.Tables(0).Rows(517).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(496, 0) / Parameter_array_SGC421_R2(496, 5))
            frmMain.DataSet_string.Tables(0).Rows(518).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(497, 0) / Parameter_array_SGC421_R2(497, 5))
            frmMain.DataSet_string.Tables(0).Rows(519).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(498, 0) / Parameter_array_SGC421_R2(498, 5))
            frmMain.DataSet_string.Tables(0).Rows(520).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(499, 0) / Parameter_array_SGC421_R2(499, 5))
            frmMain.DataSet_string.Tables(0).Rows(521).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(500, 0) / Parameter_array_SGC421_R2(500, 5))
            frmMain.DataSet_string.Tables(0).Rows(522).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(501, 0) / Parameter_array_SGC421_R2(501, 5))
            frmMain.DataSet_string.Tables(0).Rows(523).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(502, 0) / Parameter_array_SGC421_R2(502, 5))
            frmMain.DataSet_string.Tables(0).Rows(524).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(503, 0) / Parameter_array_SGC421_R2(503, 5))

            ' This row passes argument 202, where the similar row 491 passes 201. The next entry,
            ' 505, is then copied unscaled, like entry 471.
            frmMain.DataSet_string.Tables(0).Rows(525).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R2(504, 0), 202) 'Ramp down/up
            frmMain.DataSet_string.Tables(0).Rows(526).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(505, 0))  'VT low limit
            ' Entries 506 to 513 fill rows 527 to 534 by the ratio rule. For example, a raw 50
            ' over a column 5 of 10 is stored as 5.
            frmMain.DataSet_string.Tables(0).Rows(527).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(506, 0) / Parameter_array_SGC421_R2(506, 5))
            frmMain.DataSet_string.Tables(0).Rows(528).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(507, 0) / Parameter_array_SGC421_R2(507, 5))
            frmMain.DataSet_string.Tables(0).Rows(529).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(508, 0) / Parameter_array_SGC421_R2(508, 5))
            frmMain.DataSet_string.Tables(0).Rows(530).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(509, 0) / Parameter_array_SGC421_R2(509, 5))
            frmMain.DataSet_string.Tables(0).Rows(531).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(510, 0) / Parameter_array_SGC421_R2(510, 5))
            frmMain.DataSet_string.Tables(0).Rows(532).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(511, 0) / Parameter_array_SGC421_R2(511, 5))
            frmMain.DataSet_string.Tables(0).Rows(533).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(512, 0) / Parameter_array_SGC421_R2(512, 5))
            frmMain.DataSet_string.Tables(0).Rows(534).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(513, 0) / Parameter_array_SGC421_R2(513, 5))

            ' Entry 514 is stored unscaled, while entries 515 to 521 use the ratio rule.
            frmMain.DataSet_string.Tables(0).Rows(535).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(514, 0))
            frmMain.DataSet_string.Tables(0).Rows(536).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(515, 0) / Parameter_array_SGC421_R2(515, 5))
            frmMain.DataSet_string.Tables(0).Rows(537).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(516, 0) / Parameter_array_SGC421_R2(516, 5))
            frmMain.DataSet_string.Tables(0).Rows(538).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(517, 0) / Parameter_array_SGC421_R2(517, 5))
            frmMain.DataSet_string.Tables(0).Rows(539).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(518, 0) / Parameter_array_SGC421_R2(518, 5))
            frmMain.DataSet_string.Tables(0).Rows(540).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(519, 0) / Parameter_array_SGC421_R2(519, 5))
            frmMain.DataSet_string.Tables(0).Rows(541).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(520, 0) / Parameter_array_SGC421_R2(520, 5))
            frmMain.DataSet_string.Tables(0).Rows(542).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(521, 0) / Parameter_array_SGC421_R2(521, 5))

            ' The last seven entries, 522 to 528, are copied unscaled into rows 543 to 549, and
            ' their column 5 is not read. The array must therefore have at least 529 entries in
            ' its first dimension, or these final reads throw and the function returns False.
            frmMain.DataSet_string.Tables(0).Rows(543).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(522, 0))
            frmMain.DataSet_string.Tables(0).Rows(544).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(523, 0))
            frmMain.DataSet_string.Tables(0).Rows(545).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(524, 0))
            frmMain.DataSet_string.Tables(0).Rows(546).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(525, 0))
            frmMain.DataSet_string.Tables(0).Rows(547).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(526, 0))
            frmMain.DataSet_string.Tables(0).Rows(548).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(527, 0))
            frmMain.DataSet_string.Tables(0).Rows(549).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R2(528, 0))

            'Aux inputs Dropdown lists
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = Aux_Inputs_Strings32(0)
            ' These writes fill the rows that the array walk skipped. Row 36 is filled on the line
            ' above, then rows 42, 48 and every sixth row after up to 84, then 91 after the longer
            ' ninth input block. No literal row index used earlier in the function targets these
            ' rows, so writing them last does not overwrite any array-driven value.
            ' Aux_Inputs_Strings32 must hold at least entries 0 to 20.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = Aux_Inputs_Strings32(1)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Aux_Inputs_Strings32(2)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Aux_Inputs_Strings32(3)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Aux_Inputs_Strings32(4)
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Aux_Inputs_Strings32(5)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Aux_Inputs_Strings32(6)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Aux_Inputs_Strings32(7)
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Aux_Inputs_Strings32(8)
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Aux_Inputs_Strings32(9)
            'Aux outputs Dropdown lists
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Aux_Inputs_Strings32(10)
            ' Rows 119 and 155 are the gaps left after the first two rows of output blocks 1 and
            ' 3.
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Aux_Inputs_Strings32(11)
            'Sensors Dropdown lists
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Aux_Inputs_Strings32(12)
            ' The sensor gaps are filled in two passes. First, rows 183, 221, 255 and 289, each
            ' two rows after a sensor block's first row, take entries 12 to 15. Then rows 198, 232
            ' and 266 take entries 16 to 18. The If tests above read rows 181, 253 and 287, not
            ' these gap rows, so filling the gaps last does not change which scaling was chosen.
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Aux_Inputs_Strings32(13)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Aux_Inputs_Strings32(14)
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Aux_Inputs_Strings32(15)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Aux_Inputs_Strings32(16)
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Aux_Inputs_Strings32(17)
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Aux_Inputs_Strings32(18)
            'Generator Dropdown list
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Aux_Inputs_Strings32(19)

            ' Row 0 is written only here, from the last entry the function uses,
            ' Aux_Inputs_Strings32(20).
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings32(20)

            ' Binding comes after every write, so the grid's first view of the table is complete.
            ' It binds the grid to the same DataTable object, so later changes to
            ' frmMain.DataSet_string.Tables(0) show up in the grid, and edits made in the grid go
            ' back into that table.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' Any exception, wherever it occurs, returns False, and ex is not used. Rows written
            ' before the exception keep their new values, and the DataSource assignment above is
            ' skipped.
            Return (False)
        End Try

        ' This line is reached only when the whole Try block has completed. True therefore means
        ' every row up to 549 was written and the grid was bound.
        Return (True)

    End Function


End Module
