Imports System.Drawing.Drawing2D
Imports PririDor_Smart_Parameter_2

Partial Public Class GC1213R1

    ''' <summary>
    ''' Writes column 3 of the first table in frmMain.DataSet_string from ParameterArrayGC1213_R1,
    ''' then binds that table to the finalise grid. Returns True only when every write succeeded.
    ''' Any exception ends the fill early and returns False. Rows written before the failure keep
    ''' their new values, and the grid is not rebound.
    ''' </summary>
    Public Function PrepareDataTable_GC1213R1() As Boolean

        ' The table needs at least 287 rows, since row 286 is the highest written. The parameter
        ' array needs at least 315 rows and a column 5. A shorter table or array throws, and the
        ' method returns False.
        Try
            ' digit_c is shared by all four serial loops. Each pass assigns it before Insert reads
            ' it, so no character from one loop can leak into the next, and nothing reads it
            ' outside the loops.
            Dim digit_c As Char
            ' Holds the generator serial. It is built only by the first loop and read once more,
            ' when it is written to row 6. Nothing else in this method uses it.
            Dim Generatorserial As String
            ' .NET strings are immutable, so each Remove or Insert returns a new string and the
            ' table cell keeps the one it was given. Row 12 therefore keeps the first engine
            ' serial even after the second loop reassigns this variable, and the same holds for
            ' row 13.
            Dim MDECserial As String


            ' Only the length of this text matters. The loop below replaces all 12 characters in
            ' place, and Remove(j, 1) needs the string to be at least j + 1 long. Keep it 12
            ' characters while the loop runs 0 to 11.
            Generatorserial = "ABC123DE4567"
            ' Ten characters, one per serial position. The same variable is reused for all three
            ' engine serials. Each loop overwrites all ten positions, so nothing from the previous
            ' serial is left behind as long as the loops still run 0 to 9.
            MDECserial = "0000000000"

            ' Fill the data-table with the parameter values -------
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' General Settings
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(0, 0), 148)
            ' Option rows pass the stored integer and a list number to GetStringFromInteger. Keep
            ' each list number paired with its parameter when rows are moved or reordered.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(1, 0), 170)
            ' Rows 3 to 5 read parameters 2 to 4 in order and all pass list 151. Only the
            ' parameter index changes from line to line. Up to row 5 each row index is one above
            ' its parameter index.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(2, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(3, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(4, 0), 151)
            ' Scaled rows divide column 0 by the divisor in column 5. VB's / always yields a
            ' Double, so 2305 with a divisor of 10 becomes 230.5 rather than 230. Column 5 must
            ' not be 0 for any parameter read this way.
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = ParameterArrayGC1213_R1(5, 0) / ParameterArrayGC1213_R1(5, 5)
            ' From row 7 to row 9 the row index is two above the parameter (rows 7, 8, 9 take
            ' parameters 5, 6, 7). Row 6 is skipped here because the generator serial built from
            ' parameters 273 to 284 is written there after all the scalar rows.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(6, 0), 151)
            ' List 182 is passed only by this row in this method, so a change to it affects row 9
            ' alone.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(7, 0), 182)
            ' This row index comes from NumberOfAuxiliaryStings, as does the parameter index read
            ' for row 52 just below. Changing that value moves both this write and the parameter
            ' shown in row 52.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = ParameterArrayGC1213_R1(8, 0) / ParameterArrayGC1213_R1(8, 5)
            ' Row 11 reads parameter 9 with list 184, the only use of that list here. No fixed
            ' index in this method writes row 10 or reads parameter 10. Those are reached only
            ' through the NumberOfAuxiliaryStings index above and the one in row 52.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(9, 0), 184)

            ' Breaker &  FLS settings
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(NumberOfAuxiliaryStings, 0), 153)
            ' The Breaker rows 52 to 54 run option, scaled value, option, with lists 153 and then
            ' 151. The Mains OK rows 82 to 84 repeat exactly this shape and these lists from
            ' parameters 13 to 15.
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = ParameterArrayGC1213_R1(11, 0) / ParameterArrayGC1213_R1(11, 5)
            ' Row 54 closes the Breaker trio. Row 55 is filled much later, from parameter 67, so
            ' table order and write order diverge from here on.
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(12, 0), 151)

            'Mains OK settings
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(13, 0), 153)
            ' In the Mains OK trio each row index is the parameter index plus 69, so parameter 14
            ' lands in row 83. As in row 53, the middle value is divided by its column 5.
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = ParameterArrayGC1213_R1(14, 0) / ParameterArrayGC1213_R1(14, 5)
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(15, 0), 151)

            'Power export
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(16, 0), 151)
            ' Power export rows 112 to 118 take parameters 16 to 22, so each row index is the
            ' parameter index plus 96. Rows 112, 114 and 117 use list 151, and the other four rows
            ' (113, 115, 116, 118) are scaled by column 5.
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = ParameterArrayGC1213_R1(17, 0) / ParameterArrayGC1213_R1(17, 5)
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(18, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = ParameterArrayGC1213_R1(19, 0) / ParameterArrayGC1213_R1(19, 5)
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = ParameterArrayGC1213_R1(20, 0) / ParameterArrayGC1213_R1(20, 5)
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(21, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = ParameterArrayGC1213_R1(22, 0) / ParameterArrayGC1213_R1(22, 5)

            'Fuel analog pipe
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(23, 0), 153)

            ' Aux. input 
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(24, 0), 35)
            ' Each auxiliary input uses five parameters spread over six rows; here parameters 24
            ' to 28 go to rows 15 and 17 to 20. The skipped row (16 for this input) is left for
            ' the input's description, which is filled from Aux_Inputs_Strings at the end.
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(25, 0), 166)
            ' Every auxiliary input passes its lists in the same order: list 35 on its first row,
            ' then 166, 154 and 55, then one scaled row. Keeping that order is what leaves the
            ' first row plus one free for the description.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(26, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(27, 0), 55)
            ' Row 20 is the scaled last row of input 1, from parameter 28. Input 2 starts on the
            ' next line at row 21.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = ParameterArrayGC1213_R1(28, 0) / ParameterArrayGC1213_R1(28, 5)
            ' Input 2 takes parameters 29 to 33 into rows 21 and 23 to 26, with row 22 left free.
            ' Through input 5, each block starts six rows and five parameters after the one before
            ' it.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(29, 0), 35)
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(30, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(31, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(32, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = ParameterArrayGC1213_R1(33, 0) / ParameterArrayGC1213_R1(33, 5)
            ' Input 3 takes parameters 34 to 38 into rows 27 and 29 to 32, leaving row 28 free.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(34, 0), 35)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(35, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(36, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(37, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = ParameterArrayGC1213_R1(38, 0) / ParameterArrayGC1213_R1(38, 5)
            ' Input 4 takes parameters 39 to 43 into rows 33 and 35 to 38, leaving row 34 free.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(39, 0), 35)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(40, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(41, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(42, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = ParameterArrayGC1213_R1(43, 0) / ParameterArrayGC1213_R1(43, 5)
            ' Input 5 takes parameters 44 to 48 into rows 39 and 41 to 44, leaving row 40 free.
            ' The regular six-row step ends after row 44, because row 45 takes the single
            ' parameter 49.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(44, 0), 35)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(45, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(46, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(47, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = ParameterArrayGC1213_R1(48, 0) / ParameterArrayGC1213_R1(48, 5)
            ' Parameter 49 sits between two input blocks and has its own list (56). Parameters 55
            ' and 61 below do the same with lists 57 and 58. Each one shifts the following input
            ' block by one parameter, so input 6 starts at 50.
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(49, 0), 56)
            ' Input 6 takes parameters 50 to 54 into rows 46 and 48 to 51, leaving row 47 free.
            ' Its scaled row 51 sits directly before the Breaker row 52.
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(50, 0), 35)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(51, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(52, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(53, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = ParameterArrayGC1213_R1(54, 0) / ParameterArrayGC1213_R1(54, 5)
            ' Parameter 55 with list 57 goes to row 75, right after row 74, the end of the run
            ' filled from parameters 67 to 86. Input 7 then takes parameters 56 to 60 into rows 76
            ' and 78 to 81, leaving row 77 free.
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(55, 0), 57)
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(56, 0), 35)
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(57, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(58, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(59, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = ParameterArrayGC1213_R1(60, 0) / ParameterArrayGC1213_R1(60, 5)
            ' Parameter 61 with list 58 goes to row 105, right after row 104. Input 8 then takes
            ' parameters 62 to 66 into rows 106 and 108 to 111, leaving row 107 free, just ahead
            ' of the Power export rows that start at 112.
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(61, 0), 58)
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(62, 0), 35)
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(63, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(64, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(65, 0), 55)
            ' Parameter 66 is the last one read for the auxiliary inputs. Parameter 67 continues
            ' at row 55, filling the gap between the Breaker row 54 and row 75.
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = ParameterArrayGC1213_R1(66, 0) / ParameterArrayGC1213_R1(66, 5)

            'Inverse Time Overcurrent
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = ParameterArrayGC1213_R1(67, 0) / ParameterArrayGC1213_R1(67, 5)
            ' Rows 55 to 74 take parameters 67 to 86 with no gap, so each row index is the
            ' parameter index minus 12. Every row in this run is divided by column 5.
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = ParameterArrayGC1213_R1(68, 0) / ParameterArrayGC1213_R1(68, 5)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = ParameterArrayGC1213_R1(69, 0) / ParameterArrayGC1213_R1(69, 5)
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = ParameterArrayGC1213_R1(70, 0) / ParameterArrayGC1213_R1(70, 5)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = ParameterArrayGC1213_R1(71, 0) / ParameterArrayGC1213_R1(71, 5)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = ParameterArrayGC1213_R1(72, 0) / ParameterArrayGC1213_R1(72, 5)
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = ParameterArrayGC1213_R1(73, 0) / ParameterArrayGC1213_R1(73, 5)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = ParameterArrayGC1213_R1(74, 0) / ParameterArrayGC1213_R1(74, 5)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = ParameterArrayGC1213_R1(75, 0) / ParameterArrayGC1213_R1(75, 5)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = ParameterArrayGC1213_R1(76, 0) / ParameterArrayGC1213_R1(76, 5)
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = ParameterArrayGC1213_R1(77, 0) / ParameterArrayGC1213_R1(77, 5)
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = ParameterArrayGC1213_R1(78, 0) / ParameterArrayGC1213_R1(78, 5)
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = ParameterArrayGC1213_R1(79, 0) / ParameterArrayGC1213_R1(79, 5)
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = ParameterArrayGC1213_R1(80, 0) / ParameterArrayGC1213_R1(80, 5)
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = ParameterArrayGC1213_R1(81, 0) / ParameterArrayGC1213_R1(81, 5)
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = ParameterArrayGC1213_R1(82, 0) / ParameterArrayGC1213_R1(82, 5)
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = ParameterArrayGC1213_R1(83, 0) / ParameterArrayGC1213_R1(83, 5)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = ParameterArrayGC1213_R1(84, 0) / ParameterArrayGC1213_R1(84, 5)
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = ParameterArrayGC1213_R1(85, 0) / ParameterArrayGC1213_R1(85, 5)
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = ParameterArrayGC1213_R1(86, 0) / ParameterArrayGC1213_R1(86, 5)
            ' Table rows jump from 74 to 85 here, and again from 104 to 119 further down, past the
            ' rows used by the auxiliary-input, Mains OK and Power export blocks. The parameter
            ' index keeps counting without a gap.
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = ParameterArrayGC1213_R1(87, 0) / ParameterArrayGC1213_R1(87, 5)
            ' Rows 85 to 104 take parameters 87 to 106, so here each row index is the parameter
            ' index minus 2. For example, parameter 100 lands in row 98.
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = ParameterArrayGC1213_R1(88, 0) / ParameterArrayGC1213_R1(88, 5)
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = ParameterArrayGC1213_R1(89, 0) / ParameterArrayGC1213_R1(89, 5)
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = ParameterArrayGC1213_R1(90, 0) / ParameterArrayGC1213_R1(90, 5)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = ParameterArrayGC1213_R1(91, 0) / ParameterArrayGC1213_R1(91, 5)
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = ParameterArrayGC1213_R1(92, 0) / ParameterArrayGC1213_R1(92, 5)
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = ParameterArrayGC1213_R1(93, 0) / ParameterArrayGC1213_R1(93, 5)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = ParameterArrayGC1213_R1(94, 0) / ParameterArrayGC1213_R1(94, 5)
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = ParameterArrayGC1213_R1(95, 0) / ParameterArrayGC1213_R1(95, 5)
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = ParameterArrayGC1213_R1(96, 0) / ParameterArrayGC1213_R1(96, 5)
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = ParameterArrayGC1213_R1(97, 0) / ParameterArrayGC1213_R1(97, 5)
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = ParameterArrayGC1213_R1(98, 0) / ParameterArrayGC1213_R1(98, 5)
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = ParameterArrayGC1213_R1(99, 0) / ParameterArrayGC1213_R1(99, 5)
            ' Worked example: if parameter 100 holds 2500 in column 0 and 100 in column 5, row 98
            ' receives 25. If column 5 held 1000, the row would receive 2.5.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = ParameterArrayGC1213_R1(100, 0) / ParameterArrayGC1213_R1(100, 5)
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = ParameterArrayGC1213_R1(101, 0) / ParameterArrayGC1213_R1(101, 5)
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = ParameterArrayGC1213_R1(102, 0) / ParameterArrayGC1213_R1(102, 5)
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = ParameterArrayGC1213_R1(103, 0) / ParameterArrayGC1213_R1(103, 5)
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = ParameterArrayGC1213_R1(104, 0) / ParameterArrayGC1213_R1(104, 5)
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = ParameterArrayGC1213_R1(105, 0) / ParameterArrayGC1213_R1(105, 5)
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = ParameterArrayGC1213_R1(106, 0) / ParameterArrayGC1213_R1(106, 5)
            ' Rows 119 to 138 take parameters 107 to 126, so here each row index is the parameter
            ' index plus 12.
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = ParameterArrayGC1213_R1(107, 0) / ParameterArrayGC1213_R1(107, 5)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = ParameterArrayGC1213_R1(108, 0) / ParameterArrayGC1213_R1(108, 5)
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = ParameterArrayGC1213_R1(109, 0) / ParameterArrayGC1213_R1(109, 5)
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = ParameterArrayGC1213_R1(110, 0) / ParameterArrayGC1213_R1(110, 5)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = ParameterArrayGC1213_R1(111, 0) / ParameterArrayGC1213_R1(111, 5)
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = ParameterArrayGC1213_R1(112, 0) / ParameterArrayGC1213_R1(112, 5)
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = ParameterArrayGC1213_R1(113, 0) / ParameterArrayGC1213_R1(113, 5)
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = ParameterArrayGC1213_R1(114, 0) / ParameterArrayGC1213_R1(114, 5)
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = ParameterArrayGC1213_R1(115, 0) / ParameterArrayGC1213_R1(115, 5)
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = ParameterArrayGC1213_R1(116, 0) / ParameterArrayGC1213_R1(116, 5)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = ParameterArrayGC1213_R1(117, 0) / ParameterArrayGC1213_R1(117, 5)
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = ParameterArrayGC1213_R1(118, 0) / ParameterArrayGC1213_R1(118, 5)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = ParameterArrayGC1213_R1(119, 0) / ParameterArrayGC1213_R1(119, 5)
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = ParameterArrayGC1213_R1(120, 0) / ParameterArrayGC1213_R1(120, 5)
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = ParameterArrayGC1213_R1(121, 0) / ParameterArrayGC1213_R1(121, 5)
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = ParameterArrayGC1213_R1(122, 0) / ParameterArrayGC1213_R1(122, 5)
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = ParameterArrayGC1213_R1(123, 0) / ParameterArrayGC1213_R1(123, 5)
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = ParameterArrayGC1213_R1(124, 0) / ParameterArrayGC1213_R1(124, 5)
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = ParameterArrayGC1213_R1(125, 0) / ParameterArrayGC1213_R1(125, 5)
            ' Row 138 ends this run. Row 139 was written earlier from parameter 23, and this
            ' method never writes rows 140 to 144, so they keep whatever the table already held.
            ' The next write in parameter order goes to row 146.
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = ParameterArrayGC1213_R1(126, 0) / ParameterArrayGC1213_R1(126, 5)

            'CT ratio instantaneous
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(132, 0), 129)
            ' Parameters 127 to 131 are not read by this method; this block resumes at 132. Option
            ' rows here alternate between lists 129 and 167.
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(133, 0), 167)
            ' From row 146 to row 159 each row index is the parameter index plus 14. Parameters
            ' 132 to 143 form six option pairs before the two scaled rows that close the block.
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(134, 0), 129)
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(135, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(136, 0), 129)
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(137, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(138, 0), 129)
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(139, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(140, 0), 129)
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(141, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(142, 0), 129)
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(143, 0), 167)
            ' Rows 158 and 159, from parameters 144 and 145, are the only scaled rows between rows
            ' 146 and 159.
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = ParameterArrayGC1213_R1(144, 0) / ParameterArrayGC1213_R1(144, 5)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = ParameterArrayGC1213_R1(145, 0) / ParameterArrayGC1213_R1(145, 5)

            'Definite time overcurrent
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = ParameterArrayGC1213_R1(146, 0) / ParameterArrayGC1213_R1(146, 5)
            ' Rows 161 to 164 take parameters 146 to 149, so here the row index is the parameter
            ' index plus 15, one more than in the block before. Row 160 is filled from parameter
            ' 150 a few lines down.
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = ParameterArrayGC1213_R1(147, 0) / ParameterArrayGC1213_R1(147, 5)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = ParameterArrayGC1213_R1(148, 0) / ParameterArrayGC1213_R1(148, 5)
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = ParameterArrayGC1213_R1(149, 0) / ParameterArrayGC1213_R1(149, 5)
            ' Row 160 is written out of sequence from parameter 150, between rows 164 and 165.
            ' Table order and parameter order differ here, so match rows by index, not by position
            ' in this list.
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = ParameterArrayGC1213_R1(150, 0) / ParameterArrayGC1213_R1(150, 5)
            ' From this row down to row 286, each write lands in the row given by the parameter
            ' index plus 14. That gives a quick check: parameter 200 must land in row 214, and
            ' parameter 272 in row 286.
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = ParameterArrayGC1213_R1(151, 0) / ParameterArrayGC1213_R1(151, 5)
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = ParameterArrayGC1213_R1(152, 0) / ParameterArrayGC1213_R1(152, 5)
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = ParameterArrayGC1213_R1(153, 0) / ParameterArrayGC1213_R1(153, 5)
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = ParameterArrayGC1213_R1(154, 0) / ParameterArrayGC1213_R1(154, 5)
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = ParameterArrayGC1213_R1(155, 0) / ParameterArrayGC1213_R1(155, 5)
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = ParameterArrayGC1213_R1(156, 0) / ParameterArrayGC1213_R1(156, 5)
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = ParameterArrayGC1213_R1(157, 0) / ParameterArrayGC1213_R1(157, 5)
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = ParameterArrayGC1213_R1(158, 0) / ParameterArrayGC1213_R1(158, 5)
            ' List 168 first appears here at row 173. It returns on every even row from 180 to
            ' 194, where it alternates with scaled odd rows.
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(159, 0), 168)
            ' Not scaled by column 5. The stored value v is shown as (v + 1) * 2 in text form, so
            ' 0 shows as 2 and 3 shows as 8.
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToString((ParameterArrayGC1213_R1(160, 0) + 1) * 2)
            ' List 146 is passed twice in this method: here at row 175 and again at row 208.
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(161, 0), 146)
            ' Row 176 stores the quotient as it comes from the division, while row 177 stores the
            ' same kind of quotient converted to text. The two adjacent cells can therefore hold
            ' values of different types.
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = ParameterArrayGC1213_R1(162, 0) / ParameterArrayGC1213_R1(162, 5)
            ' Unlike the neighbouring scaled rows, this one is turned into text with
            ' Convert.ToString. That uses the current culture, so the decimal separator depends on
            ' the machine's regional settings.
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToString(ParameterArrayGC1213_R1(163, 0) / ParameterArrayGC1213_R1(163, 5))
            ' List 171 is passed here at row 178 and again at row 259.
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(164, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(165, 0), 153)
            ' Eight option and value pairs start here, covering rows 180 to 195 and parameters 166
            ' to 181. Each even row passes list 168, and each odd row divides the next parameter
            ' by its column 5.
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(166, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = ParameterArrayGC1213_R1(167, 0) / ParameterArrayGC1213_R1(167, 5)
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(168, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = ParameterArrayGC1213_R1(169, 0) / ParameterArrayGC1213_R1(169, 5)
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(170, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = ParameterArrayGC1213_R1(171, 0) / ParameterArrayGC1213_R1(171, 5)
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(172, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = ParameterArrayGC1213_R1(173, 0) / ParameterArrayGC1213_R1(173, 5)
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(174, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = ParameterArrayGC1213_R1(175, 0) / ParameterArrayGC1213_R1(175, 5)
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(176, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = ParameterArrayGC1213_R1(177, 0) / ParameterArrayGC1213_R1(177, 5)
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(178, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = ParameterArrayGC1213_R1(179, 0) / ParameterArrayGC1213_R1(179, 5)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(180, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = ParameterArrayGC1213_R1(181, 0) / ParameterArrayGC1213_R1(181, 5)
            ' Rows 196 to 199 are four consecutive scaled rows from parameters 182 to 185.
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = ParameterArrayGC1213_R1(182, 0) / ParameterArrayGC1213_R1(182, 5)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = ParameterArrayGC1213_R1(183, 0) / ParameterArrayGC1213_R1(183, 5)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = ParameterArrayGC1213_R1(184, 0) / ParameterArrayGC1213_R1(184, 5)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = ParameterArrayGC1213_R1(185, 0) / ParameterArrayGC1213_R1(185, 5)
            ' Rows 200 and 201 both use list 154, the same list each auxiliary input uses on its
            ' second option row.
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(186, 0), 154)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(187, 0), 154)
            ' Rows 202 to 206 are five consecutive scaled rows from parameters 188 to 192.
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = ParameterArrayGC1213_R1(188, 0) / ParameterArrayGC1213_R1(188, 5)
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = ParameterArrayGC1213_R1(189, 0) / ParameterArrayGC1213_R1(189, 5)
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = ParameterArrayGC1213_R1(190, 0) / ParameterArrayGC1213_R1(190, 5)
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = ParameterArrayGC1213_R1(191, 0) / ParameterArrayGC1213_R1(191, 5)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = ParameterArrayGC1213_R1(192, 0) / ParameterArrayGC1213_R1(192, 5)
            ' Row 207 uses list 153, the same list as the first rows of the Breaker, Mains OK and
            ' fuel blocks.
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(193, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(194, 0), 146)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = ParameterArrayGC1213_R1(195, 0) / ParameterArrayGC1213_R1(195, 5)
            ' Rows 210 to 212 pass lists 151, 156 and 151. List 156 is used only at row 211.
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(196, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(197, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(198, 0), 151)
            ' Rows 213 to 223 repeat two scaled rows followed by one list-151 row: 213 and 214
            ' scaled, 215 option, 216 and 217 scaled, 218 option, 219 and 220 scaled, 221 option,
            ' 222 and 223 scaled. The run ends with the raw text value in row 224.
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = ParameterArrayGC1213_R1(199, 0) / ParameterArrayGC1213_R1(199, 5)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = ParameterArrayGC1213_R1(200, 0) / ParameterArrayGC1213_R1(200, 5)
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(201, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = ParameterArrayGC1213_R1(202, 0) / ParameterArrayGC1213_R1(202, 5)
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = ParameterArrayGC1213_R1(203, 0) / ParameterArrayGC1213_R1(203, 5)
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(204, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = ParameterArrayGC1213_R1(205, 0) / ParameterArrayGC1213_R1(205, 5)
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = ParameterArrayGC1213_R1(206, 0) / ParameterArrayGC1213_R1(206, 5)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(207, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = ParameterArrayGC1213_R1(208, 0) / ParameterArrayGC1213_R1(208, 5)
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = ParameterArrayGC1213_R1(209, 0) / ParameterArrayGC1213_R1(209, 5)
            ' Raw value as text, with no division by column 5.
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToString(ParameterArrayGC1213_R1(210, 0))
            ' Row 225 returns to list 151 right after the raw text row 224. Rows 227 and 228 below
            ' both use the same list.
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(211, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = ParameterArrayGC1213_R1(212, 0) / ParameterArrayGC1213_R1(212, 5)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(213, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(214, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = ParameterArrayGC1213_R1(215, 0) / ParameterArrayGC1213_R1(215, 5)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = ParameterArrayGC1213_R1(216, 0) / ParameterArrayGC1213_R1(216, 5)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = ParameterArrayGC1213_R1(217, 0) / ParameterArrayGC1213_R1(217, 5)
            ' List 174 is used only here, at row 232, between scaled rows 231 and 233.
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(218, 0), 174)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = ParameterArrayGC1213_R1(219, 0) / ParameterArrayGC1213_R1(219, 5)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = ParameterArrayGC1213_R1(220, 0) / ParameterArrayGC1213_R1(220, 5)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(221, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = ParameterArrayGC1213_R1(222, 0) / ParameterArrayGC1213_R1(222, 5)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = ParameterArrayGC1213_R1(223, 0) / ParameterArrayGC1213_R1(223, 5)
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = ParameterArrayGC1213_R1(224, 0) / ParameterArrayGC1213_R1(224, 5)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = ParameterArrayGC1213_R1(225, 0) / ParameterArrayGC1213_R1(225, 5)
            ' Row 240 uses list 153 and is followed by two scaled rows, 241 and 242.
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(226, 0), 153)
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = ParameterArrayGC1213_R1(227, 0) / ParameterArrayGC1213_R1(227, 5)
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = ParameterArrayGC1213_R1(228, 0) / ParameterArrayGC1213_R1(228, 5)
            ' Rows 243 and 246 both use list 157, and each is followed by two scaled rows: 244 and
            ' 245, then 247 and 248.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(229, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = ParameterArrayGC1213_R1(230, 0) / ParameterArrayGC1213_R1(230, 5)
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = ParameterArrayGC1213_R1(231, 0) / ParameterArrayGC1213_R1(231, 5)
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(232, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = ParameterArrayGC1213_R1(233, 0) / ParameterArrayGC1213_R1(233, 5)
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = ParameterArrayGC1213_R1(234, 0) / ParameterArrayGC1213_R1(234, 5)
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = ParameterArrayGC1213_R1(235, 0) / ParameterArrayGC1213_R1(235, 5)
            ' Row 250 uses list 151 and is followed by scaled row 251.
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(236, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = ParameterArrayGC1213_R1(237, 0) / ParameterArrayGC1213_R1(237, 5)
            ' Rows 252 to 257 alternate list 155 with a scaled value, giving three pairs from
            ' parameters 238 to 243.
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(238, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = ParameterArrayGC1213_R1(239, 0) / ParameterArrayGC1213_R1(239, 5)
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(240, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = ParameterArrayGC1213_R1(241, 0) / ParameterArrayGC1213_R1(241, 5)
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(242, 0), 155)
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = ParameterArrayGC1213_R1(243, 0) / ParameterArrayGC1213_R1(243, 5)
            ' Raw value converted to Double with no scaling. Rows 261 to 265 and 273 are handled
            ' the same way.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(244, 0))
            ' Rows 259 and 260 use lists 171 and 185. List 185 appears nowhere else in this
            ' method.
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(245, 0), 171)
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = MyFunctions.GetStringFromInteger(ParameterArrayGC1213_R1(246, 0), 185)
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(247, 0))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(248, 0))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(249, 0))
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(250, 0))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(251, 0))
            ' Rows 266 to 272 are scaled values from parameters 252 to 258. Row 273, from
            ' parameter 259, breaks the run with a raw value.
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = ParameterArrayGC1213_R1(252, 0) / ParameterArrayGC1213_R1(252, 5)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = ParameterArrayGC1213_R1(253, 0) / ParameterArrayGC1213_R1(253, 5)
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = ParameterArrayGC1213_R1(254, 0) / ParameterArrayGC1213_R1(254, 5)
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = ParameterArrayGC1213_R1(255, 0) / ParameterArrayGC1213_R1(255, 5)
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = ParameterArrayGC1213_R1(256, 0) / ParameterArrayGC1213_R1(256, 5)
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = ParameterArrayGC1213_R1(257, 0) / ParameterArrayGC1213_R1(257, 5)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = ParameterArrayGC1213_R1(258, 0) / ParameterArrayGC1213_R1(258, 5)
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(ParameterArrayGC1213_R1(259, 0))
            ' Rows 274 to 286 return to scaled values, from parameters 260 to 272. Parameter 272
            ' is the last index read outside the serial loops.
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = ParameterArrayGC1213_R1(260, 0) / ParameterArrayGC1213_R1(260, 5)
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = ParameterArrayGC1213_R1(261, 0) / ParameterArrayGC1213_R1(261, 5)
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = ParameterArrayGC1213_R1(262, 0) / ParameterArrayGC1213_R1(262, 5)
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = ParameterArrayGC1213_R1(263, 0) / ParameterArrayGC1213_R1(263, 5)
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = ParameterArrayGC1213_R1(264, 0) / ParameterArrayGC1213_R1(264, 5)
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = ParameterArrayGC1213_R1(265, 0) / ParameterArrayGC1213_R1(265, 5)
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = ParameterArrayGC1213_R1(266, 0) / ParameterArrayGC1213_R1(266, 5)
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = ParameterArrayGC1213_R1(267, 0) / ParameterArrayGC1213_R1(267, 5)
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = ParameterArrayGC1213_R1(268, 0) / ParameterArrayGC1213_R1(268, 5)
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = ParameterArrayGC1213_R1(269, 0) / ParameterArrayGC1213_R1(269, 5)
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = ParameterArrayGC1213_R1(270, 0) / ParameterArrayGC1213_R1(270, 5)
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = ParameterArrayGC1213_R1(271, 0) / ParameterArrayGC1213_R1(271, 5)
            ' This is the last scaled row. The serial loops start reading at parameter 273, so a
            ' new scalar row that reads index 273 or above would share its parameter with the
            ' generator serial.
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = ParameterArrayGC1213_R1(272, 0) / ParameterArrayGC1213_R1(272, 5)

            ''' GENERATOR VARIANT --------------------------------------------------------------
            'Put the digits into the serial numbers
            For j As Integer = 0 To 11
                ' Unlike the engine serial loops below, the value goes through Convert.ToChar, so
                ' it is taken as a character code rather than as a digit. A value outside the Char
                ' range throws, and the method returns False.
                digit_c = Convert.ToChar(ParameterArrayGC1213_R1(273 + j, 0))
                ' Remove followed by Insert at the same index replaces one character and keeps the
                ' length at 12.
                Generatorserial = Generatorserial.Remove(j, 1)
                ' Worked example with the seed "ABC123DE4567", j = 0 and a character X: Remove
                ' gives "BC123DE4567" and Insert gives "XBC123DE4567". After pass j = 11 every
                ' seed character has been replaced, so the final text comes only from parameters
                ' 273 to 284.
                Generatorserial = Generatorserial.Insert(j, digit_c)
            Next j
            ' Row 6 receives the generator serial; rows 12 to 14 receive the three engine serials
            ' built below.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = Generatorserial

            '1 digit zero
            For j As Integer = 0 To 9
                ' The value is formatted as text and then narrowed to a Char, which keeps only the
                ' first character. So 7 gives "7", but 12 gives "1" and a negative value gives
                ' "-". Each stored value is therefore expected to be a single digit from 0 to 9.
                digit_c = Convert.ToString(ParameterArrayGC1213_R1(285 + j, 0))
                ' Remove briefly shortens the text to nine characters, and Insert restores it to
                ' ten. With parameter 285 equal to 4, pass j = 0 turns "0000000000" into
                ' "4000000000".
                MDECserial = MDECserial.Remove(j, 1)
                MDECserial = MDECserial.Insert(j, digit_c)
            Next j
            ' Row 12 receives the digits from parameters 285 to 294. The generator loop ends at
            ' 284 and the next loop starts at 295, so these ranges meet without a gap or an
            ' overlap.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = MDECserial
            '2 digit zero
            For j As Integer = 0 To 9
                ' Reuses MDECserial from the first serial. All ten positions are overwritten, so
                ' row 13 does not inherit characters from row 12.
                digit_c = Convert.ToString(ParameterArrayGC1213_R1(295 + j, 0))
                MDECserial = MDECserial.Remove(j, 1)
                MDECserial = MDECserial.Insert(j, digit_c)
            Next j
            ' Row 13 receives the digits from parameters 295 to 304. Pass j reads parameter 295 +
            ' j, so pass j = 9 reads 304.
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = MDECserial
            '3 digit zero
            For j As Integer = 0 To 9
                ' Same rule as above: the full overwrite keeps row 14 independent of row 13.
                digit_c = Convert.ToString(ParameterArrayGC1213_R1(305 + j, 0))
                MDECserial = MDECserial.Remove(j, 1)
                MDECserial = MDECserial.Insert(j, digit_c)
            Next j
            ' Row 14 receives the digits from parameters 305 to 314. Parameter 314 is the highest
            ' index read anywhere in this method.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = MDECserial


            ''-----------------------------------------------------------------------------------------
            'Description of the parameters
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Aux_Inputs_Strings(0)
            ' Together with the line above, these fill the rows skipped inside each
            ' auxiliary-input block (16, 22, 28, 34, 40, 47, 77 and 107). Aux_Inputs_Strings needs
            ' at least ten entries, or the method returns False.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Aux_Inputs_Strings(1)
            ' Entry 2 goes to row 28, between input 3's first row 27 and its rows 29 to 32.
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Aux_Inputs_Strings(2)
            ' Entry 3 goes to row 34, inside input 4 (rows 33 and 35 to 38).
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Aux_Inputs_Strings(3)
            ' Entry 4 goes to row 40, inside input 5 (rows 39 and 41 to 44).
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Aux_Inputs_Strings(4)
            ' Entry 5 goes to row 47, inside input 6 (rows 46 and 48 to 51), which starts after
            ' the separate row 45.
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = Aux_Inputs_Strings(5)
            ' Entry 6 goes to row 77, inside input 7 (rows 76 and 78 to 81), which starts after
            ' the separate row 75.
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Aux_Inputs_Strings(6)
            ' Entry 7 goes to row 107, inside input 8 (rows 106 and 108 to 111), which starts
            ' after the separate row 105.
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Aux_Inputs_Strings(7)
            ' Entries 8 and 9 are not part of an input block; they go to rows 0 and 145.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(8)
            ' Row 145 sits just before the block at row 146 that starts from parameter 132. It is
            ' the only row from 140 to 145 that this method writes.
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Aux_Inputs_Strings(9)

            ' Bound only after every row is written. A failure earlier in this call never reaches
            ' this line, so the grid is not rebound to a partly filled table.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' The exception is discarded. The caller gets only False, with no message or detail
            ' about which row failed.
            Return False
        End Try

        ' This line is reached only when the whole Try block has finished, including the grid
        ' binding. True therefore means every write ran, down to row 286 and the three engine
        ' serial rows.
        Return True

    End Function
End Class
