' Copies the controller parameters held in Parameter_array_GC1031_R4 into column 3 of the first
' table of frmMain.DataSet_string, then binds that table to the grid on frmFinalise. Each cell
' takes column 0 of one array element and writes it in one of several forms: passed to
' GetStringFromInteger with a fixed second argument, divided by column 5 of the same element,
' offset by 273, divided by 100, or copied unchanged. Rows the array does not fill get text from
' myDefinitions.Aux_Inputs_Strings at the end. Because every row and element index is hard-coded,
' the table must already have at least 319 rows and four columns, and the array must be filled
' before the call. A Boolean reports whether the whole pass finished without an exception.
Partial Module M_GC1031__R4

    ''' <summary>
    ''' Returns True only when every assignment and the final grid binding complete. Any exception,
    ''' such as a row index past the table's row count, an element index past the array bounds, or a
    ''' failed conversion, is caught and turns into False. In that case rows written before the
    ''' failure keep their new values, later rows keep their old ones, and the grid is not rebound.
    ''' Callers learn only that the pass failed, not which row failed or why.
    ''' </summary>
    Function PrepareDatatable_GC1031_R4() As Boolean
        ' The Try covers the rename, every cell write and the grid binding, so a failure at any
        ' step ends the whole method through the same Catch.
        Try
            ' The table is renamed to the product file name before any cell is touched. A DataSet
            ' refuses a table name that another of its tables already uses, so a clash throws
            ' here, and the Catch returns False before any row has changed.
            frmMain.DataSet_string.Tables(0).TableName() = frmMain.ProductProperties.FileName           'DIESEL_GENERATOR
            'Unit parameters menu
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(0, 0), 193)               'Controller configuration 
            ' In the unit parameters block, row n takes array element n - 1, so this row 2 reads
            ' element 1. Adding a row here means shifting both numbers together. Rows that go
            ' through GetStringFromInteger store whatever it returns for the raw value and the
            ' literal second argument, which never varies at run time.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(1, 0), 151)               'Generator Nom. power 
            ' Rows 2 to 5 all pass the same literal 151, so they differ only in which element they
            ' read. Column 3 thus receives a mix of strings and Doubles depending on the transform
            ' chosen for each row.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(2, 0), 151)               'Nominal current 
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(3, 0), 151)               'Nominal generator frequency 
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(4, 0), 151)               'Nominal power factor 
            ' This row passes 150 where its neighbours pass 151. Anything that reads this cell
            ' back depends on how GetStringFromInteger handles that literal.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(5, 0), 150)               'Nominal generator voltage 
            ' Scaled rows divide column 0 by column 5 of the same element before converting. The
            ' Visual Basic / operator gives a floating-point quotient, so a raw 245 with 10 in
            ' column 5 stores 24.5, not a truncated 24. Column 5 therefore has to be set for every
            ' element read this way, here and in each later scaled row.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(6, 0) / _
                                                                                Parameter_array_GC1031_R4(6, 5))                        'Battery voltage 
            ' Row 8 still follows the n - 1 rule and reads element 7 with the shared literal 151.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(7, 0), 151)               'Nominal frequency 
            ' Row 9 reads element 8 and is the only row in this block to pass 182.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(8, 0), 182)               'Rotation direction 
            ' The row index here, and the element index on the next statement, come from
            ' NumberOfAuxiliaryStings1X rather than a literal. Changing that value moves this cell
            ' and the element read for row 11 together. The divisor is still column 5 of element
            ' 9.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(9, 0) / _
                                                                                                         Parameter_array_GC1031_R4(9, 5)) 'Rotation speed 1X 
            ' Row 11 reads the element chosen by NumberOfAuxiliaryStings1X, not a fixed one, with
            ' 184 as the second argument.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(NumberOfAuxiliaryStings1X, 0), 184) 'Rotation speed threshold 1X due/f 
            ' Rows 12 to 15 each pass a literal that no other row in the block uses (198, 207,
            ' 208, 200). The values stored depend only on the element and that literal.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(11, 0), 198) 'Operating mode 
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(12, 0), 207) 'ABS 
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(13, 0), 208) 'CAECO 
            ' Row 15 has to be written before the test below. The branch reads back this very
            ' cell, not the array element, so moving this line after the If would make row 16
            ' depend on stale text.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(14, 0), 200) 'Start cycles 
            ' Compares the text GetStringFromInteger just produced for row 15 with "Weekly". Only
            ' an exact match takes the first branch; any other result, including an empty one,
            ' sends row 16 down the Else path.
            If frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = "Weekly" Then 'Start cycles 
                ' In the weekly case, element 15 is shown through GetStringFromInteger with 199.
                ' The same raw value can therefore end up as text or as a number, depending on row
                ' 15.
                frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(15, 0), 199) 'Number of start cycles 
            Else
                ' In every other case, element 15 is stored as a Double with no scaling, so a raw
                ' 3 stays 3.
                frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(15, 0)) 'Number of start cycles 
            End If
            ' Here the conversion happens first and the divisor is the literal 100, not column 5.
            ' A raw 5000 becomes 50 whatever column 5 of element 16 holds.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(16, 0)) / 100 'Frequency setpoint 
            ' Row 18 uses the shared literal 151, while the two hours rows that follow use 209 and
            ' 210 respectively.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(17, 0), 151) 'Power setpoint 1 units 
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(18, 0), 209) 'Power setpoint 1 hours 
            ' Row 20 is copied without any scaling, so a raw 750 is stored as 750.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(19, 0)) 'Power setpoint 1 
            ' Same fixed division by 100 as row 17: a raw 85 becomes 0.85.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(20, 0)) / 100 'Power factor setpoint 1 
            ' The second hours row passes 210 where the first passed 209, so the two rows can map
            ' the same raw value differently.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(21, 0), 210) 'Power setpoint 2 hours 
            ' Like row 20, row 23 is a raw copy, and row 24 below divides by 100.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(22, 0)) 'Power setpoint 2 
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(23, 0)) / 100 'Power factor setpoint 2 
            'Transformers
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(55, 0), 157) 'Synchronisation transformer configuration 
            ''GNC_Breaker_Menu
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(82, 0), 151)
            ' After the transformer row (row 62, element 55, offset 7), the GCB breaker block uses
            ' rows 90 to 98 and elements 82 to 90, an offset of 8. The offset between row and
            ' element grows block by block, so it has to be worked out per block rather than
            ' assumed.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(83, 0) / _
                                                                                Parameter_array_GC1031_R4(83, 5)) 'GCB rated current 
            ' Row 92 reads element 84 and passes 151, like the block's first row 90.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(84, 0), 151) 'Nominal rated current 
            ' A scaled value from element 85. A raw 500 with 10 in column 5 gives 50.
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(85, 0) / _
                                                                                Parameter_array_GC1031_R4(85, 5)) 'Short circuit rated current 
            ' Scaled from element 86. Column 5 decides the unit step, for example 15 over 10 gives
            ' 1.5.
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(86, 0) / _
                                                                                Parameter_array_GC1031_R4(86, 5)) 'GCB close time 
            ' Row 95 is mapped through GetStringFromInteger rather than scaled, even though the
            ' rows around it are scaled.
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(87, 0), 151) 'GCB open time 
            ' Row 96 reads element 88, scaled by that element's column 5.
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(88, 0) / _
                                                                                Parameter_array_GC1031_R4(88, 5)) 'MCB open time 
            ' 157 is the same literal the inversion rows use, so this row maps its raw value the
            ' same way they do.
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(89, 0), 157) 'GCB Breaker configuration 
            ' Row 98 is the last GCB row and the only one that passes 204.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(90, 0), 204) 'Synchronisation 
            ''GNB_Breaker_Menu
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(117, 0), 151)
            ' The GNB block uses rows 126 to 130 and elements 117 to 121, an offset of 9. It
            ' follows the GCB pattern: a 151 row, a scaled rated current, a 151 row, a scaled
            ' short-circuit current and a 157 row.
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(118, 0) / _
                                                                                 Parameter_array_GC1031_R4(118, 5)) 'GNB rated current 
            ' Row 128 reads element 119 with 151, mirroring row 92 in the GCB block.
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(119, 0), 151) 'Nominal rated current 
            ' Scaled from element 120. A raw 250 over 10 stores 25.
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(120, 0) / _
                                                                                Parameter_array_GC1031_R4(120, 5)) 'Short circuit rated current 
            ' Closes the GNB block with 157, the same literal as row 97.
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(121, 0), 157) 'GNB Breaker configuration 
            ''SNC_Breaker_Menu
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(148, 0), 151)
            ' The SNB block repeats the GNB layout with rows 158 to 162 and elements 148 to 152,
            ' an offset of 10. An edit to one breaker block usually has to be mirrored in the
            ' other two.
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(149, 0) / _
                                                                                Parameter_array_GC1031_R4(149, 5)) 'SNB rated current 
            ' Row 160 reads element 150 with 151.
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(150, 0), 151) 'Nominal rated current 
            ' Scaled from element 151's own column 5.
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(151, 0) / _
                                                                                Parameter_array_GC1031_R4(151, 5)) 'Short circuit rated current 
            ' Row 162 is the last breaker row. The code then jumps back to row 25, so the source
            ' order of blocks does not follow row order.
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(152, 0), 157) 'SNB Breaker configuration 
            ''Aux. Inputs
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(24, 0), 22) 'Function 
            ' Each aux input takes a six-row group: a Function row, a label row, then Log. ID,
            ' Inversion, Type and Delay. Rows 25 to 30 belong to the first input. Row 26 is
            ' skipped here and filled at the end from Aux_Inputs_Strings(0). Each input consumes
            ' five elements, so elements 24 to 28 feed rows 25 and 27 to 30.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(25, 0), 166) 'Log. ID 
            ' Every Inversion row in the file passes 157, and every Log. ID row passes 166.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(26, 0), 157) 'Inversion 
            ' Every Type row in these groups passes 55, except the digital-input header row, which
            ' passes 56.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(27, 0), 55) 'Type 
            ' Delay is scaled from element 28's column 5. A raw 30 over 10 stores 3.
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(28, 0) / _
                                                                                Parameter_array_GC1031_R4(28, 5)) 'Delay 
            ' The second input starts at row 31 and element 29, six rows and five elements after
            ' the first. Row 32 is left for Aux_Inputs_Strings(1).
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(29, 0), 22) 'Function 
            ' Rows 33 to 36 read elements 30 to 33 in the same order as the first group.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(30, 0), 166) 'Log. ID 
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(31, 0), 157) 'Inversion 
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(32, 0), 55) 'Type 
            ' Scaled delay of the second input, from element 33.
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(33, 0) / _
                                                                                Parameter_array_GC1031_R4(33, 5)) 'Delay 
            ' The third input uses rows 37 to 42 and elements 34 to 38. Row 38 is filled later
            ' from Aux_Inputs_Strings(2).
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(34, 0), 22) 'Function 
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(35, 0), 166) 'Log. ID 
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(36, 0), 157) 'Inversion 
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(37, 0), 55) 'Type 
            ' Scaled delay of the third input, from element 38.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(38, 0) / _
                                                                                Parameter_array_GC1031_R4(38, 5)) 'Delay 
            ' The fourth input uses rows 43 to 48 and elements 39 to 43. Row 44 is filled later
            ' from Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(39, 0), 22) 'Function 
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(40, 0), 166) 'Log. ID 
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(41, 0), 157) 'Inversion 
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(42, 0), 55) 'Type 
            ' Scaled delay of the fourth input, from element 43.
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(43, 0) / _
                                                                                Parameter_array_GC1031_R4(43, 5)) 'Delay 
            ' The fifth input uses rows 49 to 54 and elements 44 to 48. Row 50 is filled later
            ' from Aux_Inputs_Strings(4).
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(44, 0), 22) 'Function 
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(45, 0), 166) 'Log. ID 
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(46, 0), 157) 'Inversion 
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(47, 0), 55) 'Type 
            ' Scaled delay of the fifth input, from element 48.
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(48, 0) / _
                                                                                Parameter_array_GC1031_R4(48, 5)) 'Delay 
            ' Row 55 sits between the fifth and sixth groups and breaks the six-row rhythm. It
            ' reads element 49 with 57, so the sixth group starts one row and one element later
            ' than the pattern alone would give.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(49, 0), 57) 'Counter type 
            ' The sixth input uses rows 56 to 61 and elements 50 to 54. Its label row 57 gets
            ' Aux_Inputs_Strings(6), not (5), which goes to the digital input.
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(50, 0), 22) 'Function 
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(51, 0), 166) 'Log. ID 
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(52, 0), 157) 'Inversion 
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(53, 0), 55) 'Type 
            ' Scaled delay of the sixth input, from element 54. This is the last row before the
            ' protection rows 63 to 82, which are filled further down.
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(54, 0) / _
                                                                                Parameter_array_GC1031_R4(54, 5)) 'Delay 
            ''Aux. Outputs
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(76, 0), 58) 'Function 
            ' After the header row 83 (element 76, literal 58), the aux output uses the same
            ' layout as an input group: rows 84 to 89 read elements 77 to 81. Row 85 is left for
            ' Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(77, 0), 22) 'Function 
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(78, 0), 166) 'Log. ID 
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(79, 0), 157) 'Inversion 
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(80, 0), 55) 'Type 
            ' Scaled delay for the output, from element 81.
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(81, 0) / _
                                                                                Parameter_array_GC1031_R4(81, 5)) 'Delay 
            'Extension I/O
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(142, 0), 78) 'Extension module 1 
            ' After the module row 151 (element 142, literal 78), rows 152 to 157 read elements
            ' 143 to 147 in the input-group layout. Row 153 is left for Aux_Inputs_Strings(8).
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(143, 0), 22) 'Function 
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(144, 0), 166) 'Log. ID 
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(145, 0), 157) 'Inversion 
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(146, 0), 55) 'Type 
            ' Scaled delay of the extension group, from element 147.
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(147, 0) / _
                                                                                Parameter_array_GC1031_R4(147, 5)) 'Delay 
            ''Digital Inputs
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(111, 0), 56) 'Type 
            ' After the digital input header row 119 (element 111, literal 56), rows 120 to 125
            ' read elements 112 to 116. Row 121 is left for Aux_Inputs_Strings(5).
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(112, 0), 22) 'Function 
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(113, 0), 166) 'Log. ID 
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(114, 0), 157) 'Inversion 
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(115, 0), 55) 'Type 
            ' Scaled delay of the digital input, from element 116.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(116, 0) / _
                                                                                Parameter_array_GC1031_R4(116, 5)) 'Delay 
            'Load_shedding
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(153, 0) / _
                                                                                Parameter_array_GC1031_R4(153, 5))
            ' The load-shedding rows 163 to 182 read elements 153 to 172, an offset of 10. Every
            ' one is scaled by its own element's column 5, so the stored precision depends on each
            ' element separately.
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(154, 0) / _
                                                                                Parameter_array_GC1031_R4(154, 5))
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(155, 0) / _
                                                                                Parameter_array_GC1031_R4(155, 5))
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(156, 0) / _
                                                                                Parameter_array_GC1031_R4(156, 5))
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(157, 0) / _
                                                                                Parameter_array_GC1031_R4(157, 5))
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(158, 0) / _
                                                                                Parameter_array_GC1031_R4(158, 5))
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(159, 0) / _
                                                                                Parameter_array_GC1031_R4(159, 5))
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(160, 0) / _
                                                                                Parameter_array_GC1031_R4(160, 5))
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(161, 0) / _
                                                                                Parameter_array_GC1031_R4(161, 5))
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(162, 0) / _
                                                                                Parameter_array_GC1031_R4(162, 5))
            ' The same division pattern continues. For example, a raw 1200 with 100 in column 5
            ' would be stored as 12.
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(163, 0) / _
                                                                                Parameter_array_GC1031_R4(163, 5))
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(164, 0) / _
                                                                                Parameter_array_GC1031_R4(164, 5))
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(165, 0) / _
                                                                                Parameter_array_GC1031_R4(165, 5))
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(166, 0) / _
                                                                                Parameter_array_GC1031_R4(166, 5))
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(167, 0) / _
                                                                                Parameter_array_GC1031_R4(167, 5))
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(168, 0) / _
                                                                                Parameter_array_GC1031_R4(168, 5))
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(169, 0) / _
                                                                                Parameter_array_GC1031_R4(169, 5))
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(170, 0) / _
                                                                                Parameter_array_GC1031_R4(170, 5))
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(171, 0) / _
                                                                                Parameter_array_GC1031_R4(171, 5))
            ' Row 182 ends the load-shedding run. The protection rows that follow go back to rows
            ' 63 to 82 with offset 7.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(172, 0) / _
                                                                                Parameter_array_GC1031_R4(172, 5))
            ''Protections
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(56, 0) / _
                                                                                Parameter_array_GC1031_R4(56, 5)) 'Nominal frequency 
            ' Threshold rows subtract 273 before converting, with no division. A raw 358 is stored
            ' as 85, and any raw value below 273 gives a negative result.
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(57, 0) - 273) 'HP-tripp（H-setp 1） 
            ' Each threshold is followed by its delay in the next row and element, scaled by
            ' column 5. A raw 50 over 10 gives 5.
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(58, 0) / _
                                                                                Parameter_array_GC1031_R4(58, 5)) 'HP-tripp（H-setp 1 delay） 
            ' Row 66 uses the same 273 offset as row 64 and is paired with the delay in row 67.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(59, 0) - 273) 'HP-alarm（H-setp 2） 
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(60, 0) / _
                                                                                Parameter_array_GC1031_R4(60, 5)) 'HP-alarm（H-setp 2 delay） 
            ' The pairing continues: even rows 64 to 82 hold offset thresholds, and odd rows 65 to
            ' 81 hold scaled delays.
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(61, 0) - 273) 'Water coolant（H-setp 1） 
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(62, 0) / _
                                                                                Parameter_array_GC1031_R4(62, 5)) 'Water coolant（H-setp 1 delay） 
            ' Row 70 reads element 63. Like every threshold row here, it applies the fixed offset
            ' regardless of column 5.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(63, 0) - 273) 'Oil pressure（L-setp 1） 
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(64, 0) / _
                                                                                Parameter_array_GC1031_R4(64, 5)) 'Oil pressure（L-setp 1 delay） 
            ' Row 72 follows the same threshold-then-delay pattern as the rows above.
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(65, 0) - 273) 'Oil temperature（H-setp 1） 
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(66, 0) / _
                                                                                Parameter_array_GC1031_R4(66, 5)) 'Oil temperature（H-setp 1 delay） 
            ' Row 74 is another offset threshold, followed by its scaled delay in row 75.
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(67, 0) - 273) 'Oil temperature（H-setp 2） 
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(68, 0) / _
                                                                                Parameter_array_GC1031_R4(68, 5)) 'Oil temperature（H-setp 2 delay） 
            ' Row 76 is an offset threshold from element 69, followed by its delay in row 77.
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(69, 0) - 273) 'Fuel level（L-setp 1） 
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(70, 0) / _
                                                                                Parameter_array_GC1031_R4(70, 5)) 'Fuel level（L-setp 1 delay） 
            ' Row 78 is an offset threshold from element 71, paired with row 79.
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(71, 0) - 273) 'Fuel level（L-setp 2） 
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(72, 0) / _
                                                                                Parameter_array_GC1031_R4(72, 5)) 'Fuel level（L-setp 2 delay） 
            ' Row 80 is the last threshold in this run that has a delay row after it.
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(73, 0) - 273) 'Charge fail（L-setp 1） 
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(74, 0) / _
                                                                                Parameter_array_GC1031_R4(74, 5)) 'Charge fail（L-setp 1 delay） 
            ' Row 82, from element 75, has no delay row after it. The next write jumps to row 99,
            ' and the gap rows 83 to 98 were filled in the output and breaker blocks.
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(75, 0) - 273) 'Over speed（H-setp 1） 
            ' Rows 99 to 118 read elements 91 to 110, an offset of 8. All of them are scaled
            ' delays with no mapped or offset rows mixed in.
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(91, 0) / _
                                                                                Parameter_array_GC1031_R4(91, 5)) 'Under voltage Alarm（L-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(92, 0) / _
                                                                                 Parameter_array_GC1031_R4(92, 5)) 'Under voltage Alarm（L-setp 2 delay） 
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(93, 0) / _
                                                                                 Parameter_array_GC1031_R4(93, 5)) 'Under voltage Trip（L-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(94, 0) / _
                                                                                 Parameter_array_GC1031_R4(94, 5)) 'Over voltage Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(95, 0) / _
                                                                                 Parameter_array_GC1031_R4(95, 5)) 'Over voltage Alarm（H-setp 2 delay） 
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(96, 0) / _
                                                                                 Parameter_array_GC1031_R4(96, 5)) 'Over voltage Trip（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(97, 0) / _
                                                                                 Parameter_array_GC1031_R4(97, 5)) 'Under frequency Alarm（L-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(98, 0) / _
                                                                                 Parameter_array_GC1031_R4(98, 5)) 'Under frequency Alarm（L-setp 2 delay） 
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(99, 0) / _
                                                                                 Parameter_array_GC1031_R4(99, 5)) 'Under frequency Trip（L-setp 1 delay） 
            ' Still offset 8: row 108 reads element 100.
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(100, 0) / _
                                                                                 Parameter_array_GC1031_R4(100, 5)) 'Over frequency Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(101, 0) / _
                                                                                 Parameter_array_GC1031_R4(101, 5)) 'Over frequency Alarm（H-setp 2 delay） 
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(102, 0) / _
                                                                                 Parameter_array_GC1031_R4(102, 5)) 'Over frequency Trip（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(103, 0) / _
                                                                                 Parameter_array_GC1031_R4(103, 5)) 'Over current Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(104, 0) / _
                                                                                 Parameter_array_GC1031_R4(104, 5)) 'Over current Alarm（H-setp 2 delay） 
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(105, 0) / _
                                                                                 Parameter_array_GC1031_R4(105, 5)) 'Over current IDMT（Over current IDMT delay） 
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(106, 0) / _
                                                                                 Parameter_array_GC1031_R4(106, 5)) 'Over load（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(107, 0) / _
                                                                                 Parameter_array_GC1031_R4(107, 5)) 'Reverse Active power（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(108, 0) / _
                                                                                 Parameter_array_GC1031_R4(108, 5)) 'Power demand trip（P-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(109, 0) / _
                                                                                 Parameter_array_GC1031_R4(109, 5)) 'Under power factor（L-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(110, 0) / _
                                                                                 Parameter_array_GC1031_R4(110, 5)) 'Load unbalance current（H-setp 1 delay） 
            ' Rows 131 to 150 read elements 122 to 141, an offset of 9. All are scaled delays.
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(122, 0) / _
                                                                                 Parameter_array_GC1031_R4(122, 5)) 'Maximum phase angle Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(123, 0) / _
                                                                                 Parameter_array_GC1031_R4(123, 5)) 'Minimum phase angle Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(124, 0) / _
                                                                                 Parameter_array_GC1031_R4(124, 5)) 'Maximum phase angle Trip（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(125, 0) / _
                                                                                 Parameter_array_GC1031_R4(125, 5)) 'Minimum phase angle Trip（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(126, 0) / _
                                                                                 Parameter_array_GC1031_R4(126, 5)) 'ROCOF Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(127, 0) / _
                                                                                 Parameter_array_GC1031_R4(127, 5)) 'ROCOF Trip（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(128, 0) / _
                                                                                 Parameter_array_GC1031_R4(128, 5)) 'Vector Surge Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(129, 0) / _
                                                                                 Parameter_array_GC1031_R4(129, 5)) 'Vector Surge Trip（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(130, 0) / _
                                                                                 Parameter_array_GC1031_R4(130, 5)) 'Voltage unbalance Alarm（H-setp 1 delay） 
            ' Row 140 reads element 131. The offset of 9 holds through row 150.
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(131, 0) / _
                                                                                 Parameter_array_GC1031_R4(131, 5)) 'Voltage unbalance Trip（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(132, 0) / _
                                                                                 Parameter_array_GC1031_R4(132, 5)) 'Current unbalance Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(133, 0) / _
                                                                                 Parameter_array_GC1031_R4(133, 5)) 'Current unbalance Trip（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(134, 0) / _
                                                                                 Parameter_array_GC1031_R4(134, 5)) 'Ground fault Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(135, 0) / _
                                                                                 Parameter_array_GC1031_R4(135, 5)) 'Ground fault Trip（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(136, 0) / _
                                                                                 Parameter_array_GC1031_R4(136, 5)) 'Current from CB feedback Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(137, 0) / _
                                                                                 Parameter_array_GC1031_R4(137, 5)) 'Current from CB feedback Trip（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(138, 0) / _
                                                                                 Parameter_array_GC1031_R4(138, 5)) 'kWh Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(139, 0) / _
                                                                                 Parameter_array_GC1031_R4(139, 5)) 'kvarh Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(140, 0) / _
                                                                                 Parameter_array_GC1031_R4(140, 5)) 'kVAh Alarm（H-setp 1 delay） 
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(141, 0) / _
                                                                                 Parameter_array_GC1031_R4(141, 5)) 'kVAh Trip（H-setp 1 delay） 
            ' From row 183 to row 318 the offset stays 10. Rows 183 to 194 alternate between
            ' literal 106 and literal 167, one pair for each of the six monitored inputs.
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(173, 0), 106) 'HP-tripp activation mode 
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(174, 0), 167) 'HP-tripp enabling condition 
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(175, 0), 106) 'HP-alarm activation mode 
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(176, 0), 167) 'HP-alarm enabling condition 
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(177, 0), 106) 'Water coolant activation mode 
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(178, 0), 167) 'Water coolant enabling condition 
            ' Row 189 reads element 179 with 106, and row 190 reads element 180 with 167.
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(179, 0), 106) 'Oil pressure activation mode 
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(180, 0), 167) 'Oil pressure enabling condition 
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(181, 0), 106) 'Oil temperature activation mode 
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(182, 0), 167) 'Oil temperature enabling condition 
            ' Row 193 reads element 183, the last activation-mode row before the setpoint run.
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(183, 0), 106) 'Fuel level activation mode 
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(184, 0), 167) 'Fuel level enabling condition 
            ' Rows 195 to 212 are setpoints scaled by their own column 5, for example a raw 2300
            ' over 10 gives 230.
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(185, 0) / _
                                                                                 Parameter_array_GC1031_R4(185, 5)) 'Under voltage Alarm setpoint 2 
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(186, 0) / _
                                                                                 Parameter_array_GC1031_R4(186, 5)) 'Under voltage Trip setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(187, 0) / _
                                                                                 Parameter_array_GC1031_R4(187, 5)) 'Over voltage Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(188, 0) / _
                                                                                 Parameter_array_GC1031_R4(188, 5)) 'Over voltage Alarm setpoint 2 
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(189, 0) / _
                                                                                 Parameter_array_GC1031_R4(189, 5)) 'Over voltage Trip setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(190, 0) / _
                                                                                 Parameter_array_GC1031_R4(190, 5)) 'Under frequency Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(191, 0) / _
                                                                                 Parameter_array_GC1031_R4(191, 5)) 'Under frequency Alarm setpoint 2 
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(192, 0) / _
                                                                                 Parameter_array_GC1031_R4(192, 5)) 'Under frequency Trip setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(193, 0) / _
                                                                                 Parameter_array_GC1031_R4(193, 5)) 'Over frequency Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(194, 0) / _
                                                                                 Parameter_array_GC1031_R4(194, 5)) 'Over frequency Alarm setpoint 2 
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(195, 0) / _
                                                                                 Parameter_array_GC1031_R4(195, 5)) 'Over frequency Trip setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(196, 0) / _
                                                                                 Parameter_array_GC1031_R4(196, 5)) 'Over current Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(197, 0) / _
                                                                                 Parameter_array_GC1031_R4(197, 5)) 'Over current Alarm setpoint 2 
            ' Row 208 reads element 198, scaled like the other setpoints.
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(198, 0) / _
                                                                                 Parameter_array_GC1031_R4(198, 5)) 'Over current IDMT pickup 
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(199, 0) / _
                                                                                 Parameter_array_GC1031_R4(199, 5)) 'Over load Bias 
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(200, 0) / _
                                                                                 Parameter_array_GC1031_R4(200, 5)) 'Reverse Active power Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(201, 0) / _
                                                                                 Parameter_array_GC1031_R4(201, 5)) 'Power demand Trip setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(202, 0) / _
                                                                                 Parameter_array_GC1031_R4(202, 5)) 'Under power factor Trip setpoint 1 
            ' Rows 213 to 215 pass three different literals (168, 172, 195). Later alarm-mode rows
            ' reuse 168, and row 254 reuses 195.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(203, 0), 168) 'Maximum phase angle Alarm Alarm mode 
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(204, 0), 172) 'Maximum phase angle Alarm Active Condition 
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(205, 0), 195) 'Maximum phase angle Alarm Wiring 
            ' Scaled setpoint, from element 206.
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(206, 0) / _
                                                                                 Parameter_array_GC1031_R4(206, 5)) 'Maximum phase angle Alarm setpoint 1 
            ' This row stores Convert.ToString of the quotient, so the cell holds text in the
            ' current culture's number format rather than a Double. 15 over 10 becomes "1.5" or
            ' "1,5" depending on culture.
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToString(Parameter_array_GC1031_R4(207, 0) / _
                                                                                 Parameter_array_GC1031_R4(207, 5)) 'Maximum phase angle Alarm Function 
            ' Rows 218 and 219 use 151 and 157, the same literals as the general and inversion
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(208, 0), 151) 'Maximum phase angle Alarm Nominal 
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(209, 0), 157) 'Maximum phase angle Alarm Inversion 
            ' Row 220 reads element 210 with 151, not the 168 that the other mode rows use.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(210, 0), 151) 'Minimum phase angle Alarm mode 
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(211, 0) / _
                                                                                 Parameter_array_GC1031_R4(211, 5)) 'Minimum phase angle Alarm setpoint 1 
            ' Like row 217, this stores a culture-formatted string of the quotient, not a Double.
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToString(Parameter_array_GC1031_R4(212, 0) / _
                                                                                 Parameter_array_GC1031_R4(212, 5)) 'Minimum phase angle Alarm Function 
            ' Rows 223 to 238 alternate between a 168 mapped row and a scaled setpoint from the
            ' next element.
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(213, 0), 168) 'Minimum phase angle Alarm Alarm mode 
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(214, 0) / _
                                                                                 Parameter_array_GC1031_R4(214, 5)) 'Maximum phase angle Trip setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(215, 0), 168) 'Minimum phase angle Trip Alarm mode 
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(216, 0) / _
                                                                                 Parameter_array_GC1031_R4(216, 5)) 'Minimum phase angle Trip setpoint 1 
            ' Row 227 is a 168 mode row from element 217, paired with the setpoint in row 228.
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(217, 0), 168) 'ROCOF Alarm Alarm mode 
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(218, 0) / _
                                                                                 Parameter_array_GC1031_R4(218, 5)) 'ROCOF Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(219, 0), 168) 'ROCOF Trip Alarm mode 
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(220, 0) / _
                                                                                 Parameter_array_GC1031_R4(220, 5)) 'ROCOF Trip setpoint 1 
            ' Row 231 is a 168 mode row from element 221, paired with row 232.
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(221, 0), 168) 'Vector Surge Alarm Alarm mode 
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(222, 0) / _
                                                                                 Parameter_array_GC1031_R4(222, 5)) 'Vector Surge Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(223, 0), 168) 'Vector Surge Trip Alarm mode 
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(224, 0) / _
                                                                                 Parameter_array_GC1031_R4(224, 5)) 'Vector Surge Trip setpoint 1 
            ' Row 235 is a 168 mode row from element 225, paired with row 236.
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(225, 0), 168) 'Voltage unbalance Alarm Alarm mode 
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(226, 0) / _
                                                                                 Parameter_array_GC1031_R4(226, 5)) 'Voltage unbalance Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(227, 0), 168) 'Voltage unbalance Trip Alarm mode 
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(228, 0) / _
                                                                                 Parameter_array_GC1031_R4(228, 5)) 'Voltage unbalance Trip setpoint 1 
            ' Rows 239, 241 and 242 are written before row 240. Only the final values matter, but
            ' an exception in between would leave row 240 unwritten.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(229, 0) / _
                                                                                 Parameter_array_GC1031_R4(229, 5)) 'Current unbalance Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(231, 0) / _
                                                                                 Parameter_array_GC1031_R4(231, 5)) 'Ground fault Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(232, 0) / _
                                                                                 Parameter_array_GC1031_R4(232, 5)) 'Ground fault Trip setpoint 1 
            ' Row 240 reads element 230 with 157. It is filled after its neighbours, and the
            ' element-to-row offset of 10 still holds.
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(230, 0), 157) 'Voltage unbalance Trip Inversion 
            ' Row 243 uses literal 169, which no other row passes.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(233, 0), 169) 'Current from CB feedback Trip Type 
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(234, 0) / _
                                                                                 Parameter_array_GC1031_R4(234, 5)) 'Current from CB feedback Trip setpoint1 
            ' Rows 246 and 247 are written before row 245, which follows below. The offset is
            ' still 10.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(236, 0) / _
                                                                                 Parameter_array_GC1031_R4(236, 5)) 'kWh Alarm setpoint 1 
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(237, 0) / _
                                                                                 Parameter_array_GC1031_R4(237, 5)) 'kvarh Alarm setpoint 1 
            ' Row 245 reads element 235 with 157, which completes the block from row 243 to row
            ' 247.
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(235, 0), 157) 'Current from CB feedback Trip Inversion 
            ' Row 248 uses 157, the same literal as the inversion rows.
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(238, 0), 157) 'Warning on return lamp 
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(239, 0) / _
                                                                                 Parameter_array_GC1031_R4(239, 5)) 'Warning on return Enable Delay 
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(240, 0) / _
                                                                                 Parameter_array_GC1031_R4(240, 5)) 'Warning on return Holding Time 
            ' Rows 251 to 257 mix 151, 195 and 156 mapped rows with the scaled delay in row 252.
            ' Each row depends only on its own element.
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(241, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(242, 0) / _
                                                                                 Parameter_array_GC1031_R4(242, 5)) 'MCB Trip Monitor Delay 
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(243, 0), 151)
            ' Row 254 passes 195, the literal row 215 also uses.
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(244, 0), 195)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(245, 0), 151)
            ' Row 256 is the only row passing 156.
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(246, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(247, 0), 151) 'MCB Monitor Enable Delay 
            ' Rows 258 to 268 follow a pattern: a 151 row, then a scaled enable delay and a scaled
            ' holding time from the next two elements.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(248, 0) / _
                                                                            Parameter_array_GC1031_R4(248, 5)) 'GCB Monitor Enable Delay 
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(249, 0) / _
                                                                                 Parameter_array_GC1031_R4(249, 5)) 'GCB Monitor Holding Time 

            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(250, 0), 151)
            ' Row 261 is a scaled delay from element 251, preceded by the 151 row 260.
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(251, 0) / _
                                                                              Parameter_array_GC1031_R4(251, 5)) 'GNB Monitor Enable Delay
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(252, 0) / _
                                                                                 Parameter_array_GC1031_R4(252, 5)) 'GNB Monitor Holding Time 
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(253, 0), 151)
            ' Row 264 repeats the pattern, from element 254.
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(254, 0) / _
                                                                             Parameter_array_GC1031_R4(254, 5)) 'SNB Monitor Enable Delay
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(255, 0) / _
                                                                                 Parameter_array_GC1031_R4(255, 5)) 'SNB Monitor Holding Time 
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(256, 0), 151)
            ' Row 267 is the last pattern group before the inhibit rows, from element 257.
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(257, 0) / _
                                                                           Parameter_array_GC1031_R4(257, 5)) 'Parallel Enable Delay 
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(258, 0) / _
                                                                             Parameter_array_GC1031_R4(258, 5)) 'Parallel Holding Time 
            ' Row 269 stores Convert.ToString of the raw element, with no division, so a raw 5
            ' becomes the text "5".
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToString(Parameter_array_GC1031_R4(259, 0)) 'Set point 1 Inhibit 
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(260, 0), 151)
            ' Row 271 is scaled by element 261's column 5, while rows 270, 272, 273 and 274 around
            ' it are 151 mapped rows.
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(261, 0) / _
                                                                                 Parameter_array_GC1031_R4(261, 5)) 'Set point 2 Inhibit 
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(262, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(263, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(264, 0), 151)
            ' Rows 275 to 277 are scaled delays from elements 265 to 267.
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(265, 0) / _
                                                                           Parameter_array_GC1031_R4(265, 5)) 'Load dependent start Enable Delay
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(266, 0) / _
                                                                                 Parameter_array_GC1031_R4(266, 5)) 'Load dependent start Holding Time 
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(267, 0) / _
                                                                             Parameter_array_GC1031_R4(267, 5)) 'Load dependent stop Enable Delay
            ' Row 278 passes 177, a literal no other row uses.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(268, 0), 177)
            ' Row 279 is scaled from element 269.
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(269, 0) / _
                                                                           Parameter_array_GC1031_R4(269, 5)) 'Alarm inhibit on close
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(270, 0), 151)
            ' Rows 281 to 296 are mostly scaled values. Rows 286 and 289 (literal 157) and row 292
            ' (literal 165) are mapped instead.
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(271, 0) / _
                                                                           Parameter_array_GC1031_R4(271, 5))
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(272, 0) / _
                                                                           Parameter_array_GC1031_R4(272, 5))
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(273, 0) / _
                                                                           Parameter_array_GC1031_R4(273, 5))
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(274, 0) / _
                                                                           Parameter_array_GC1031_R4(274, 5))
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(275, 0) / _
                                                                           Parameter_array_GC1031_R4(275, 5))
            ' Row 286 reads element 276 with 157.
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(276, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(277, 0) / _
                                                                           Parameter_array_GC1031_R4(277, 5))
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(278, 0) / _
                                                                           Parameter_array_GC1031_R4(278, 5))
            ' Row 289 reads element 279 with 157.
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(279, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(280, 0) / _
                                                                           Parameter_array_GC1031_R4(280, 5))
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(281, 0) / _
                                                                           Parameter_array_GC1031_R4(281, 5))
            ' Row 292 reads element 282 with 165, which no other row passes.
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(282, 0), 165)
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(283, 0) / _
                                                                           Parameter_array_GC1031_R4(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(284, 0) / _
                                                                           Parameter_array_GC1031_R4(284, 5))
            ' Row 295 is scaled from element 285.
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(285, 0) / _
                                                                           Parameter_array_GC1031_R4(285, 5))
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(286, 0) / _
                                                                           Parameter_array_GC1031_R4(286, 5))
            ' Row 297 uses 201. The rows after it mix raw copies with mapped rows.
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(287, 0), 201) 'Power Setpoint depends on ambient temperature 
            ' Row 298 is a raw copy with no scaling or offset, so a raw 40 is stored as 40.
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(288, 0)) 'Temperature Threshold 1 
            ' Row 299 uses 171, then rows 300 to 305 copy elements 290 to 295 unchanged.
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(289, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(290, 0))
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(291, 0))
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(292, 0))
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(293, 0))
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(294, 0))
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(295, 0))
            ' Row 306 uses 202. Rows 307 and 308 after it are raw copies.
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R4(296, 0), 202)
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(297, 0)) 'Maximum Engine Temperature 
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(298, 0)) 'Maximum Generator Power 
            ' Rows 309 to 315 are scaled by their own column 5, from elements 299 to 305.
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(299, 0) / _
                                                                                  Parameter_array_GC1031_R4(299, 5))
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(300, 0) / _
                                                                                  Parameter_array_GC1031_R4(300, 5))
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(301, 0) / _
                                                                                  Parameter_array_GC1031_R4(301, 5))
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(302, 0) / _
                                                                                  Parameter_array_GC1031_R4(302, 5))
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(303, 0) / _
                                                                                  Parameter_array_GC1031_R4(303, 5))
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(304, 0) / _
                                                                                  Parameter_array_GC1031_R4(304, 5))
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(305, 0) / _
                                                                                  Parameter_array_GC1031_R4(305, 5))
            ' Rows 316 to 318 are raw copies. Element 308 is the highest index read, so the
            ' array's first dimension needs at least 309 entries, and row 318 needs a table of at
            ' least 319 rows.
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(306, 0))
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(307, 0))
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R4(308, 0))
            ' Fills the label rows skipped above, using Aux_Inputs_Strings indexes 0 to 9. That
            ' array needs at least ten entries. These writes run after every numeric row, so they
            ' are lost if an earlier row throws.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = myDefinitions.Aux_Inputs_Strings(0) '0_Aux_Input
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = myDefinitions.Aux_Inputs_Strings(1) '1_Aux_Input
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = myDefinitions.Aux_Inputs_Strings(2) '2_Aux_Input
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = myDefinitions.Aux_Inputs_Strings(3) '3_Aux_Input
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = myDefinitions.Aux_Inputs_Strings(4) '4_Aux_Input
            ' Index 5 goes to digital input row 121, not to an aux input row. The string index
            ' order therefore does not follow row order, and index 6 lands on row 57.
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = myDefinitions.Aux_Inputs_Strings(5) '5_Digital_Input
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = myDefinitions.Aux_Inputs_Strings(6) '6_Aux_Input
            ' Index 7 fills the aux output label row 85.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = myDefinitions.Aux_Inputs_Strings(7) '7_Aux_Output
            ' Index 8 fills the extension label row 153.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = myDefinitions.Aux_Inputs_Strings(8) '8_Extension Module

            ' Row 0 is filled last, from index 9. No array element feeds row 0 anywhere above.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(9) 'RS-485


            ' The grid is bound only after every cell is written, so it shows the complete table.
            ' If anything above throws, this line never runs and the grid keeps its previous
            ' source.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' The exception is swallowed. The caller gets False, with no message, and the table
            ' keeps whatever was written up to the failing row.
            Return False
        End Try
        ' Reached only when every statement in the Try completed.
        Return True
    End Function

End Module
