Partial Module M_GC1213_R1

    ''' <summary>
    ''' Copies the controller parameters into column 3 of the first table of frmMain.DataSet_string
    ''' and then binds that table to the finalise grid. Each array row holds the raw value in column
    ''' 0 and, for scaled entries, a divisor in column 5. The row and index numbers are fixed, so
    ''' the table needs at least 287 rows. The array needs at least 315 rows and 6 columns, and
    ''' Aux_Inputs_Strings needs at least 10 entries. Any exception returns False. Cells already
    ''' written stay changed, and the grid keeps its previous data source.
    ''' </summary>
    Function PrepareDataTable_GC1213R1() As Boolean
        Try
            ' Only the lengths of these literals matter, because the loops below overwrite every
            ' position. The loops run 0 to 11 for engineId and 0 to 9 for phoneNumber. A shorter literal makes
            ' Remove throw, and a longer one leaves its trailing characters in the result.
            Dim d As Char, engineId As String = "ABC123DE4567", phoneNumber As String = "0000000000"
            ' The table is renamed before any row is filled, so the new name stays even when a
            ' later step fails.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            ' Row 0 is not filled here; it gets Aux_Inputs_Strings(8) near the end.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(0, 0), 148)  ' ProductProperties.ProductType 
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(1, 0), 170)                                 ' Measured voltage L1
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(2, 0), 151)                                 ' Measured voltage L2
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(3, 0), 151)                                 ' Measured voltage L3
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(4, 0), 151)                                 ' N-L1 Correction factor

            ' Row 6 is skipped here and later receives the 12-character string built from indices
            ' 273 to 284. VB's / divides in floating point for integer and Double operands. For
            ' example, a raw 2305 with 10 in column 5 stores 230.5. With a zero divisor, such
            ' operands give Infinity or NaN instead of an exception, so the Catch does not see it.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(5, 0) / ParameterArrayGC1213_R1(5, 5))          ' Measured current L1

            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(6, 0), 151)                                 ' Measured current L2.

            'Sign is not supported 
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(7, 0), 182)                                 ' Signing 1
            ' The row index comes from NumberOfAuxiliaryStings rather than a literal, so changing
            ' that value also moves the row this parameter fills.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(8, 0) / ParameterArrayGC1213_R1(8, 5))       ' Measured current L3
            ' Rows 12 to 14 are not filled by this block; they receive the three 10-digit strings
            ' built at the end.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(9, 0), 184)                               ' Signing 2
            'Parameter 100 MEASURED NOMINAL CURRENT 
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(NumberOfAuxiliaryStings, 0), 153)                                 ' CT Correction factor L1
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(11, 0) / ParameterArrayGC1213_R1(11, 5))       ' CT Correction factor L2
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(12, 0), 151)                               ' CT Correction factor L3
            'Parameter 100 An Auxialary current to extra channel  K1K2
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(13, 0), 153)                                ' CT Correction factor L1
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(14, 0) / ParameterArrayGC1213_R1(14, 5))       ' CT Correction factor L2
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(15, 0), 151)                               ' CT Correction factor L3
            'Parameter 113
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(16, 0), 151)                              ' Measured Voltage L1
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(17, 0) / ParameterArrayGC1213_R1(17, 5))      ' Active reactive power L1
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(18, 0), 151)                              ' Measured Voltage L2
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(19, 0) / ParameterArrayGC1213_R1(19, 5))      ' Active reactive power L1
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(20, 0) / ParameterArrayGC1213_R1(20, 5))      ' Active reactive power L1
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(21, 0), 151)                              ' Measured Voltage L3
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(22, 0) / ParameterArrayGC1213_R1(22, 5))      ' Active reactive power L1
            'Parameter 131
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(23, 0), 153)                              ' Switch board delay normal to defence
            ' Rows 15 to 51 come in groups: relay code 35, one skipped row, then codes 166, 157
            ' and 55, then a scaled value. Each skipped row (16, 22, 28, 34, 40, 47) is filled
            ' from Aux_Inputs_Strings near the end. Moving a line here shifts which row that text
            ' lands in.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(24, 0), 35)                                'Aux Relay
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(25, 0), 166)                                ' OUTPUT  
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(26, 0), 157)                                ' Digital Output
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(27, 0), 55)                                ' Measured Voltage L2
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(28, 0) / ParameterArrayGC1213_R1(28, 5))       ' Active reactive power L2
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(29, 0), 35)                                'Aux Relay
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(30, 0), 166)                               ' OUTPUT  
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(31, 0), 157)                               ' Digital Output
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(32, 0), 55)                                ' Measured Voltage L2
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(33, 0) / ParameterArrayGC1213_R1(33, 5))       ' Active reactive power L3
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(34, 0), 35)                                'Aux Relay
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(35, 0), 166)                               ' OUTPUT  
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(36, 0), 157)                               ' Digital Output

            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(37, 0), 55)                                ' Measured Voltage L2
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(38, 0) / ParameterArrayGC1213_R1(38, 5))       ' Active reactive power L4
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(39, 0), 35)                                'Aux Relay
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(40, 0), 166)                               ' OUTPUT  
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(41, 0), 157)                               ' Digital Output
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(42, 0), 55)                                ' Measured Voltage L2
            'Parameter 146
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(43, 0) / ParameterArrayGC1213_R1(43, 5))       ' Active reactive power L1

            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(44, 0), 35)                                'Aux Relay
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(45, 0), 166)                               ' OUTPUT  
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(46, 0), 157)                               ' Digital Output

            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(47, 0), 55)                                ' Measured Voltage L2

            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(48, 0) / ParameterArrayGC1213_R1(48, 5))       ' Active reactive power L2

            ' This group has seven rows because of the extra code-56 row 45. The relay row follows
            ' it at 46, and the skipped row is 47.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(49, 0), 56)                                ' Measured Voltage L2
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(50, 0), 35)                                'Aux Relay
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(51, 0), 166)                               ' OUTPUT  
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(52, 0), 157)                               ' Digital Output
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(53, 0), 55)                                ' Measured Voltage L2
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(54, 0) / ParameterArrayGC1213_R1(54, 5))       ' Active reactive power L2
            'Parameter 148
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(55, 0), 57)                              ' Power factor L1
            ' Row 77 is skipped and later filled from Aux_Inputs_Strings(6).
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(56, 0), 35)                              'Aux Relay
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(57, 0), 166)                               ' OUTPUT  
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(58, 0), 157)                               ' Digital Output
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(59, 0), 55)                                ' Measured Voltage L2
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(60, 0) / ParameterArrayGC1213_R1(60, 5))       ' Active reactive power L2

            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(61, 0), 58)                             ' Power factor L2
            ' Row 107 is skipped and later filled from Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(62, 0), 35)                             'Aux Relay
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(63, 0), 166)                            ' OUTPUT  
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(64, 0), 157)                            ' Digital Output
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(65, 0), 55)                             ' Measured Voltage L2
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(66, 0) / ParameterArrayGC1213_R1(66, 5))    ' Power factor L3
            'Parameter 150
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(67, 0) / ParameterArrayGC1213_R1(67, 5))      ' Current L1 angle
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(68, 0) / ParameterArrayGC1213_R1(68, 5))      ' Current L2 angle
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(69, 0) / ParameterArrayGC1213_R1(69, 5))      ' Current L3 angle
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(70, 0) / ParameterArrayGC1213_R1(70, 5))      ' Current L4 angle

            ' N-L1 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(71, 0) / ParameterArrayGC1213_R1(71, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(72, 0) / ParameterArrayGC1213_R1(72, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(73, 0) / ParameterArrayGC1213_R1(73, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(74, 0) / ParameterArrayGC1213_R1(74, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(75, 0) / ParameterArrayGC1213_R1(75, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(76, 0) / ParameterArrayGC1213_R1(76, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(77, 0) / ParameterArrayGC1213_R1(77, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(78, 0) / ParameterArrayGC1213_R1(78, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(79, 0) / ParameterArrayGC1213_R1(79, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(80, 0) / ParameterArrayGC1213_R1(80, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(81, 0) / ParameterArrayGC1213_R1(81, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(82, 0) / ParameterArrayGC1213_R1(82, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(83, 0) / ParameterArrayGC1213_R1(83, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(84, 0) / ParameterArrayGC1213_R1(84, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(85, 0) / ParameterArrayGC1213_R1(85, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(86, 0) / ParameterArrayGC1213_R1(86, 5))      ' N-L3 angle will not be used 
            'Parameter 102
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(87, 0) / ParameterArrayGC1213_R1(87, 5))      ' N-L1 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(88, 0) / ParameterArrayGC1213_R1(88, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(89, 0) / ParameterArrayGC1213_R1(89, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(90, 0) / ParameterArrayGC1213_R1(90, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(91, 0) / ParameterArrayGC1213_R1(91, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(92, 0) / ParameterArrayGC1213_R1(92, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(93, 0) / ParameterArrayGC1213_R1(93, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(94, 0) / ParameterArrayGC1213_R1(94, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(95, 0) / ParameterArrayGC1213_R1(95, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(96, 0) / ParameterArrayGC1213_R1(96, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(97, 0) / ParameterArrayGC1213_R1(97, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(98, 0) / ParameterArrayGC1213_R1(98, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(99, 0) / ParameterArrayGC1213_R1(99, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(100, 0) / ParameterArrayGC1213_R1(100, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(101, 0) / ParameterArrayGC1213_R1(101, 5))      ' N-L3 angle will not be used 

            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(102, 0) / ParameterArrayGC1213_R1(102, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(103, 0) / ParameterArrayGC1213_R1(103, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(104, 0) / ParameterArrayGC1213_R1(104, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(105, 0) / ParameterArrayGC1213_R1(105, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(106, 0) / ParameterArrayGC1213_R1(106, 5))      ' N-L3 angle will not be used 
            'Parameter 152 
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(107, 0) / ParameterArrayGC1213_R1(107, 5))      ' N-L1 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(108, 0) / ParameterArrayGC1213_R1(108, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(109, 0) / ParameterArrayGC1213_R1(109, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(110, 0) / ParameterArrayGC1213_R1(110, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(111, 0) / ParameterArrayGC1213_R1(111, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(112, 0) / ParameterArrayGC1213_R1(112, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(113, 0) / ParameterArrayGC1213_R1(113, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(114, 0) / ParameterArrayGC1213_R1(114, 5))      ' N-L2 angle will not be used 

            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(115, 0) / ParameterArrayGC1213_R1(115, 5))      ' N-L3 angle will not be used 


            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(116, 0) / ParameterArrayGC1213_R1(116, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(117, 0) / ParameterArrayGC1213_R1(117, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(118, 0) / ParameterArrayGC1213_R1(118, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(119, 0) / ParameterArrayGC1213_R1(119, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(120, 0) / ParameterArrayGC1213_R1(120, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(121, 0) / ParameterArrayGC1213_R1(121, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(122, 0) / ParameterArrayGC1213_R1(122, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(123, 0) / ParameterArrayGC1213_R1(123, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(124, 0) / ParameterArrayGC1213_R1(124, 5))      ' N-L2 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(125, 0) / ParameterArrayGC1213_R1(125, 5))      ' N-L3 angle will not be used 
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(126, 0) / ParameterArrayGC1213_R1(126, 5))      ' N-L2 angle will not be used 
            'Please note that parameter 118,119 and 120 does not have a descriptive name like others. Therefore the integers used in tally part are corresponding to 
            'serial number of the parameter for codes such as 128, 167 and 129. For floating point numbers, the integers used in tally sides are identical to parameter numbers.
            'Parameter 162-163-164-165
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(132, 0), 129)                               ' Alarm 1
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(133, 0), 167)                              ' Number (in breaths) Digital Output
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(134, 0), 129)                               ' Alarm 2
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(135, 0), 167)                              ' Number (in breaths) Digital Output
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(136, 0), 129)                               ' Alarm 3
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(137, 0), 167)                              ' Number (in breaths) Digital Output
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(138, 0), 129)                               ' Alarm 4
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(139, 0), 167)                              ' Number (in breaths) Digital Output
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(140, 0), 129)                               ' Alarm 5
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(141, 0), 167)                              ' Number (in breaths) Digital Output
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(142, 0), 129)                               ' Alarm 6
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(143, 0), 167)                              ' Number (in breaths) Digital Output
            'PARAMETER 38
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(144, 0) / ParameterArrayGC1213_R1(144, 5))  ' Serial number 
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(145, 0) / ParameterArrayGC1213_R1(145, 5))  ' HW Version Number
            'PARAMETER 30
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(146, 0) / ParameterArrayGC1213_R1(146, 5))  ' Slot1 module 
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(147, 0) / ParameterArrayGC1213_R1(147, 5))  ' Slot 2 module id
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(148, 0) / ParameterArrayGC1213_R1(148, 5))  ' Slot3 module id
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(149, 0) / ParameterArrayGC1213_R1(149, 5))  ' First option
            ' Index and row numbers drift apart here. Index 150 lands in row 160, while rows 161
            ' to 164 come from indices 146 to 149. Reordering these lines does not change the
            ' mapping, but editing either number does.
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(150, 0) / ParameterArrayGC1213_R1(150, 5))  ' Slot 4 module id
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(151, 0) / ParameterArrayGC1213_R1(151, 5))  ' Slot 5 module id
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(152, 0) / ParameterArrayGC1213_R1(152, 5))  ' Slot 6 module id
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(153, 0) / ParameterArrayGC1213_R1(153, 5))  ' Slot 7 module id
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(154, 0) / ParameterArrayGC1213_R1(154, 5))  ' Slot 8 module id
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(155, 0) / ParameterArrayGC1213_R1(155, 5))  ' Slot 9 module id
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(156, 0) / ParameterArrayGC1213_R1(156, 5))  ' Slot A module id
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(157, 0) / ParameterArrayGC1213_R1(157, 5))  ' Slot b module id
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(158, 0) / ParameterArrayGC1213_R1(158, 5))  ' Slot c module id
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(159, 0), 168)      ' Refresh Password
            ' The stored value is not shown directly: it is incremented and then doubled. A raw 4
            ' appears as "10". The cell receives text, not a number.
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToString((ParameterArrayGC1213_R1(160, 0) + 1) * 2)     ' Refresh Password
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(161, 0), 146)      ' Programming Port Timeout (s)
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(162, 0) / ParameterArrayGC1213_R1(162, 5))  ' Language
            ' This cell gets the quotient as text rather than as a Double. Convert.ToString uses
            ' the current culture, so a fractional result may show a comma as the decimal
            ' separator.
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToString(ParameterArrayGC1213_R1(163, 0) / ParameterArrayGC1213_R1(163, 5))  ' PC - RS485 Address
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(164, 0), 151)     ' RS485 Address
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(165, 0), 153)      'RS485 Baud rate
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(166, 0), 168)      ' RS485 Protocol
            'Parameter 7240-7250
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(167, 0) / ParameterArrayGC1213_R1(167, 5))  ' Ethernet 1 Address Mode
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(168, 0), 168)    ' Ethernet 1 DHCP
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(169, 0) / ParameterArrayGC1213_R1(169, 5))  ' Ethernet 1 protocol
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(170, 0), 168)    ' Ethernet 2 DHCP 
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(171, 0) / ParameterArrayGC1213_R1(171, 5))  ' Ethernet 2 protocol 
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(172, 0), 168)    ' Ethernet 3 DHCP
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(173, 0) / ParameterArrayGC1213_R1(173, 5))  ' Ethernet 3 protocol 
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(174, 0), 168)    ' Ethernet 4 DHCP
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(175, 0) / ParameterArrayGC1213_R1(175, 5))  ' Ethernet 4 protocol 
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(176, 0), 168)    ' Ethernet 5 DHCP
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(177, 0) / ParameterArrayGC1213_R1(177, 5))  ' Ethernet 5 protocol 
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(178, 0), 168)    ' Ethernet 6 DHCP
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(179, 0) / ParameterArrayGC1213_R1(179, 5))  ' Ethernet 6 protocol 
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(180, 0), 168)    ' Ethernet 7 DHCP 
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(181, 0) / ParameterArrayGC1213_R1(181, 5))  ' Ethernet 7 protocol          
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(182, 0) / ParameterArrayGC1213_R1(182, 5))  ' Ethernet 1 port
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(183, 0) / ParameterArrayGC1213_R1(183, 5))  ' Ethernet 2 port 
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(184, 0) / ParameterArrayGC1213_R1(184, 5))  ' Ethernet 4 port
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(185, 0) / ParameterArrayGC1213_R1(185, 5))  ' Ethernet 5 port 
            'Parameter 6910
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(186, 0), 154)   ' SMTP AUTHENTIFICATION                 
            'Parameter 6911
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(187, 0), 154)   ' PCS AUTHENTIFICATION 
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(188, 0) / ParameterArrayGC1213_R1(188, 5))  ' Port smtp
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(189, 0) / ParameterArrayGC1213_R1(189, 5))  ' Port POP3 
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(190, 0) / ParameterArrayGC1213_R1(190, 5))  ' Port 
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(191, 0) / ParameterArrayGC1213_R1(191, 5))  ' Port
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(192, 0) / ParameterArrayGC1213_R1(192, 5))  ' password

            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(193, 0), 153)   ' E mail help delay
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(194, 0), 146)   ' E mail ok TCP port number
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(195, 0) / ParameterArrayGC1213_R1(195, 5))  ' E mail fails
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(196, 0), 151)   ' E mail fails
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(197, 0), 156)   ' IP Address 5    
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(198, 0), 151)   ' IP Address 6    

            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(199, 0) / ParameterArrayGC1213_R1(199, 5))
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(200, 0) / ParameterArrayGC1213_R1(200, 5))  ' Ip
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(201, 0), 151)  ' IP Address 3    
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(202, 0) / ParameterArrayGC1213_R1(202, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(203, 0) / ParameterArrayGC1213_R1(203, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(204, 0), 151)  ' EMAIL Address(1).IpAddress    
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(205, 0) / ParameterArrayGC1213_R1(205, 5))  ' Ip 
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(206, 0) / ParameterArrayGC1213_R1(206, 5))  ' Ip 
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(207, 0), 151)  ' EMAIL Address(2).IpAddress    

            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(208, 0) / ParameterArrayGC1213_R1(208, 5))  ' Ip
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(209, 0) / ParameterArrayGC1213_R1(209, 5))  ' Ip  
            ' The raw value is stored as text without dividing by column 5.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToString(ParameterArrayGC1213_R1(210, 0))   ' EMAIL Address(3).IpAddress    
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(211, 0), 151)  ' EMAIL Address(3).IpAddress    
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(212, 0) / ParameterArrayGC1213_R1(212, 5))  ' Ip
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(213, 0), 151)  ' EMAIL Address(4).IpAddress    
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(214, 0), 151)  ' EMAIL Address(4).IpAddress    

            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(215, 0) / ParameterArrayGC1213_R1(215, 5))  ' Ip
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(216, 0) / ParameterArrayGC1213_R1(216, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(217, 0) / ParameterArrayGC1213_R1(217, 5))  ' Ip
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(218, 0), 174)  '  EMAIL Address(5).At Alarms only    
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(219, 0) / ParameterArrayGC1213_R1(219, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(220, 0) / ParameterArrayGC1213_R1(220, 5))  ' Ip
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(221, 0), 151)  '  EMAIL Address(5).At Alarms only    

            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(222, 0) / ParameterArrayGC1213_R1(222, 5))  ' Ip
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(223, 0) / ParameterArrayGC1213_R1(223, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(224, 0) / ParameterArrayGC1213_R1(224, 5))  ' Ip
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(225, 0) / ParameterArrayGC1213_R1(225, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(226, 0), 153)  '  EMAIL send test   
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(227, 0) / ParameterArrayGC1213_R1(227, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(228, 0) / ParameterArrayGC1213_R1(228, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(229, 0), 157)  ' SMS Alarm   
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(230, 0) / ParameterArrayGC1213_R1(230, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(231, 0) / ParameterArrayGC1213_R1(231, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(232, 0), 157)  ' SMS Alarm   
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(233, 0) / ParameterArrayGC1213_R1(233, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(234, 0) / ParameterArrayGC1213_R1(234, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(235, 0) / ParameterArrayGC1213_R1(235, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(236, 0), 151)  ' SMSP Language      

            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(237, 0) / ParameterArrayGC1213_R1(237, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(238, 0), 155)  '  SMSP send Test    

            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(239, 0) / ParameterArrayGC1213_R1(239, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(240, 0), 155)  '  SMSP send test     
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(241, 0) / ParameterArrayGC1213_R1(241, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(242, 0), 155)  ' SMSP Alarm    
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(243, 0) / ParameterArrayGC1213_R1(243, 5))  ' Ip  
            ' Column 5 is not read for this row, so the raw value is stored unscaled.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(244, 0))  ' Temperature of RT
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(245, 0), 171)  'SIM1 network code
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(ParameterArrayGC1213_R1(246, 0), 185)  'SIM1 PIN code 
            ' Rows 261 to 265 store raw values unscaled; column 5 is not consulted.
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(247, 0))  ' NT Warm start
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(248, 0))  ' NO of WS in 24h
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(249, 0))  ' NO of CS in 24h
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(250, 0))  ' NO of CS in 24h
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(251, 0))  ' NO of CS in 24h
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(252, 0) / ParameterArrayGC1213_R1(252, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(253, 0) / ParameterArrayGC1213_R1(253, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(254, 0) / ParameterArrayGC1213_R1(254, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(255, 0) / ParameterArrayGC1213_R1(255, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(256, 0) / ParameterArrayGC1213_R1(256, 5))  ' Ip  
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(257, 0) / ParameterArrayGC1213_R1(257, 5))  ' NTP Refresh timer 0 
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(258, 0) / ParameterArrayGC1213_R1(258, 5))  ' NTP Refresh timer 0 
            ' Unlike its neighbours, this row is not divided by column 5.
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(259, 0))  ' NTP Refresh timer 0 
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(260, 0) / ParameterArrayGC1213_R1(260, 5))  ' NT outgoing port 
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(261, 0) / ParameterArrayGC1213_R1(261, 5))  ' Telnet port 

            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(262, 0) / ParameterArrayGC1213_R1(262, 5))  '  NTP Force C1_Status 

            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(263, 0) / ParameterArrayGC1213_R1(263, 5))
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(264, 0) / ParameterArrayGC1213_R1(264, 5))  '  E MAIL FROM.IP 
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(265, 0) / ParameterArrayGC1213_R1(265, 5))  '  E MAIL FROM.PORT  FROM.IP 
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(266, 0) / ParameterArrayGC1213_R1(266, 5))  '  SMTP PORT
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(267, 0) / ParameterArrayGC1213_R1(267, 5))  '  POP3 PORT
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(268, 0) / ParameterArrayGC1213_R1(268, 5))  '  PCS port
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(269, 0) / ParameterArrayGC1213_R1(269, 5))  '  SMSP IP Address     
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(270, 0) / ParameterArrayGC1213_R1(270, 5))  '  SMSP port
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(271, 0) / ParameterArrayGC1213_R1(271, 5))  '  DATA TCP PORT
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(272, 0) / ParameterArrayGC1213_R1(272, 5))  '  DATA TCP PORT
            ' Remove followed by Insert replaces one character in place, so engineId stays 12 characters
            ' long through the loop.
            For i As Integer = 0 To 11
                ' Each of indices 273 to 284 is taken as a character code, not as a digit. For
                ' example, 48 becomes '0'. A value that is not a valid character code makes
                ' Convert.ToChar throw, which ends the function with False.
                d = Convert.ToChar(ParameterArrayGC1213_R1(273 + i, 0))
                engineId = engineId.Remove(i, 1)
                engineId = engineId.Insert(i, d)
            Next
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = engineId
            For i As Integer = 0 To 9
                ' CChar of the decimal text keeps only its first character. A value of 7 gives
                ' '7', 12 gives '1' and -3 gives '-'. So these rows must each hold a single digit,
                ' which differs from the character codes used for row 6.
                d = CChar(Convert.ToString(ParameterArrayGC1213_R1(285 + i, 0)))
                phoneNumber = phoneNumber.Remove(i, 1)
                phoneNumber = phoneNumber.Insert(i, d)
            Next
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = phoneNumber
            ' phoneNumber is reused, but all 10 positions are rewritten, so nothing carries over from row
            ' 12. Strings are immutable, so rebuilding phoneNumber does not alter the value already stored
            ' in row 12.
            For i As Integer = 0 To 9
                d = CChar(Convert.ToString(ParameterArrayGC1213_R1(295 + i, 0)))
                phoneNumber = phoneNumber.Remove(i, 1)
                phoneNumber = phoneNumber.Insert(i, d)
            Next
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = phoneNumber

            For i As Integer = 0 To 9
                d = CChar(Convert.ToString(ParameterArrayGC1213_R1(305 + i, 0)))
                phoneNumber = phoneNumber.Remove(i, 1)
                phoneNumber = phoneNumber.Insert(i, d)
            Next
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = phoneNumber

            ' These rows are exactly the ones the numeric assignments skip. They must stay
            ' distinct from those rows, or one write would overwrite the other depending on order.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Aux_Inputs_Strings(0) 'DESCRIPTION_M 
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Aux_Inputs_Strings(1) 'DESCRIPTION_M 
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Aux_Inputs_Strings(2) 'DESCRIPTION_M 
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Aux_Inputs_Strings(3) 'DESCRIPTION_M 
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Aux_Inputs_Strings(4) 'DESCRIPTION_M 
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Aux_Inputs_Strings(5) 'DESCRIPTION_M 
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Aux_Inputs_Strings(6) 'DESCRIPTION_M 
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Aux_Inputs_Strings(7) 'DESCRIPTION_M 
            ' Row 0 takes index 8 rather than following the row order of the other entries.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(8) 'DESCRIPTION_M 
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Aux_Inputs_Strings(9) 'DESCRIPTION_M 

            ' Binding happens only after every row is written. A failure earlier leaves the grid
            ' bound to whatever it showed before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller learns only that the table may be partly
            ' updated and not bound.
            Return False
        End Try
    End Function


End Module
