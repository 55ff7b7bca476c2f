' Fills column 3 of the first table in frmMain.DataSet_string from the two-dimensional
' Parameter_array_GC1X_R1, then binds that table to the grid on frmFinalise. Most rows get either
' the text that GetStringFromInteger returns for an entry's column 0 value, or a number formed by
' dividing the entry's column 0 value by its column 5 value, so column 5 works as a per-entry
' divisor. Table rows and array entries are paired by hand, with an offset between row and entry
' number that grows from block to block. The rows that this pairing skips are filled last from
' Aux_Inputs_Strings. Two rows are chosen by reading back text written a few lines earlier, so the
' order of the writes matters there, and the grid binding comes last so it shows the finished
' table.
Partial Module M_GC1X_R1

    ''' <summary>
    ''' Returns True only when every assignment and the grid binding complete, and False as soon as
    ''' any of them throws. The shown indexes set hard preconditions. Table 0 needs at least 340
    ''' rows, because row 339 is the highest written, and at least 4 columns. The array needs at
    ''' least 330 entries in its first dimension and a column 5. Aux_Inputs_Strings needs at least
    ''' 10 elements. If any of these is too small, the index error is caught and the method returns
    ''' False, with every row written before the failure keeping its new value.
    ''' </summary>
    Public Function PrepareDatatable_GC1X_R1() As Boolean

        ' A single Try covers every write. The first exception, whether from an index out of
        ' range, a failed conversion or GetStringFromInteger itself, skips all later rows and the
        ' grid binding. No earlier row is rolled back, so after a False result the table can be a
        ' mix of new and old values.
        Try

            'Name
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            'Configuration
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(0, 0), 193)
            'Nominal voltage V1-V2-V3
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(1, 0), 151)
            'Nominal voltage V12-V23-V31
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(2, 0), 151)
            'Transformer rated voltage V1-V2-V3
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(3, 0), 151)
            'Transformer rated voltage V12-V23-V31
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(4, 0), 151)
            'Nominal current
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(5, 0), 149)
            'Current Transformer ratio
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(6, 0) / Parameter_array_GC1X_R1(6, 5))
            'Nominal frequency
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(7, 0), 151)
            'Number of batteries
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(8, 0), 182)
            'Nominal frequency auxiliary
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(9, 0) / Parameter_array_GC1X_R1(9, 5))
            'Number of batteries auxiliary
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(NumberOfAuxiliaryStings1X, 0), 184)
            'I/O setup
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(11, 0), 198)
            'Local Nominal voltage V1-V2-V3
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(12, 0), 151)
            'Generator Supervision Mode
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(13, 0), 200)
            ' Reads back the text GetStringFromInteger just stored in row 14, so row 14 must be
            ' written before this test. If that text is exactly "Weekly", row 15 becomes the text
            ' for entry 14 with second argument 199. Any other text, including a different
            ' spelling, takes the Else branch, which stores entry 14's raw column 0 value as a
            ' Double with no divisor applied. For example, a raw value of 3 is shown as 3, not as
            ' a looked-up string.
            If frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = "Weekly" Then
                'Start Instance
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(14, 0), 199)
            Else
                'Start Instance
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(14, 0))
            End If
            ' Set new parameters
            'Voltage low 
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(15, 0) / 100)
            'Voltage high 
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(16, 0) / 100)
            'Frequency low
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(17, 0), 151)
            'Frequency high 
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(18, 0), 151)

            'Mains Supervision Mode
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(19, 0), 200)
            ' Applies the same read-back rule as row 15, but for rows 20 and 21. Row 20 must
            ' already hold its looked-up text when this test runs. "Weekly" makes row 21 the text
            ' for entry 20 with argument 199. Any other result copies entry 20's raw value
            ' unscaled, so 12 stays 12.
            If frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = "Weekly" Then
                'Start Instance
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(20, 0), 199)
            Else
                'Start Instance
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(20, 0))
            End If
            ' Set new parameters
            'Voltage low 
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(21, 0) / 100)
            'Voltage high 
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(22, 0) / 100)
            'Frequency low
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(23, 0), 151)
            'Frequency high 
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(24, 0), 151)

            'kW = (Vl-l x Il-l x cos φ x √3) / 1,000
            'Reverse power
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(25, 0) / Parameter_array_GC1X_R1(25, 5))
            'Overload 
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(26, 0) / Parameter_array_GC1X_R1(26, 5))
            'Load measurement 
            'kW = (Vl-l x Il-l x cos φ x √3) / 1,000
            'Consumed Pow lim 1 
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(58, 0), 151)
            'Consumed power (positive direction) 1
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(59, 0) / Parameter_array_GC1X_R1(59, 5))
            'Consumed Pow lim 2 
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(60, 0), 151)
            'Consumed power (positive direction) 1
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(61, 0) / Parameter_array_GC1X_R1(61, 5))
            'Consumed Pow lim 2 duration
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(62, 0), 157)

            'Delivered Pow lim 1 
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(89, 0), 151)
            'Delivered powerr (negative direction) 1
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(90, 0) / Parameter_array_GC1X_R1(90, 5))
            'Delivered Pow lim 1 duration
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(91, 0), 151)
            'Delivered power (negative direction) 1
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(92, 0) / Parameter_array_GC1X_R1(92, 5))
            'Delivered power (negative direction) 1 duration
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(93, 0) / Parameter_array_GC1X_R1(93, 5))
            'Delivered Pow lim 2
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(94, 0), 151)
            'Delivered power (negative direction) 2
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(95, 0) / Parameter_array_GC1X_R1(95, 5))
            'Delivered pow lim 2 duration
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(96, 0), 157)
            'Load Control Mode 
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(97, 0), 204)

            'Load base 
            'kW = (Vl-l x Il-l x cos φ x √3) / 1,000
            'PF
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(124, 0), 151)
            'kW
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(125, 0) / Parameter_array_GC1X_R1(125, 5))
            'PF
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(126, 0), 151)
            'kW
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(127, 0) / Parameter_array_GC1X_R1(127, 5))
            'Load Delay
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(128, 0), 157)

            'Unload base
            'kW = (Vl-l x Il-l x cos φ x √3) / 1,000
            'PF
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(155, 0), 151)
            'kW
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(156, 0) / Parameter_array_GC1X_R1(156, 5))
            'PF
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(157, 0), 151)
            'kW
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(158, 0) / Parameter_array_GC1X_R1(158, 5))
            'Load Delay
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(159, 0), 157)

            'Standard procedure
            'Pre_heating
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(27, 0), 14)
            'Pre_heating timeout:
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(28, 0), 166)
            'Pre-heating minimum time
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(29, 0), 157)
            'Pre-heating deactivation method
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(30, 0), 55)

            'Pre_heating delay
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(31, 0) / Parameter_array_GC1X_R1(31, 5))

            'Start before stop
            'Pre_heating
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(32, 0), 14)
            'Pre_heating timeout:
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(33, 0), 166)
            'Pre-heating minimum time
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(34, 0), 157)
            'Pre-heating deactivation method
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(35, 0), 55)
            'Pre_heating delay
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(36, 0) / Parameter_array_GC1X_R1(36, 5))

            'Start____________________:    Manual                          .Automatic
            'Pre_heating
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(37, 0), 14)
            'Pre_heating timeout:
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(38, 0), 166)
            'Pre-heating minimum time
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(39, 0), 157)
            'Pre-heating deactivation method
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(40, 0), 55)
            'Pre_heating delay
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(41, 0) / Parameter_array_GC1X_R1(41, 5))

            'Stop____________________:    
            'Pre_heating
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(42, 0), 14)
            'Pre_heating timeout:
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(43, 0), 166)
            'Pre-heating minimum time
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(44, 0), 157)
            'Pre-heating deactivation method
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(45, 0), 55)
            'Pre_heating delay
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(46, 0) / Parameter_array_GC1X_R1(46, 5))

            'Start
            'Pre_heating
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(47, 0), 14)
            'Pre_heating timeout:
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(48, 0), 166)
            'Pre-heating minimum time
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(49, 0), 157)
            'Pre-heating deactivation method
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(50, 0), 55)
            'Pre_heating delay
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(51, 0) / Parameter_array_GC1X_R1(51, 5))

            'Operating procedure
            'Operating procedure
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(52, 0), 57)
            'Pre-heating
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(53, 0), 14)
            'Pre-heating timeout
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(54, 0), 166)
            'Pre-heating minimum time
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(55, 0), 157)
            'Pre-heating deactivation method
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(56, 0), 55)
            'Pre-heating delay
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(57, 0) / Parameter_array_GC1X_R1(57, 5))

            'Stop________________________________________________________
            'Operating procedure
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(83, 0), 58)
            'Pre-heating
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(84, 0), 14)
            'Pre-heating timeout
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(85, 0), 166)
            'Pre-heating minimum time
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(86, 0), 157)
            'Pre-heating deactivation method
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(87, 0), 55)
            'Pre-heating delay
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(88, 0) / Parameter_array_GC1X_R1(88, 5))

            'Cooling-off___________________________________________________________________________________________________________________________________________________
            'Operating procedure
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(149, 0), 78)
            'Pre-heating
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(150, 0), 14)
            'Pre-heating timeout
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(151, 0), 166)
            'Pre-heating minimum time
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(152, 0), 157)
            'Pre-heating deactivation method
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(153, 0), 55)
            'Pre-heating delay
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(154, 0) / Parameter_array_GC1X_R1(154, 5))

            'Fail_class_response__________________________________________________________________________________________________________
            'Operating procedure
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(118, 0), 56)
            'Pre-heating
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(119, 0), 14)
            'Pre-heating timeout
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(120, 0), 166)
            'Pre-heating minimum time
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(121, 0), 157)
            'Pre-heating deactivation method
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(122, 0), 55)
            'Pre-heating delay
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(123, 0) / Parameter_array_GC1X_R1(123, 5))

            'Sequence 1_____________________________________________________________________Operating proc
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(160, 0) / Parameter_array_GC1X_R1(160, 5))
            'Delayed T1 
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(161, 0) / Parameter_array_GC1X_R1(161, 5))
            'Sequence 2 
            'Pre-stop 
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(162, 0) / Parameter_array_GC1X_R1(162, 5))
            'Delayed T2 
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(163, 0) / Parameter_array_GC1X_R1(163, 5))
            'Sequence 3 
            'Pre-stop 
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(164, 0) / Parameter_array_GC1X_R1(164, 5))
            'Delayed T3 
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(165, 0) / Parameter_array_GC1X_R1(165, 5))
            'Sequence 4
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(166, 0) / Parameter_array_GC1X_R1(166, 5))
            'Delayed T4
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(167, 0) / Parameter_array_GC1X_R1(167, 5))
            'Sequence 5 
            'Pre-stop 
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(168, 0) / Parameter_array_GC1X_R1(168, 5))
            'Delayed T5 
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(169, 0) / Parameter_array_GC1X_R1(169, 5))
            'Sequence 6 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(170, 0) / Parameter_array_GC1X_R1(170, 5))
            'Delayed T6 
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(171, 0) / Parameter_array_GC1X_R1(171, 5))
            'Sequence 7 
            'Pre-stop 
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(172, 0) / Parameter_array_GC1X_R1(172, 5))
            'Delayed T7 
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(173, 0) / Parameter_array_GC1X_R1(173, 5))
            'Sequence 8 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(174, 0) / Parameter_array_GC1X_R1(174, 5))
            'Delayed T8 
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(175, 0) / Parameter_array_GC1X_R1(175, 5))
            'Sequence 9 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(176, 0) / Parameter_array_GC1X_R1(176, 5))
            'Delayed T9 
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(177, 0) / Parameter_array_GC1X_R1(177, 5))
            'Sequence 10
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(178, 0) / Parameter_array_GC1X_R1(178, 5))
            'Delayed T10
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(179, 0) / Parameter_array_GC1X_R1(179, 5))

            ' Starts a run that pairs row n+7 with entry n, from row 70 (entry 63) through row 89
            ' (entry 82). The stop block further up uses entry 83 for row 90, which keeps the same
            ' +7 step. That is why this run ends at row 89. Each value is column 0 divided by
            ' column 5, so a raw 150 with a divisor of 10 is shown as 15.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(63, 0) / Parameter_array_GC1X_R1(63, 5))
            'Sequence 2 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(64, 0) / Parameter_array_GC1X_R1(64, 5))
            'Delayed T2 
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(65, 0) / Parameter_array_GC1X_R1(65, 5))
            'Sequence 3 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(66, 0) / Parameter_array_GC1X_R1(66, 5))
            'Delayed T3 
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(67, 0) / Parameter_array_GC1X_R1(67, 5))
            'Sequence 4 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(68, 0) / Parameter_array_GC1X_R1(68, 5))
            'Delayed T4 
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(69, 0) / Parameter_array_GC1X_R1(69, 5))
            'Sequence 5 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(70, 0) / Parameter_array_GC1X_R1(70, 5))
            'Delayed T5 
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(71, 0) / Parameter_array_GC1X_R1(71, 5))
            'Sequence 6 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(72, 0) / Parameter_array_GC1X_R1(72, 5))
            'Delayed T6 
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(73, 0) / Parameter_array_GC1X_R1(73, 5))
            'Sequence 7 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(74, 0) / Parameter_array_GC1X_R1(74, 5))
            'Delayed T7 
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(75, 0) / Parameter_array_GC1X_R1(75, 5))
            'Sequence 8 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(76, 0) / Parameter_array_GC1X_R1(76, 5))
            'Delayed T8 
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(77, 0) / Parameter_array_GC1X_R1(77, 5))
            'Sequence 9 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(78, 0) / Parameter_array_GC1X_R1(78, 5))
            'Delayed T9 
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(79, 0) / Parameter_array_GC1X_R1(79, 5))
            'Sequence 10
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(80, 0) / Parameter_array_GC1X_R1(80, 5))
            'Delayed T10
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(81, 0) / Parameter_array_GC1X_R1(81, 5))
            'Stop procedure__________________________________________________________________________________________________________________________________________
            'Cooling off stop time delay
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(82, 0) / Parameter_array_GC1X_R1(82, 5))

            'Sequence 2_____________________________________________________________________Stop procedure
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(98, 0) / Parameter_array_GC1X_R1(98, 5))
            'Delayed T2 
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(99, 0) / Parameter_array_GC1X_R1(99, 5))
            'Sequence 3 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(100, 0) / Parameter_array_GC1X_R1(100, 5))
            'Delayed T3 
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(101, 0) / Parameter_array_GC1X_R1(101, 5))
            'Sequence 4 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(102, 0) / Parameter_array_GC1X_R1(102, 5))
            'Delayed T4 
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(103, 0) / Parameter_array_GC1X_R1(103, 5))
            'Sequence 5 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(104, 0) / Parameter_array_GC1X_R1(104, 5))
            'Delayed T5 
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(105, 0) / Parameter_array_GC1X_R1(105, 5))
            'Sequence 6 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(106, 0) / Parameter_array_GC1X_R1(106, 5))
            'Delayed T6 
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(107, 0) / Parameter_array_GC1X_R1(107, 5))
            'Sequence 7 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(108, 0) / Parameter_array_GC1X_R1(108, 5))
            'Delayed T7 
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(109, 0) / Parameter_array_GC1X_R1(109, 5))
            'Sequence 8 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(110, 0) / Parameter_array_GC1X_R1(110, 5))
            'Delayed T8 
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(111, 0) / Parameter_array_GC1X_R1(111, 5))
            'Sequence 9 
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(112, 0) / Parameter_array_GC1X_R1(112, 5))
            'Delayed T9 
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(113, 0) / Parameter_array_GC1X_R1(113, 5))
            'Sequence 10
            'Pre-stop
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(114, 0) / Parameter_array_GC1X_R1(114, 5))
            'Delayed T10
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(115, 0) / Parameter_array_GC1X_R1(115, 5))
            'Stop procedure__________________________________________________________________________________________________________________________________________
            'Cooling off stop time delay
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(116, 0) / Parameter_array_GC1X_R1(116, 5))
            ' Row 125 takes entry 117, completing the run from row 106 to row 125 at an offset of
            ' +8. Entry 118 already went to row 126 in the fail-class block, which keeps the same
            ' offset, so nothing here overlaps it. A raw 45 with a divisor of 1 is shown as 45.
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(117, 0) / Parameter_array_GC1X_R1(117, 5))

            '************************************************************************ Start procedure________________________________________

            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(129, 0) / Parameter_array_GC1X_R1(129, 5))
            ' Row 139 takes entry 130, continuing the +9 offset that began with row 138 (entry
            ' 129) and that also holds for the load-base rows 133 to 137 (entries 124 to 128).
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(130, 0) / Parameter_array_GC1X_R1(130, 5))
            ' Row 140 takes entry 131. As with every division here, the row shows column 0 divided
            ' by column 5 of that same entry, never a divisor from another entry.
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(131, 0) / Parameter_array_GC1X_R1(131, 5))
            ' Row 141 takes entry 132. For example, a raw 2500 with a divisor of 100 is shown as
            ' 25.
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(132, 0) / Parameter_array_GC1X_R1(132, 5))
            ' Row 142 takes entry 133. The row index must stay nine above the entry index, or this
            ' value lands in a neighbouring row's slot.
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(133, 0) / Parameter_array_GC1X_R1(133, 5))
            ' Row 143 takes entry 134, using the same scaling by that entry's own column 5 value.
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(134, 0) / Parameter_array_GC1X_R1(134, 5))
            ' Row 144 takes entry 135. A divisor of 1 leaves the raw value unchanged, so 7 is
            ' shown as 7.
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(135, 0) / Parameter_array_GC1X_R1(135, 5))
            ' Row 145 takes entry 136, at the same +9 pairing.
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(136, 0) / Parameter_array_GC1X_R1(136, 5))
            ' Row 146 takes entry 137. Renumbering either side without the other would shift every
            ' later row in this run.
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(137, 0) / Parameter_array_GC1X_R1(137, 5))
            ' Row 147 takes entry 138, with the quotient of its column 0 and column 5 values.
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(138, 0) / Parameter_array_GC1X_R1(138, 5))
            ' Row 148 takes entry 139, which closes the first half of this +9 run.
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(139, 0) / Parameter_array_GC1X_R1(139, 5))

            ' Row 149 takes entry 140 and opens the second half of the run, still at +9. It ends
            ' at row 157 because the cooling-off block already put entry 149 into row 158 at the
            ' same offset.
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(140, 0) / Parameter_array_GC1X_R1(140, 5))
            ' Row 150 takes entry 141. For example, a raw 600 with a divisor of 60 is shown as 10.
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(141, 0) / Parameter_array_GC1X_R1(141, 5))
            ' Row 151 takes entry 142, scaled by its own column 5 value.
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(142, 0) / Parameter_array_GC1X_R1(142, 5))
            ' Row 152 takes entry 143, at the +9 pairing.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(143, 0) / Parameter_array_GC1X_R1(143, 5))
            ' Row 153 takes entry 144, as the quotient of column 0 over column 5.
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(144, 0) / Parameter_array_GC1X_R1(144, 5))
            ' Row 154 takes entry 145. A raw 0 is shown as 0 whatever the divisor is.
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(145, 0) / Parameter_array_GC1X_R1(145, 5))
            ' Row 155 takes entry 146, at the same +9 pairing.
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(146, 0) / Parameter_array_GC1X_R1(146, 5))
            ' Row 156 takes entry 147, scaled by its own divisor.
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(147, 0) / Parameter_array_GC1X_R1(147, 5))
            ' Row 157 takes entry 148 and is the last row of this run. Row 158 already holds entry
            ' 149 from the cooling-off block.
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(148, 0) / Parameter_array_GC1X_R1(148, 5))

            'Synchronisation___________________________________________________________________________________________________________________________________________________                            
            'Switch size kW or %
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(180, 0), 101)
            'Synchronisation 
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(181, 0), 167)
            'Switch size % or kW
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(182, 0), 101)
            'Synchronisation 
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(183, 0), 167)
            'Switch size kW or %
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(184, 0), 101)
            'Synchronisation 
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(185, 0), 167)
            'Switch size kW or %
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(186, 0), 101)
            'Synchronisation 
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(187, 0), 167)
            'Switch size kW or %
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(188, 0), 101)
            'Synchronisation 
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(189, 0), 167)

            'Switch size kW or %
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(190, 0), 101)
            'Synchronisation 
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(191, 0), 167)

            'Frequency
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(192, 0) / Parameter_array_GC1X_R1(192, 5))
            ' Row 203 is the second value of the first frequency pair and takes entry 193. In this
            ' part of the table the offset is +10, a step that began at row 170 (entry 160). For
            ' example, a raw 25 with a divisor of 100 is shown as 0.25.
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(193, 0) / Parameter_array_GC1X_R1(193, 5))
            'Voltage
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(194, 0) / Parameter_array_GC1X_R1(194, 5))
            ' Row 205 is the second value of the first voltage pair and takes entry 195, with the
            ' same quotient rule as row 204.
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(195, 0) / Parameter_array_GC1X_R1(195, 5))
            'Phase
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(196, 0) / Parameter_array_GC1X_R1(196, 5))
            ' Row 207 is the second value of the first phase pair and takes entry 197, as column 0
            ' over column 5.
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(197, 0) / Parameter_array_GC1X_R1(197, 5))
            'Time
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(198, 0) / Parameter_array_GC1X_R1(198, 5))
            ' Row 209 is the second value of the first time pair and takes entry 199. This
            ' completes the first group of eight rows, from 202 to 209.
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(199, 0) / Parameter_array_GC1X_R1(199, 5))

            'Frequency
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(200, 0) / Parameter_array_GC1X_R1(200, 5))
            ' Row 211 completes the second frequency pair with entry 201. The second group, rows
            ' 210 to 217, repeats the first group's layout exactly, eight entries further on.
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(201, 0) / Parameter_array_GC1X_R1(201, 5))
            'Voltage
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(202, 0) / Parameter_array_GC1X_R1(202, 5))
            ' Row 213 completes the second voltage pair with entry 203, scaled by its own column 5
            ' value.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(203, 0) / Parameter_array_GC1X_R1(203, 5))
            'Phase
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(204, 0) / Parameter_array_GC1X_R1(204, 5))
            ' Row 215 completes the second phase pair with entry 205.
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(205, 0) / Parameter_array_GC1X_R1(205, 5))
            'Time
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(206, 0) / Parameter_array_GC1X_R1(206, 5))
            ' Row 217 completes the second time pair with entry 207 and closes the second group.
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(207, 0) / Parameter_array_GC1X_R1(207, 5))

            'Frequency
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(208, 0) / Parameter_array_GC1X_R1(208, 5))
            ' Row 219 completes the third frequency pair with entry 209. From here the third group
            ' stops using division for every row: rows 220 to 222 use looked-up text instead.
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(209, 0) / Parameter_array_GC1X_R1(209, 5))
            'Voltage
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(210, 0), 168)
            ' Row 221 stores the text GetStringFromInteger gives for entry 211 with second
            ' argument 172, rather than a quotient. Row 220, just above it, uses argument 168.
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(211, 0), 172)
            'Phase
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(212, 0), 194)
            ' Row 223 goes back to division for entry 213, while row 222 above it took looked-up
            ' text with argument 194. So the two rows of this pair hold values of different kinds.
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(213, 0) / Parameter_array_GC1X_R1(213, 5))
            'Time
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToString(Parameter_array_GC1X_R1(214, 0) / Parameter_array_GC1X_R1(214, 5))
            'Dead bus operation with Ucu failure
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(215, 0), 151)
            ' Row 226 pairs with row 225 and takes the text for entry 216 with argument 157. Row
            ' 225 used argument 151.
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(216, 0), 157)
            'BTB failure
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(217, 0), 151)
            ' Row 228 takes the text for entry 218 with argument 168. It starts seven alternating
            ' pairs, rows 228 to 243, in which each even row holds text and each odd row holds a
            ' scaled number.
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(218, 0), 168)
            ' Row 229 holds the scaled value for entry 219 that goes with the text in row 228. For
            ' example, a raw 80 with a divisor of 10 is shown as 8.
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(219, 0) / Parameter_array_GC1X_R1(219, 5))

            ' Row 230 starts the second alternating pair, with the text for entry 220 and argument
            ' 168.
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(220, 0), 168)
            ' Row 231 holds entry 221 divided by its column 5 value, the numeric half of the
            ' second pair.
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(221, 0) / Parameter_array_GC1X_R1(221, 5))
            ' Row 232 starts the third pair with the text for entry 222, again with argument 168.
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(222, 0), 168)
            ' Row 233 holds the quotient for entry 223.
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(223, 0) / Parameter_array_GC1X_R1(223, 5))
            ' Row 234 starts the fourth pair with the text for entry 224 and argument 168.
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(224, 0), 168)
            ' Row 235 holds the quotient for entry 225. A divisor of 1 shows the raw value as it
            ' is.
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(225, 0) / Parameter_array_GC1X_R1(225, 5))
            ' Row 236 starts the fifth pair with the text for entry 226.
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(226, 0), 168)
            ' Row 237 holds the quotient for entry 227.
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(227, 0) / Parameter_array_GC1X_R1(227, 5))
            ' Row 238 starts the sixth pair with the text for entry 228.
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(228, 0), 168)
            ' Row 239 holds the quotient for entry 229.
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(229, 0) / Parameter_array_GC1X_R1(229, 5))
            ' Row 240 starts the seventh pair with the text for entry 230.
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(230, 0), 168)
            ' Row 241 holds the quotient for entry 231.
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(231, 0) / Parameter_array_GC1X_R1(231, 5))
            ' Row 242 takes the text for entry 232 with argument 168. This is the last text row of
            ' the alternating run.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(232, 0), 168)
            ' Row 243 holds the quotient for entry 233 and ends the alternating run. Row 244 below
            ' keeps the +10 offset.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(233, 0) / Parameter_array_GC1X_R1(233, 5))

            'Fuse Failure
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(234, 0) / Parameter_array_GC1X_R1(234, 5))
            ' Row 246 is written before row 245. No line in this method reads either row, so the
            ' order does not change the result. It takes entry 236 scaled by its own divisor.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(236, 0) / Parameter_array_GC1X_R1(236, 5))
            ' Row 247 takes entry 237 as column 0 over column 5.
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(237, 0) / Parameter_array_GC1X_R1(237, 5))
            ' Row 245 is filled after rows 246 and 247, with the text for entry 235 and argument
            ' 157. The +10 offset still holds.
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(235, 0), 157)

            ' Row 248 takes entry 238 as a quotient and starts a text-between-numbers triple.
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(238, 0) / Parameter_array_GC1X_R1(238, 5))
            ' Row 249 takes the text for entry 239 with argument 169, which is used nowhere else
            ' in this method.
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(239, 0), 169)
            ' Row 250 takes entry 240 scaled by its divisor, which closes the triple.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(240, 0) / Parameter_array_GC1X_R1(240, 5))

            ' Row 252 is written before row 251, as with rows 245 to 247 above. Nothing here reads
            ' these rows back, so the order is harmless. It takes entry 242 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(242, 0) / Parameter_array_GC1X_R1(242, 5))
            ' Row 253 takes entry 243 as column 0 over column 5.
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(243, 0) / Parameter_array_GC1X_R1(243, 5))
            ' Row 251 is filled last of its three rows, with the text for entry 241 and argument
            ' 157.
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(241, 0), 157)

            ' Row 254 takes the text for entry 244 with argument 157. From here to row 304 every
            ' row n takes entry n−10.
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(244, 0), 157)
            ' Row 255 takes entry 245 divided by its column 5 value. For example, 1000 over 100 is
            ' shown as 10.
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(245, 0) / Parameter_array_GC1X_R1(245, 5))
            ' Row 256 takes entry 246 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(246, 0) / Parameter_array_GC1X_R1(246, 5))
            ' Row 257 takes the text for entry 247 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(247, 0), 151)
            ' Row 258 takes entry 248 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(248, 0) / Parameter_array_GC1X_R1(248, 5))
            ' Row 259 takes the text for entry 249 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(249, 0), 151)
            ' Row 260 takes the text for entry 250 with argument 194, the same argument row 222
            ' uses.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(250, 0), 194)
            ' Row 261 takes the text for entry 251 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(251, 0), 151)
            ' Row 262 takes the text for entry 252 with argument 156, which appears nowhere else
            ' in this method.
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(252, 0), 156)
            ' Row 263 takes the text for entry 253 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(253, 0), 151)
            ' Row 264 takes the text for entry 254 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(254, 0), 151)
            ' Row 265 takes entry 255 as column 0 over column 5.
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(255, 0) / Parameter_array_GC1X_R1(255, 5))
            ' Row 266 takes entry 256 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(256, 0) / Parameter_array_GC1X_R1(256, 5))
            ' Row 267 takes the text for entry 257 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(257, 0), 151)
            ' Row 268 takes entry 258 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(258, 0) / Parameter_array_GC1X_R1(258, 5))
            ' Row 269 takes entry 259 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(259, 0) / Parameter_array_GC1X_R1(259, 5))
            ' Row 270 takes the text for entry 260 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(260, 0), 151)
            ' Row 271 takes entry 261 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(261, 0) / Parameter_array_GC1X_R1(261, 5))
            ' Row 272 takes entry 262 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(262, 0) / Parameter_array_GC1X_R1(262, 5))
            ' Row 273 takes the text for entry 263 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(263, 0), 151)
            ' Row 274 takes entry 264 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(264, 0) / Parameter_array_GC1X_R1(264, 5))
            ' Row 275 takes entry 265 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(265, 0) / Parameter_array_GC1X_R1(265, 5))
            ' Row 276 is the only row in this stretch that stores entry 266's raw column 0 value
            ' as text, with no divisor and no lookup. A raw 42 is shown as "42" even if column 5
            ' holds 10.
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToString(Parameter_array_GC1X_R1(266, 0))
            ' Row 277 takes the text for entry 267 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(267, 0), 151)
            ' Row 278 takes entry 268 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(268, 0) / Parameter_array_GC1X_R1(268, 5))
            ' Row 279 takes the text for entry 269 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(269, 0), 151)
            ' Row 280 takes the text for entry 270 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(270, 0), 151)
            ' Row 281 takes the text for entry 271 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(271, 0), 151)
            ' Row 282 takes entry 272 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(272, 0) / Parameter_array_GC1X_R1(272, 5))
            ' Row 283 takes entry 273 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(273, 0) / Parameter_array_GC1X_R1(273, 5))
            ' Row 284 takes entry 274 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(274, 0) / Parameter_array_GC1X_R1(274, 5))
            ' Row 285 takes the text for entry 275 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(275, 0), 151)
            ' Row 286 takes entry 276 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(276, 0) / Parameter_array_GC1X_R1(276, 5))
            ' Row 287 takes the text for entry 277 with argument 175, which appears nowhere else
            ' in this method.
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(277, 0), 175)
            ' Row 288 takes entry 278 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(278, 0) / Parameter_array_GC1X_R1(278, 5))
            ' Row 289 takes the text for entry 279 with argument 151.
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(279, 0), 151)
            ' Row 290 takes entry 280 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(280, 0) / Parameter_array_GC1X_R1(280, 5))
            ' Row 291 takes entry 281 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(281, 0) / Parameter_array_GC1X_R1(281, 5))
            ' Row 292 takes entry 282 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(282, 0) / Parameter_array_GC1X_R1(282, 5))
            ' Row 293 takes entry 283 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(283, 0) / Parameter_array_GC1X_R1(283, 5))
            ' Row 294 takes entry 284 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(284, 0) / Parameter_array_GC1X_R1(284, 5))
            ' Row 295 takes the text for entry 285 with argument 157. It starts a repeating
            ' pattern of one text row followed by two quotient rows, which continues through row
            ' 303.
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(285, 0), 157)
            ' Row 296 takes entry 286 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(286, 0) / Parameter_array_GC1X_R1(286, 5))
            ' Row 297 takes entry 287 as a quotient and closes the first text-then-two-numbers
            ' group.
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(287, 0) / Parameter_array_GC1X_R1(287, 5))
            ' Row 298 takes the text for entry 288 with argument 157 and starts the second group.
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(288, 0), 157)
            ' Row 299 takes entry 289 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(289, 0) / Parameter_array_GC1X_R1(289, 5))
            ' Row 300 takes entry 290 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(290, 0) / Parameter_array_GC1X_R1(290, 5))
            ' Row 301 takes the text for entry 291 with argument 157 and starts the third group.
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(291, 0), 157)
            ' Row 302 takes entry 292 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(292, 0) / Parameter_array_GC1X_R1(292, 5))
            ' Row 303 takes entry 293 as a quotient.
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(293, 0) / Parameter_array_GC1X_R1(293, 5))
            ' Row 304 takes entry 294 as a quotient and is the last row of the +10 run. Rows 305
            ' to 339 below keep the same offset, but several of them store raw values without a
            ' divisor.
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(294, 0) / Parameter_array_GC1X_R1(294, 5))
            'Mains power measure 
            'kW = (Vl-l x Il-l x cos φ x √3) / 1,000
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(295, 0), 151)
            'Mains pow min 1 
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(296, 0) / Parameter_array_GC1X_R1(296, 5))
            'Mains power min 1 min setting 
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(297, 0), 165)
            'Mains pow min 1 min setting value
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(298, 0) / Parameter_array_GC1X_R1(298, 5))
            'Mains reactive power min 1 
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(299, 0) / Parameter_array_GC1X_R1(299, 5))
            'Mains reactive power min 1 delay 
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(300, 0) / Parameter_array_GC1X_R1(300, 5))
            'Mains reactive power min 1 supervision 
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(301, 0) / Parameter_array_GC1X_R1(301, 5))
            'Mains reactive pow min 1 direction 
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(302, 0), 201)
            'Mains rev reactive pow min 1 spv threshold 
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(303, 0))
            'Mains reactive pow min 2 unload level 
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(304, 0), 171)
            'Mains rev reactive pow min 2 unload value 
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(305, 0))
            'Mains rev reactive pow min 2 unload threshold 
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(306, 0))
            'Mains rev reactive pow min 2 unload delay 
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(307, 0))
            'Mains rev reactive pow min 2 start level 
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(308, 0))
            'Mains rev reactive pow min 2 start value 
            frmMain.DataSet_string.Tables(0).Rows(319).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(309, 0))
            'Mains rev reactive pow min 2 start threshold 
            frmMain.DataSet_string.Tables(0).Rows(320).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(310, 0))
            'Mains rev reactive pow min 2 start delay 
            frmMain.DataSet_string.Tables(0).Rows(321).Item(3) = GetStringFromInteger(Parameter_array_GC1X_R1(311, 0), 202)
            'Mains reactive pow min 2 acc phase shift 
            frmMain.DataSet_string.Tables(0).Rows(322).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(312, 0))
            'Mains rev reactive pow min 1 error phase shift 
            frmMain.DataSet_string.Tables(0).Rows(323).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(313, 0))
            'Mains reactive power max 1 
            frmMain.DataSet_string.Tables(0).Rows(324).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(314, 0) / Parameter_array_GC1X_R1(314, 5))
            'Mains reactive power max 1 delay 
            frmMain.DataSet_string.Tables(0).Rows(325).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(315, 0) / Parameter_array_GC1X_R1(315, 5))
            'Mains reactive power max 1 supervision 
            frmMain.DataSet_string.Tables(0).Rows(326).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(316, 0) / Parameter_array_GC1X_R1(316, 5))
            'Mains reactive power max 2 
            frmMain.DataSet_string.Tables(0).Rows(327).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(317, 0) / Parameter_array_GC1X_R1(317, 5))
            'Mains reactive power max 2 delay 
            frmMain.DataSet_string.Tables(0).Rows(328).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(318, 0) / Parameter_array_GC1X_R1(318, 5))
            'Mains reactive power max 2 supervision 
            frmMain.DataSet_string.Tables(0).Rows(329).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(319, 0) / Parameter_array_GC1X_R1(319, 5))
            'Mains reactive pow max 1 direction 
            frmMain.DataSet_string.Tables(0).Rows(330).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(320, 0) / Parameter_array_GC1X_R1(320, 5))
            'Mains reactive pow max 2 direction 
            frmMain.DataSet_string.Tables(0).Rows(331).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(321, 0))
            'Mains frequency setpoint 
            frmMain.DataSet_string.Tables(0).Rows(332).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(322, 0) / Parameter_array_GC1X_R1(322, 5))
            'Mains frequency setpoint offset 
            frmMain.DataSet_string.Tables(0).Rows(333).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(323, 0) / Parameter_array_GC1X_R1(323, 5))
            'Mains frequency negative setpoint offset 
            frmMain.DataSet_string.Tables(0).Rows(334).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(324, 0) / Parameter_array_GC1X_R1(324, 5))
            'Mains voltage setpoint 
            frmMain.DataSet_string.Tables(0).Rows(335).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(325, 0) / Parameter_array_GC1X_R1(325, 5))
            'Mains voltage setpoint offset 
            frmMain.DataSet_string.Tables(0).Rows(336).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(326, 0) / Parameter_array_GC1X_R1(326, 5))
            'Mains voltage negative setpoint offset 
            frmMain.DataSet_string.Tables(0).Rows(337).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(327, 0) / Parameter_array_GC1X_R1(327, 5))
            'Mains reactive power setpoint 
            frmMain.DataSet_string.Tables(0).Rows(338).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(328, 0) / Parameter_array_GC1X_R1(328, 5))
            'Mains reactive power setpoint offset 
            frmMain.DataSet_string.Tables(0).Rows(339).Item(3) = Convert.ToDouble(Parameter_array_GC1X_R1(329, 0))
            ' Aux Inputs /Minimum Runtime / Communication
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = Aux_Inputs_Strings(0)   'Aux Inputs 1
            ' The Aux_Inputs_Strings writes fill exactly the rows the parameter mapping skips.
            ' Each of the five pre-heating blocks leaves its second row open: rows 29, 35, 41, 47
            ' and 53. Because no other line writes these rows, their place at the end overwrites
            ' nothing. This line puts element 1 into row 35.
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = Aux_Inputs_Strings(1)   'Aux Inputs 2
            ' Element 2 fills row 41, the slot left between rows 40 and 42 in the third
            ' pre-heating block.
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = Aux_Inputs_Strings(2)   'Aux Inputs 3
            ' Element 3 fills row 47, left open between rows 46 and 48.
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Aux_Inputs_Strings(3)   'Aux Inputs 4
            ' Element 4 fills row 53, left open between rows 52 and 54.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Aux_Inputs_Strings(4)   'Aux Inputs 5

            ' Element 5 fills row 128, the slot the fail-class block leaves between rows 127 and
            ' 129.
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Aux_Inputs_Strings(5)  'Minimum runtime
            ' Element 6 fills row 60, left open between rows 59 and 61 in the operating-procedure
            ' block.
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Aux_Inputs_Strings(6)   'Minimum stop time
            ' Element 7 fills row 92, left open between rows 91 and 93 in the stop block.
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Aux_Inputs_Strings(7)   'Cooling Off idle time delay
            ' Element 8 fills row 160, left open between rows 159 and 161 in the cooling-off
            ' block.
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Aux_Inputs_Strings(8)  'Sequence Mains back delay
            ' Element 9 fills row 0, which no other line in this method writes. The grid binding
            ' just below runs only after all ten of these rows are set, so the grid is never bound
            ' to a table that is missing them.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(9)    'Probe power management
            '-----------------------------------------------------------
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)


        Catch ex As Exception
            ' The exception object is not used further. The caller learns only that the fill
            ' failed, not which row or entry caused it, and frmFinalise's grid keeps whatever data
            ' source it had before this call.
            Return False

        End Try

        ' Reached only when the whole Try block, including the DataSource assignment, ran without
        ' an exception.
        Return True

    End Function

End Module
