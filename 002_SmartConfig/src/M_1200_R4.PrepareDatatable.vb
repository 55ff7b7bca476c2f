' Fills column 3 of the first table in frmMain.DataSet_string from the two-dimensional
' Parameter_array_1_24 and from Aux_Inputs_Strings, then shows that table in the grid on
' frmFinalise. Each parameter entry gives a raw value in column 0 and, for scaled entries, a
' divisor in column 5. Each entry becomes one of three things: display text through
' GetStringFromInteger, a scaled Double, or an unscaled number. Both arrays and the table must
' already exist and be filled before the call, because nothing here creates or sizes them. The
' Boolean result tells the caller whether every write and the grid binding finished.
Partial Module M_1200_R4
    ''' <summary>
    ''' Returns True after all cells are written and the grid is bound, and False if anything throws
    ''' along the way. The table needs at least 305 rows, because the highest row written is 304.
    ''' Parameter_array_1_24 needs first-dimension index 295 and second-dimension index 5. Each
    ''' value lands only in column 3 of its row, so other columns keep whatever other code put
    ''' there. Calling the function again overwrites the same cells rather than adding rows, and it
    ''' renames the table to the same name again.
    ''' </summary>
    Function PrepareDatatable_1_24() As Boolean
        Try

            ' The table is renamed before any cell is written, so the new name stays even if a
            ' later line fails and the function returns False. From here on, code that looks this
            ' table up by name sees "Parameter_set_v1_24". The writes below address rows only by
            ' position. Row index and array index drift apart as the table gains rows that are
            ' filled from elsewhere: row 1 takes array index 0, row 28 takes 27, row 65 takes 58,
            ' row 212 takes 203, and row 304 takes 295.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_24"
            'EOP1
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = GetStringFromInteger(Parameter_array_1_24(0, 0), 193)
            'EOP3
            frmMain.DataSet_string.Tables(0).Rows(2)(3) = GetStringFromInteger(Parameter_array_1_24(1, 0), 151)
            'EOP4
            frmMain.DataSet_string.Tables(0).Rows(3)(3) = GetStringFromInteger(Parameter_array_1_24(2, 0), 151)
            'EOP5
            frmMain.DataSet_string.Tables(0).Rows(4)(3) = GetStringFromInteger(Parameter_array_1_24(3, 0), 151)
            'EOP6
            frmMain.DataSet_string.Tables(0).Rows(5)(3) = GetStringFromInteger(Parameter_array_1_24(4, 0), 151)
            'EOP7
            frmMain.DataSet_string.Tables(0).Rows(6)(3) = GetStringFromInteger(Parameter_array_1_24(5, 0), 149)
            'EOP8
            frmMain.DataSet_string.Tables(0).Rows(7)(3) = Convert.ToDouble(Parameter_array_1_24(6, 0) / (Parameter_array_1_24(6, 5)))
            'EOP9
            frmMain.DataSet_string.Tables(0).Rows(8)(3) = GetStringFromInteger(Parameter_array_1_24(7, 0), 151)
            'EOP10
            frmMain.DataSet_string.Tables(0).Rows(9)(3) = GetStringFromInteger(Parameter_array_1_24(8, 0), 182)
            'EOP11
            frmMain.DataSet_string.Tables(0).Rows(10)(3) = Convert.ToDouble(Parameter_array_1_24(9, 0) / (Parameter_array_1_24(9, 5)))
            'EOP12
            frmMain.DataSet_string.Tables(0).Rows(11)(3) = GetStringFromInteger(Parameter_array_1_24(10, 0), 184)
            'EOP13
            frmMain.DataSet_string.Tables(0).Rows(12)(3) = GetStringFromInteger(Parameter_array_1_24(11, 0), 198)
            'EOP14
            frmMain.DataSet_string.Tables(0).Rows(13)(3) = GetStringFromInteger(Parameter_array_1_24(12, 0), 151)
            'EOP15
            frmMain.DataSet_string.Tables(0).Rows(14)(3) = GetStringFromInteger(Parameter_array_1_24(13, 0), 200)

            ' Row 15 depends on row 14, so the cell just filled is read back here. Row 14 must
            ' therefore be assigned before this test; if that line moved below, the choice would
            ' use the stale value from an earlier call or the table's initial contents. The cell
            ' is read as Object and compared with text, which compiles only with late-bound
            ' comparison allowed in this file. Row 15 also goes through a text mapping only when
            ' mapping 200 produced "Weekly"; every other result sends it down the numeric branch.
            If frmMain.DataSet_string.Tables(0).Rows(14)(3) = "Weekly" Then
                ' In the weekly case, the raw value at array index 14 is mapped with 199 instead
                ' of being stored as a number, so row 15 holds whatever text that mapping returns.
                ' The two branches put different kinds of value in the same cell: text here, and a
                ' Double in the Else branch. Code that later reads row 15 sees either kind,
                ' depending only on what row 14 turned into on this call.
                frmMain.DataSet_string.Tables(0).Rows(15)(3) = GetStringFromInteger(Parameter_array_1_24(14, 0), 199)
            Else
                ' Otherwise the raw value is stored as a Double with no division by column 5 or by
                ' 100, so raw 3 is stored as 3.0. Rows 16 and 17, which follow, use a fixed
                ' divisor of 100 instead of column 5. Raw 250 therefore becomes 2.5, whatever
                ' column 5 holds for array indices 15 and 16.
                frmMain.DataSet_string.Tables(0).Rows(15)(3) = Convert.ToDouble(Parameter_array_1_24(14, 0))
            End If

            'EOP16
            frmMain.DataSet_string.Tables(0).Rows(16)(3) = (Convert.ToDouble(Parameter_array_1_24(15, 0)) / 100)

            'EOP85
            frmMain.DataSet_string.Tables(0).Rows(17)(3) = (Convert.ToDouble(Parameter_array_1_24(16, 0)) / 100)
            'EOP17
            frmMain.DataSet_string.Tables(0).Rows(18)(3) = GetStringFromInteger(Parameter_array_1_24(17, 0), 151)
            'EOP18
            frmMain.DataSet_string.Tables(0).Rows(19)(3) = GetStringFromInteger(Parameter_array_1_24(18, 0), 151)
            'EOP19
            frmMain.DataSet_string.Tables(0).Rows(20)(3) = GetStringFromInteger(Parameter_array_1_24(19, 0), 200)
            ' Rows 20 and 21 repeat the rows 14 and 15 pattern for array indices 19 and 20. Row 20
            ' is mapped with 200 and read back, and only a "Weekly" result sends row 21 through
            ' mapping 199. The read-back again needs row 20 to be assigned on the line above, and
            ' it uses the same late-bound comparison of a cell value with text. When row 20
            ' matches, row 21 becomes text; in every other case it is the raw value as a Double.
            If frmMain.DataSet_string.Tables(0).Rows(20)(3) = "Weekly" Then
                ' Array index 20 pairs with row 21 because, through the first 27 rows, the row
                ' index runs exactly one ahead of the array index. Rows 15 and 21 take their text
                ' from the same mapping 199, and rows 14 and 20 from mapping 200. A change to
                ' either mapping therefore affects both pairs at once.
                frmMain.DataSet_string.Tables(0).Rows(21)(3) = GetStringFromInteger(Parameter_array_1_24(20, 0), 199)
            Else
                ' Non-weekly case: the raw value is stored unscaled as a Double, as for row 15, so
                ' raw 12 stays 12.0. Rows 22 and 23 afterwards divide by a fixed 100, and rows 26
                ' and 27 use the column-5 divisor. The scaling a row gets is set by which of the
                ' three forms its own line uses, not by anything stored with the data.
                frmMain.DataSet_string.Tables(0).Rows(21)(3) = Convert.ToDouble(Parameter_array_1_24(20, 0))

            End If

            'EOP20
            frmMain.DataSet_string.Tables(0).Rows(22)(3) = (Convert.ToDouble(Parameter_array_1_24(21, 0)) / 100)

            'EOP86
            frmMain.DataSet_string.Tables(0).Rows(23)(3) = (Convert.ToDouble(Parameter_array_1_24(22, 0)) / 100)

            'EOP21
            frmMain.DataSet_string.Tables(0).Rows(24)(3) = GetStringFromInteger(Parameter_array_1_24(23, 0), 151)
            'EOP22
            frmMain.DataSet_string.Tables(0).Rows(25)(3) = GetStringFromInteger(Parameter_array_1_24(24, 0), 151)


            'EOP23
            frmMain.DataSet_string.Tables(0).Rows(26)(3) = Convert.ToDouble(Parameter_array_1_24(25, 0) / (Parameter_array_1_24(25, 5)))
            'EOP24
            frmMain.DataSet_string.Tables(0).Rows(27)(3) = Convert.ToDouble(Parameter_array_1_24(26, 0) / (Parameter_array_1_24(26, 5)))



            'EOP100
            frmMain.DataSet_string.Tables(0).Rows(65)(3) = GetStringFromInteger(Parameter_array_1_24(58, 0), 151)
            'EOP101
            frmMain.DataSet_string.Tables(0).Rows(66)(3) = Convert.ToDouble(Parameter_array_1_24(59, 0) / (Parameter_array_1_24(59, 5)))
            'EOP103
            frmMain.DataSet_string.Tables(0).Rows(67)(3) = GetStringFromInteger(Parameter_array_1_24(60, 0), 151)
            'EOP104
            frmMain.DataSet_string.Tables(0).Rows(68)(3) = Convert.ToDouble(Parameter_array_1_24(61, 0) / (Parameter_array_1_24(61, 5)))
            'EOP105
            frmMain.DataSet_string.Tables(0).Rows(69)(3) = GetStringFromInteger(Parameter_array_1_24(62, 0), 157)



            'EOP135
            frmMain.DataSet_string.Tables(0).Rows(97)(3) = GetStringFromInteger(Parameter_array_1_24(89, 0), 151)
            'EOP136
            frmMain.DataSet_string.Tables(0).Rows(98)(3) = Convert.ToDouble(Parameter_array_1_24(90, 0) / (Parameter_array_1_24(90, 5)))
            'EOP138
            frmMain.DataSet_string.Tables(0).Rows(99)(3) = GetStringFromInteger(Parameter_array_1_24(91, 0), 151)
            'EOP101
            frmMain.DataSet_string.Tables(0).Rows(100)(3) = Convert.ToDouble(Parameter_array_1_24(92, 0) / (Parameter_array_1_24(92, 5)))
            'EOP139
            frmMain.DataSet_string.Tables(0).Rows(101)(3) = Convert.ToDouble(Parameter_array_1_24(93, 0) / (Parameter_array_1_24(93, 5)))
            'EOP140
            frmMain.DataSet_string.Tables(0).Rows(102)(3) = GetStringFromInteger(Parameter_array_1_24(94, 0), 151)
            'EOP141
            frmMain.DataSet_string.Tables(0).Rows(103)(3) = Convert.ToDouble(Parameter_array_1_24(95, 0) / (Parameter_array_1_24(95, 5)))
            'EOP142
            frmMain.DataSet_string.Tables(0).Rows(104)(3) = GetStringFromInteger(Parameter_array_1_24(96, 0), 157)
            'EOP143
            frmMain.DataSet_string.Tables(0).Rows(105)(3) = GetStringFromInteger(Parameter_array_1_24(97, 0), 204)


            'EOP171
            frmMain.DataSet_string.Tables(0).Rows(133)(3) = GetStringFromInteger(Parameter_array_1_24(124, 0), 151)
            'EOP172
            frmMain.DataSet_string.Tables(0).Rows(134)(3) = Convert.ToDouble(Parameter_array_1_24(125, 0) / (Parameter_array_1_24(125, 5)))
            'EOP173
            frmMain.DataSet_string.Tables(0).Rows(135)(3) = GetStringFromInteger(Parameter_array_1_24(126, 0), 151)
            'EOP174
            frmMain.DataSet_string.Tables(0).Rows(136)(3) = Convert.ToDouble(Parameter_array_1_24(127, 0) / (Parameter_array_1_24(127, 5)))
            'EOP175
            frmMain.DataSet_string.Tables(0).Rows(137)(3) = GetStringFromInteger(Parameter_array_1_24(128, 0), 157)

            'EOP26
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = GetStringFromInteger(Parameter_array_1_24(27, 0), 3)
            'EOP28
            frmMain.DataSet_string.Tables(0).Rows(30)(3) = GetStringFromInteger(Parameter_array_1_24(28, 0), 166)
            'EOP29
            frmMain.DataSet_string.Tables(0).Rows(31)(3) = GetStringFromInteger(Parameter_array_1_24(29, 0), 157)
            'EOP30
            frmMain.DataSet_string.Tables(0).Rows(32)(3) = GetStringFromInteger(Parameter_array_1_24(30, 0), 55)
            'EOP31
            frmMain.DataSet_string.Tables(0).Rows(33)(3) = Convert.ToDouble(Parameter_array_1_24(31, 0) / (Parameter_array_1_24(31, 5)))
            'EOP32
            frmMain.DataSet_string.Tables(0).Rows(34)(3) = GetStringFromInteger(Parameter_array_1_24(32, 0), 3)
            'EOP34
            frmMain.DataSet_string.Tables(0).Rows(36)(3) = GetStringFromInteger(Parameter_array_1_24(33, 0), 166)
            'EOP35
            frmMain.DataSet_string.Tables(0).Rows(37)(3) = GetStringFromInteger(Parameter_array_1_24(34, 0), 157)
            'EOP36
            frmMain.DataSet_string.Tables(0).Rows(38)(3) = GetStringFromInteger(Parameter_array_1_24(35, 0), 55)
            'EOP37
            frmMain.DataSet_string.Tables(0).Rows(39)(3) = Convert.ToDouble(Parameter_array_1_24(36, 0) / (Parameter_array_1_24(36, 5)))
            'EOP38
            frmMain.DataSet_string.Tables(0).Rows(40)(3) = GetStringFromInteger(Parameter_array_1_24(37, 0), 3)
            'EOP40
            frmMain.DataSet_string.Tables(0).Rows(42)(3) = GetStringFromInteger(Parameter_array_1_24(38, 0), 166)
            'EOP41
            frmMain.DataSet_string.Tables(0).Rows(43)(3) = GetStringFromInteger(Parameter_array_1_24(39, 0), 157)
            'EOP42
            frmMain.DataSet_string.Tables(0).Rows(44)(3) = GetStringFromInteger(Parameter_array_1_24(40, 0), 55)
            'EOP43
            frmMain.DataSet_string.Tables(0).Rows(45)(3) = Convert.ToDouble(Parameter_array_1_24(41, 0) / (Parameter_array_1_24(41, 5)))
            'EOP44
            frmMain.DataSet_string.Tables(0).Rows(46)(3) = GetStringFromInteger(Parameter_array_1_24(42, 0), 3)
            'EOP46
            frmMain.DataSet_string.Tables(0).Rows(48)(3) = GetStringFromInteger(Parameter_array_1_24(43, 0), 166)
            'EOP47
            frmMain.DataSet_string.Tables(0).Rows(49)(3) = GetStringFromInteger(Parameter_array_1_24(44, 0), 157)
            'EOP48
            frmMain.DataSet_string.Tables(0).Rows(50)(3) = GetStringFromInteger(Parameter_array_1_24(45, 0), 55)
            'EOP49
            frmMain.DataSet_string.Tables(0).Rows(51)(3) = Convert.ToDouble(Parameter_array_1_24(46, 0) / (Parameter_array_1_24(46, 5)))
            'EOP50
            frmMain.DataSet_string.Tables(0).Rows(52)(3) = GetStringFromInteger(Parameter_array_1_24(47, 0), 3)
            'EOP52
            frmMain.DataSet_string.Tables(0).Rows(54)(3) = GetStringFromInteger(Parameter_array_1_24(48, 0), 166)
            'EOP53
            frmMain.DataSet_string.Tables(0).Rows(55)(3) = GetStringFromInteger(Parameter_array_1_24(49, 0), 157)
            'EOP54
            frmMain.DataSet_string.Tables(0).Rows(56)(3) = GetStringFromInteger(Parameter_array_1_24(50, 0), 55)
            'EOP55
            frmMain.DataSet_string.Tables(0).Rows(57)(3) = Convert.ToDouble(Parameter_array_1_24(51, 0) / (Parameter_array_1_24(51, 5)))
            'EOP56
            frmMain.DataSet_string.Tables(0).Rows(58)(3) = GetStringFromInteger(Parameter_array_1_24(52, 0), 57)
            'EOP57
            frmMain.DataSet_string.Tables(0).Rows(59)(3) = GetStringFromInteger(Parameter_array_1_24(53, 0), 3)
            'EOP59
            frmMain.DataSet_string.Tables(0).Rows(61)(3) = GetStringFromInteger(Parameter_array_1_24(54, 0), 166)
            'EOP60
            frmMain.DataSet_string.Tables(0).Rows(62)(3) = GetStringFromInteger(Parameter_array_1_24(55, 0), 157)
            'EOP61
            frmMain.DataSet_string.Tables(0).Rows(63)(3) = GetStringFromInteger(Parameter_array_1_24(56, 0), 55)
            'EOP62
            frmMain.DataSet_string.Tables(0).Rows(64)(3) = Convert.ToDouble(Parameter_array_1_24(57, 0) / (Parameter_array_1_24(57, 5)))

            'EOP89
            frmMain.DataSet_string.Tables(0).Rows(90)(3) = GetStringFromInteger(Parameter_array_1_24(83, 0), 58)
            'EOP90 
            frmMain.DataSet_string.Tables(0).Rows(91)(3) = GetStringFromInteger(Parameter_array_1_24(84, 0), 3)
            'EOP92 
            frmMain.DataSet_string.Tables(0).Rows(93)(3) = GetStringFromInteger(Parameter_array_1_24(85, 0), 166)
            'EOP93 
            frmMain.DataSet_string.Tables(0).Rows(94)(3) = GetStringFromInteger(Parameter_array_1_24(86, 0), 157)
            'EOP94 
            frmMain.DataSet_string.Tables(0).Rows(95)(3) = GetStringFromInteger(Parameter_array_1_24(87, 0), 55)
            'EOP95 
            frmMain.DataSet_string.Tables(0).Rows(96)(3) = Convert.ToDouble(Parameter_array_1_24(88, 0) / (Parameter_array_1_24(88, 5)))

            'EOP125        
            frmMain.DataSet_string.Tables(0).Rows(126)(3) = GetStringFromInteger(Parameter_array_1_24(118, 0), 56)
            'EOP126        
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = GetStringFromInteger(Parameter_array_1_24(119, 0), 3)
            'EOP128        
            frmMain.DataSet_string.Tables(0).Rows(129)(3) = GetStringFromInteger(Parameter_array_1_24(120, 0), 166)
            'EOP129        
            frmMain.DataSet_string.Tables(0).Rows(130)(3) = GetStringFromInteger(Parameter_array_1_24(121, 0), 157)
            'EOP130       
            frmMain.DataSet_string.Tables(0).Rows(131)(3) = GetStringFromInteger(Parameter_array_1_24(122, 0), 55)
            'EOP131        
            frmMain.DataSet_string.Tables(0).Rows(132)(3) = Convert.ToDouble(Parameter_array_1_24(123, 0) / (Parameter_array_1_24(123, 5)))


            'EOP64        
            frmMain.DataSet_string.Tables(0).Rows(70)(3) = Convert.ToDouble(Parameter_array_1_24(63, 0) / (Parameter_array_1_24(63, 5)))
            'EOP65        
            frmMain.DataSet_string.Tables(0).Rows(71)(3) = Convert.ToDouble(Parameter_array_1_24(64, 0) / (Parameter_array_1_24(64, 5)))
            'EOP66       
            frmMain.DataSet_string.Tables(0).Rows(72)(3) = Convert.ToDouble(Parameter_array_1_24(65, 0) / (Parameter_array_1_24(65, 5)))
            'EOP67        
            frmMain.DataSet_string.Tables(0).Rows(73)(3) = Convert.ToDouble(Parameter_array_1_24(66, 0) / (Parameter_array_1_24(66, 5)))
            'EOP68        
            frmMain.DataSet_string.Tables(0).Rows(74)(3) = Convert.ToDouble(Parameter_array_1_24(67, 0) / (Parameter_array_1_24(67, 5)))
            'EOP69        
            frmMain.DataSet_string.Tables(0).Rows(75)(3) = Convert.ToDouble(Parameter_array_1_24(68, 0) / (Parameter_array_1_24(68, 5)))
            'EOP70        
            frmMain.DataSet_string.Tables(0).Rows(76)(3) = Convert.ToDouble(Parameter_array_1_24(69, 0) / (Parameter_array_1_24(69, 5)))
            'EOP71       
            frmMain.DataSet_string.Tables(0).Rows(77)(3) = Convert.ToDouble(Parameter_array_1_24(70, 0) / (Parameter_array_1_24(70, 5)))
            'EOP72        
            frmMain.DataSet_string.Tables(0).Rows(78)(3) = Convert.ToDouble(Parameter_array_1_24(71, 0) / (Parameter_array_1_24(71, 5)))
            'EOP73   
            frmMain.DataSet_string.Tables(0).Rows(79)(3) = Convert.ToDouble(Parameter_array_1_24(72, 0) / (Parameter_array_1_24(72, 5)))
            'EOP74        
            frmMain.DataSet_string.Tables(0).Rows(80)(3) = Convert.ToDouble(Parameter_array_1_24(73, 0) / (Parameter_array_1_24(73, 5)))
            'EOP75        
            frmMain.DataSet_string.Tables(0).Rows(81)(3) = Convert.ToDouble(Parameter_array_1_24(74, 0) / (Parameter_array_1_24(74, 5)))
            'EOP76        
            frmMain.DataSet_string.Tables(0).Rows(82)(3) = Convert.ToDouble(Parameter_array_1_24(75, 0) / (Parameter_array_1_24(75, 5)))
            'EOP77        
            frmMain.DataSet_string.Tables(0).Rows(83)(3) = Convert.ToDouble(Parameter_array_1_24(76, 0) / (Parameter_array_1_24(76, 5)))
            'EOP78        
            frmMain.DataSet_string.Tables(0).Rows(84)(3) = Convert.ToDouble(Parameter_array_1_24(77, 0) / (Parameter_array_1_24(77, 5)))
            'EOP79        
            frmMain.DataSet_string.Tables(0).Rows(85)(3) = Convert.ToDouble(Parameter_array_1_24(78, 0) / (Parameter_array_1_24(78, 5)))
            'EOP80        
            frmMain.DataSet_string.Tables(0).Rows(86)(3) = Convert.ToDouble(Parameter_array_1_24(79, 0) / (Parameter_array_1_24(79, 5)))
            'EOP81        
            frmMain.DataSet_string.Tables(0).Rows(87)(3) = Convert.ToDouble(Parameter_array_1_24(80, 0) / (Parameter_array_1_24(80, 5)))
            'EOP82       
            frmMain.DataSet_string.Tables(0).Rows(88)(3) = Convert.ToDouble(Parameter_array_1_24(81, 0) / (Parameter_array_1_24(81, 5)))
            'EOP83        
            frmMain.DataSet_string.Tables(0).Rows(89)(3) = Convert.ToDouble(Parameter_array_1_24(82, 0) / (Parameter_array_1_24(82, 5)))

            'EOP108
            frmMain.DataSet_string.Tables(0).Rows(106)(3) = Convert.ToDouble(Parameter_array_1_24(98, 0) / (Parameter_array_1_24(98, 5)))
            'EOP109
            frmMain.DataSet_string.Tables(0).Rows(107)(3) = Convert.ToDouble(Parameter_array_1_24(99, 0) / (Parameter_array_1_24(99, 5)))
            'EOP110
            frmMain.DataSet_string.Tables(0).Rows(108)(3) = Convert.ToDouble(Parameter_array_1_24(100, 0) / (Parameter_array_1_24(100, 5)))
            'EOP111
            frmMain.DataSet_string.Tables(0).Rows(109)(3) = Convert.ToDouble(Parameter_array_1_24(101, 0) / (Parameter_array_1_24(101, 5)))
            'EOP112
            frmMain.DataSet_string.Tables(0).Rows(110)(3) = Convert.ToDouble(Parameter_array_1_24(102, 0) / (Parameter_array_1_24(102, 5)))
            'EOP113
            frmMain.DataSet_string.Tables(0).Rows(111)(3) = Convert.ToDouble(Parameter_array_1_24(103, 0) / (Parameter_array_1_24(103, 5)))
            'EOP114
            frmMain.DataSet_string.Tables(0).Rows(112)(3) = Convert.ToDouble(Parameter_array_1_24(104, 0) / (Parameter_array_1_24(104, 5)))
            'EOP115
            frmMain.DataSet_string.Tables(0).Rows(113)(3) = Convert.ToDouble(Parameter_array_1_24(105, 0) / (Parameter_array_1_24(105, 5)))
            'EOP116
            frmMain.DataSet_string.Tables(0).Rows(114)(3) = Convert.ToDouble(Parameter_array_1_24(106, 0) / (Parameter_array_1_24(106, 5)))
            'EOP117
            frmMain.DataSet_string.Tables(0).Rows(115)(3) = Convert.ToDouble(Parameter_array_1_24(107, 0) / (Parameter_array_1_24(107, 5)))
            'EOP118
            frmMain.DataSet_string.Tables(0).Rows(116)(3) = Convert.ToDouble(Parameter_array_1_24(108, 0) / (Parameter_array_1_24(108, 5)))
            'EOP119
            frmMain.DataSet_string.Tables(0).Rows(117)(3) = Convert.ToDouble(Parameter_array_1_24(109, 0) / (Parameter_array_1_24(109, 5)))
            'EOP120
            frmMain.DataSet_string.Tables(0).Rows(118)(3) = Convert.ToDouble(Parameter_array_1_24(110, 0) / (Parameter_array_1_24(110, 5)))
            'EOP121
            frmMain.DataSet_string.Tables(0).Rows(119)(3) = Convert.ToDouble(Parameter_array_1_24(111, 0) / (Parameter_array_1_24(111, 5)))
            'EOP122
            frmMain.DataSet_string.Tables(0).Rows(120)(3) = Convert.ToDouble(Parameter_array_1_24(112, 0) / (Parameter_array_1_24(112, 5)))
            'EOP123
            frmMain.DataSet_string.Tables(0).Rows(121)(3) = Convert.ToDouble(Parameter_array_1_24(113, 0) / (Parameter_array_1_24(113, 5)))
            'EOP124
            frmMain.DataSet_string.Tables(0).Rows(122)(3) = Convert.ToDouble(Parameter_array_1_24(114, 0) / (Parameter_array_1_24(114, 5)))
            'EOP126
            frmMain.DataSet_string.Tables(0).Rows(123)(3) = Convert.ToDouble(Parameter_array_1_24(115, 0) / (Parameter_array_1_24(115, 5)))
            'EOP127
            frmMain.DataSet_string.Tables(0).Rows(124)(3) = Convert.ToDouble(Parameter_array_1_24(116, 0) / (Parameter_array_1_24(116, 5)))
            'EOP132
            frmMain.DataSet_string.Tables(0).Rows(125)(3) = Convert.ToDouble(Parameter_array_1_24(117, 0) / (Parameter_array_1_24(117, 5)))

            'STD_48
            frmMain.DataSet_string.Tables(0).Rows(138)(3) = Convert.ToDouble(Parameter_array_1_24(129, 0) / (Parameter_array_1_24(129, 5)))
            'STD_48_OFF
            frmMain.DataSet_string.Tables(0).Rows(139)(3) = Convert.ToDouble(Parameter_array_1_24(130, 0) / (Parameter_array_1_24(130, 5)))

            'STD_48_ON
            frmMain.DataSet_string.Tables(0).Rows(140)(3) = Convert.ToDouble(Parameter_array_1_24(131, 0) / (Parameter_array_1_24(131, 5)))
            'STD_46
            frmMain.DataSet_string.Tables(0).Rows(141)(3) = Convert.ToDouble(Parameter_array_1_24(132, 0) / (Parameter_array_1_24(132, 5)))
            'STD_46_OFF
            frmMain.DataSet_string.Tables(0).Rows(142)(3) = Convert.ToDouble(Parameter_array_1_24(133, 0) / (Parameter_array_1_24(133, 5)))
            'STD_46_ON
            frmMain.DataSet_string.Tables(0).Rows(143)(3) = Convert.ToDouble(Parameter_array_1_24(134, 0) / (Parameter_array_1_24(134, 5)))
            'STD_43
            frmMain.DataSet_string.Tables(0).Rows(144)(3) = Convert.ToDouble(Parameter_array_1_24(135, 0) / (Parameter_array_1_24(135, 5)))
            'STD_43_OFF
            frmMain.DataSet_string.Tables(0).Rows(145)(3) = Convert.ToDouble(Parameter_array_1_24(136, 0) / (Parameter_array_1_24(136, 5)))
            'STD_43_ON
            frmMain.DataSet_string.Tables(0).Rows(146)(3) = Convert.ToDouble(Parameter_array_1_24(137, 0) / (Parameter_array_1_24(137, 5)))
            'STD_50
            frmMain.DataSet_string.Tables(0).Rows(147)(3) = Convert.ToDouble(Parameter_array_1_24(138, 0) / (Parameter_array_1_24(138, 5)))
            'STD_50_OFF
            frmMain.DataSet_string.Tables(0).Rows(148)(3) = Convert.ToDouble(Parameter_array_1_24(139, 0) / (Parameter_array_1_24(139, 5)))
            'STD_50_ON
            frmMain.DataSet_string.Tables(0).Rows(149)(3) = Convert.ToDouble(Parameter_array_1_24(140, 0) / (Parameter_array_1_24(140, 5)))
            'STD_65
            frmMain.DataSet_string.Tables(0).Rows(150)(3) = Convert.ToDouble(Parameter_array_1_24(141, 0) / (Parameter_array_1_24(141, 5)))
            'STD_65_OFF
            frmMain.DataSet_string.Tables(0).Rows(151)(3) = Convert.ToDouble(Parameter_array_1_24(142, 0) / (Parameter_array_1_24(142, 5)))
            'STD_65_ON
            frmMain.DataSet_string.Tables(0).Rows(152)(3) = Convert.ToDouble(Parameter_array_1_24(143, 0) / (Parameter_array_1_24(143, 5)))
            'STD_66
            frmMain.DataSet_string.Tables(0).Rows(153)(3) = Convert.ToDouble(Parameter_array_1_24(144, 0) / (Parameter_array_1_24(144, 5)))
            'STD_66_OFF
            frmMain.DataSet_string.Tables(0).Rows(154)(3) = Convert.ToDouble(Parameter_array_1_24(145, 0) / (Parameter_array_1_24(145, 5)))
            'STD_66_ON
            frmMain.DataSet_string.Tables(0).Rows(155)(3) = Convert.ToDouble(Parameter_array_1_24(146, 0) / (Parameter_array_1_24(146, 5)))
            'STD_60
            frmMain.DataSet_string.Tables(0).Rows(156)(3) = Convert.ToDouble(Parameter_array_1_24(147, 0) / (Parameter_array_1_24(147, 5)))
            'STD_60_OFF
            frmMain.DataSet_string.Tables(0).Rows(157)(3) = Convert.ToDouble(Parameter_array_1_24(148, 0) / (Parameter_array_1_24(148, 5)))
            'STD_60_ON
            frmMain.DataSet_string.Tables(0).Rows(158)(3) = GetStringFromInteger(Parameter_array_1_24(149, 0), 94)
            'STD GEN NOT_REQUEST
            frmMain.DataSet_string.Tables(0).Rows(159)(3) = GetStringFromInteger(Parameter_array_1_24(150, 0), 167)
            'STD GEN REQUEST
            frmMain.DataSet_string.Tables(0).Rows(160)(3) = GetStringFromInteger(Parameter_array_1_24(151, 0), 94)
            'SLP_48
            frmMain.DataSet_string.Tables(0).Rows(161)(3) = GetStringFromInteger(Parameter_array_1_24(152, 0), 167)
            'SLP_48_OFF
            frmMain.DataSet_string.Tables(0).Rows(162)(3) = GetStringFromInteger(Parameter_array_1_24(153, 0), 94)
            'SLP_48_ON
            frmMain.DataSet_string.Tables(0).Rows(163)(3) = GetStringFromInteger(Parameter_array_1_24(154, 0), 167)
            'SLP_46
            frmMain.DataSet_string.Tables(0).Rows(164)(3) = GetStringFromInteger(Parameter_array_1_24(155, 0), 94)
            'SLP_46_OFF
            frmMain.DataSet_string.Tables(0).Rows(165)(3) = GetStringFromInteger(Parameter_array_1_24(156, 0), 167)
            'SLP_46_ON
            frmMain.DataSet_string.Tables(0).Rows(166)(3) = GetStringFromInteger(Parameter_array_1_24(157, 0), 94)
            'SLP_43
            frmMain.DataSet_string.Tables(0).Rows(167)(3) = GetStringFromInteger(Parameter_array_1_24(158, 0), 167)
            'SLP_43_OFF
            frmMain.DataSet_string.Tables(0).Rows(168)(3) = GetStringFromInteger(Parameter_array_1_24(159, 0), 94)
            'SLP_43_ON
            frmMain.DataSet_string.Tables(0).Rows(169)(3) = GetStringFromInteger(Parameter_array_1_24(160, 0), 167)
            'SLP_50
            frmMain.DataSet_string.Tables(0).Rows(170)(3) = Convert.ToDouble(Parameter_array_1_24(161, 0) / (Parameter_array_1_24(161, 5)))
            'SLP_50_OFF
            frmMain.DataSet_string.Tables(0).Rows(171)(3) = Convert.ToDouble(Parameter_array_1_24(162, 0) / (Parameter_array_1_24(162, 5)))
            'SLP_50_ON
            frmMain.DataSet_string.Tables(0).Rows(172)(3) = Convert.ToDouble(Parameter_array_1_24(163, 0) / (Parameter_array_1_24(163, 5)))
            'SLP_65
            frmMain.DataSet_string.Tables(0).Rows(173)(3) = Convert.ToDouble(Parameter_array_1_24(164, 0) / (Parameter_array_1_24(164, 5)))
            'SLP_65_OFF
            frmMain.DataSet_string.Tables(0).Rows(174)(3) = Convert.ToDouble(Parameter_array_1_24(165, 0) / (Parameter_array_1_24(165, 5)))
            'SLP_65_ON
            frmMain.DataSet_string.Tables(0).Rows(175)(3) = Convert.ToDouble(Parameter_array_1_24(166, 0) / (Parameter_array_1_24(166, 5)))
            'SLP_66
            frmMain.DataSet_string.Tables(0).Rows(176)(3) = Convert.ToDouble(Parameter_array_1_24(167, 0) / (Parameter_array_1_24(167, 5)))
            'SLP_66_OFF
            frmMain.DataSet_string.Tables(0).Rows(177)(3) = Convert.ToDouble(Parameter_array_1_24(168, 0) / (Parameter_array_1_24(168, 5)))
            'SLP_66_ON
            frmMain.DataSet_string.Tables(0).Rows(178)(3) = Convert.ToDouble(Parameter_array_1_24(169, 0) / (Parameter_array_1_24(169, 5)))
            'SLP_60
            frmMain.DataSet_string.Tables(0).Rows(179)(3) = Convert.ToDouble(Parameter_array_1_24(170, 0) / (Parameter_array_1_24(170, 5)))
            'SLP_60_OFF
            frmMain.DataSet_string.Tables(0).Rows(180)(3) = Convert.ToDouble(Parameter_array_1_24(171, 0) / (Parameter_array_1_24(171, 5)))
            'SLP_60_ON
            frmMain.DataSet_string.Tables(0).Rows(181)(3) = Convert.ToDouble(Parameter_array_1_24(172, 0) / (Parameter_array_1_24(172, 5)))
            'STD GEN NOT_REQUEST
            frmMain.DataSet_string.Tables(0).Rows(182)(3) = Convert.ToDouble(Parameter_array_1_24(173, 0) / (Parameter_array_1_24(173, 5)))
            'STD GEN REQUEST
            frmMain.DataSet_string.Tables(0).Rows(183)(3) = Convert.ToDouble(Parameter_array_1_24(174, 0) / (Parameter_array_1_24(174, 5)))
            'SLP GEN NOT_REQUEST
            frmMain.DataSet_string.Tables(0).Rows(184)(3) = Convert.ToDouble(Parameter_array_1_24(175, 0) / (Parameter_array_1_24(175, 5)))
            'SLP GEN REQUEST
            frmMain.DataSet_string.Tables(0).Rows(185)(3) = Convert.ToDouble(Parameter_array_1_24(176, 0) / (Parameter_array_1_24(176, 5)))
            'DI_1' Priority 
            frmMain.DataSet_string.Tables(0).Rows(186)(3) = Convert.ToDouble(Parameter_array_1_24(177, 0) / (Parameter_array_1_24(177, 5)))
            'DO_1' Closing Function
            frmMain.DataSet_string.Tables(0).Rows(187)(3) = GetStringFromInteger(Parameter_array_1_24(178, 0), 168)
            'DO_2' Closing Function
            frmMain.DataSet_string.Tables(0).Rows(188)(3) = GetStringFromInteger(Parameter_array_1_24(179, 0), 172)
            'DO_3' Closing Function
            frmMain.DataSet_string.Tables(0).Rows(189)(3) = GetStringFromInteger(Parameter_array_1_24(180, 0), 194)
            'DI_3' Reverse
            frmMain.DataSet_string.Tables(0).Rows(190)(3) = Convert.ToDouble(Parameter_array_1_24(181, 0) / (Parameter_array_1_24(181, 5)))
            'DI_4' Priority 
            frmMain.DataSet_string.Tables(0).Rows(191)(3) = Convert.ToString(Parameter_array_1_24(182, 0) / (Parameter_array_1_24(182, 5)))

            'EOP5
            frmMain.DataSet_string.Tables(0).Rows(192)(3) = GetStringFromInteger(Parameter_array_1_24(183, 0), 151)
            'EOP37 - Alarm by Alarm
            frmMain.DataSet_string.Tables(0).Rows(193)(3) = GetStringFromInteger(Parameter_array_1_24(184, 0), 157)
            'EOP5
            frmMain.DataSet_string.Tables(0).Rows(194)(3) = GetStringFromInteger(Parameter_array_1_24(185, 0), 151)
            'EOP42 - Alarm by Alarm
            frmMain.DataSet_string.Tables(0).Rows(195)(3) = GetStringFromInteger(Parameter_array_1_24(186, 0), 168)
            'PO_1'ON State Alarm('Q)
            frmMain.DataSet_string.Tables(0).Rows(196)(3) = Convert.ToDouble(Parameter_array_1_24(187, 0) / (Parameter_array_1_24(187, 5)))
            'EOP42 - Alarm by Alarm
            frmMain.DataSet_string.Tables(0).Rows(197)(3) = GetStringFromInteger(Parameter_array_1_24(188, 0), 168)
            'PO_1'OFF State Alarm('Q)
            frmMain.DataSet_string.Tables(0).Rows(198)(3) = Convert.ToDouble(Parameter_array_1_24(189, 0) / (Parameter_array_1_24(189, 5)))
            'EOP42 - Alarm by Alarm
            frmMain.DataSet_string.Tables(0).Rows(199)(3) = GetStringFromInteger(Parameter_array_1_24(190, 0), 168)
            'PO_2'ON State Alarm('Q)
            frmMain.DataSet_string.Tables(0).Rows(200)(3) = Convert.ToDouble(Parameter_array_1_24(191, 0) / (Parameter_array_1_24(191, 5)))
            'EOP42 - Alarm by Alarm
            frmMain.DataSet_string.Tables(0).Rows(201)(3) = GetStringFromInteger(Parameter_array_1_24(192, 0), 168)
            'PO_2'OFF State Alarm('Q)
            frmMain.DataSet_string.Tables(0).Rows(202)(3) = Convert.ToDouble(Parameter_array_1_24(193, 0) / (Parameter_array_1_24(193, 5)))
            'EOP42 - Alarm by Alarm
            frmMain.DataSet_string.Tables(0).Rows(203)(3) = GetStringFromInteger(Parameter_array_1_24(194, 0), 168)
            'PO_3'ON State Alarm('Q)
            frmMain.DataSet_string.Tables(0).Rows(204)(3) = Convert.ToDouble(Parameter_array_1_24(195, 0) / (Parameter_array_1_24(195, 5)))
            'EOP42 - Alarm by Alarm
            frmMain.DataSet_string.Tables(0).Rows(205)(3) = GetStringFromInteger(Parameter_array_1_24(196, 0), 168)
            'PO_3'OFF State Alarm('Q)
            frmMain.DataSet_string.Tables(0).Rows(206)(3) = Convert.ToDouble(Parameter_array_1_24(197, 0) / (Parameter_array_1_24(197, 5)))
            'EOP42 - Alarm by Alarm
            frmMain.DataSet_string.Tables(0).Rows(207)(3) = GetStringFromInteger(Parameter_array_1_24(198, 0), 168)
            'PO_4'ON State Alarm('Q)
            frmMain.DataSet_string.Tables(0).Rows(208)(3) = Convert.ToDouble(Parameter_array_1_24(199, 0) / (Parameter_array_1_24(199, 5)))
            'EOP42 - Alarm by Alarm
            frmMain.DataSet_string.Tables(0).Rows(209)(3) = GetStringFromInteger(Parameter_array_1_24(200, 0), 168)
            'PO_4'OFF State Alarm('Q)
            frmMain.DataSet_string.Tables(0).Rows(210)(3) = Convert.ToDouble(Parameter_array_1_24(201, 0) / (Parameter_array_1_24(201, 5)))
            'Engine Idle Speed('R)
            frmMain.DataSet_string.Tables(0).Rows(211)(3) = Convert.ToDouble(Parameter_array_1_24(202, 0) / (Parameter_array_1_24(202, 5)))
            'Engine Idle Speed('S)
            frmMain.DataSet_string.Tables(0).Rows(213)(3) = Convert.ToDouble(Parameter_array_1_24(204, 0) / (Parameter_array_1_24(204, 5)))
            'Engine Idle Speed('Tx)
            frmMain.DataSet_string.Tables(0).Rows(214)(3) = Convert.ToDouble(Parameter_array_1_24(205, 0) / (Parameter_array_1_24(205, 5)))
            'EOP40 - Relay outputs
            frmMain.DataSet_string.Tables(0).Rows(212)(3) = GetStringFromInteger(Parameter_array_1_24(203, 0), 157)
            'D_IO_4(NO_SW)DI_7
            frmMain.DataSet_string.Tables(0).Rows(215)(3) = Convert.ToDouble(Parameter_array_1_24(206, 0) / (Parameter_array_1_24(206, 5)))
            'D_IO_4(NO_SW)DI_7('Q)
            frmMain.DataSet_string.Tables(0).Rows(216)(3) = GetStringFromInteger(Parameter_array_1_24(207, 0), 169)

            'D_IO_4(NO_SW)DO_8
            frmMain.DataSet_string.Tables(0).Rows(217)(3) = Convert.ToDouble(Parameter_array_1_24(208, 0) / (Parameter_array_1_24(208, 5)))
            'D_IO_4(NO_SW)DI_8('Q)
            frmMain.DataSet_string.Tables(0).Rows(219)(3) = Convert.ToDouble(Parameter_array_1_24(210, 0) / (Parameter_array_1_24(210, 5)))
            'D_IO_4(NO_SW)DI_8('R)
            frmMain.DataSet_string.Tables(0).Rows(220)(3) = Convert.ToDouble(Parameter_array_1_24(211, 0) / (Parameter_array_1_24(211, 5)))
            'EOP40 - Relay outputs 
            frmMain.DataSet_string.Tables(0).Rows(218)(3) = GetStringFromInteger(Parameter_array_1_24(209, 0), 157)
            'EOP40 - Relay outputs  
            frmMain.DataSet_string.Tables(0).Rows(221)(3) = GetStringFromInteger(Parameter_array_1_24(212, 0), 157)
            'Engine Cooling Down Timer
            frmMain.DataSet_string.Tables(0).Rows(222)(3) = Convert.ToDouble(Parameter_array_1_24(213, 0) / (Parameter_array_1_24(213, 5)))

            'Engine Fixed Running Timer('R)
            frmMain.DataSet_string.Tables(0).Rows(223)(3) = Convert.ToDouble(Parameter_array_1_24(214, 0) / (Parameter_array_1_24(214, 5)))
            'EOP5
            frmMain.DataSet_string.Tables(0).Rows(224)(3) = GetStringFromInteger(Parameter_array_1_24(215, 0), 151)
            'Engine Fixed Running Timer('R)
            frmMain.DataSet_string.Tables(0).Rows(225)(3) = Convert.ToDouble(Parameter_array_1_24(216, 0) / (Parameter_array_1_24(216, 5)))
            'EOP4
            frmMain.DataSet_string.Tables(0).Rows(226)(3) = GetStringFromInteger(Parameter_array_1_24(217, 0), 151)
            'EOP42 - Alarm by Alarm
            frmMain.DataSet_string.Tables(0).Rows(227)(3) = GetStringFromInteger(Parameter_array_1_24(218, 0), 194)
            'Engine Nominal Power        
            frmMain.DataSet_string.Tables(0).Rows(228)(3) = GetStringFromInteger(Parameter_array_1_24(219, 0), 151)
            'EOP56        
            frmMain.DataSet_string.Tables(0).Rows(229)(3) = GetStringFromInteger(Parameter_array_1_24(220, 0), 156)
            'EOP4                      
            frmMain.DataSet_string.Tables(0).Rows(230)(3) = GetStringFromInteger(Parameter_array_1_24(221, 0), 151)
            'EOP5      
            frmMain.DataSet_string.Tables(0).Rows(231)(3) = Convert.ToDouble(Parameter_array_1_24(222, 0) / (Parameter_array_1_24(222, 5)))
            '29EOP6 
            frmMain.DataSet_string.Tables(0).Rows(232)(3) = Convert.ToDouble(Parameter_array_1_24(223, 0) / (Parameter_array_1_24(223, 5)))
            'EOP4                                               
            frmMain.DataSet_string.Tables(0).Rows(233)(3) = GetStringFromInteger(Parameter_array_1_24(224, 0), 151)
            'EOP16        
            frmMain.DataSet_string.Tables(0).Rows(234)(3) = Convert.ToDouble(Parameter_array_1_24(225, 0) / (Parameter_array_1_24(225, 5)))
            'EOP17             
            frmMain.DataSet_string.Tables(0).Rows(235)(3) = Convert.ToDouble(Parameter_array_1_24(226, 0) / (Parameter_array_1_24(226, 5)))
            'Nominal Engine IDLE Speed        
            frmMain.DataSet_string.Tables(0).Rows(236)(3) = GetStringFromInteger(Parameter_array_1_24(227, 0), 151)
            'Nominal Engine IDLE Speed        
            frmMain.DataSet_string.Tables(0).Rows(237)(3) = Convert.ToDouble(Parameter_array_1_24(228, 0) / (Parameter_array_1_24(228, 5)))
            'Engine underCL TripTimeDelay        
            frmMain.DataSet_string.Tables(0).Rows(238)(3) = Convert.ToDouble(Parameter_array_1_24(229, 0) / (Parameter_array_1_24(229, 5)))
            'Engine Nominal Speed        
            frmMain.DataSet_string.Tables(0).Rows(239)(3) = GetStringFromInteger(Parameter_array_1_24(230, 0), 151)
            'Engine Nominal Speed        
            frmMain.DataSet_string.Tables(0).Rows(240)(3) = Convert.ToDouble(Parameter_array_1_24(231, 0) / (Parameter_array_1_24(231, 5)))
            'Engine Nominal Speed        
            frmMain.DataSet_string.Tables(0).Rows(241)(3) = Convert.ToDouble(Parameter_array_1_24(232, 0) / (Parameter_array_1_24(232, 5)))
            'Mode after CB Trip        
            frmMain.DataSet_string.Tables(0).Rows(242)(3) = Convert.ToString(Parameter_array_1_24(233, 0))
            'EOP4
            frmMain.DataSet_string.Tables(0).Rows(243)(3) = GetStringFromInteger(Parameter_array_1_24(234, 0), 151)
            'EOP33             
            frmMain.DataSet_string.Tables(0).Rows(244)(3) = Convert.ToDouble(Parameter_array_1_24(235, 0) / (Parameter_array_1_24(235, 5)))
            'EOP4          
            frmMain.DataSet_string.Tables(0).Rows(245)(3) = GetStringFromInteger(Parameter_array_1_24(236, 0), 151)
            'EOP14
            frmMain.DataSet_string.Tables(0).Rows(246)(3) = GetStringFromInteger(Parameter_array_1_24(237, 0), 151)
            'EOP15
            frmMain.DataSet_string.Tables(0).Rows(247)(3) = GetStringFromInteger(Parameter_array_1_24(238, 0), 151)
            'EOP33             
            frmMain.DataSet_string.Tables(0).Rows(248)(3) = Convert.ToDouble(Parameter_array_1_24(239, 0) / (Parameter_array_1_24(239, 5)))
            'EOP33             
            frmMain.DataSet_string.Tables(0).Rows(249)(3) = Convert.ToDouble(Parameter_array_1_24(240, 0) / (Parameter_array_1_24(240, 5)))
            'EOP33             
            frmMain.DataSet_string.Tables(0).Rows(250)(3) = Convert.ToDouble(Parameter_array_1_24(241, 0) / (Parameter_array_1_24(241, 5)))
            'EOP4      
            frmMain.DataSet_string.Tables(0).Rows(251)(3) = GetStringFromInteger(Parameter_array_1_24(242, 0), 151)
            'EOP16        
            frmMain.DataSet_string.Tables(0).Rows(252)(3) = Convert.ToDouble(Parameter_array_1_24(243, 0) / (Parameter_array_1_24(243, 5)))
            'EOP19      
            frmMain.DataSet_string.Tables(0).Rows(253)(3) = GetStringFromInteger(Parameter_array_1_24(244, 0), 175)
            'EOP33       
            frmMain.DataSet_string.Tables(0).Rows(254)(3) = Convert.ToDouble(Parameter_array_1_24(245, 0) / (Parameter_array_1_24(245, 5)))
            'EOP4        
            frmMain.DataSet_string.Tables(0).Rows(255)(3) = GetStringFromInteger(Parameter_array_1_24(246, 0), 151)
            'EOP16       
            frmMain.DataSet_string.Tables(0).Rows(256)(3) = Convert.ToDouble(Parameter_array_1_24(247, 0) / (Parameter_array_1_24(247, 5)))
            'EOP17       
            frmMain.DataSet_string.Tables(0).Rows(257)(3) = Convert.ToDouble(Parameter_array_1_24(248, 0) / (Parameter_array_1_24(248, 5)))
            'EOP33       
            frmMain.DataSet_string.Tables(0).Rows(258)(3) = Convert.ToDouble(Parameter_array_1_24(249, 0) / (Parameter_array_1_24(249, 5)))
            'EOP18       
            frmMain.DataSet_string.Tables(0).Rows(259)(3) = Convert.ToDouble(Parameter_array_1_24(250, 0) / (Parameter_array_1_24(250, 5)))
            'EOP19              
            frmMain.DataSet_string.Tables(0).Rows(260)(3) = Convert.ToDouble(Parameter_array_1_24(251, 0) / (Parameter_array_1_24(251, 5)))

            'Generator Nominal Power          
            frmMain.DataSet_string.Tables(0).Rows(261)(3) = GetStringFromInteger(Parameter_array_1_24(252, 0), 157)
            'EOP8       
            frmMain.DataSet_string.Tables(0).Rows(262)(3) = Convert.ToDouble(Parameter_array_1_24(253, 0) / (Parameter_array_1_24(253, 5)))
            'EOP9              
            frmMain.DataSet_string.Tables(0).Rows(263)(3) = Convert.ToDouble(Parameter_array_1_24(254, 0) / (Parameter_array_1_24(254, 5)))
            'Generator Power Max Limit         
            frmMain.DataSet_string.Tables(0).Rows(264)(3) = GetStringFromInteger(Parameter_array_1_24(255, 0), 157)
            'EOP16       
            frmMain.DataSet_string.Tables(0).Rows(265)(3) = Convert.ToDouble(Parameter_array_1_24(256, 0) / (Parameter_array_1_24(256, 5)))
            'EOP17        
            frmMain.DataSet_string.Tables(0).Rows(266)(3) = Convert.ToDouble(Parameter_array_1_24(257, 0) / (Parameter_array_1_24(257, 5)))
            'Generator Power Max Current       
            frmMain.DataSet_string.Tables(0).Rows(267)(3) = GetStringFromInteger(Parameter_array_1_24(258, 0), 157)
            'EOP18       
            frmMain.DataSet_string.Tables(0).Rows(268)(3) = Convert.ToDouble(Parameter_array_1_24(259, 0) / (Parameter_array_1_24(259, 5)))
            'EOP19              
            frmMain.DataSet_string.Tables(0).Rows(269)(3) = Convert.ToDouble(Parameter_array_1_24(260, 0) / (Parameter_array_1_24(260, 5)))
            'EOP20       
            frmMain.DataSet_string.Tables(0).Rows(270)(3) = Convert.ToDouble(Parameter_array_1_24(261, 0) / (Parameter_array_1_24(261, 5)))
            'B.B Комутация
            frmMain.DataSet_string.Tables(0).Rows(271)(3) = GetStringFromInteger(Parameter_array_1_24(262, 0), 151)
            'B.B How many times it tried to get in sync
            frmMain.DataSet_string.Tables(0).Rows(272)(3) = Convert.ToDouble(Parameter_array_1_24(263, 0) / (Parameter_array_1_24(263, 5)))
            'B.B between OFF and ON
            frmMain.DataSet_string.Tables(0).Rows(273)(3) = GetStringFromInteger(Parameter_array_1_24(264, 0), 155)
            'B.B ON Timer
            frmMain.DataSet_string.Tables(0).Rows(274)(3) = Convert.ToDouble(Parameter_array_1_24(265, 0) / (Parameter_array_1_24(265, 5)))
            'B.B OFF Timer
            frmMain.DataSet_string.Tables(0).Rows(275)(3) = Convert.ToDouble(Parameter_array_1_24(266, 0) / (Parameter_array_1_24(266, 5)))
            'B.B Before tripping CB
            frmMain.DataSet_string.Tables(0).Rows(276)(3) = Convert.ToDouble(Parameter_array_1_24(267, 0) / (Parameter_array_1_24(267, 5)))
            'B.B Before tripping CB
            frmMain.DataSet_string.Tables(0).Rows(277)(3) = Convert.ToDouble(Parameter_array_1_24(268, 0) / (Parameter_array_1_24(268, 5)))
            'EOP 3
            frmMain.DataSet_string.Tables(0).Rows(278)(3) = GetStringFromInteger(Parameter_array_1_24(269, 0), 201)
            'EOP78
            frmMain.DataSet_string.Tables(0).Rows(279)(3) = Convert.ToDouble(Parameter_array_1_24(270, 0))
            'EOP4
            frmMain.DataSet_string.Tables(0).Rows(280)(3) = GetStringFromInteger(Parameter_array_1_24(271, 0), 171)
            'EOP78
            frmMain.DataSet_string.Tables(0).Rows(281)(3) = Convert.ToDouble(Parameter_array_1_24(272, 0))
            'D_IO_4(NO_SW)DI_1
            frmMain.DataSet_string.Tables(0).Rows(282)(3) = Convert.ToDouble(Parameter_array_1_24(273, 0))
            'D_IO_4(NO_SW)DI_2
            frmMain.DataSet_string.Tables(0).Rows(283)(3) = Convert.ToDouble(Parameter_array_1_24(274, 0))
            'DI42
            frmMain.DataSet_string.Tables(0).Rows(284)(3) = Convert.ToDouble(Parameter_array_1_24(275, 0))
            'DI43
            frmMain.DataSet_string.Tables(0).Rows(285)(3) = Convert.ToDouble(Parameter_array_1_24(276, 0))
            'EOP3                  
            frmMain.DataSet_string.Tables(0).Rows(286)(3) = GetStringFromInteger(Parameter_array_1_24(277, 0), 202)
            'EOP11    
            frmMain.DataSet_string.Tables(0).Rows(287)(3) = Convert.ToDouble(Parameter_array_1_24(278, 0))
            'EOP12      
            frmMain.DataSet_string.Tables(0).Rows(288)(3) = Convert.ToDouble(Parameter_array_1_24(279, 0))
            'EOP8       
            frmMain.DataSet_string.Tables(0).Rows(289)(3) = Convert.ToDouble(Parameter_array_1_24(280, 0) / (Parameter_array_1_24(280, 5)))
            'EOP10      
            frmMain.DataSet_string.Tables(0).Rows(290)(3) = Convert.ToDouble(Parameter_array_1_24(281, 0) / (Parameter_array_1_24(281, 5)))
            'EOP11     
            frmMain.DataSet_string.Tables(0).Rows(291)(3) = Convert.ToDouble(Parameter_array_1_24(282, 0) / (Parameter_array_1_24(282, 5)))
            'EOP8      
            frmMain.DataSet_string.Tables(0).Rows(292)(3) = Convert.ToDouble(Parameter_array_1_24(283, 0) / (Parameter_array_1_24(283, 5)))
            'EOP10       
            frmMain.DataSet_string.Tables(0).Rows(293)(3) = Convert.ToDouble(Parameter_array_1_24(284, 0) / (Parameter_array_1_24(284, 5)))
            'EOP11           
            frmMain.DataSet_string.Tables(0).Rows(294)(3) = Convert.ToDouble(Parameter_array_1_24(285, 0) / (Parameter_array_1_24(285, 5)))
            'KW/Slip>                 
            frmMain.DataSet_string.Tables(0).Rows(295)(3) = Convert.ToDouble(Parameter_array_1_24(286, 0) / (Parameter_array_1_24(286, 5)))
            'EOP67                      
            frmMain.DataSet_string.Tables(0).Rows(296)(3) = Convert.ToDouble(Parameter_array_1_24(287, 0))
            'EOP8                  
            frmMain.DataSet_string.Tables(0).Rows(297)(3) = Convert.ToDouble(Parameter_array_1_24(288, 0) / (Parameter_array_1_24(288, 5)))
            'EOP9                   
            frmMain.DataSet_string.Tables(0).Rows(298)(3) = Convert.ToDouble(Parameter_array_1_24(289, 0) / (Parameter_array_1_24(289, 5)))
            'EOP10                 
            frmMain.DataSet_string.Tables(0).Rows(299)(3) = Convert.ToDouble(Parameter_array_1_24(290, 0) / (Parameter_array_1_24(290, 5)))
            'EOP11           
            frmMain.DataSet_string.Tables(0).Rows(300)(3) = Convert.ToDouble(Parameter_array_1_24(291, 0) / (Parameter_array_1_24(291, 5)))
            'EOP16                 
            frmMain.DataSet_string.Tables(0).Rows(301)(3) = Convert.ToDouble(Parameter_array_1_24(292, 0) / (Parameter_array_1_24(292, 5)))
            'EOP17                
            frmMain.DataSet_string.Tables(0).Rows(302)(3) = Convert.ToDouble(Parameter_array_1_24(293, 0) / (Parameter_array_1_24(293, 5)))
            'EOP20         
            frmMain.DataSet_string.Tables(0).Rows(303)(3) = Convert.ToDouble(Parameter_array_1_24(294, 0) / (Parameter_array_1_24(294, 5)))
            'EOP78         
            frmMain.DataSet_string.Tables(0).Rows(304)(3) = Convert.ToDouble(Parameter_array_1_24(295, 0))
            '________________________________________________________________________________________________________________________________________________AUX_INPUTS_START
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = Aux_Inputs_Strings(0)
            ' Rows 28 to 64 come mostly in six-row groups: a mapping-3 row, a free row, then rows
            ' mapped with 166, 157 and 55, and a scaled row. The parameter writes skip the free
            ' row, and each aux text fills it. Row 29, written just above, is the free row of the
            ' group that starts at row 28 with array index 27. Row 35 is the free row of the group
            ' at row 34 with index 32. That skip is why index 33 goes to row 36, not row 35.
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = Aux_Inputs_Strings(1)
            ' Row 41 is the free row of the group starting at row 40, whose mapping-3 entry is
            ' array index 37, while index 38 goes to row 42. Aux texts are copied as they are,
            ' with no mapping or scaling, so the grid shows exactly what Aux_Inputs_Strings holds.
            ' Aux_Inputs_Strings needs indices 0 to 8. An index past its end throws, and the
            ' function then returns False with every parameter row already written.
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = Aux_Inputs_Strings(2)
            ' Row 47 belongs to the group that starts at row 46 with array index 42; index 43 goes
            ' to row 48. Within this run the aux targets 29, 35, 41, 47 and 53 step by six because
            ' each group spans six rows. Adding a row inside these groups would shift both these
            ' fixed aux targets and every later pairing of row and array index, so both sides
            ' would have to change together.
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = Aux_Inputs_Strings(3)
            ' Row 53 is the free row of the group at row 52 with array index 47. After this group
            ' the six-row step breaks: row 58 is a single entry mapped with 57 from index 52. The
            ' next group therefore starts at row 59, and its free slot is row 60, not row 59. That
            ' slot is filled two lines below from a different aux index.
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = Aux_Inputs_Strings(4)
            ' Row 128 is the free row of the group starting at row 127 with array index 119. That
            ' group comes after row 126, a single entry mapped with 56 from index 118. Aux index 5
            ' goes here, while index 6 goes to the lower row 60, so the order of
            ' Aux_Inputs_Strings does not follow row order. Reordering entries in that array swaps
            ' which group's free row shows which text.
            frmMain.DataSet_string.Tables(0).Rows(128)(3) = Aux_Inputs_Strings(5)
            ' Row 60 is the free row of the group that follows row 58: row 59 takes array index 53
            ' with mapping 3, and row 61 takes index 54 with mapping 166. This group and the ones
            ' at rows 91 and 127 each come after a lone row with its own mapping (57, 58 and 56 in
            ' turn). The groups near rows 28 to 52 have no such leading row.
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = Aux_Inputs_Strings(6)
            ' Row 92 is the free row of the group starting at row 91 with array index 84. That
            ' group comes after row 90, mapped with 58 from index 83, and row 93 continues with
            ' index 85. Across rows 1 to 304, the gap between row index and array index grows from
            ' one to nine. Each free row filled here, plus row 0, accounts for one step of that
            ' growth.
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = Aux_Inputs_Strings(7)
            ' Row 0 is never filled from Parameter_array_1_24, because the first parameter goes to
            ' row 1, so the last aux text fills the table's first row. No parameter write targets
            ' row 0 or any aux row. This block could therefore run anywhere among the parameter
            ' writes without changing the result, as long as it stays before the grid binding,
            ' which is skipped if an earlier line fails.
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = Aux_Inputs_Strings(8)

            ' Binding is reached only after every write has finished, so when an earlier line
            ' fails, the grid keeps whatever source it had before. The grid gets the DataTable
            ' object itself, so edits made in the grid change frmMain's table directly. Some rows
            ' above are written out of row order, such as 213 and 214 before 212, and 219 and 220
            ' before 218. Because every row targets a fixed position, that order does not change
            ' the final contents.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch
            ' The bare Catch takes any exception: no table at index 0, a row index past the
            ' table's end, an array index past its bounds, a conversion that cannot be done, or an
            ' error raised inside GetStringFromInteger. Nothing is logged or rolled back. The
            ' table keeps its new name and every cell written before the failing line, and later
            ' rows keep their previous content. The caller gets only False and cannot tell which
            ' row stopped the run.
            Return False
        End Try

        ' Reached only when every assignment and the grid binding finished without an exception.
        ' True says nothing about whether the values make sense: each mapped row holds whatever
        ' GetStringFromInteger returned, and each scaled row holds whatever the division gave.
        ' Column 3 also ends up with mixed kinds of value. Rows 191 and 242 get text from
        ' Convert.ToString; rows 279, 281 to 285, 287, 288, 296 and 304 get unscaled Doubles; the
        ' rest get mapped text or scaled Doubles.
        Return True
    End Function
End Module
