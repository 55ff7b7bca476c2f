Partial Module M_GC1211_R6
    ''' <summary>
    ''' Copies every imported setpoint from ParameterArray_GC1211_R6 into column 3 of table 0 of
    ''' frmMain.DataSet_string, then binds that table to the grid on frmFinalise. Returns True only
    ''' when every step ran. It returns False as soon as any step throws, and rows written before
    ''' that step keep their new values because nothing is undone.
    ''' </summary>
    Public Function PrepareDataTable_GC1211R6() As Boolean
        'Prepare DataTable with imported Setpoints
        Try
            'Floats need to be divided by the multiplicator factor

            'Create strings of variable character length
            Dim engineId As String = "ABC123DE4567"
            ' Only the length of this buffer matters. Each phone number loop below overwrites all ten
            ' positions, so the string must hold at least ten characters or Remove throws and the
            ' method returns False.
            Dim phoneNumber As String = "0000000000"
            ' Shared by the name loop and the three phone number loops. Each loop assigns it before use,
            ' so no character carries over from one loop to the next.
            Dim myaux_char As Char

            ' Column 3 holds the displayed value in every row. Rows are addressed by fixed
            ' position, so inserting or removing a row in the table shifts every index used in
            ' this method. Lines that pass the same second argument to GetStringFromInteger (151
            ' appears many times below) convert their raw value the same way.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(0, 0), 148)                          '5.11	Phase rotation	
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(1, 0), 170)                          '5.12	Rated Current	
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(2, 0), 151)                          '5.13	Voltage unit	
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(3, 0), 151)                          '5.14	Voltage generator connection type	
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(4, 0), 151)                          '5.15	Voltage Mains connection type	
            ' Scaled values divide the raw value in column 0 by the factor in column 5 of the same
            ' parameter row. For example, a raw 500 with a factor of 10 gives 50. The factor must
            ' be non-zero for the result to be a usable number.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(5, 0) / ParameterArray_GC1211_R6(5, 5))  '6.1	Nom Frequency	
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(6, 0), 151)                          '6.2	Nom voltage (U12)	
            ' The primary factor goes through GetStringFromInteger, while the secondary factor on
            ' the next line is scaled. The two are converted differently even though their names
            ' match.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(7, 0), 182)                          '6.3	Voltage factor primary	
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(8, 0) / ParameterArray_GC1211_R6(8, 5)) '6.4	Voltage factor secondary	
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(9, 0), 184)                         '6.5 Current factor primary	

            ' The parameter index keeps rising by one while the row index jumps from 11 to 52.
            ' Parameter order and row order are separate mappings, so both indices must be checked
            ' whenever an entry is moved.
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(10, 0), 153)                        '5.16	CB1 close time	
            ' The feedback value is scaled even though the close-time and open-relay entries
            ' beside it are converted with GetStringFromInteger. Each line fixes the treatment of
            ' one parameter, not of the whole breaker group.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(11, 0) / ParameterArray_GC1211_R6(11, 5))          '5.17	CB1 feedback	
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(12, 0), 151)                       '5.18	CB1 open relay	
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(13, 0), 153)                       '5.19	CB2 close time	
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(14, 0) / ParameterArray_GC1211_R6(14, 5))         '5.20	CB2 feedback	
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(15, 0), 151)                       '5.21	CB2 open relay	
            ' CB3 occupies rows 112 to 118 with seven entries, while CB1 and CB2 have three each.
            ' The extra pulse and delay values are all scaled.
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(16, 0), 151)                     '5.22	CB3 Control	
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(17, 0) / ParameterArray_GC1211_R6(17, 5))       '5.23	CB3 feedback feedback	
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(18, 0), 151)                     '5.24	CB3 open relay	
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(19, 0) / ParameterArray_GC1211_R6(19, 5))       '5.25	CB3 close pulse	
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(20, 0) / ParameterArray_GC1211_R6(20, 5))       '5.26	CB3 open pulse	
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(21, 0), 151)                     '5.27	CB3 vdc reset	
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(22, 0) / ParameterArray_GC1211_R6(22, 5))       '5.28	Feedback delay time

            ' CB4 takes rows 146 to 148 from parameters 23 to 25. Rows 119 to 145 are filled
            ' further down from much higher parameter indices.
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(23, 0), 153)                      '5.29	CB4 Control	
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(24, 0) / ParameterArray_GC1211_R6(24, 5))        '5.30	CB4 feedback	
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(25, 0), 151)                     '5.31   	CB4 open relay	

            ' Each group below starts with a row converted with 38. Next comes a row kept for an
            ' auxiliary input label (row 16 here, set near the end of the method), followed by the
            ' Breaker, Mode, Pick UP and Delay rows.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(26, 0), 38)

            ' Breaker, Mode and Pick UP use 166, 157 and 55 in all nine groups, and Delay is
            ' always scaled. The groups stay uniform only if all nine are changed together.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(27, 0), 166)                      '7.1.1 Breaker 			
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(28, 0), 157)                      '7.1.2 Mode			
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(29, 0), 55)                       '7.1.3 Pick UP			
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(30, 0) / ParameterArray_GC1211_R6(30, 5))     '7.1.4 Delay			

            ' Second group: the same pattern shifted by six rows. Row 21 holds the 38 entry, row
            ' 22 the label and rows 23 to 26 the values. The third and fourth groups start at rows
            ' 27 and 33.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(31, 0), 38)

            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(32, 0), 166)                      '7.2.2 Breaker 			
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(33, 0), 157)                      '7.2.3 Mode 			
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(34, 0), 55)                       '7.2.4 Pick UP 			
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(35, 0) / ParameterArray_GC1211_R6(35, 5))     '7.2.5 Delay 			

            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(36, 0), 38)

            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(37, 0), 166)                     '7.3.2	Breaker 			
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(38, 0), 157)                     '7.3.3	Mode 			
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(39, 0), 55)                      '7.3.4	Pick UP 			
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(40, 0) / ParameterArray_GC1211_R6(40, 5))    '7.3.5	Delay 			

            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(41, 0), 38)

            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(42, 0), 166)                     '7.4.2	Breaker 			
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(43, 0), 157)                     '7.4.3	Mode 			
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(44, 0), 55)                      '7.4.4	Pick UP 			
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(45, 0) / ParameterArray_GC1211_R6(45, 5))    '7.4.5	Delay 			

            ' The fifth group starts at row 39, with its label at row 40 and its values from row
            ' 41.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(46, 0), 38)


            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(47, 0), 166)                     '7.5.2 	Breaker 			
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(48, 0), 157)                     '7.5.3 	Mode 			
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(49, 0), 55)                      '7.5.4 	Pick UP 			
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(50, 0) / ParameterArray_GC1211_R6(50, 5))    '7.5.5 	Delay 			
            ' Only the fifth group has a sixth value row (Time class, converted with 56). Because
            ' of it, the sixth group starts at row 46 instead of 45 and its label sits at row 47.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(51, 0), 56)                      '7.5.6 	Time class 			

            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(52, 0), 38)


            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(53, 0), 166)                     '7.6.2 	Breaker 			
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(54, 0), 157)                     '7.6.3 	Mode 			
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(55, 0), 55)                      '7.6.4 	Pick UP 			
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(56, 0) / ParameterArray_GC1211_R6(56, 5))    '7.6.5 	Delay 			

            ' The CB1 group adds an opening-pulse row (75) before its 38 row. Its label therefore
            ' lands on row 77 and its values run from 78 to 81.
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(57, 0), 57)                      '7.7.1	CB1 opening pulse 			
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(58, 0), 38)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(59, 0), 166)                     '7.7.3 	CB1 Breaker 			
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(60, 0), 157)                     '7.7.4 	CB1 Mode 			
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(61, 0), 55)                      '7.7.5 	CB1 Pick UP 			
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(62, 0) / ParameterArray_GC1211_R6(62, 5))    '7.7.6 	CB1 Delay 			

            ' The CB2 group, rows 105 to 111, has the same layout as CB1 but converts its pulse
            ' row with 58. Its label row is 107.
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(63, 0), 58)                      '7.8.1	CB2 opening pulse 			
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(64, 0), 38)
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(65, 0), 166)                     '7.8.3 	CB2 Breaker 			
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(66, 0), 157)                     '7.8.4 	CB2 Mode 			
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(67, 0), 55)                      '7.8.5 	CB2 Pick UP 			
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(68, 0) / ParameterArray_GC1211_R6(68, 5))    '7.8.6 	CB2 Delay 			

            ' The CB3 group, rows 139 to 145, converts its pulse row with 80. Its label row is
            ' 141.
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(69, 0), 80)                      '7.9.1	CB3 opening pulse 			
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(70, 0), 38)
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(71, 0), 166)                     '7.9.3 	CB3 Breaker 			
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(72, 0), 157)                     '7.9.4 	CB3 Mode 			
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(73, 0), 55)                      '7.9.5 	CB3 Pick UP 			
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(74, 0) / ParameterArray_GC1211_R6(74, 5))    '7.9.6 	CB3 Delay 			

            ' Generator setpoints fill rows 55 to 74 from parameters 75 to 94, a fixed offset of
            ' 20 between parameter and row. All of them are scaled.
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(75, 0) / ParameterArray_GC1211_R6(75, 5))    '8.2.1 DG f>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(76, 0) / ParameterArray_GC1211_R6(76, 5))    '8.2.2 DG f<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(77, 0) / ParameterArray_GC1211_R6(77, 5))    '8.2.3 DG U>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(78, 0) / ParameterArray_GC1211_R6(78, 5))    '8.2.4 DG U<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(79, 0) / ParameterArray_GC1211_R6(79, 5))    '8.2.5 DG I>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(80, 0) / ParameterArray_GC1211_R6(80, 5))    '8.2.6 DG P>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(81, 0) / ParameterArray_GC1211_R6(81, 5))    '8.2.7 DG P<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(82, 0) / ParameterArray_GC1211_R6(82, 5))    '8.2.8 DG Q>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(83, 0) / ParameterArray_GC1211_R6(83, 5))    '8.2.9 DG Q<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(84, 0) / ParameterArray_GC1211_R6(84, 5))    '8.2.10 DG S>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(85, 0) / ParameterArray_GC1211_R6(85, 5))    '8.2.11 DG PF<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(86, 0) / ParameterArray_GC1211_R6(86, 5))    '8.2.12 DG Ufn>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(87, 0) / ParameterArray_GC1211_R6(87, 5))    '8.2.13 DG Ufn<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(88, 0) / ParameterArray_GC1211_R6(88, 5))    '8.2.14 DG U2>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(89, 0) / ParameterArray_GC1211_R6(89, 5))    '8.2.15 DG I2>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(90, 0) / ParameterArray_GC1211_R6(90, 5))    '8.2.16 DG doP/dt> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(91, 0) / ParameterArray_GC1211_R6(91, 5))    '8.2.17 DG U/f> (&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(92, 0) / ParameterArray_GC1211_R6(92, 5))    '8.2.18 DG IDMT IEC (&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(93, 0) / ParameterArray_GC1211_R6(93, 5))    '8.2.19 DG IDMT IEEE (&1) Setpoint 	
            ' Row 74 closes the generator block and is scaled like the rows above it.
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(94, 0) / ParameterArray_GC1211_R6(94, 5))


            ' The mains block mirrors the generator block. Parameters 95 to 114 go to rows 85 to
            ' 104, a fixed offset of 10.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(95, 0) / ParameterArray_GC1211_R6(95, 5))    '8.3.1 Mains f>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(96, 0) / ParameterArray_GC1211_R6(96, 5))    '8.3.2 Mains f<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(97, 0) / ParameterArray_GC1211_R6(97, 5))    '8.3.3 Mains U>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(98, 0) / ParameterArray_GC1211_R6(98, 5))    '8.3.4 Mains U<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(99, 0) / ParameterArray_GC1211_R6(99, 5))    '8.3.5 Mains I>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(100, 0) / ParameterArray_GC1211_R6(100, 5)) '8.3.6 Mains P>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(101, 0) / ParameterArray_GC1211_R6(101, 5)) '8.3.7 Mains P<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(102, 0) / ParameterArray_GC1211_R6(102, 5)) '8.3.8 Mains Q>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(103, 0) / ParameterArray_GC1211_R6(103, 5)) '8.3.9 Mains Q<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(104, 0) / ParameterArray_GC1211_R6(104, 5)) '8.3.10 Mains S>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(105, 0) / ParameterArray_GC1211_R6(105, 5)) '8.3.11 Mains PF<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(106, 0) / ParameterArray_GC1211_R6(106, 5)) '8.3.12 Mains Ufn>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(107, 0) / ParameterArray_GC1211_R6(107, 5)) '8.3.13 Mains Ufn<(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(108, 0) / ParameterArray_GC1211_R6(108, 5)) '8.3.14 Mains U2>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(109, 0) / ParameterArray_GC1211_R6(109, 5)) '8.3.15 Mains I2>(&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(110, 0) / ParameterArray_GC1211_R6(110, 5)) '8.3.16 Mains doP/dt> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(111, 0) / ParameterArray_GC1211_R6(111, 5)) '8.3.17 Mains U/f> (&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(112, 0) / ParameterArray_GC1211_R6(112, 5)) '8.3.18 Mains IDMT IEC (&1) Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(113, 0) / ParameterArray_GC1211_R6(113, 5)) '8.3.19 Mains IDMT IEEE (&1) Setpoint 	
            ' Last row of the mains block. Row 105 after it belongs to the CB2 group.
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(114, 0) / ParameterArray_GC1211_R6(114, 5))

            'Nominal settings due to limited screen size on GC1311 and GC901		
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(115, 0) / ParameterArray_GC1211_R6(115, 5)) '8.4.2 Nominal positive P(kW) 	
            ' Parameters 115 to 134 map to rows 119 to 138 with a fixed offset of 4, so parameter
            ' 116 goes to row 120. Every entry in this run is scaled.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(116, 0) / ParameterArray_GC1211_R6(116, 5)) '8.4.3 Nominal positive Q((k)VAr) 	
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(117, 0) / ParameterArray_GC1211_R6(117, 5)) '8.4.4 Nominal negative P(kW) 	
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(118, 0) / ParameterArray_GC1211_R6(118, 5)) '8.4.5 Nominal negative Q((k)VAr) 	

            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(119, 0) / ParameterArray_GC1211_R6(119, 5)) '8.4.6 Forward P> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(120, 0) / ParameterArray_GC1211_R6(120, 5)) '8.4.7 Forward P< Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(121, 0) / ParameterArray_GC1211_R6(121, 5)) '8.4.8 Forward Q> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(122, 0) / ParameterArray_GC1211_R6(122, 5)) '8.4.9 Forward Q< Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(123, 0) / ParameterArray_GC1211_R6(123, 5)) '8.4.10 Forward S> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(124, 0) / ParameterArray_GC1211_R6(124, 5)) '8.4.11 Forward PF< Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(125, 0) / ParameterArray_GC1211_R6(125, 5)) '8.4.12 Reverse P> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(126, 0) / ParameterArray_GC1211_R6(126, 5)) '8.4.13 Reverse P< Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(127, 0) / ParameterArray_GC1211_R6(127, 5)) '8.4.14 Reverse Q> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(128, 0) / ParameterArray_GC1211_R6(128, 5)) '8.4.15 Reverse Q< Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(129, 0) / ParameterArray_GC1211_R6(129, 5)) '8.4.16 Reverse S> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(130, 0) / ParameterArray_GC1211_R6(130, 5)) '8.4.17 Reverse PF< Setpoint 	
            ' Rows 135 to 138 keep the same offset and scaling. Row 139 after them opens the CB3
            ' group.
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(131, 0) / ParameterArray_GC1211_R6(131, 5))
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(132, 0) / ParameterArray_GC1211_R6(132, 5))
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(133, 0) / ParameterArray_GC1211_R6(133, 5))
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(134, 0) / ParameterArray_GC1211_R6(134, 5))

            ' The offset changes to 14 here. Parameters 135 to 154 fill rows 149 to 168, so
            ' parameter 140 goes to row 154.
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(135, 0) / ParameterArray_GC1211_R6(135, 5)) '8.5.2 Q > limit P1 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(136, 0) / ParameterArray_GC1211_R6(136, 5)) '8.5.3 P < limit Q1 Setpoint 	

            'Setpoints for EXCEL file for reporting purposes 
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(137, 0) / ParameterArray_GC1211_R6(137, 5)) '8.5.4 P = limit Q1 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(138, 0) / ParameterArray_GC1211_R6(138, 5)) '8.5.5 Q = limit P2 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(139, 0) / ParameterArray_GC1211_R6(139, 5)) '8.5.6 Q < limit Q1 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(140, 0) / ParameterArray_GC1211_R6(140, 5)) '8.5.7 P < limit Q2 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(141, 0) / ParameterArray_GC1211_R6(141, 5)) '8.5.8 P = limit Q2 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(142, 0) / ParameterArray_GC1211_R6(142, 5)) '8.5.9 Q = limit P3 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(143, 0) / ParameterArray_GC1211_R6(143, 5)) '8.5.10 Q < limit Q2 Setpoint 	

            'Setpoints for EXCEL file for reporting purposes 	
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(144, 0) / ParameterArray_GC1211_R6(144, 5)) '8.5.11 P > limit Q3 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(145, 0) / ParameterArray_GC1211_R6(145, 5)) '8.5.12 P = limit Q3 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(146, 0) / ParameterArray_GC1211_R6(146, 5)) '8.5.13 Q > limit P4 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(147, 0) / ParameterArray_GC1211_R6(147, 5)) '8.5.14 P > limit Q4 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(148, 0) / ParameterArray_GC1211_R6(148, 5)) '8.5.15 P = limit Q4 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(149, 0) / ParameterArray_GC1211_R6(149, 5)) '8.5.16 Q > limit P5 Setpoint 	

            'Setpoints for EXCEL file for reporting purposes			
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(150, 0) / ParameterArray_GC1211_R6(150, 5)) '8.5.17 P > limit Q5 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(151, 0) / ParameterArray_GC1211_R6(151, 5)) '8.5.18 P = limit Q5 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(152, 0) / ParameterArray_GC1211_R6(152, 5)) '8.5.19 Q > limit P6 Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(153, 0) / ParameterArray_GC1211_R6(153, 5)) '8.5.20 P > limit Q6 Setpoint 	

            'Setpoints for EXCEL file for reporting purposes			
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(154, 0) / ParameterArray_GC1211_R6(154, 5)) '8.5.21 P = limit Q6 Setpoint 	

            ' The parameter index jumps from 154 to 160 and the row index from 168 to 175. Rows
            ' 169 to 174 are not written anywhere in this method, so they keep whatever the table
            ' already held. From here to row 186, Control entries use 133 and Action entries use
            ' 167, alternating row by row.
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(160, 0), 133)                          '8.90.2.1 Q->P Control	
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(161, 0), 167)                          '8.90.2.2 Q/Ug> Action	
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(162, 0), 133)                          '8.90.2.3 Q/Ug< Control	
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(163, 0), 167)                          '8.90.2.4 Q/Ug< Action	
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(164, 0), 133)                          '8.90.2.5 U/Ig> Control	
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(165, 0), 167)                          '8.90.2.6 U/Ig> Action	
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(166, 0), 133)                          '8.90.2.7 U/Ig< Control	
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(167, 0), 167)                          '8.90.2.8 U/Ig< Action	
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(168, 0), 133)                          '8.90.2.9 P/Ubc> Control	
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(169, 0), 167)                          '8.90.2.10 P/Ubc> Action	
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(170, 0), 133)                          '8.90.2.11 P/Ubc< Control	
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(171, 0), 167)                          '8.90.2.12 P/Ubc< Action	
            ' Both cos phi values are scaled. From row 221 on, the row order no longer follows the
            ' parameter order.
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(172, 0) / ParameterArray_GC1211_R6(172, 5)) '8.90.2.13 cos phi>1 Setpoint (capacitive) 	
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(173, 0) / ParameterArray_GC1211_R6(173, 5)) '8.90.2.14 Cos phi Control Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(174, 0) / ParameterArray_GC1211_R6(174, 5)) '8.90.3 Q/Ug> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(175, 0) / ParameterArray_GC1211_R6(175, 5)) '8.90.4 Q/Ug< Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(176, 0) / ParameterArray_GC1211_R6(176, 5)) '8.90.5 U/Ig> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(177, 0) / ParameterArray_GC1211_R6(177, 5)) '8.90.6 U/Ig< Setpoint 	
            ' Parameter 178 goes back to row 189, which the four lines above skipped. Moving this
            ' line without its row index would put the cos phi setpoint into one of rows 190 to
            ' 193.
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(178, 0) / ParameterArray_GC1211_R6(178, 5)) '8.90.7 Cos phi Setpoint 	
            ' From here to the end of the scaled block, the row index equals the parameter index
            ' plus 15. For example, parameter 179 goes to row 194 and parameter 300 to row 315.
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(179, 0) / ParameterArray_GC1211_R6(179, 5)) '8.90.8 P/Ubc> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(180, 0) / ParameterArray_GC1211_R6(180, 5)) '8.90.9 P/Ubc< limit Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(181, 0) / ParameterArray_GC1211_R6(181, 5)) '8.90.10 P/Irms> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(182, 0) / ParameterArray_GC1211_R6(182, 5)) '8.90.11 P/Irms< Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(183, 0) / ParameterArray_GC1211_R6(183, 5)) '8.90.12 Q/Ug> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(184, 0) / ParameterArray_GC1211_R6(184, 5)) '8.90.13 Q/Ug< Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(185, 0) / ParameterArray_GC1211_R6(185, 5)) '8.90.14 V/f> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(186, 0) / ParameterArray_GC1211_R6(186, 5)) '8.90.15 V/f< Setpoint 	
            ' The RoCoF type uses 168, like every response-characteristics row further down.
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(187, 0), 168)                         '8.90.16 RoCoF Type	

            'Nominal setting due to the multiplication by 100 of settings 8.90.17.2 to 8.90.17.5	
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToString((ParameterArray_GC1211_R6(188, 0) + 1) * 2)                       '8.90.17.1 Load averaging time 	
            ' The load averaging time just above is not divided by its factor. It is computed as
            ' (raw + 1) * 2 and stored as text, so a raw 4 gives "10" and a raw 0 gives "2".
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(189, 0), 146)                         '8.90.17.2 Rep Low current mode 	
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(190, 0) / ParameterArray_GC1211_R6(190, 5)) '8.90.17.3 Low current relay setpoint 	
            ' Unlike its neighbours, this quotient is stored as text. Convert.ToString formats it
            ' with the current culture, so 15 / 10 shows as "1.5" or "1,5" depending on the
            ' machine.
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToString(ParameterArray_GC1211_R6(191, 0) / ParameterArray_GC1211_R6(191, 5)) '8.90.17.4 Low current relay timer 	
            ' Similar names do not imply the same conversion: f>P Control uses 151 while f>P
            ' Action uses 153. Keep each line's number as it stands when rows are reordered.
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(192, 0), 151)                          '8.90.18.1 f>P Control	
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(193, 0), 153)                          '8.90.18.2 f>P Action	
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(194, 0), 168)                          '8.90.18.3 f>P Response characteristics	
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(195, 0) / ParameterArray_GC1211_R6(195, 5)) '8.90.18.4 f>P Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(196, 0), 168)                          '8.90.18.5 f<P Response characteristics	
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(197, 0) / ParameterArray_GC1211_R6(197, 5)) '8.90.18.6 f<P Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(198, 0), 168)                          '8.90.18.7 U<Q+E Response characteristics	
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(199, 0) / ParameterArray_GC1211_R6(199, 5)) '8.90.18.8 U<Q+E Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(200, 0), 168)                          '8.90.18.9 U>Q-E Response characteristics	
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(201, 0) / ParameterArray_GC1211_R6(201, 5)) '8.90.18.10 U>Q-E Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(202, 0), 168)                          '8.90.18.11 f<QU Response characteristics	
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(203, 0) / ParameterArray_GC1211_R6(203, 5)) '8.90.18.12 f<QU Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(204, 0), 168)                          '8.90.18.13 f>QU Response characteristics	
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(205, 0) / ParameterArray_GC1211_R6(205, 5)) '8.90.18.14 f>QU Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(206, 0), 168)                          '8.90.18.15 QUf< Response characteristics	
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(207, 0) / ParameterArray_GC1211_R6(207, 5)) '8.90.18.16 QUf< Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(208, 0), 168)                          '8.90.18.17 QUf> Response characteristics	
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(209, 0) / ParameterArray_GC1211_R6(209, 5)) '8.90.18.18 QUf> Setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(210, 0) / ParameterArray_GC1211_R6(210, 5)) '8.90.18.19 Ramp up speed 	
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(211, 0) / ParameterArray_GC1211_R6(211, 5)) '8.90.18.20 Ramp down speed 	
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(212, 0) / ParameterArray_GC1211_R6(212, 5)) '8.90.18.21 Freeze delay time 	
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(213, 0) / ParameterArray_GC1211_R6(213, 5)) '8.90.18.22 Setpoint return speed 	

            ' Control and Action of the mains vector shift both use 154.
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(214, 0), 154)                         '8.90.19 Vector shift MAINS Control	
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(215, 0), 154)                         '8.90.20 Vector shift MAINS Action	
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(216, 0) / ParameterArray_GC1211_R6(216, 5)) '8.90.21 Vector shift MAINS Setpoint>	
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(217, 0) / ParameterArray_GC1211_R6(217, 5)) '8.90.22 Vector shift MAINS Setpoint<	
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(218, 0) / ParameterArray_GC1211_R6(218, 5)) '8.90.23 Vector shift MAINS High pass filter	
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(219, 0) / ParameterArray_GC1211_R6(219, 5)) '8.90.24 Vector shift MAINS Current setpoint	
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(220, 0) / ParameterArray_GC1211_R6(220, 5)) '8.90.25 Vector shift MAINS Delay	
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(221, 0), 153)                         '8.90.26 U2> Control	
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(222, 0), 146)                         '8.90.27 D+ Control	
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(223, 0) / ParameterArray_GC1211_R6(223, 5)) '8.90.28 D+ Setpoint	
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(224, 0), 151)                         '8.90.29 D-> Control	
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(225, 0), 156)                         '8.90.30 D-> Action	
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(226, 0), 151)                         '8.90.31 R->X Control	
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(227, 0) / ParameterArray_GC1211_R6(227, 5)) '8.90.32 Reactive current gain 	
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(228, 0) / ParameterArray_GC1211_R6(228, 5)) '8.90.33 R->X Reactive current limit 	
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(229, 0), 151)                         '8.90.34 X->R Control	
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(230, 0) / ParameterArray_GC1211_R6(230, 5)) '8.90.35 X->R Active current gain 	
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(231, 0) / ParameterArray_GC1211_R6(231, 5)) '8.90.36 X->R Active current limit 	
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(232, 0), 151)                         '8.90.37 LVRTRecoveryDstrb Control	
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(233, 0) / ParameterArray_GC1211_R6(233, 5)) '8.90.38 LVRTRecoveryDstrb Setpoint longest	
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(234, 0) / ParameterArray_GC1211_R6(234, 5)) '8.90.39 LVRTRecoveryDstrb Setpoint shortest	
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(235, 0), 151)                         '8.90.40 U2inc Control	
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(236, 0) / ParameterArray_GC1211_R6(236, 5)) '8.90.41 U2inc Setpoint longest	
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(237, 0) / ParameterArray_GC1211_R6(237, 5)) '8.90.42 U2inc Setpoint shortest	
            ' The LVRT reset delay is stored as the plain text of the raw value. Column 5 is not
            ' read, so no factor applies.
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToString(ParameterArray_GC1211_R6(238, 0))                                 '8.90.43 LVRTReset delay	
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(239, 0), 151)                         '8.90.44 Rpr control	
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(240, 0) / ParameterArray_GC1211_R6(240, 5)) '8.90.45 Rpr setpoint 	
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(241, 0), 151)                         '8.90.46 Xpr Control	
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(242, 0), 151)                         '8.90.47 U2>Q U2> Control	
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(243, 0) / ParameterArray_GC1211_R6(243, 5)) '8.90.48 U2>Q+E Setpoint longest	
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(244, 0) / ParameterArray_GC1211_R6(244, 5)) '8.90.49 U2>Q-E Setpoint shortest	
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(245, 0) / ParameterArray_GC1211_R6(245, 5)) '8.90.50 U2>QE Setpoint level	
            ' The grid feeding mode is the only entry converted with 174.
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(246, 0), 174)                         '8.90.51 Grid feeding mode	
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(247, 0) / ParameterArray_GC1211_R6(247, 5)) '8.90.52 Active Prioritycurrent limit 	
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(248, 0) / ParameterArray_GC1211_R6(248, 5)) '8.90.53 Reactive Priority current limit 	
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(249, 0), 151)                         '8.90.54 U2 window control	
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(250, 0) / ParameterArray_GC1211_R6(250, 5)) '8.90.55 Lower limit window 	
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(251, 0) / ParameterArray_GC1211_R6(251, 5)) '8.90.56 Upper limit window 	
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(252, 0) / ParameterArray_GC1211_R6(252, 5)) '8.90.57 U2 window return hysteresis  	
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(253, 0) / ParameterArray_GC1211_R6(253, 5)) '8.90.58 U2 window return time  	
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(254, 0), 153)                         '8.90.59 I2 window control	
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(255, 0) / ParameterArray_GC1211_R6(255, 5)) '8.90.60 I2 window limit 	
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(256, 0) / ParameterArray_GC1211_R6(256, 5)) '8.90.61 I2 window hysteresis 	
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(257, 0), 153)                         '8.90.62 S1 window control	
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(258, 0) / ParameterArray_GC1211_R6(258, 5)) '8.90.63 S1 window limit 	
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(259, 0) / ParameterArray_GC1211_R6(259, 5)) '8.90.64 S1 window hysteresis 	
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(260, 0), 153)                         '8.90.65 S2 window control	
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(261, 0) / ParameterArray_GC1211_R6(261, 5)) '8.90.66 S2 window limit 	
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(262, 0) / ParameterArray_GC1211_R6(262, 5)) '8.90.67 S2 window hysteresis 	
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(263, 0) / ParameterArray_GC1211_R6(263, 5)) '8.90.68 Reconnection delay 	
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(264, 0), 151)                         '8.90.69.1 Q control	
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(265, 0) / ParameterArray_GC1211_R6(265, 5)) '8.90.69.2 Q constant 	
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(266, 0), 155)                         '8.90.70.1 f(w) Control Rise	
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(267, 0) / ParameterArray_GC1211_R6(267, 5)) '8.90.70.2 f(w) Deadband Rise	
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(268, 0), 155)                         '8.90.70.3 f(w) Control Fall	
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(269, 0) / ParameterArray_GC1211_R6(269, 5)) '8.90.70.4 f(w) Deadband Fall	
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(270, 0), 155)                         '8.90.70.5 f(w) Control steady	
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(271, 0) / ParameterArray_GC1211_R6(271, 5)) '8.90.70.6 f(w) Setpoint 	
            ' The f(w) time is passed through as an unscaled number, unlike the scaled f(w)
            ' setpoint above it.
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(272, 0))                                 '8.90.70.7 f(w) Time 	
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(273, 0), 171)                         '8.90.71 Negative sequence angle control	
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = GetStringFromInteger(ParameterArray_GC1211_R6(274, 0), 185)                         '8.91.1 Heating control	
            ' This entry and the 8.91 entries after it, up to row 294, are raw numbers. Column 5
            ' is not read for any of them.
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(275, 0))                                 '8.91.2 Heating setpoint	
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(276, 0))                                 '8.91.3 Heating temp condition	
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(277, 0))                                 '8.91.4 ndGenStOh setpoint	
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(278, 0))                                 '8.91.5 m Fuel comp control	
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(279, 0))                                 '8.91.6 Auto disable control	
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(280, 0) / ParameterArray_GC1211_R6(280, 5)) '8.92 Overload protection cos 	
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(281, 0) / ParameterArray_GC1211_R6(281, 5)) '8.92 Overload protection sin 	

            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(282, 0) / ParameterArray_GC1211_R6(282, 5)) '8.92 Overload protection ReChaSi 	
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(283, 0) / ParameterArray_GC1211_R6(283, 5)) '8.92 Overload protection ReChaOff 	
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(284, 0) / ParameterArray_GC1211_R6(284, 5)) '8.92 Overload protection VibrConf1 	
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(285, 0) / ParameterArray_GC1211_R6(285, 5)) '8.92 Overload protection VibrConf2 	
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(286, 0) / ParameterArray_GC1211_R6(286, 5)) '8.92 Overload protection VibrConf3 	
            ' The activation time is the only unscaled entry in the overload block. Every other
            ' entry there divides by its factor.
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(287, 0))                                 '8.92 Overload protection Activation Time 	
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(288, 0) / ParameterArray_GC1211_R6(288, 5)) '8.92 Overload protection CrnkConf1 	
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(289, 0) / ParameterArray_GC1211_R6(289, 5)) '8.92 Overload protection CrnkConf2 	
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(290, 0) / ParameterArray_GC1211_R6(290, 5)) '8.92 Overload protection CrnkConf3 	
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(291, 0) / ParameterArray_GC1211_R6(291, 5)) '8.92 Overload protection TrmblReChaSi 	
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(292, 0) / ParameterArray_GC1211_R6(292, 5)) '8.92 Overload protection TrmblReChaOff 	
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(293, 0) / ParameterArray_GC1211_R6(293, 5)) '8.92 Overload protection TrmblVibrConf1 	
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(294, 0) / ParameterArray_GC1211_R6(294, 5)) '8.92 Overload protection TrmblVibrConf2 	
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(295, 0) / ParameterArray_GC1211_R6(295, 5)) '8.92 Overload protection TrmblVibrConf3 	
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(296, 0) / ParameterArray_GC1211_R6(296, 5)) '8.92 Overload protection TrmblCrnkConf4 	
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(297, 0) / ParameterArray_GC1211_R6(297, 5)) '8.92 Overload protection TrmblCrnkReChaSi 	
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(298, 0) / ParameterArray_GC1211_R6(298, 5)) '8.92 Overload protection TrmblCrnkReChaOff 	
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(299, 0) / ParameterArray_GC1211_R6(299, 5)) '8.92 Overload protection MtrncVibrConf1 	
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(ParameterArray_GC1211_R6(300, 0) / ParameterArray_GC1211_R6(300, 5)) '8.92 Overload protection MtrncVibrConf2 	

            ' Device name: parameters 301 to 312 each hold one character code. The starting string
            ' only provides twelve positions for Remove and Insert to replace. Each pass keeps the
            ' length at twelve, so the loop bound of 11 and the buffer length must stay matched.
            Dim i As Integer
            For i = 0 To 11
                ' Convert.ToChar treats the value as a character code, so 65 becomes 'A'. A value
                ' that cannot become a Char throws. The method then returns False, and the name,
                ' phone number and label rows and the grid binding are all skipped.
                myaux_char = Convert.ToChar(ParameterArray_GC1211_R6(301 + i, 0))
                ' Remove followed by Insert at the same index replaces exactly one character.
                ' Strings are immutable, so each step builds a new string that is assigned back to
                ' the variable.
                engineId = engineId.Remove(i, 1)
                engineId = engineId.Insert(i, myaux_char)
            Next
            ' Written only after all twelve characters are in place. If the loop throws, row 6
            ' keeps its previous value.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = engineId


            ' Three phone numbers follow, each built from ten consecutive parameters: 313 to 322 go into
            ' row 12, 323 to 332 into row 13, and 333 to 342 into row 14.
            Dim h As Integer
            For h = 0 To 9
                ' Unlike the name, each phone number parameter is turned into its decimal text and only
                ' the first character is kept, so single digits are expected. A 7 gives '7', but
                ' 12 gives '1' and -3 gives '-'.
                myaux_char = CChar(Convert.ToString(ParameterArray_GC1211_R6(313 + h, 0)))
                phoneNumber = phoneNumber.Remove(h, 1)
                phoneNumber = phoneNumber.Insert(h, myaux_char)
            Next
            ' The row keeps the string it receives here. The next loop builds new strings through
            ' Remove and Insert, so this row keeps the first number even though phoneNumber is
            ' reused.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = phoneNumber

            ' All ten positions are overwritten, so nothing of the first number survives into the
            ' second.
            Dim z As Integer
            For z = 0 To 9
                myaux_char = CChar(Convert.ToString(ParameterArray_GC1211_R6(323 + z, 0)))
                phoneNumber = phoneNumber.Remove(z, 1)
                phoneNumber = phoneNumber.Insert(z, myaux_char)
            Next
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = phoneNumber

            ' The third number is built the same way and is written only after the second is already
            ' stored in row 13.
            Dim z1 As Integer
            For z1 = 0 To 9
                myaux_char = CChar(Convert.ToString(ParameterArray_GC1211_R6(333 + z1, 0)))
                phoneNumber = phoneNumber.Remove(z1, 1)
                phoneNumber = phoneNumber.Insert(z1, myaux_char)
            Next
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = phoneNumber

            ' Each label row sits just before its group of values: rows 16, 22, 28, 34 and 40 for
            ' the first five groups, 47 for the sixth, and 77, 107 and 141 for the CB1, CB2 and
            ' CB3 groups. Aux_Inputs_Strings must have at least ten entries, or the access throws
            ' and the method returns False.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Aux_Inputs_Strings(8)
            ' The tenth label goes to row 0, the first row of the table, not after row 141.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(9)

            ' The grid is bound only after every row is filled. If any earlier step throws, this
            ' line is skipped and the grid keeps whatever it showed before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is discarded, so the caller learns only that something failed, not
            ' which row. Rows already filled stay filled.
            Return False
        End Try
        ' Reached only when every assignment and the grid binding succeeded.
        Return True
    End Function

End Module
