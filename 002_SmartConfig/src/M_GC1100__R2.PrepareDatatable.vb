Option Explicit On

Partial Module M_GC1100__R2

    ''' <summary>
    ''' Fills column 3 of the first table in DataSet_string with display values for parameter set
    ''' 1.82. It then binds that table to the review grid. Each row takes one entry of
    ''' Parameter_array_1_82 in one of four ways: text from GetStringFromInteger, division by the
    ''' entry's column-5 divisor, division by 100, or the raw value unchanged. A few rows come from
    ''' Aux_Inputs_Strings instead.
    ''' </summary>
    Function PrepareDatatable_1_82() As Boolean

        ' Any exception in the block ends the whole fill and gives False. The code needs these
        ' things in place: Tables(0) with at least 296 rows (up to index 295) and a fourth column,
        ' and Parameter_array_1_82 with a first dimension reaching 286 and a second reaching 5.
        ' Anything smaller throws here.
        Try

            ' Renaming the table makes any later lookup of this table by name use this name. If
            ' another table in DataSet_string already has the name, ADO.NET throws, and the method
            ' returns False before any cell is written.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_82"

            ' Row 1 is always set to 1, whatever the array holds. Parameter index 0 is never read,
            ' which is why parameter 1 starts at row 2.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = CDbl(1)

            ' The second argument of GetStringFromInteger selects the code list used for the raw
            ' value. Rows passing the same number, such as 151 below, are translated through the
            ' same list. Parameters 1 to 22 go to rows 2 to 23, one row above their index.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(1, 0), 193) '// Generator Current Rating 
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(2, 0), 151)   '// Generator VT Ratio 
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(3, 0), 151)   '// Generator CT Ratio 
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(4, 0), 151)   '// Generator Earthfault CT Ratio 
            ' "/" always divides as floating point. A raw value of 2305 with a column-5 divisor of
            ' 10 gives 230.5, not 230. Nothing here checks the divisor, so column 5 must already
            ' be filled for every scaled entry before this runs.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = ((Parameter_array_1_82(5, 0) / Parameter_array_1_82(5, 5)))   '// Generator System Earthing 
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(6, 0), 151)   '// Generator Web Heating Primary Voltage 
            ' This row uses list 182 while the rows around it use 151. The list number belongs to
            ' the row, not to its position in the block.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(7, 0), 182) '// Generator Web Heating Secondary Voltage 
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = ((Parameter_array_1_82(8, 0) / Parameter_array_1_82(8, 5))) '// Generator Generator Nominal Voltage 
            ' Rows 10 to 13 each use a different list (184, 198, 151, 200). Row 13's list also
            ' decides which branch fills row 14.
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(9, 0), 184)  '// Generator Smart Connect Communication 
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(10, 0), 198) '// Generator Smart Connect Control Line 
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(11, 0), 151)                  '// Generator Smart Connect Control Transformer Ratio 
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(12, 0), 200)              '// Generator Smart Connect Control Scheduler Enabled 
            ' This test reads back the cell written just above, so the row 13 assignment must stay
            ' before it. Item returns Object, so this is a late-bound comparison against a string.
            ' Only the exact text "Weekly" takes the list-199 branch. Any other text from list 200
            ' leaves row 14 holding the raw number instead.
            If frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(13, 0), 199)
            Else
                ' Outside weekly mode, row 14 gets the raw value as a Double, neither scaled nor
                ' translated. Column 3 of this row therefore holds a number in one case and
                ' translated text in the other, and code that reads it back must accept both.
                frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = CDbl(Parameter_array_1_82(13, 0))
            End If

            ' These four rows (15, 16, 21, 22) divide by a fixed 100 and ignore column 5. For
            ' example, raw 4550 gives 45.5. Changing the scale here does not follow any change to
            ' the column-5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = (Parameter_array_1_82(14, 0) / (100))   '// Generator Smart Connect Control Min BESS SOC Droop 
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = (Parameter_array_1_82(15, 0) / (100))   '// Generator Smart Connect Control Max BESS SOC Droop 
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(16, 0), 151)   '// Generator Smart Connect Measurement Transformer Ratio 
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(17, 0), 151)   '// Generator Smart Connect Control Transformer Ratio 
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(18, 0), 200)               '// Generator Smart Connect Control Scheduler Enabled 
            ' This is the same rule as the first scheduler pair, moved to rows 19 and 20. Row 19
            ' must be written before this test reads it back. Only the exact text "Weekly" sends
            ' parameter 19 through list 199.
            If frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(19, 0), 199)
            Else
                ' Like row 14, row 20 holds either translated text or the raw value as a Double,
                ' depending on row 19.
                frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = CDbl(Parameter_array_1_82(19, 0))
            End If

            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = (Parameter_array_1_82(20, 0) / (100))   '// Generator Smart Connect Control Min BESS SOC Droop 
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = (Parameter_array_1_82(21, 0) / (100))   '// Generator Smart Connect Control Max BESS SOC Droop 
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(22, 0), 151)    '// Generator Smart Connect Control Transformer Ratio 
            ' From here the statements leave row order (rows 61, 62, 63, then 91 onward). Each row
            ' is assigned exactly once and nothing reads back, so the order of these lines can
            ' change freely, apart from the scheduler pairs above.
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(54, 0), 157) '// Generator Start Conditions CB selected by slave 
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = ((Parameter_array_1_82(55, 0) / Parameter_array_1_82(55, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(56, 0), 151)   '// Generator Start Conditions Hz decrease outside Hz/vol window 
            ' Parameters 83 to 89 land on rows 91 to 97, an offset of 8, because the auxiliary
            ' rows 25, 31, 37, 43, 49, 56 and 86 all lie below.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(83, 0), 151)   '// Generator Start Conditions Vol increase outside Hz/Vol window 
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = ((Parameter_array_1_82(84, 0) / Parameter_array_1_82(84, 5)))   '// Generator Start Conditions Hz ramp up rate 
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(85, 0), 151)   '// Generator Start Conditions Hz ramp up limit 
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = ((Parameter_array_1_82(86, 0) / Parameter_array_1_82(86, 5)))   '// Generator Start Conditions Vol ramp up rate 
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(87, 0), 151)   '// Generator Start Conditions Vol ramp up limit 
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = ((Parameter_array_1_82(88, 0) / Parameter_array_1_82(88, 5)))   '// Generator Start Conditions CB feedback time 
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(89, 0), 151)   '// Generator Start Conditions PU stop reset time 
            ' Parameters 116 to 120 land on rows 125 to 129, an offset of 9, because auxiliary row
            ' 120 also lies below.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(116, 0), 151)   '// Generator Gen Spin ON 
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = ((Parameter_array_1_82(117, 0) / Parameter_array_1_82(117, 5)))   '// Generator Gen Spin ON buffer timer 
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(118, 0), 151)   '// Generator Gen Spin ON BKW running hours less than 
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = ((Parameter_array_1_82(119, 0) / Parameter_array_1_82(119, 5)))   '// Generator Gen Spin ON BKW running time stop 
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(120, 0), 151)   '// Generator Gen Spin ON BKW starts more than 

            ' The table row is not the parameter index. Row = parameter index + 1 + the number of
            ' auxiliary-text rows (25, 31, 37, 43, 49, 56, 86, 120) below it. For example,
            ' parameter 24 goes to row 26 because row 25 lies below it, and parameter 286 goes to
            ' row 295 (286 + 1 + 8). Inserting or removing a table row shifts every mapping above
            ' it.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(23, 0), 7)           '// Generator Alarm Inputs Customer Alarm 1 mode type /divided into 2 3 html code 181 
            ' Each customer alarm group uses the same pattern: list 7 for the mode, list 166, list
            ' 157, list 55, then a scaled value. The row after the mode row belongs to
            ' Aux_Inputs_Strings, which is why rows 25, 31, 37, 43 and 49 are skipped.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(24, 0), 166)            '// Generator Alarm Inputs Customer Alarm 1 delay 192 2 pts 
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(25, 0), 157)      '// Generator Alarm Inputs Customer Alarm 1 arm selected by slave 
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(26, 0), 55)       '// Generator Alarm Inputs Customer Alarm 1 relay output A 
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = ((Parameter_array_1_82(27, 0) / Parameter_array_1_82(27, 5)))         '// Generator Alarm Inputs Customer Alarm 1 delay 1 timer 
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(28, 0), 7)       '// Generator Alarm Inputs Customer Alarm 2 mode 
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(29, 0), 166)            '// Generator Alarm Inputs Customer Alarm 2 delay 2 pts 
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(30, 0), 157)      '// Generator Alarm Inputs Customer Alarm 2 arm by slave 
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(31, 0), 55)       '// Generator Alarm Inputs Customer Alarm 2 relay output A 
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = ((Parameter_array_1_82(32, 0) / Parameter_array_1_82(32, 5)))         '// Generator Alarm Inputs Customer Alarm 2 delay 1 timer 
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(33, 0), 7)       '// Generator Alarm Inputs Customer Alarm 3 mode 
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(34, 0), 166)            '// Generator Alarm Inputs Customer Alarm 3 delay 2 pts 
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(35, 0), 157)      '// Generator Alarm Inputs Customer Alarm 3 arm by slave 
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(36, 0), 55)       '// Generator Alarm Inputs Customer Alarm 3 relay output a 
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = ((Parameter_array_1_82(37, 0) / Parameter_array_1_82(37, 5)))         '// Generator Alarm Inputs Customer Alarm 3 dealy time 1 
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(38, 0), 7)       '// Generator Alarm Inputs Customer Alarm 4 mode 
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(39, 0), 166)            '// Generator Alarm Inputs Customer Alarm 4 delay 2 pts 
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(40, 0), 157)      '// Generator Alarm Inputs Customer Alarm 4 arm by slave 
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(41, 0), 55)       '// Generator Alarm Inputs Customer Alarm 4 relay output a 
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = ((Parameter_array_1_82(42, 0) / Parameter_array_1_82(42, 5)))         '// Generator Alarm Inputs Customer Alarm 4 delay time 1 
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(43, 0), 7)       '// Generator Alarm Inputs Customer Alarm 5 mode 
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(44, 0), 166)            '// Generator Alarm Inputs Customer Alarm 5 delay 2 pts 
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(45, 0), 157)      '// Generator Alarm Inputs Customer Alarm 5 arm by slave 
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(46, 0), 55)       '// Generator Alarm Inputs Customer Alarm 5 relay output a 
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = ((Parameter_array_1_82(47, 0) / Parameter_array_1_82(47, 5)))         '// Generator Alarm Inputs Customer Alarm 5 delay time 1 
            ' This group has an extra list-70 row at 54 ahead of the mode. Its auxiliary row is
            ' 56, filled from index 6, not index 5.
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(48, 0), 70)      '// Generator Alarm Inputs Customer Alarm 6 enable external input 
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(49, 0), 7)             '// Generator Alarm Inputs Customer Alarm 6 mode 
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(50, 0), 166)            '// Generator Alarm Inputs Customer Alarm 6 delay 2 pts 
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(51, 0), 157)      '// Generator Alarm Inputs Customer Alarm 6 arm by slave 
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(52, 0), 55)       '// Generator Alarm Inputs Customer Alarm 6 relay output a 
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = ((Parameter_array_1_82(53, 0) / Parameter_array_1_82(53, 5)))         '// Generator Alarm Inputs Customer Alarm 6 delay time 1 
            ' Row 84 uses list 71 and starts the group whose auxiliary row is 86, filled from
            ' index 7.
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(77, 0), 71)      '// Generator Conditions Control Inputs Permanent Magnet operation 
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(78, 0), 7)             '// Generator Alarm Inputs Customer Alarm 8 mode 
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(79, 0), 166)            '// Generator Alarm Inputs Customer Alarm 8 delay 2 pts 
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(80, 0), 157)      '// Generator Alarm Inputs Customer Alarm 8 arm by slave 
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(81, 0), 55)       '// Generator Alarm Inputs Customer Alarm 8 relay output a 
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = ((Parameter_array_1_82(82, 0) / Parameter_array_1_82(82, 5)))         '// Generator Alarm Inputs Customer Alarm 8 delay time 1 
            ' Row 118 uses list 72 ahead of this group. Its auxiliary row 120 is filled from index
            ' 5, out of step with the other groups.
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(110, 0), 72)      '// Generator Alarm Inputs Customer Alarm 9 enable external input 
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(111, 0), 7)             '// Generator Alarm Inputs Customer Alarm 9 mode 
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(112, 0), 166)            '// Generator Alarm Inputs Customer Alarm 9 delay 2 pts 
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(113, 0), 157)      '// Generator Alarm Inputs Customer Alarm 9 arm by slave 
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(114, 0), 55)       '// Generator Alarm Inputs Customer Alarm 9 relay output a 
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = ((Parameter_array_1_82(115, 0) / Parameter_array_1_82(115, 5)))         '// Generator Alarm Inputs Customer Alarm 9 delay timer 1 
            ' Parameters 57 to 76 fill rows 64 to 83 in one scaled run, an offset of 7. Each row
            ' is divided by its own column-5 divisor, not a shared one.
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = ((Parameter_array_1_82(57, 0) / Parameter_array_1_82(57, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = ((Parameter_array_1_82(58, 0) / Parameter_array_1_82(58, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = ((Parameter_array_1_82(59, 0) / Parameter_array_1_82(59, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = ((Parameter_array_1_82(60, 0) / Parameter_array_1_82(60, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = ((Parameter_array_1_82(61, 0) / Parameter_array_1_82(61, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = ((Parameter_array_1_82(62, 0) / Parameter_array_1_82(62, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = ((Parameter_array_1_82(63, 0) / Parameter_array_1_82(63, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = ((Parameter_array_1_82(64, 0) / Parameter_array_1_82(64, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = ((Parameter_array_1_82(65, 0) / Parameter_array_1_82(65, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = ((Parameter_array_1_82(66, 0) / Parameter_array_1_82(66, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = ((Parameter_array_1_82(67, 0) / Parameter_array_1_82(67, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = ((Parameter_array_1_82(68, 0) / Parameter_array_1_82(68, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = ((Parameter_array_1_82(69, 0) / Parameter_array_1_82(69, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = ((Parameter_array_1_82(70, 0) / Parameter_array_1_82(70, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = ((Parameter_array_1_82(71, 0) / Parameter_array_1_82(71, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = ((Parameter_array_1_82(72, 0) / Parameter_array_1_82(72, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = ((Parameter_array_1_82(73, 0) / Parameter_array_1_82(73, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = ((Parameter_array_1_82(74, 0) / Parameter_array_1_82(74, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = ((Parameter_array_1_82(75, 0) / Parameter_array_1_82(75, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = ((Parameter_array_1_82(76, 0) / Parameter_array_1_82(76, 5)))   '// Generator Start Conditions Minimum running power 
            ' Parameters 90 to 109 fill rows 98 to 117, an offset of 8, each scaled by its own
            ' divisor.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = ((Parameter_array_1_82(90, 0) / Parameter_array_1_82(90, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = ((Parameter_array_1_82(91, 0) / Parameter_array_1_82(91, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = ((Parameter_array_1_82(92, 0) / Parameter_array_1_82(92, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = ((Parameter_array_1_82(93, 0) / Parameter_array_1_82(93, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = ((Parameter_array_1_82(94, 0) / Parameter_array_1_82(94, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = ((Parameter_array_1_82(95, 0) / Parameter_array_1_82(95, 5))) '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = ((Parameter_array_1_82(96, 0) / Parameter_array_1_82(96, 5))) '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = ((Parameter_array_1_82(97, 0) / Parameter_array_1_82(97, 5))) '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = ((Parameter_array_1_82(98, 0) / Parameter_array_1_82(98, 5))) '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = ((Parameter_array_1_82(99, 0) / Parameter_array_1_82(99, 5))) '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = ((Parameter_array_1_82(100, 0) / Parameter_array_1_82(100, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = ((Parameter_array_1_82(101, 0) / Parameter_array_1_82(101, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = ((Parameter_array_1_82(102, 0) / Parameter_array_1_82(102, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = ((Parameter_array_1_82(103, 0) / Parameter_array_1_82(103, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = ((Parameter_array_1_82(104, 0) / Parameter_array_1_82(104, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = ((Parameter_array_1_82(105, 0) / Parameter_array_1_82(105, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = ((Parameter_array_1_82(106, 0) / Parameter_array_1_82(106, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = ((Parameter_array_1_82(107, 0) / Parameter_array_1_82(107, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = ((Parameter_array_1_82(108, 0) / Parameter_array_1_82(108, 5)))  '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = ((Parameter_array_1_82(109, 0) / Parameter_array_1_82(109, 5)))  '// Generator Start Conditions Minimum running power
            ' Parameters 121 to 140 fill rows 130 to 149, an offset of 9. This offset holds for
            ' every parameter row up to row 295.
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = ((Parameter_array_1_82(121, 0) / Parameter_array_1_82(121, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = ((Parameter_array_1_82(122, 0) / Parameter_array_1_82(122, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = ((Parameter_array_1_82(123, 0) / Parameter_array_1_82(123, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = ((Parameter_array_1_82(124, 0) / Parameter_array_1_82(124, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = ((Parameter_array_1_82(125, 0) / Parameter_array_1_82(125, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = ((Parameter_array_1_82(126, 0) / Parameter_array_1_82(126, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = ((Parameter_array_1_82(127, 0) / Parameter_array_1_82(127, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = ((Parameter_array_1_82(128, 0) / Parameter_array_1_82(128, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = ((Parameter_array_1_82(129, 0) / Parameter_array_1_82(129, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = ((Parameter_array_1_82(130, 0) / Parameter_array_1_82(130, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = ((Parameter_array_1_82(131, 0) / Parameter_array_1_82(131, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = ((Parameter_array_1_82(132, 0) / Parameter_array_1_82(132, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = ((Parameter_array_1_82(133, 0) / Parameter_array_1_82(133, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = ((Parameter_array_1_82(134, 0) / Parameter_array_1_82(134, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = ((Parameter_array_1_82(135, 0) / Parameter_array_1_82(135, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = ((Parameter_array_1_82(136, 0) / Parameter_array_1_82(136, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = ((Parameter_array_1_82(137, 0) / Parameter_array_1_82(137, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = ((Parameter_array_1_82(138, 0) / Parameter_array_1_82(138, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = ((Parameter_array_1_82(139, 0) / Parameter_array_1_82(139, 5)))   '// Generator Start Conditions Minimum running power 
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = ((Parameter_array_1_82(140, 0) / Parameter_array_1_82(140, 5)))   '// Generator Start Conditions Minimum running power 
            ' Rows 150 to 161 alternate between list 93 and list 167, two rows per parameter pair
            ' from 141 to 152. Swapping a line breaks the alternation shown in the grid.
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(141, 0), 93)  '// Generator Generator Protections Power protection Generator reverse/low forward power threshold 123 1 pt? 
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(142, 0), 167) '// Generator Generator Protections Power protection Generator reverse/low forward power action 
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(143, 0), 93) '// Generator Generator Protections Power protection Generator reverse/low forward power protection threshold 
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(144, 0), 167) '// Generator Generator Protections Power protection Generator reverse/low forward power protection threshold 
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(145, 0), 93) '// Generator Generator Protections Power protection Generator active overpower threshold1 
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(146, 0), 167) '// Generator Generator Protections Power protection Generator active overpower protection 
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(147, 0), 93)  '// Generator Generator Protections Power protection Generator active overpower threshold 2 
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(148, 0), 167) '// Generator Generator Protections Power protection Generator reactive overpower conduct/thr 
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(149, 0), 93)  '// Generator Generator Protections Power protection Generator reactive overpower threshold 1 
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(150, 0), 167) '// Generator Generator Protections Power protection Generator reactive overpower protection 
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(151, 0), 93)  '// Generator Generator Protections Power protection Generator reactive overpower threshold 2 
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(152, 0), 167) '// Generator Generator Protections Power protection Generator reactive overpower protection 
            ' Parameters 153 to 168 are all scaled by their own column-5 divisors, giving rows 162
            ' to 177.
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = ((Parameter_array_1_82(153, 0) / Parameter_array_1_82(153, 5)))   '// Generator Generator Protections Power protection Generator load unbalance delay 
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = ((Parameter_array_1_82(154, 0) / Parameter_array_1_82(154, 5)))   '// Generator Generator Protections Power protection Low forward power fault 
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = ((Parameter_array_1_82(155, 0) / Parameter_array_1_82(155, 5)))   '// Generator Generator Protections Power protection Low forward power threshold 
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = ((Parameter_array_1_82(156, 0) / Parameter_array_1_82(156, 5)))   '// Generator Generator Protections Power protection Low forward power threshold 2 
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = ((Parameter_array_1_82(157, 0) / Parameter_array_1_82(157, 5)))   '// Generator Generator Protections Power protection Reverse power fault 
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = ((Parameter_array_1_82(158, 0) / Parameter_array_1_82(158, 5)))   '// Generator Generator Protections Power protection Reverse power threshold 
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = ((Parameter_array_1_82(159, 0) / Parameter_array_1_82(159, 5)))   '// Generator Generator Protections Power protection Active overpower fault 
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = ((Parameter_array_1_82(160, 0) / Parameter_array_1_82(160, 5)))   '// Generator Generator Protections Power protection Active overpower threshold 1 
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = ((Parameter_array_1_82(161, 0) / Parameter_array_1_82(161, 5)))   '// Generator Generator Protections Power protection Active overpower threshold 2 
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = ((Parameter_array_1_82(162, 0) / Parameter_array_1_82(162, 5)))   '// Generator Generator Protections Power protection Reactive overpower fault 
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = ((Parameter_array_1_82(163, 0) / Parameter_array_1_82(163, 5)))   '// Generator Generator Protections Power protection Reactive overpower threshold 1 
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = ((Parameter_array_1_82(164, 0) / Parameter_array_1_82(164, 5)))   '// Generator Generator Protections Power protection Reactive overpower threshold 2 
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = ((Parameter_array_1_82(165, 0) / Parameter_array_1_82(165, 5)))   '// Generator Generator Protections Power protection Load unbalance fault 
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = ((Parameter_array_1_82(166, 0) / Parameter_array_1_82(166, 5)))   '// Generator Generator Protections Power protection Load unbalance delay minimum on time 
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = ((Parameter_array_1_82(167, 0) / Parameter_array_1_82(167, 5)))   '// Generator Generator Protections Power protection Load unbalance overcurrent threshold 
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = ((Parameter_array_1_82(168, 0) / Parameter_array_1_82(168, 5)))   '// Generator Generator Protections Power protection Load unbalance positive reactive current threshold 
            ' Rows 178 and 186 onward to 200 mix list 168 with scaled rows. The pattern is not
            ' strictly alternating, since row 185 uses list 151 and row 184 uses list 157.
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(169, 0), 168)               '// Generator Generator Protections Voltage Frequency protection Alarm mode 
            ' This row is derived arithmetically rather than looked up, and is stored as a string.
            ' For example, raw 0 gives "2", raw 3 gives "8", and raw 10 gives "22". Changing the
            ' formula changes every value shown for this row.
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = CStr((Parameter_array_1_82(170, 0) + 1) * 2)            '// Generator Generator Protections Voltage Frequency protection hysteresis 
            ' This row has no scaling and uses list 194, the same list as row 218.
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(171, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = ((Parameter_array_1_82(172, 0) / Parameter_array_1_82(172, 5)))      '// Generator Generator Protections Voltage Frequency protection Underfrequency threshold 1 
            ' CStr turns the quotient into text using the current culture. A raw 125 with divisor
            ' 10 shows as "12.5", or "12,5" under a comma-decimal culture. Neighbouring scaled
            ' rows store the number itself.
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = CStr(Parameter_array_1_82(173, 0) / Parameter_array_1_82(173, 5))      '// Generator Generator Protections Voltage Frequency protection Underfrequency delay 1 
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(174, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Underfrequency delay type 1 
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(175, 0), 157)      '// Generator Generator Protections Voltage Frequency protection Underfrequency Mode 1 
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(176, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Underfrequency action 1 
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(177, 0), 168)      '// Generator Generator Protections Voltage Frequency protection Underfrequency threshold 2 
            ' Rows 187 to 201 at odd offsets keep the quotient as a number, while row 182 above
            ' stores it as text.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = (Parameter_array_1_82(178, 0) / Parameter_array_1_82(178, 5))      '// Generator Generator Protections Voltage Frequency protection Underfrequency delay 2 
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(179, 0), 168)      '// Generator Generator Protections Voltage Frequency protection Underfrequency threshold 3 
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = (Parameter_array_1_82(180, 0) / Parameter_array_1_82(180, 5))      '// Generator Generator Protections Voltage Frequency protection Underfrequency delay 3 
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(181, 0), 168)      '// Generator Generator Protections Voltage Frequency protection Overfrequency threshold 1 
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = (Parameter_array_1_82(182, 0) / Parameter_array_1_82(182, 5))      '// Generator Generator Protections Voltage Frequency protection Overfrequency delay 1 
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(183, 0), 168)      '// Generator Generator Protections Voltage Frequency protection Overfrequency threshold 2 
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = (Parameter_array_1_82(184, 0) / Parameter_array_1_82(184, 5))      '// Generator Generator Protections Voltage Frequency protection Overfrequency delay 2 
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(185, 0), 168)      '// Generator Generator Protections Voltage Frequency protection Overfrequency threshold 3 
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = (Parameter_array_1_82(186, 0) / Parameter_array_1_82(186, 5))      '// Generator Generator Protections Voltage Frequency protection Overfrequency delay 3 
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(187, 0), 168)      '// Generator Generator Protections Voltage Frequency protection Undervoltage thresholds 1 
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = (Parameter_array_1_82(188, 0) / Parameter_array_1_82(188, 5))      '// Generator Generator Protections Voltage Frequency protection Undervoltage thresholds 2 
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(189, 0), 168)      '// Generator Generator Protections Voltage Frequency protection Undervoltage thresholds 2 
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = (Parameter_array_1_82(190, 0) / Parameter_array_1_82(190, 5))      '// Generator Generator Protections Voltage Frequency protection Undervoltage thresholds 3 
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(191, 0), 168)      '// Generator Generator Protections Voltage Frequency protection Overvoltage thresholds 1 
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = (Parameter_array_1_82(192, 0) / Parameter_array_1_82(192, 5))      '// Generator Generator Protections Voltage Frequency protection Overvoltage thresholds 1 
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = (Parameter_array_1_82(193, 0) / Parameter_array_1_82(193, 5))      '// Generator Generator Protections Voltage Frequency protection Overvoltage thresholds 2 
            ' Rows 204 and 205 are written before row 203 below. Each row is still assigned once,
            ' so the final table is the same in either order.
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = (Parameter_array_1_82(195, 0) / Parameter_array_1_82(195, 5))      '// Generator Generator Protections Voltage Frequency protection Overvoltage thresholds 2 
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = (Parameter_array_1_82(196, 0) / Parameter_array_1_82(196, 5))      '// Generator Generator Protections Voltage Frequency protection Overvoltage thresholds 3 
            ' Row 203 uses list 154, like row 209, and differs from the scaled rows on either
            ' side.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(194, 0), 154)      '// Generator Generator Protections Voltage Frequency protection Overvoltage delay 3 
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = (Parameter_array_1_82(197, 0) / Parameter_array_1_82(197, 5))      '// Generator Generator Protections Voltage Frequency protection Count of starts rate 3 
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(198, 0), 169)      '// Generator Generator Protections Voltage Frequency protection Count of starts rate 3 
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = (Parameter_array_1_82(199, 0) / Parameter_array_1_82(199, 5))      '// Generator Generator Protections Voltage Frequency protection Count of starts max number 
            ' Rows 210 and 211 are written before row 209. The result does not depend on this
            ' order.
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = (Parameter_array_1_82(201, 0) / Parameter_array_1_82(201, 5))      '// Generator Generator Protections Voltage Frequency protection Pt100 mean threshold 2 
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = (Parameter_array_1_82(202, 0) / Parameter_array_1_82(202, 5))      '// Generator Generator Protections Voltage Frequency protection Pt100 mean threshold 3 
            ' Row 209 uses list 154 and row 212 uses list 157.
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(200, 0), 154)      '// Generator Generator Protections Voltage Frequency protection Pt100 mean delay 2 
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(203, 0), 157)      '// Generator Generator Protections Voltage Frequency protection Pt100 mean delay 2 
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = (Parameter_array_1_82(204, 0) / Parameter_array_1_82(204, 5))      '// Generator Generator Protections Voltage Frequency protection Charge air threshold 1 pt100 mean 
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = (Parameter_array_1_82(205, 0) / Parameter_array_1_82(205, 5))      '// Generator Generator Protections Voltage Frequency protection JW threshold 1 pt100 mean 
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(206, 0), 151)      '// Generator Generator Protections Voltage Frequency protection JW mean delay 1 pt100 mean 
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = (Parameter_array_1_82(207, 0) / Parameter_array_1_82(207, 5))      '// Generator Generator Protections Voltage Frequency protection Charge air threshold 1 pt100 mean 
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(208, 0), 151)      '// Generator Generator Protections Voltage Frequency protection JW mean delay 1 pt100 mean 
            ' List 194 is shared with row 180. List 156 below appears only on row 220.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(209, 0), 194)      '// Generator Generator Protections Voltage Frequency protection Cool water delta temp trip 
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(210, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Cool water Pump run time 1 
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(211, 0), 156)      '// Generator Generator Protections Voltage Frequency protection Cool water pump cooldown time 
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(212, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Cool water high temp trip 
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = (Parameter_array_1_82(213, 0) / Parameter_array_1_82(213, 5))      '// Generator Generator Protections Voltage Frequency protection Jacket water high temp pre-trip 
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = (Parameter_array_1_82(214, 0) / Parameter_array_1_82(214, 5))      '// Generator Generator Protections Voltage Frequency protection Jacket water high temp trip 
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(215, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Jacket water trip delay 
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = (Parameter_array_1_82(216, 0) / Parameter_array_1_82(216, 5))      '// Generator Generator Protections Voltage Frequency protection Jacket water dT through engine trip 
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = (Parameter_array_1_82(217, 0) / Parameter_array_1_82(217, 5))      '// Generator Generator Protections Voltage Frequency protection Jacket water dT pre-trip 
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(218, 0), 151)      '// Generator Generator Protections Voltage Frequency protection JW dT trip holdoff delay 
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = (Parameter_array_1_82(219, 0) / Parameter_array_1_82(219, 5))      '// Generator Generator Protections Voltage Frequency protection Charge air high temp pre-trip 
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = (Parameter_array_1_82(220, 0) / Parameter_array_1_82(220, 5))      '// Generator Generator Protections Voltage Frequency protection Charge air high temp trip 
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(221, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Charge air trip delay 
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = (Parameter_array_1_82(222, 0) / Parameter_array_1_82(222, 5))      '// Generator Generator Protections Voltage Frequency protection Charge air dT pre-trip 
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = (Parameter_array_1_82(223, 0) / Parameter_array_1_82(223, 5))      '// Generator Generator Protections Voltage Frequency protection Charge air dT trip 
            ' The raw value is stored as text with no scaling, so the column-5 entry for parameter
            ' 224 is not read.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = CStr(Parameter_array_1_82(224, 0))      '// Generator Generator Protections Voltage Frequency protection Charge air dT trip holdoff delay 
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(225, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Charge air low temp threshold 
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = (Parameter_array_1_82(226, 0) / Parameter_array_1_82(226, 5))      '// Generator Generator Protections Voltage Frequency protection Charge air low temp delay 
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(227, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Oil pressure isolation delay 
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(228, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Oil pressure pre-trip threshold 
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(229, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Oil pressure trip threshold 
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = (Parameter_array_1_82(230, 0) / Parameter_array_1_82(230, 5))      '// Generator Generator Protections Voltage Frequency protection Oil pressure trip delay 
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = (Parameter_array_1_82(231, 0) / Parameter_array_1_82(231, 5))      '// Generator Generator Protections Voltage Frequency protection Oil dP pre-trip 
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = (Parameter_array_1_82(232, 0) / Parameter_array_1_82(232, 5))      '// Generator Generator Protections Voltage Frequency protection Oil dP trip 
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(233, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Oil dP trip holdoff delay 
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = (Parameter_array_1_82(234, 0) / Parameter_array_1_82(234, 5))      '// Generator Generator Protections Voltage Frequency protection Common engine pre-trip threshold 
            ' Row 244 uses list 175, the only row here that uses it.
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(235, 0), 175)      '// Generator Generator Protections Voltage Frequency protection Common engine pre-trip delay 
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = (Parameter_array_1_82(236, 0) / Parameter_array_1_82(236, 5))      '// Generator Generator Protections Voltage Frequency protection Common engine pre-trip delay 
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(237, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Running engine minimum speed threshold 
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = (Parameter_array_1_82(238, 0) / Parameter_array_1_82(238, 5))      '// Generator Generator Protections Voltage Frequency protection Running engine minimum speed delay 
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = (Parameter_array_1_82(239, 0) / Parameter_array_1_82(239, 5))      '// Generator Generator Protections Voltage Frequency protection Starter BTDC battery voltage low threshold 
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = (Parameter_array_1_82(240, 0) / Parameter_array_1_82(240, 5))      '// Generator Generator Protections Voltage Frequency protection Starter BTDC low temp threshold 
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = (Parameter_array_1_82(241, 0) / Parameter_array_1_82(241, 5))      '// Generator Generator Protections Voltage Frequency protection Shutdown override 
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = (Parameter_array_1_82(242, 0) / Parameter_array_1_82(242, 5))      '// Generator Generator Protections Voltage Frequency protection Oil pressure low trip 
            ' Rows 252 and 255 use list 157. The rows between and after them are scaled by their
            ' column-5 divisors.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(243, 0), 157)      '// Generator Generator Protections Voltage Frequency protection Oil pressure low trip action 
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = (Parameter_array_1_82(244, 0) / Parameter_array_1_82(244, 5))      '// Generator Generator Protections Voltage Frequency protection Oil pressure low trip delay 
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = (Parameter_array_1_82(245, 0) / Parameter_array_1_82(245, 5))      '// Generator Generator Protections Voltage Frequency protection Lube oil temp high trip 
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(246, 0), 157)      '// Generator Generator Protections Voltage Frequency protection Lube oil temp high trip action 
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = (Parameter_array_1_82(247, 0) / Parameter_array_1_82(247, 5))      '// Generator Generator Protections Voltage Frequency protection Lube oil temp high trip delay 
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = (Parameter_array_1_82(248, 0) / Parameter_array_1_82(248, 5))      '// Generator Generator Protections Voltage Frequency protection Lube oil temp high trip delay 
            ' Row 258 uses list 153, and row 264 below uses list 155. Each appears only once in
            ' this method.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(249, 0), 153)      '// Generator Generator Protections Voltage Frequency protection Fuel delta pressure high trip action 
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = (Parameter_array_1_82(250, 0) / Parameter_array_1_82(250, 5))      '// Generator Generator Protections Voltage Frequency protection Fuel delta pressure high trip threshold 
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = (Parameter_array_1_82(251, 0) / Parameter_array_1_82(251, 5))      '// Generator Generator Protections Voltage Frequency protection Fuel delta pressure high trip delay 
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = (Parameter_array_1_82(252, 0) / Parameter_array_1_82(252, 5))      '// Generator Generator Protections Voltage Frequency protection Injector return temp high trip 
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(253, 0), 151)      '// Generator Generator Protections Voltage Frequency protection Injector return temp high trip 
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = (Parameter_array_1_82(254, 0) / Parameter_array_1_82(254, 5))      '// Generator Generator Protections Voltage Frequency protection Injector return temp high trip delay 
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(255, 0), 155)      '// Generator Generator Protections Voltage Frequency protection ROP low range 
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = (Parameter_array_1_82(256, 0) / Parameter_array_1_82(256, 5))      '// Generator Generator Protections Voltage Frequency protection Generator alternator rear bearing1 temp trip threshol 
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = (Parameter_array_1_82(257, 0) / Parameter_array_1_82(257, 5))      '// Generator Generator Protections Voltage Frequency protection Generator alternator rear bearing1 temp trip delay 
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = (Parameter_array_1_82(258, 0) / Parameter_array_1_82(258, 5))      '// Generator Generator Protections Voltage Frequency protection Generator alternator rear bearing2 temp trip threshol 
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = (Parameter_array_1_82(259, 0) / Parameter_array_1_82(259, 5))      '// Generator Generator Protections Voltage Frequency protection Generator alternator rear bearing2 temp trip delay 
            ' Row 269 uses list 201 and row 277 uses list 202. The rows between them are raw,
            ' unscaled values.
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(260, 0), 201)      '// Generator Generator Protections Voltage Frequency protection Generator alternative winding temp trip 
            ' Rows 270, 272 to 276, 278, 279, 287 and 295 store the raw value as a Double with no
            ' scaling and no translation. Their column-5 entries are never read.
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = CDbl(Parameter_array_1_82(261, 0))      '// Generator Generator Protections Voltage Frequency protection Generator alternative winding temp trip threshold 16 
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(262, 0), 171)      '// Generator Generator Protections Voltage Frequency protection Generator alternative winding temp trip delay 
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = CDbl(Parameter_array_1_82(263, 0))      '// Generator Generator Protections Voltage Frequency protection AVR temp trip threshold 1 pt100 
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = CDbl(Parameter_array_1_82(264, 0))      '// Generator Generator Protections Voltage Frequency protection AVR temp trip threshold 2 pt100 
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = CDbl(Parameter_array_1_82(265, 0))      '// Generator Generator Protections Voltage Frequency protection Generator alternator front bearing temp trip threshold 
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = CDbl(Parameter_array_1_82(266, 0))      '// Generator Generator Protections Voltage Frequency protection Generator alternator front bearing temp trip threshold 
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = CDbl(Parameter_array_1_82(267, 0))      '// Generator Generator Protections Voltage Frequency protection Generator alternator rear bearing temp trip threshold 
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_1_82(268, 0), 202)      '// Generator Generator Protections Voltage Frequency protection Generator alternator rear bearing temp trip threshold 
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = CDbl(Parameter_array_1_82(269, 0))      '// Generator Generator Protections Voltage Frequency protection Generator alternator rear bearing temp trip threshold 
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = CDbl(Parameter_array_1_82(270, 0))      '// Generator Generator Protections Voltage Frequency protection Generator alternator rear bearing temp trip threshold 
            ' Parameters 271 to 285 are scaled by their own divisors, except parameter 278 (row
            ' 287), which is stored raw.
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = (Parameter_array_1_82(271, 0) / Parameter_array_1_82(271, 5))      '// Generator Generator Protections Voltage Frequency protection Phase rotation fault 
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = (Parameter_array_1_82(272, 0) / Parameter_array_1_82(272, 5))      '// Generator Generator Protections Voltage Frequency protection Displacement power factor 
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = (Parameter_array_1_82(273, 0) / Parameter_array_1_82(273, 5))      '// Generator Generator Protections Voltage Frequency protection Displacement wattmeter low setpoint 
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = (Parameter_array_1_82(274, 0) / Parameter_array_1_82(274, 5))      '// Generator Generator Protections Voltage Frequency protection Trip and stop delta power 1 
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = (Parameter_array_1_82(275, 0) / Parameter_array_1_82(275, 5))      '// Generator Generator Protections Voltage Frequency protection Trip and stop delta power 2 
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = (Parameter_array_1_82(276, 0) / Parameter_array_1_82(276, 5))      '// Generator Generator Protections Voltage Frequency protection Trip and stop delta power rate 
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = (Parameter_array_1_82(277, 0) / Parameter_array_1_82(277, 5))      '// Generator Generator Protections Voltage Frequency protection Loss of excitation VAR threshold 
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = CDbl(Parameter_array_1_82(278, 0))      '// Generator Generator Protections Voltage Frequency protection Loss of excitation delay 
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = (Parameter_array_1_82(279, 0) / Parameter_array_1_82(279, 5))      '// Generator Generator Protections Voltage Frequency protection Loss of excitation minimum power threshold 1 
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = (Parameter_array_1_82(280, 0) / Parameter_array_1_82(280, 5))      '// Generator Generator Protections Voltage Frequency protection Loss of excitation minimum power threshold 2 
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = (Parameter_array_1_82(281, 0) / Parameter_array_1_82(281, 5))      '// Generator Generator Protections Voltage Frequency protection Minimum MVAr maximum threshold 
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = (Parameter_array_1_82(282, 0) / Parameter_array_1_82(282, 5))      '// Generator Generator Protections Voltage Frequency protection Minimum MVAr minimum threshold 
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = (Parameter_array_1_82(283, 0) / Parameter_array_1_82(283, 5))      '// Generator Generator Protections Voltage Frequency protection Minimum MVAr minimum delay 
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = (Parameter_array_1_82(284, 0) / Parameter_array_1_82(284, 5))      '// Generator Generator Protections Voltage Frequency protection Minimum MVAr maximum delay 
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = (Parameter_array_1_82(285, 0) / Parameter_array_1_82(285, 5))      '// Generator Generator Protections Voltage Frequency protection Phase shift threshold 
            ' Parameter 286 on row 295 is the highest index read from the array and the highest
            ' table row written.
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = CDbl(Parameter_array_1_82(286, 0))      '// Generator Generator Protections Voltage Frequency protection Phase shift delay 

            ' These rows are left out of the parameter mapping and filled from
            ' myDefinitions.Aux_Inputs_Strings instead. They are written last, but no other
            ' assignment touches them, so the position of this block is free. Indices 0 to 4 go to
            ' rows 25 to 49 in order.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            ' Index 5 goes to row 120 and index 6 to row 56, so the array order does not follow
            ' the row order here. The pairing must be kept as written.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            ' Row 0 takes index 8, the last of the auxiliary entries used, and has no parameter
            ' behind it.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)  ' Site ID Common

            ' The grid is bound to the table object itself, so it shows the values already written
            ' above. Binding comes last, so a failure earlier leaves the grid's previous
            ' DataSource in place.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is dropped and only False comes back. Cells written before the failure
            ' keep their new values, so the table can be left partly filled. The grid binding at
            ' the end of the block does not happen in that case.
            Return False
        End Try

        ' True is reached only after every row has been written and the grid has been bound to the
        ' table.
        Return True
    End Function

End Module
