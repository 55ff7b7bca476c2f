Imports SmartConfig.myDefinitions
Imports SmartConfig.Globals
Imports SmartConfig.MyFunctions

Partial Module M_SGC421__R3

#Region "Prepare data table"
    ''' <summary>
    ''' This fills column 3 of frmMain.DataSet_string.Tables(0) with a display value for each entry
    ''' of Parameter_array_SGC421_R3, then binds that table to the grid on frmFinalise. Column 0 of
    ''' the array holds the raw value, and column 5, where read, holds the divisor that scales it.
    ''' The function returns True only when every assignment succeeds, and False as soon as any line
    ''' throws.
    ''' </summary>
    Public Function PrepareDatatable_SGC421_R3() As Boolean

        Try
            'Serial number
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(0, 0), 193)

            'Chosen configuration
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(1, 0), 151) 'intelli start (enable/disable)
            ' The second argument picks the translation used for the raw value. The same number
            ' recurs for rows of a similar kind throughout this method: 151 here, 48, 166, 157 and
            ' 55 for the aux input blocks.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(2, 0), 151) 'multi inputs
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(3, 0), 151) 'multi ats
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(4, 0), 151) 'multi loads
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(5, 0), 149) 'aux input 32
            ' Column 5 of the same array row holds the divisor. "/" is floating-point division in
            ' Visual Basic, so raw 25 with divisor 10 shows as 2.5, not 2. Every "(n, 0) / (n, 5)"
            ' line in this method follows this rule.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(6, 0) / Parameter_array_SGC421_R3(6, 5))) 'aux relay 32
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(7, 0), 151) 'Bins
            ' List 182 is used only here.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(8, 0), 182) 'data logger configuration
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(9, 0) / Parameter_array_SGC421_R3(9, 5))) 'SGC Date (Seconds to elapse)
            ' Lists 184 and 198 translate rows 11 and 12. Each is used only once in this method.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(10, 0), 184) 'SGC Time (Months)
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(11, 0), 198) 'SGC Time (Days)
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(12, 0), 151) 'Daylight Saving Time
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(13, 0) / Parameter_array_SGC421_R3(13, 5))) 'SGC start date (day of month)
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(14, 0) / Parameter_array_SGC421_R3(14, 5))) 'SGC stop date (day of month)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(15, 0) / Parameter_array_SGC421_R3(15, 5))) 'SGC stop month
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(16, 0), 151) 'DST start LastDay enable
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(17, 0) / Parameter_array_SGC421_R3(17, 5))) 'SGC start week
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(18, 0) / Parameter_array_SGC421_R3(18, 5))) 'SGC start month
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(19, 0), 151) 'DST stop LastDay enable
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(20, 0), 200) 'SGC stop week
            If frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = "Daily" Then
                ' Row 22 gets text in this branch and a Double in the other, so column 3 has to
                ' accept both kinds of value. A column typed to a number would throw here, and the
                ' function would return False with the table half filled.
                frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = "Runs Everyday" ' To define the x-value when DST week enable is daily
            Else
                frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(NumberOfAuxiliaryStings, 0)) 'SGC stop month
            End If
            ' This divides by a fixed 100.0 instead of a column 5 divisor, so raw 1330 shows as
            ' 13.3.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(22, 0)) / 100.0 'SGC start time
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(23, 0)) / 100.0 'SGC stop time
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(24, 0), 151) 'DST stop day
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(25, 0), 151) 'start date type
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(26, 0), 200) 'DST stop week
            If frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = "Daily" Then
                frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = "Runs Everyday" ' To define the x-value when DST week enable is daily
            Else
                ' The raw value is shown unscaled; no divisor is applied in this branch.
                frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(27, 0)) 'DST stop month
            End If
            ' This is also a fixed 100.0 divisor, so raw 615 shows as 6.15.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(28, 0)) / 100.0  'DST start time
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(29, 0)) / 100.0  'DST stop time
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(30, 0), 151) 'DST start date type
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(31, 0), 151) 'DST stop date type
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(32, 0) / Parameter_array_SGC421_R3(32, 5))) 'DST start date (day of month)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(33, 0) / Parameter_array_SGC421_R3(33, 5))) 'DST stop date (day of month)
            ' This is the first aux input block, which spans rows 35 to 40. Row 36, just below
            ' "Aux inputs", is skipped here and filled from Aux_Inputs_Strings32 near the end of
            ' the method. Later blocks repeat the same layout and lists 48, 166, 157 and 55 at
            ' rows 41, 47, 53, 59, 65, 71, 77 and 83.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(34, 0), 48) 'Aux inputs
            ' List 166 translates the input name for each aux input block. List 157 and list 55
            ' follow on the next two rows of every block.
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(35, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(36, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(37, 0), 55) 'Aux input mode
            ' Each block's filter time is its own entry divided by that entry's column 5 divisor.
            ' For example, raw 50 with divisor 10 shows as 5.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(38, 0) / Parameter_array_SGC421_R3(38, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(39, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(40, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(41, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(42, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(43, 0) / Parameter_array_SGC421_R3(43, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(44, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(45, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(46, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(47, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(48, 0) / Parameter_array_SGC421_R3(48, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(49, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(50, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(51, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(52, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(53, 0) / Parameter_array_SGC421_R3(53, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(54, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(55, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(56, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(57, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(58, 0) / Parameter_array_SGC421_R3(58, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(59, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(60, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(61, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(62, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(63, 0) / Parameter_array_SGC421_R3(63, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(64, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(65, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(66, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(67, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(68, 0) / Parameter_array_SGC421_R3(68, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(69, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(70, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(71, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(72, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(73, 0) / Parameter_array_SGC421_R3(73, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(74, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(75, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(76, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(77, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(78, 0) / Parameter_array_SGC421_R3(78, 5))) 'filter time
            ' Row 89 is an extra entry translated through list 65. From here the next block starts
            ' at row 90 with its skipped row at 91, one off the earlier six-row spacing.
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(79, 0), 65) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(80, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(81, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(82, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(83, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(84, 0) / Parameter_array_SGC421_R3(84, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(85, 0), 157) 'Aux input Type
            ' Rows 97 to 116 are each scaled by their own column 5 divisor. None of them depends
            ' on another row.
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(86, 0) / Parameter_array_SGC421_R3(86, 5))) 'Extended G5 Alarm Activation Timer
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(87, 0) / Parameter_array_SGC421_R3(87, 5))) 'Extended G5 Alarm Deactivation Timer
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(88, 0) / Parameter_array_SGC421_R3(88, 5))) 'Extended G5 Alarm low marginal
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(89, 0) / Parameter_array_SGC421_R3(89, 5))) 'Extended G5 Alarm low fail
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(90, 0) / Parameter_array_SGC421_R3(90, 5))) 'Extended G5 Alarm high marginal
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(91, 0) / Parameter_array_SGC421_R3(91, 5))) 'Extended G5 Alarm high fail
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(92, 0) / Parameter_array_SGC421_R3(92, 5))) 'Extended G5 Alarm interval
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(93, 0) / Parameter_array_SGC421_R3(93, 5))) 'Extended G5 Alarm increase value
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(94, 0) / Parameter_array_SGC421_R3(94, 5))) 'Extended G5 Alarm high limit
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(95, 0) / Parameter_array_SGC421_R3(95, 5))) 'Extended G5 Alarm increment interval
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(96, 0) / Parameter_array_SGC421_R3(96, 5))) 'Extended G5 Alarm LonelyNode
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(97, 0) / Parameter_array_SGC421_R3(97, 5))) 'Extended G5 Alarm Breaker Fail low marg
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(98, 0) / Parameter_array_SGC421_R3(98, 5))) 'Extended G5 Alarm Breaker Fail low fail
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(99, 0) / Parameter_array_SGC421_R3(99, 5))) 'Extended G5 Alarm Breaker Fail high marg
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(100, 0) / Parameter_array_SGC421_R3(100, 5))) 'Extended G5 Alarm Breaker Fail high fail
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(101, 0) / Parameter_array_SGC421_R3(101, 5))) 'Extended G5 Alarm Breaker Fail interval
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(102, 0) / Parameter_array_SGC421_R3(102, 5))) 'Extended G5 Alarm Load Reducing low marg
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(103, 0) / Parameter_array_SGC421_R3(103, 5))) 'Extended G5 Alarm Load Reducing low fail
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(104, 0) / Parameter_array_SGC421_R3(104, 5))) 'Extended G5 Alarm Load Reducing high marg
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(105, 0) / Parameter_array_SGC421_R3(105, 5))) 'Extended G5 Alarm Load Reducing high fail
            ' List 67 is used only here. The next aux input block follows directly at row 118.
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(106, 0), 67) 'Engine start delay
            ' The aux input layout resumes at row 118 after the timer and alarm rows. Its skipped
            ' row 119 is filled by Aux_Inputs_Strings32(10).
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(107, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(108, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(109, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(110, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(111, 0) / Parameter_array_SGC421_R3(111, 5))) 'filter time
            ' Rows 124 to 127 pair a list 151 lookup with a value scaled by column 5.
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(112, 0), 151) 'Aux input
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(113, 0) / Parameter_array_SGC421_R3(113, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(114, 0), 151) 'Aux input
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(115, 0) / Parameter_array_SGC421_R3(115, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(116, 0) / Parameter_array_SGC421_R3(116, 5))) 'Breaker delay
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(117, 0), 151) 'Parallel connection
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(118, 0) / Parameter_array_SGC421_R3(118, 5))) 'sync offs
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(119, 0), 157) 'Dead bus start
            ' List 204 is used only here in this method.
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(120, 0), 204) 'negative power alarm
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(121, 0) / Parameter_array_SGC421_R3(121, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(122, 0) / Parameter_array_SGC421_R3(122, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(123, 0) / Parameter_array_SGC421_R3(123, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(124, 0) / Parameter_array_SGC421_R3(124, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(125, 0) / Parameter_array_SGC421_R3(125, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(126, 0) / Parameter_array_SGC421_R3(126, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(127, 0) / Parameter_array_SGC421_R3(127, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(128, 0) / Parameter_array_SGC421_R3(128, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(129, 0) / Parameter_array_SGC421_R3(129, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(130, 0) / Parameter_array_SGC421_R3(130, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(131, 0) / Parameter_array_SGC421_R3(131, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(132, 0) / Parameter_array_SGC421_R3(132, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(133, 0) / Parameter_array_SGC421_R3(133, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(134, 0) / Parameter_array_SGC421_R3(134, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(135, 0) / Parameter_array_SGC421_R3(135, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(136, 0) / Parameter_array_SGC421_R3(136, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(137, 0) / Parameter_array_SGC421_R3(137, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(138, 0) / Parameter_array_SGC421_R3(138, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(139, 0) / Parameter_array_SGC421_R3(139, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(140, 0) / Parameter_array_SGC421_R3(140, 5))) 'negative power alarm failure value
            ' List 87 translates row 153. The next aux input block follows directly at row 154.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(141, 0), 87) 'Engine Feedbacks
            ' This block starts at row 154. Its skipped row 155 is filled by
            ' Aux_Inputs_Strings32(11).
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(142, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(143, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(144, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(145, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(146, 0) / Parameter_array_SGC421_R3(146, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(147, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(148, 0) / Parameter_array_SGC421_R3(148, 5))) 'Generator overvoltage 1
            ' A fixed 273 is subtracted instead of dividing by column 5, so raw 300 shows as 27.
            ' Rows 161 to 180 alternate between a divided row and one of these offset rows.
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(149, 0) - 273) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(150, 0) / Parameter_array_SGC421_R3(150, 5))) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(151, 0) - 273) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(152, 0) / Parameter_array_SGC421_R3(152, 5))) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(153, 0) - 273) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(154, 0) / Parameter_array_SGC421_R3(154, 5))) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(155, 0) - 273) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(156, 0) / Parameter_array_SGC421_R3(156, 5))) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(157, 0) - 273) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(158, 0) / Parameter_array_SGC421_R3(158, 5))) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(159, 0) - 273) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(160, 0) / Parameter_array_SGC421_R3(160, 5))) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(161, 0) - 273) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(162, 0) / Parameter_array_SGC421_R3(162, 5))) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(163, 0) - 273) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(164, 0) / Parameter_array_SGC421_R3(164, 5))) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(165, 0) - 273) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(166, 0) / Parameter_array_SGC421_R3(166, 5))) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(167, 0) - 273) 'Generator overvoltage 1
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(168, 0), 76) 'shelter temperature
            ' This block starts at row 182. Its skipped row 183 is filled by
            ' Aux_Inputs_Strings32(12).
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(169, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(170, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(171, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(172, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(173, 0) / Parameter_array_SGC421_R3(173, 5))) 'filter time
            ' Rows 188 to 197 alternate between list lookups (203, 151, 157) and values scaled by
            ' column 5. The same pattern repeats at rows 226 to 236, 260 to 264 and 294 to 298.
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(174, 0), 203) 'AC Source
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(175, 0), 151) 'AC Hz Detection
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(176, 0) / Parameter_array_SGC421_R3(176, 5))) 'Parallel connection
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(177, 0), 151) 'sync offs
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(178, 0) / Parameter_array_SGC421_R3(178, 5))) 'Dead bus start
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(179, 0), 157) 'Dead bus start
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(180, 0) / Parameter_array_SGC421_R3(180, 5))) 'negative power alarm
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(181, 0) / Parameter_array_SGC421_R3(181, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(182, 0) / Parameter_array_SGC421_R3(182, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(183, 0) / Parameter_array_SGC421_R3(183, 5))) 'negative power alarm failure value
            If frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = "S1 Sensor" Then
                ' For "S1 Sensor" the even entries 184 to 202 are shown unscaled and the odd
                ' entries 185 to 203 are divided by a fixed 10.0. For example, raw 235 shows as
                ' 23.5. Column 5 is never read in this branch.
                frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(184, 0))) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(185, 0) / 10.0)) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(186, 0))) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(187, 0) / 10.0)) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(188, 0))) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(189, 0) / 10.0)) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(190, 0))) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(191, 0) / 10.0)) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(192, 0))) 'Sensor normal high
                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(193, 0) / 10.0)) 'Sensor normal
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(194, 0))) 'Sensor normal low
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(195, 0) / 10.0)) 'Sensor normal
                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(196, 0))) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(197, 0) / 10.0)) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(198, 0))) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(199, 0) / 10.0)) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(200, 0))) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(201, 0) / 10.0)) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(202, 0))) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(203, 0) / 10.0)) 'Sensor shutdown
            ElseIf frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = "Shelter Temperature Sensor" Then
                'G3 Sensor
                frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(184, 0) / Parameter_array_SGC421_R3(184, 5))) 'Sensor shutdown
                ' For "Shelter Temperature Sensor" the same array entries 184 to 203 are read
                ' differently than in the S1 branch. Even entries are divided by their column 5
                ' divisor, and odd entries have a fixed 273 subtracted. So raw 298 shows as 25 and
                ' raw 250 shows as -23. Rows 199 to 218 therefore carry different scalings
                ' depending on row 181.
                frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(185, 0) - 273) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(186, 0) / Parameter_array_SGC421_R3(186, 5))) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(187, 0) - 273) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(188, 0) / Parameter_array_SGC421_R3(188, 5))) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(189, 0) - 273) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(190, 0) / Parameter_array_SGC421_R3(190, 5))) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(191, 0) - 273) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(192, 0) / Parameter_array_SGC421_R3(192, 5))) 'Sensor normal high
                frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(193, 0) - 273) 'Sensor normal
                frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(194, 0) / Parameter_array_SGC421_R3(194, 5))) 'Sensor normal low
                frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(195, 0) - 273) 'Sensor normal
                frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(196, 0) / Parameter_array_SGC421_R3(196, 5))) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(197, 0) - 273) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(198, 0) / Parameter_array_SGC421_R3(198, 5))) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(199, 0) - 273) 'Sensor warning
                frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(200, 0) / Parameter_array_SGC421_R3(200, 5))) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(201, 0) - 273) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(202, 0) / Parameter_array_SGC421_R3(202, 5))) 'Sensor shutdown
                frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(203, 0) - 273) 'Sensor shutdown
            End If
            ' List 63 translates row 219. Nothing in this method reads this row back.
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(204, 0), 63) 'DI Sensor
            ' This block starts at row 220. Its skipped row 221 is filled by
            ' Aux_Inputs_Strings32(13).
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(205, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(206, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(207, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(208, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(209, 0) / Parameter_array_SGC421_R3(209, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(210, 0), 203) 'AC Source
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(211, 0), 151) 'AC Hz Detection
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(212, 0) / Parameter_array_SGC421_R3(212, 5))) 'Parallel connection
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(213, 0), 151) 'sync offs
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(214, 0) / Parameter_array_SGC421_R3(214, 5))) 'Dead bus start
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(215, 0), 157) 'Dead bus start
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(216, 0) / Parameter_array_SGC421_R3(216, 5))) 'negative power alarm
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(217, 0) / Parameter_array_SGC421_R3(217, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(218, 0) / Parameter_array_SGC421_R3(218, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(219, 0) / Parameter_array_SGC421_R3(219, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(220, 0) / Parameter_array_SGC421_R3(220, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(221, 0) / Parameter_array_SGC421_R3(221, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(222, 0) / Parameter_array_SGC421_R3(222, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(223, 0) / Parameter_array_SGC421_R3(223, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(224, 0) / Parameter_array_SGC421_R3(224, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(225, 0) / Parameter_array_SGC421_R3(225, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(226, 0) / Parameter_array_SGC421_R3(226, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(227, 0) / Parameter_array_SGC421_R3(227, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(228, 0) / Parameter_array_SGC421_R3(228, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(229, 0) / Parameter_array_SGC421_R3(229, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(230, 0) / Parameter_array_SGC421_R3(230, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(231, 0) / Parameter_array_SGC421_R3(231, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(232, 0) / Parameter_array_SGC421_R3(232, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(233, 0) / Parameter_array_SGC421_R3(233, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(234, 0) / Parameter_array_SGC421_R3(234, 5))) 'negative power alarm failure value
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(235, 0) / Parameter_array_SGC421_R3(235, 5))) 'negative power alarm failure value
            ' The text from list 85 written here decides two things below: which list translates
            ' entry 247 into row 265, and how rows 267 to 286 are scaled. Both checks must stay
            ' after this line.
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(236, 0), 85) 'Lube oil pressure Sensor
            ' This block starts at row 254. Its skipped row 255 is filled by
            ' Aux_Inputs_Strings32(14).
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(237, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(238, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(239, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(240, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(241, 0) / Parameter_array_SGC421_R3(241, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(242, 0), 203) 'AC Source
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(243, 0), 151) 'AC Hz Detection
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(244, 0) / Parameter_array_SGC421_R3(244, 5))) 'Parallel connection
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(245, 0), 151) 'sync offs
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(246, 0) / Parameter_array_SGC421_R3(246, 5))) 'Dead bus start
            ' "4-20mA Sensor" and "Lube Oil Pressure" translate entry 247 through list 163. Every
            ' other text, including "S3 Sensor" and "0-5V Sensor", uses list 157. Or evaluates
            ' both comparisons, which changes nothing here because neither has side effects.
            If frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = "4-20mA Sensor" Or frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = "Lube Oil Pressure" Then
                frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(247, 0), 163) 'negative power alarm
            Else
                frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(247, 0), 157) 'negative power alarm
            End If
            ' Only these three texts and "0-5V Sensor" write rows 267 to 286. Any other text in
            ' row 253 leaves those rows as they were before this call.
            If frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = "S3 Sensor" Or frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = "4-20mA Sensor" Or frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = "Lube Oil Pressure" Then
                ' G3 sensor
                frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(248, 0))) 'negative power alarm failure value
                ' In this layout the even entries 248 to 266 are shown unscaled, and the odd
                ' entries 249 to 267 are divided by their own column 5 divisor.
                frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(249, 0) / Parameter_array_SGC421_R3(249, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(250, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(251, 0) / Parameter_array_SGC421_R3(251, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(252, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(253, 0) / Parameter_array_SGC421_R3(253, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(254, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(255, 0) / Parameter_array_SGC421_R3(255, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(256, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(257, 0) / Parameter_array_SGC421_R3(257, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(258, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(259, 0) / Parameter_array_SGC421_R3(259, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(260, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(261, 0) / Parameter_array_SGC421_R3(261, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(262, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(263, 0) / Parameter_array_SGC421_R3(263, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(264, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(265, 0) / Parameter_array_SGC421_R3(265, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(266, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(267, 0) / Parameter_array_SGC421_R3(267, 5))) 'negative power alarm failure value
            ElseIf frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = "0-5V Sensor" Then
                '0-5V Sensor
                frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(248, 0) / 10.0)) 'negative power alarm failure value
                ' For "0-5V Sensor" only the even entries change: they are divided by a fixed
                ' 10.0, so raw 45 shows as 4.5. The odd entries keep the same column 5 divisor as
                ' in the branch above.
                frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(249, 0) / Parameter_array_SGC421_R3(249, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(250, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(251, 0) / Parameter_array_SGC421_R3(251, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(252, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(253, 0) / Parameter_array_SGC421_R3(253, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(254, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(255, 0) / Parameter_array_SGC421_R3(255, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(256, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(257, 0) / Parameter_array_SGC421_R3(257, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(258, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(259, 0) / Parameter_array_SGC421_R3(259, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(260, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(261, 0) / Parameter_array_SGC421_R3(261, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(262, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(263, 0) / Parameter_array_SGC421_R3(263, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(264, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(265, 0) / Parameter_array_SGC421_R3(265, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(266, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(267, 0) / Parameter_array_SGC421_R3(267, 5))) 'negative power alarm failure value
            End If
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(268, 0), 86) 'Fuel level sensor
            ' This block starts at row 288. Its skipped row 289 is filled by
            ' Aux_Inputs_Strings32(15).
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(269, 0), 48) 'Aux inputs
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(270, 0), 166) 'Aux input name
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(271, 0), 157) 'Aux input Type
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(272, 0), 55) 'Aux input mode
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(273, 0) / Parameter_array_SGC421_R3(273, 5))) 'filter time
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(274, 0), 203) 'AC Source
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(275, 0), 151) 'AC Hz Detection
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(276, 0) / Parameter_array_SGC421_R3(276, 5))) 'Parallel connection
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(277, 0), 151) 'sync offs
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(278, 0) / Parameter_array_SGC421_R3(278, 5))) 'Dead bus start
            ' Only "4-20mA Sensor" selects list 163 for row 299. Unlike the check for row 265,
            ' "Lube Oil Pressure" is not tested here, so it would use list 157.
            If frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = "4-20mA Sensor" Then
                frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(279, 0), 163) 'negative power alarm
            Else
                frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(279, 0), 157) 'negative power alarm
            End If
            ' This is the same split as rows 267 to 286, with "S4 Sensor" in place of "S3 Sensor".
            ' Any text other than these and "0-5V Sensor" leaves rows 301 to 320 untouched.
            If frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = "S4 Sensor" Or frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = "4-20mA Sensor" Then
                ' G3 sensor
                frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(280, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(281, 0) / Parameter_array_SGC421_R3(281, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(282, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(283, 0) / Parameter_array_SGC421_R3(283, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(284, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(285, 0) / Parameter_array_SGC421_R3(285, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(286, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(287, 0) / Parameter_array_SGC421_R3(287, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(288, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(289, 0) / Parameter_array_SGC421_R3(289, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(290, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(291, 0) / Parameter_array_SGC421_R3(291, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(292, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(293, 0) / Parameter_array_SGC421_R3(293, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(294, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(295, 0) / Parameter_array_SGC421_R3(295, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(296, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(297, 0) / Parameter_array_SGC421_R3(297, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(298, 0))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(299, 0) / Parameter_array_SGC421_R3(299, 5))) 'negative power alarm failure value
            ElseIf frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = "0-5V Sensor" Then
                '0-5V Sensor
                frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(280, 0) / 10.0)) 'negative power alarm failure value
                ' As with the oil pressure rows, the 0-5V branch divides the even entries 280 to
                ' 298 by a fixed 10.0. The odd entries keep their column 5 divisor.
                frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(281, 0) / Parameter_array_SGC421_R3(281, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(282, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(283, 0) / Parameter_array_SGC421_R3(283, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(284, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(285, 0) / Parameter_array_SGC421_R3(285, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(286, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(287, 0) / Parameter_array_SGC421_R3(287, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(288, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(289, 0) / Parameter_array_SGC421_R3(289, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(290, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(291, 0) / Parameter_array_SGC421_R3(291, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(292, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(293, 0) / Parameter_array_SGC421_R3(293, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(294, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(295, 0) / Parameter_array_SGC421_R3(295, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(296, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(297, 0) / Parameter_array_SGC421_R3(297, 5))) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(298, 0) / 10.0)) 'negative power alarm failure value
                frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(299, 0) / Parameter_array_SGC421_R3(299, 5))) 'negative power alarm failure value
            End If
            'Aux output
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(300, 0), 145) 'Aux output
            ' Outputs come in pairs, starting on the line above: the output setting through list
            ' 145, then its name through list 167. Nine pairs run from row 321 to row 338. These
            ' calls use GetStringFromInteger unqualified, which resolves through the Imports of
            ' SmartConfig.MyFunctions.
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(301, 0), 167) 'Aux output name
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(302, 0), 145) 'Aux output
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(303, 0), 167) 'Aux output name
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(304, 0), 145) 'Aux output
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(305, 0), 167) 'Aux output name
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(306, 0), 145) 'Aux output
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(307, 0), 167) 'Aux output name
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(308, 0), 145) 'Aux output
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(309, 0), 167) 'Aux output name
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(310, 0), 145) 'Aux output
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(311, 0), 167) 'Aux output name
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(312, 0), 145) 'Aux output
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(313, 0), 167) 'Aux output name
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(314, 0), 145) 'Aux output
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(315, 0), 167) 'Aux output name
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(316, 0), 145) 'Aux output
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = GetStringFromInteger(Parameter_array_SGC421_R3(317, 0), 167) 'Aux output name
            ' Rows 339 to 357 are each divided by their own column 5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(318, 0) / Parameter_array_SGC421_R3(318, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(340).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(319, 0) / Parameter_array_SGC421_R3(319, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(341).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(320, 0) / Parameter_array_SGC421_R3(320, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(342).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(321, 0) / Parameter_array_SGC421_R3(321, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(343).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(322, 0) / Parameter_array_SGC421_R3(322, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(344).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(323, 0) / Parameter_array_SGC421_R3(323, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(345).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(324, 0) / Parameter_array_SGC421_R3(324, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(346).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(325, 0) / Parameter_array_SGC421_R3(325, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(347).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(326, 0) / Parameter_array_SGC421_R3(326, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(348).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(327, 0) / Parameter_array_SGC421_R3(327, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(349).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(328, 0) / Parameter_array_SGC421_R3(328, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(350).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(329, 0) / Parameter_array_SGC421_R3(329, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(351).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(330, 0) / Parameter_array_SGC421_R3(330, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(352).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(331, 0) / Parameter_array_SGC421_R3(331, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(353).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(332, 0) / Parameter_array_SGC421_R3(332, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(354).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(333, 0) / Parameter_array_SGC421_R3(333, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(355).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(334, 0) / Parameter_array_SGC421_R3(334, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(356).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(335, 0) / Parameter_array_SGC421_R3(335, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(357).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(336, 0) / Parameter_array_SGC421_R3(336, 5))) 'Pulsed outputs
            ' Lists 168, 172 and 194 translate the three class rows 358 to 360. List 168 reappears
            ' for every other row from 367 to 381.
            frmMain.DataSet_string.Tables(0).Rows(358).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(337, 0), 168) 'Fail class
            frmMain.DataSet_string.Tables(0).Rows(359).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(338, 0), 172) 'sensor fail class
            frmMain.DataSet_string.Tables(0).Rows(360).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(339, 0), 194) 'Sensor fail class
            frmMain.DataSet_string.Tables(0).Rows(361).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(340, 0) / Parameter_array_SGC421_R3(340, 5))) 'Pulsed outputs
            ' The scaled value is stored as text via Convert.ToString rather than as a Double. Raw
            ' 15 with divisor 10 becomes the string "1.5", formatted for the current culture.
            frmMain.DataSet_string.Tables(0).Rows(362).Item(3) = Convert.ToString((Parameter_array_SGC421_R3(341, 0) / Parameter_array_SGC421_R3(341, 5))) 'Pulsed outputs
            frmMain.DataSet_string.Tables(0).Rows(363).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(342, 0), 151) 'Antibreak logic
            frmMain.DataSet_string.Tables(0).Rows(364).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(343, 0), 157) 'Negative Power and Reverse Power Alarm
            frmMain.DataSet_string.Tables(0).Rows(365).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(344, 0), 151) 'Reverse Power breaker enable
            frmMain.DataSet_string.Tables(0).Rows(366).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(345, 0), 151) 'Negative kw in sync enable
            ' From row 367 to row 382 the rows alternate: a list 168 lookup, then a value scaled
            ' by column 5.
            frmMain.DataSet_string.Tables(0).Rows(367).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(346, 0), 168) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(368).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(347, 0) / Parameter_array_SGC421_R3(347, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(369).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(348, 0), 168) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(370).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(349, 0) / Parameter_array_SGC421_R3(349, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(371).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(350, 0), 168) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(372).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(351, 0) / Parameter_array_SGC421_R3(351, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(373).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(352, 0), 168) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(374).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(353, 0) / Parameter_array_SGC421_R3(353, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(375).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(354, 0), 168) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(376).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(355, 0) / Parameter_array_SGC421_R3(355, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(377).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(356, 0), 168) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(378).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(357, 0) / Parameter_array_SGC421_R3(357, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(379).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(358, 0), 168) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(380).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(359, 0) / Parameter_array_SGC421_R3(359, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(381).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(360, 0), 168) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(382).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(361, 0) / Parameter_array_SGC421_R3(361, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(383).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(362, 0) / Parameter_array_SGC421_R3(362, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(384).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(363, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(385).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(364, 0) / Parameter_array_SGC421_R3(364, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(386).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(365, 0) / Parameter_array_SGC421_R3(365, 5))) 'negative power
            ' Rows 387 and 388 use lists 169 and 206. After them, rows 389 to 401 repeat a scaled
            ' value, a list 157 lookup and another scaled value.
            frmMain.DataSet_string.Tables(0).Rows(387).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(366, 0), 169) 'Xx over current logic
            frmMain.DataSet_string.Tables(0).Rows(388).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(367, 0), 206) 'distance mode xx
            frmMain.DataSet_string.Tables(0).Rows(389).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(368, 0) / Parameter_array_SGC421_R3(368, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(390).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(369, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(391).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(370, 0) / Parameter_array_SGC421_R3(370, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(392).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(371, 0) / Parameter_array_SGC421_R3(371, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(393).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(372, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(394).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(373, 0) / Parameter_array_SGC421_R3(373, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(395).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(374, 0) / Parameter_array_SGC421_R3(374, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(396).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(375, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(397).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(376, 0) / Parameter_array_SGC421_R3(376, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(398).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(377, 0) / Parameter_array_SGC421_R3(377, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(399).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(378, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(400).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(379, 0) / Parameter_array_SGC421_R3(379, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(401).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(380, 0) / Parameter_array_SGC421_R3(380, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(402).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(381, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(403).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(382, 0) / Parameter_array_SGC421_R3(382, 5))) 'negative power
            frmMain.DataSet_string.Tables(0).Rows(404).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(383, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(405).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(384, 0), 194) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(406).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(385, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(407).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(386, 0), 156) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(408).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(387, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(409).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(388, 0), 151) 'Reverse Power Alarm fail class
            ' Rows 410 to 431 mix list 151 lookups with values scaled by column 5. No row here is
            ' read back by a later branch.
            frmMain.DataSet_string.Tables(0).Rows(410).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(389, 0) / Parameter_array_SGC421_R3(389, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(411).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(390, 0) / Parameter_array_SGC421_R3(390, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(412).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(391, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(413).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(392, 0) / Parameter_array_SGC421_R3(392, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(414).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(393, 0) / Parameter_array_SGC421_R3(393, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(415).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(394, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(416).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(395, 0) / Parameter_array_SGC421_R3(395, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(417).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(396, 0) / Parameter_array_SGC421_R3(396, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(418).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(397, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(419).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(398, 0) / Parameter_array_SGC421_R3(398, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(420).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(399, 0) / Parameter_array_SGC421_R3(399, 5))) 'high current limit
            ' The raw value is converted to text with no divisor applied.
            frmMain.DataSet_string.Tables(0).Rows(421).Item(3) = Convert.ToString(Parameter_array_SGC421_R3(400, 0)) 'distance mode xx
            frmMain.DataSet_string.Tables(0).Rows(422).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(401, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(423).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(402, 0) / Parameter_array_SGC421_R3(402, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(424).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(403, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(425).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(404, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(426).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(405, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(427).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(406, 0) / Parameter_array_SGC421_R3(406, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(428).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(407, 0) / Parameter_array_SGC421_R3(407, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(429).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(408, 0) / Parameter_array_SGC421_R3(408, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(430).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(409, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(431).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(410, 0) / Parameter_array_SGC421_R3(410, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(432).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(411, 0), 179) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(433).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(412, 0) / Parameter_array_SGC421_R3(412, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(434).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(413, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(435).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(414, 0) / Parameter_array_SGC421_R3(414, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(436).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(415, 0) / Parameter_array_SGC421_R3(415, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(437).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(416, 0) / Parameter_array_SGC421_R3(416, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(438).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(417, 0) / Parameter_array_SGC421_R3(417, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(439).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(418, 0) / Parameter_array_SGC421_R3(418, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(440).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(419, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(441).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(420, 0) / Parameter_array_SGC421_R3(420, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(442).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(421, 0) / Parameter_array_SGC421_R3(421, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(443).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(422, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(444).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(423, 0) / Parameter_array_SGC421_R3(423, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(445).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(424, 0) / Parameter_array_SGC421_R3(424, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(446).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(425, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(447).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(426, 0) / Parameter_array_SGC421_R3(426, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(448).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(427, 0) / Parameter_array_SGC421_R3(427, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(449).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(428, 0) / Parameter_array_SGC421_R3(428, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(450).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(429, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(451).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(430, 0) / Parameter_array_SGC421_R3(430, 5))) 'high current limit
            ' Lists 211, 212, 165, 201, 171, 187 and 202 each appear only once in this method, on
            ' rows 452, 465, 487, 492, 494, 495 and 526.
            frmMain.DataSet_string.Tables(0).Rows(452).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(431, 0), 211) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(453).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(432, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(454).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(433, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(455).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(434, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(456).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(435, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(457).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(436, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(458).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(437, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(459).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(438, 0) / Parameter_array_SGC421_R3(438, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(460).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(439, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(461).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(440, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(462).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(441, 0) / Parameter_array_SGC421_R3(441, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(463).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(442, 0) / Parameter_array_SGC421_R3(442, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(464).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(443, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(465).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(444, 0), 212) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(466).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(445, 0) / Parameter_array_SGC421_R3(445, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(467).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(446, 0), 157) 'Reverse Power Alarm fail class
            ' Rows 467 to 478 repeat a list 157 lookup, a list 55 lookup and a scaled value, four
            ' times.
            frmMain.DataSet_string.Tables(0).Rows(468).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(447, 0), 55) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(469).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(448, 0) / Parameter_array_SGC421_R3(448, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(470).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(449, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(471).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(450, 0), 55) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(472).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(451, 0) / Parameter_array_SGC421_R3(451, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(473).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(452, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(474).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(453, 0), 55) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(475).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(454, 0) / Parameter_array_SGC421_R3(454, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(476).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(455, 0), 157) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(477).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(456, 0), 55) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(478).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(457, 0) / Parameter_array_SGC421_R3(457, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(479).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(458, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(480).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(459, 0) / Parameter_array_SGC421_R3(459, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(481).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(460, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(482).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(461, 0) / Parameter_array_SGC421_R3(461, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(483).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(462, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(484).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(463, 0) / Parameter_array_SGC421_R3(463, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(485).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(464, 0), 151) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(486).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(465, 0) / Parameter_array_SGC421_R3(465, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(487).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(466, 0), 165) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(488).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(467, 0) / Parameter_array_SGC421_R3(467, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(489).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(468, 0) / Parameter_array_SGC421_R3(468, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(490).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(469, 0) / Parameter_array_SGC421_R3(469, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(491).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(470, 0) / Parameter_array_SGC421_R3(470, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(492).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(471, 0), 201) 'Reverse Power Alarm fail class
            ' The raw value is shown unscaled, and column 5 is not read for this entry.
            frmMain.DataSet_string.Tables(0).Rows(493).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(472, 0)) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(494).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(473, 0), 171) 'Reverse Power Alarm fail class
            frmMain.DataSet_string.Tables(0).Rows(495).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(474, 0), 187) 'Reverse Power Alarm fail class
            ' Rows 496 to 525 are each divided by their own column 5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(496).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(475, 0) / Parameter_array_SGC421_R3(475, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(497).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(476, 0) / Parameter_array_SGC421_R3(476, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(498).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(477, 0) / Parameter_array_SGC421_R3(477, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(499).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(478, 0) / Parameter_array_SGC421_R3(478, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(500).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(479, 0) / Parameter_array_SGC421_R3(479, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(501).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(480, 0) / Parameter_array_SGC421_R3(480, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(502).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(481, 0) / Parameter_array_SGC421_R3(481, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(503).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(482, 0) / Parameter_array_SGC421_R3(482, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(504).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(483, 0) / Parameter_array_SGC421_R3(483, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(505).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(484, 0) / Parameter_array_SGC421_R3(484, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(506).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(485, 0) / Parameter_array_SGC421_R3(485, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(507).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(486, 0) / Parameter_array_SGC421_R3(486, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(508).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(487, 0) / Parameter_array_SGC421_R3(487, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(509).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(488, 0) / Parameter_array_SGC421_R3(488, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(510).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(489, 0) / Parameter_array_SGC421_R3(489, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(511).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(490, 0) / Parameter_array_SGC421_R3(490, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(512).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(491, 0) / Parameter_array_SGC421_R3(491, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(513).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(492, 0) / Parameter_array_SGC421_R3(492, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(514).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(493, 0) / Parameter_array_SGC421_R3(493, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(515).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(494, 0) / Parameter_array_SGC421_R3(494, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(516).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(495, 0) / Parameter_array_SGC421_R3(495, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(517).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(496, 0) / Parameter_array_SGC421_R3(496, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(518).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(497, 0) / Parameter_array_SGC421_R3(497, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(519).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(498, 0) / Parameter_array_SGC421_R3(498, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(520).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(499, 0) / Parameter_array_SGC421_R3(499, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(521).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(500, 0) / Parameter_array_SGC421_R3(500, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(522).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(501, 0) / Parameter_array_SGC421_R3(501, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(523).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(502, 0) / Parameter_array_SGC421_R3(502, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(524).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(503, 0) / Parameter_array_SGC421_R3(503, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(525).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(504, 0) / Parameter_array_SGC421_R3(504, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(526).Item(3) = MyFunctions.GetStringFromInteger(Parameter_array_SGC421_R3(505, 0), 202) 'Reverse Power Alarm fail class
            ' The raw value is shown unscaled, and column 5 is not read for this entry.
            frmMain.DataSet_string.Tables(0).Rows(527).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(506, 0)) 'high current limit
            ' Rows 528 to 535 and 537 to 543 are each divided by their own column 5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(528).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(507, 0) / Parameter_array_SGC421_R3(507, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(529).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(508, 0) / Parameter_array_SGC421_R3(508, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(530).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(509, 0) / Parameter_array_SGC421_R3(509, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(531).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(510, 0) / Parameter_array_SGC421_R3(510, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(532).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(511, 0) / Parameter_array_SGC421_R3(511, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(533).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(512, 0) / Parameter_array_SGC421_R3(512, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(534).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(513, 0) / Parameter_array_SGC421_R3(513, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(535).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(514, 0) / Parameter_array_SGC421_R3(514, 5))) 'high current limit
            ' The raw value is shown unscaled, unlike its neighbours on either side, which use
            ' their column 5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(536).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(515, 0)) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(537).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(516, 0) / Parameter_array_SGC421_R3(516, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(538).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(517, 0) / Parameter_array_SGC421_R3(517, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(539).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(518, 0) / Parameter_array_SGC421_R3(518, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(540).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(519, 0) / Parameter_array_SGC421_R3(519, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(541).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(520, 0) / Parameter_array_SGC421_R3(520, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(542).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(521, 0) / Parameter_array_SGC421_R3(521, 5))) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(543).Item(3) = Convert.ToDouble((Parameter_array_SGC421_R3(522, 0) / Parameter_array_SGC421_R3(522, 5))) 'high current limit
            ' Entries 523 to 529 are all shown unscaled as Doubles in rows 544 to 550.
            frmMain.DataSet_string.Tables(0).Rows(544).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(523, 0)) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(545).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(524, 0)) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(546).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(525, 0)) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(547).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(526, 0)) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(548).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(527, 0)) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(549).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(528, 0)) 'high current limit
            frmMain.DataSet_string.Tables(0).Rows(550).Item(3) = Convert.ToDouble(Parameter_array_SGC421_R3(529, 0)) 'high current limit
            'Strings for 3 OFF outputs 
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = Aux_Inputs_Strings32(0)
            ' Rows 36, 42, 48 and so on were skipped in the blocks above, and each receives the
            ' matching Aux_Inputs_Strings32 entry here. No earlier line writes these rows, so the
            ' order of this block does not matter. What matters is that each index lands on the
            ' row that was skipped for it.
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = Aux_Inputs_Strings32(1)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = Aux_Inputs_Strings32(2)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Aux_Inputs_Strings32(3)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Aux_Inputs_Strings32(4)
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Aux_Inputs_Strings32(5)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Aux_Inputs_Strings32(6)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Aux_Inputs_Strings32(7)
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Aux_Inputs_Strings32(8)
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Aux_Inputs_Strings32(9)
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Aux_Inputs_Strings32(10)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Aux_Inputs_Strings32(11)
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Aux_Inputs_Strings32(12)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Aux_Inputs_Strings32(13)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Aux_Inputs_Strings32(14)
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Aux_Inputs_Strings32(15)
            ' Indices 16 to 19 go to rows 198, 232, 266 and 300. Each of those sits one row before
            ' a sensor group starting at 199, 233, 267 and 301, not inside an aux input block.
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Aux_Inputs_Strings32(16)
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Aux_Inputs_Strings32(17)
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Aux_Inputs_Strings32(18)
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Aux_Inputs_Strings32(19)
            ' Index 20 fills row 0, the only row above the serial number.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings32(20)
            ' Binding is the last step inside the Try block, so frmFinalise only receives the
            ' table once every row above has been written without error.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            PrepareDatatable_SGC421_R3 = False
            Exit Function
        End Try

        ' This is reached only when no line in the Try block threw.
        PrepareDatatable_SGC421_R3 = True
    End Function
#End Region

End Module
