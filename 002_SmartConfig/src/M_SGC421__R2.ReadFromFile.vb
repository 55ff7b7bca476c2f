' Loads one device configuration from the first table of frmMain.DataSet_string into the shared
' Parameter_array_SGC421_R2 and Aux_Inputs_Strings32 arrays, taking every value from column 3 of a
' fixed row. Choice-type cells go through GetIntegerFromString with a second argument that varies
' by kind of setting. Numeric cells are converted to Double and multiplied by the factor already
' held in column 5 of the same parameter entry, so that column must be filled before this read
' runs. Some entries read early act as mode switches that decide whether, and how, later rows are
' converted. The last stage centres 21 name strings inside blank fixed-width text fields, and any
' exception stops the read with a False result.
Partial Module M_SGC421__R2

    ''' <summary>
    ''' Returns True only after every assignment below has run without an exception. The results are
    ''' written into module-level arrays rather than returned, so callers read column 0 of
    ''' Parameter_array_SGC421_R2 and Aux_Inputs_Strings32 afterwards. Row and entry indexes are
    ''' hard-wired. The highest row read is 549, so the table needs at least 550 rows; otherwise the
    ''' row indexer throws and the function returns False.
    ''' </summary>
    Public Function ReadFromFile_SGC421_R2() As Boolean

        ' A single Try covers the whole read. When a cell will not parse, a value falls outside
        ' its target range or the table is too short, control jumps to the Catch. Entries assigned
        ' before that point keep their new values, and entries after it keep whatever they held
        ' before the call.
        Try

            ' In this leading run the row index is the entry index plus one, so entry 0 comes from
            ' row 1 and entry 19 from row 20. GetIntegerFromString receives the raw cell object
            ' and a second number. Its result is stored as is, without the column-5 factor.
            Parameter_array_SGC421_R2(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1)(3), 193) 'Nominal Freq (Hz)
            ' The second argument 151 is shared by many entries further down. Changing it here
            ' affects only how this one cell is converted.
            Parameter_array_SGC421_R2(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 151) 'CT Inversion
            Parameter_array_SGC421_R2(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 151) 'Operation Mode
            Parameter_array_SGC421_R2(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4)(3), 151) 'Reactive power mode
            Parameter_array_SGC421_R2(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5)(3), 151) 'Nominal power factor: Inductive
            Parameter_array_SGC421_R2(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6)(3), 149) 'Nominal power factor: Capacitive
            Parameter_array_SGC421_R2(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7)(3)) * Parameter_array_SGC421_R2(6, 5)) 'Fuel Consumption
            ' Entries 1 to 4 and 7 use argument 151 while entry 5 uses 149. Which conversion path
            ' an entry takes is fixed by its statement, not by anything in the table.
            Parameter_array_SGC421_R2(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8)(3), 151) 'Breaker feedback
            Parameter_array_SGC421_R2(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9)(3), 182) 'Rev Power Trip (Gen)
            Parameter_array_SGC421_R2(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10)(3)) * Parameter_array_SGC421_R2(9, 5)) 'Rev Power Delay
            Parameter_array_SGC421_R2(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11)(3), 184) 'Reconnection
            Parameter_array_SGC421_R2(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12)(3), 198) 'Default display
            Parameter_array_SGC421_R2(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13)(3), 151) 'U Protection Mode
            ' Entries 13 to 15 are scaled while entry 16 between them and the next group is a
            ' choice. Moving a parameter from one kind to the other means changing its statement
            ' here.
            Parameter_array_SGC421_R2(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14)(3)) * Parameter_array_SGC421_R2(13, 5)) 'Max position
            Parameter_array_SGC421_R2(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15)(3)) * Parameter_array_SGC421_R2(14, 5)) 'Min Position
            Parameter_array_SGC421_R2(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16)(3)) * Parameter_array_SGC421_R2(15, 5)) 'Start Level
            Parameter_array_SGC421_R2(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17)(3), 151) 'GOV Mode
            Parameter_array_SGC421_R2(17, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(18)(3)) * Parameter_array_SGC421_R2(17, 5)) 'Scale of Speed Base(Hz)
            Parameter_array_SGC421_R2(18, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(19)(3)) * Parameter_array_SGC421_R2(18, 5)) 'Scale of speed deadband
            Parameter_array_SGC421_R2(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20)(3), 151) 'P control
            ' Unlike its neighbours, this entry's row comes from the module value
            ' NumberOfAuxiliaryStings instead of a literal. The cell read therefore depends on
            ' that value at the time of the call.
            Parameter_array_SGC421_R2(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings)(3), 200) 'Submask Boolean Outputs Bool(4)
            ' Entry 20 acts as a switch for the entry that follows it. A zero result means row 22
            ' is not read at all, so a cell there that would not parse cannot make the read fail.
            If Parameter_array_SGC421_R2(20, 0) = 0 Then
                ' The entry index here is also NumberOfAuxiliaryStings, so the forced zero lands
                ' wherever that value points.
                Parameter_array_SGC421_R2(NumberOfAuxiliaryStings, 0) = 0
            Else
                ' With a non-zero switch, row 22 is parsed and scaled by the column-5 factor of
                ' that same NumberOfAuxiliaryStings entry. The usual UInt16 range rule applies.
                Parameter_array_SGC421_R2(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22)(3)) * Parameter_array_SGC421_R2(NumberOfAuxiliaryStings, 5))
            End If
            ' Literal indexing with row equal to entry plus one resumes here: entry 22 comes from
            ' row 23.
            Parameter_array_SGC421_R2(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23)(3)) * Parameter_array_SGC421_R2(22, 5))
            Parameter_array_SGC421_R2(23, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24)(3)) * Parameter_array_SGC421_R2(23, 5)) 'Bus Base isolate level
            Parameter_array_SGC421_R2(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25)(3), 151)
            Parameter_array_SGC421_R2(25, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26)(3), 151) 'Digital GOV actuate mode
            Parameter_array_SGC421_R2(26, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27)(3), 200)
            ' Entry 26 gates entry 27 the same way entry 20 gates the entry after it. A zero
            ' forces entry 27 to 0 without reading row 28; any other value reads and scales row
            ' 28.
            If Parameter_array_SGC421_R2(26, 0) = 0 Then
                Parameter_array_SGC421_R2(27, 0) = 0
            Else
                Parameter_array_SGC421_R2(27, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(28)(3)) * Parameter_array_SGC421_R2(27, 5))
            End If
            ' Entries 28 and 29 are always scaled, whatever the switch above produced.
            Parameter_array_SGC421_R2(28, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29)(3)) * Parameter_array_SGC421_R2(28, 5)) 'ET1 open level
            Parameter_array_SGC421_R2(29, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(30)(3)) * Parameter_array_SGC421_R2(29, 5)) 'ET1 isolate level
            Parameter_array_SGC421_R2(30, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31)(3), 151)
            ' Entry 31 comes from row 32. The entry-plus-one rule holds through entry 33.
            Parameter_array_SGC421_R2(31, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32)(3), 151) 'mainenance mode
            Parameter_array_SGC421_R2(32, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33)(3)) * Parameter_array_SGC421_R2(32, 5))
            ' Entry 33, from row 34, is the last of the leading run. Row 35 begins the repeated
            ' blocks read by the loop below.
            Parameter_array_SGC421_R2(33, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(34)(3)) * Parameter_array_SGC421_R2(33, 5)) 'Speed set point

            ' Nine repeated six-row blocks. Block cnt starts at row 35 + 6*cnt and fills entries
            ' 34 + 5*cnt to 38 + 5*cnt. For cnt = 2 that means rows 47, 49, 50, 51 and 52 go into
            ' entries 44 to 48. The last block (cnt = 8) ends at row 88 and entry 78, just before
            ' the single entries that start at 79.
            For cnt As Integer = 0 To 8
                ' The first row of each block is a choice read with argument 47. The same argument
                ' is used for the first setting row of every later control block.
                Parameter_array_SGC421_R2(34 + 5 * cnt, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(35 + 6 * cnt)(3), 47)
                ' Row 36 + 6*cnt is skipped. It is read near the end as the text for
                ' Aux_Inputs_Strings32(cnt), so each block is laid out as one value row, one name
                ' row and four more value rows.
                Parameter_array_SGC421_R2(35 + 5 * cnt, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(37 + 6 * cnt)(3), 166)
                Parameter_array_SGC421_R2(36 + 5 * cnt, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(38 + 6 * cnt)(3), 157)
                Parameter_array_SGC421_R2(37 + 5 * cnt, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(39 + 6 * cnt)(3), 55)
                Parameter_array_SGC421_R2(38 + 5 * cnt, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(40 + 6 * cnt)(3) * Parameter_array_SGC421_R2(38 + 5 * cnt, 5)))
            Next

            ' Header entry 79 comes from row 89, and entry 80 from row 90. These two sit ten rows
            ' below their index before the skipped row shifts the offset.
            Parameter_array_SGC421_R2(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89)(3), 65) 'RAMP_UP
            Parameter_array_SGC421_R2(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90)(3), 47) 'kP for activepower
            ' Row 91 is skipped because it later supplies the text of Aux_Inputs_Strings32(9).
            ' From entry 81 on, the row is the entry plus eleven.
            Parameter_array_SGC421_R2(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(92)(3), 166) 'kI for activepower
            Parameter_array_SGC421_R2(82, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93)(3), 157) 'kD for activepower
            ' The order 47, 166, 157, 55, then a scaled CInt value, mirrors each loop block above.
            ' A layout change in one place has to be matched in the other for the rows to line up.
            Parameter_array_SGC421_R2(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94)(3), 55) 'Prop Gain 1
            Parameter_array_SGC421_R2(84, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95)(3) * Parameter_array_SGC421_R2(84, 5))) 'Integral gain 1
            ' Entry 85 closes this run. Entries 86 to 105 are filled by the paired loop further
            ' down, from rows 97 to 116.
            Parameter_array_SGC421_R2(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96)(3), 151) 'control type PG2(Btb)
            ' Next control block: header 106 from row 117 with argument 67, then entry 107 from
            ' row 118. For these two the row is the entry plus eleven.
            Parameter_array_SGC421_R2(106, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(117)(3), 67)
            Parameter_array_SGC421_R2(107, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118)(3), 47)
            ' Row 119 is skipped here because it becomes Aux_Inputs_Strings32(10). From entry 108
            ' on, the row is the entry plus twelve.
            Parameter_array_SGC421_R2(108, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(120)(3), 166)
            Parameter_array_SGC421_R2(109, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121)(3), 157)
            Parameter_array_SGC421_R2(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122)(3), 55)
            Parameter_array_SGC421_R2(111, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(123)(3) * Parameter_array_SGC421_R2(111, 5)))
            ' The rest of this block mixes 151 choices with scaled CInt values up to entry 118.
            ' Entry 119 is not written by this function.
            Parameter_array_SGC421_R2(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124)(3), 151)
            Parameter_array_SGC421_R2(113, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(125)(3) * Parameter_array_SGC421_R2(113, 5)))
            Parameter_array_SGC421_R2(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126)(3), 151)
            Parameter_array_SGC421_R2(115, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127)(3) * Parameter_array_SGC421_R2(115, 5)))
            Parameter_array_SGC421_R2(116, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(128)(3) * Parameter_array_SGC421_R2(116, 5)))
            Parameter_array_SGC421_R2(117, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129)(3), 151)
            Parameter_array_SGC421_R2(118, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(130)(3) * Parameter_array_SGC421_R2(118, 5)))
            ' Entry 120 comes from row 132 and is read before the loop that fills entries 121 to
            ' 140 from rows 133 to 152.
            Parameter_array_SGC421_R2(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(132)(3), 204) 'Secondary Speed control
            ' Header 141 of the next block comes from row 153, so the row is the entry plus
            ' twelve.
            Parameter_array_SGC421_R2(141, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153)(3), 87) 'Bidirectional linear droop
            Parameter_array_SGC421_R2(142, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(154)(3), 47) 'kP for reactivepower
            ' Row 155 is skipped because it later becomes Aux_Inputs_Strings32(11). The offset
            ' rises to thirteen from here.
            Parameter_array_SGC421_R2(143, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(156)(3), 166) 'kI for reactivepower
            Parameter_array_SGC421_R2(144, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157)(3), 157) 'kD for reactivepower
            Parameter_array_SGC421_R2(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158)(3), 55) 'Prop Gain 1
            Parameter_array_SGC421_R2(146, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159)(3) * Parameter_array_SGC421_R2(146, 5))) 'Integral gain 1
            ' Entry 147 ends this run. Entries 148 to 167 come from rows 161 to 180 in the paired
            ' loop, where every odd entry gets +273 instead of a scale factor.
            Parameter_array_SGC421_R2(147, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(160)(3), 151) 'control type PG2
            ' Header 168 must be read before the mode test further down, which uses its value (2
            ' or 3) to decide how rows 199 to 218 are converted. Any other value leaves entries
            ' 184 to 203 untouched.
            Parameter_array_SGC421_R2(168, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(181)(3), 76)
            Parameter_array_SGC421_R2(169, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(182)(3), 47)
            ' Row 183 is skipped because it becomes Aux_Inputs_Strings32(12). The row offset is
            ' fourteen from entry 170 on.
            Parameter_array_SGC421_R2(170, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184)(3), 166)
            Parameter_array_SGC421_R2(171, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185)(3), 157)
            Parameter_array_SGC421_R2(172, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186)(3), 55)
            Parameter_array_SGC421_R2(173, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(187)(3) * Parameter_array_SGC421_R2(173, 5)))
            ' Entries 174 to 183 come from consecutive rows 188 to 197. Argument 203 alternates
            ' with 151 or 157 in each pair.
            Parameter_array_SGC421_R2(174, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188)(3), 203)
            Parameter_array_SGC421_R2(175, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189)(3), 151)
            Parameter_array_SGC421_R2(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190)(3), 203)
            Parameter_array_SGC421_R2(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191)(3), 151)
            Parameter_array_SGC421_R2(178, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192)(3), 203)
            Parameter_array_SGC421_R2(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193)(3), 157)
            Parameter_array_SGC421_R2(180, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194)(3), 203)
            Parameter_array_SGC421_R2(181, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(195)(3), 151)
            Parameter_array_SGC421_R2(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196)(3), 203)
            Parameter_array_SGC421_R2(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197)(3), 157)
            ' Header 204 of another control block comes from row 219, so the row is the entry plus
            ' fifteen.
            Parameter_array_SGC421_R2(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219)(3), 63) 'Voltage control
            Parameter_array_SGC421_R2(205, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220)(3), 47) 'kP for Voltage
            ' Row 221 is skipped because it becomes Aux_Inputs_Strings32(13). The offset becomes
            ' sixteen.
            Parameter_array_SGC421_R2(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222)(3), 166) 'kI for Voltage
            Parameter_array_SGC421_R2(207, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223)(3), 157) 'kD for Voltage
            Parameter_array_SGC421_R2(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224)(3), 55) 'Prop Gain 1
            Parameter_array_SGC421_R2(209, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225)(3) * Parameter_array_SGC421_R2(209, 5))) 'Integral gain 1
            ' The tail of this block follows the pattern of entries 174 to 179: a 203 choice, then
            ' 151 choices and scaled values, ending with a 157 choice at entry 215. Entries 216 to
            ' 235 come from the paired loop.
            Parameter_array_SGC421_R2(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226)(3), 203)
            Parameter_array_SGC421_R2(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227)(3), 151)
            Parameter_array_SGC421_R2(212, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228)(3) * Parameter_array_SGC421_R2(212, 5)))
            Parameter_array_SGC421_R2(213, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229)(3), 151)
            Parameter_array_SGC421_R2(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230)(3) * Parameter_array_SGC421_R2(214, 5)))
            Parameter_array_SGC421_R2(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231)(3), 157)

            ' Header 236 comes from row 253 (entry plus seventeen). It is the switch tested
            ' further down for rows 267 to 286, so it must stay above that test.
            Parameter_array_SGC421_R2(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253)(3), 85) 'PI output block type
            Parameter_array_SGC421_R2(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254)(3), 47) 'kP for PFC
            ' Row 255 is skipped because it becomes Aux_Inputs_Strings32(14). The offset rises to
            ' eighteen from entry 238 on.
            Parameter_array_SGC421_R2(238, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(256)(3), 166) 'kI for PFC
            Parameter_array_SGC421_R2(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257)(3), 157) 'kD for PFC
            Parameter_array_SGC421_R2(240, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258)(3), 55) 'Pregain PFC
            Parameter_array_SGC421_R2(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259)(3) * Parameter_array_SGC421_R2(241, 5))) 'Integral update time
            Parameter_array_SGC421_R2(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260)(3), 203) 'PFC Type
            Parameter_array_SGC421_R2(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261)(3), 151) 'Pregain1
            Parameter_array_SGC421_R2(244, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262)(3) * Parameter_array_SGC421_R2(244, 5))) 'Integral update time
            Parameter_array_SGC421_R2(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263)(3), 151)
            Parameter_array_SGC421_R2(246, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264)(3) * Parameter_array_SGC421_R2(246, 5))) 'Max exit power
            ' Entry 247 ends this run. Entries 248 to 267 are filled only when entry 236 holds 2,
            ' 3 or 4.
            Parameter_array_SGC421_R2(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265)(3), 157) 'PFC Reference

            ' Row 287 is converted twice. Here it goes through argument 86 into column 1 of entry
            ' 268, the only assignment in this function that targets a column other than 0.
            ' Further down it goes through argument 85 into column 0.
            Parameter_array_SGC421_R2(268, 1) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287)(3), 86) ' cross control mode
            Parameter_array_SGC421_R2(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(288)(3), 47)
            ' Row 289 is skipped because it becomes Aux_Inputs_Strings32(15). Entries 270 to 274
            ' use the row equal to the entry plus twenty.
            Parameter_array_SGC421_R2(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(290)(3), 166)
            Parameter_array_SGC421_R2(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(291)(3), 157)
            Parameter_array_SGC421_R2(272, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292)(3), 55)
            Parameter_array_SGC421_R2(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293)(3) * Parameter_array_SGC421_R2(273, 5)))
            ' Entry 274 comes from row 294. The column-0 read of entry 268 follows it, but still
            ' comes before the test that depends on it.
            Parameter_array_SGC421_R2(274, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(294)(3), 203)

            ' Column 0 of entry 268 is the value the last mode test checks. It is filled by a
            ' separate call with a different second argument from the column-1 read above, even
            ' though both use the same cell.
            Parameter_array_SGC421_R2(268, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(287)(3), 85) ' mux type
            ' Entries 275 to 279 come from rows 295 to 299. They are read whatever value entry 268
            ' holds.
            Parameter_array_SGC421_R2(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(295)(3), 151)
            Parameter_array_SGC421_R2(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296)(3) * Parameter_array_SGC421_R2(276, 5)))
            Parameter_array_SGC421_R2(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(297)(3), 151)
            Parameter_array_SGC421_R2(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298)(3) * Parameter_array_SGC421_R2(278, 5)))
            Parameter_array_SGC421_R2(279, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299)(3), 157)

            ' Ten passes fill four interleaved pair ranges: 86-105 from rows 97-116, 148-167 from
            ' rows 161-180, 121-140 from rows 133-152 and 216-235 from rows 233-252. For cnt = 3,
            ' for example, entries 92 and 93 come from rows 103 and 104.
            For cnt As Integer = 0 To 9
                ' Both halves of this pair use their own column-5 factor and the UInt16 range
                ' rule.
                Parameter_array_SGC421_R2(86 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(97 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(86 + 2 * cnt, 5))
                Parameter_array_SGC421_R2(87 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(87 + 2 * cnt, 5))
                Parameter_array_SGC421_R2(148 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(161 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(148 + 2 * cnt, 5))
                ' In this pair the odd entry skips the column-5 factor and adds 273 to the parsed
                ' number. A cell of 25 stores 298 and -20 stores 253. A cell of -274 gives -1, and
                ' Convert.ToUInt16 throws.
                Parameter_array_SGC421_R2(149 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162 + 2 * cnt)(3)) + 273)
                Parameter_array_SGC421_R2(121 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(133 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(121 + 2 * cnt, 5))
                Parameter_array_SGC421_R2(122 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(122 + 2 * cnt, 5))
                ' Entries 216 to 235 complete the block headed by entry 204, and both halves are
                ' scaled.
                Parameter_array_SGC421_R2(216 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(216 + 2 * cnt, 5))
                Parameter_array_SGC421_R2(217 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(217 + 2 * cnt, 5))
            Next

            ' Mode 2 of entry 168 converts rows 199 to 218. Even entries use their own column-5
            ' factor, and odd entries are multiplied by a fixed 10.
            If Parameter_array_SGC421_R2(168, 0) = 2 Then
                'Fix and External
                For cnt As Integer = 0 To 9
                    ' Even entries 184, 186 ... 202 come from rows 199, 201 ... 217. This
                    ' statement is the same in modes 2 and 3.
                    Parameter_array_SGC421_R2(184 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(184 + 2 * cnt, 5))
                    ' With the fixed factor of 10, a cell of 4.5 stores 45 whatever column 5 of
                    ' that entry holds.
                    Parameter_array_SGC421_R2(185 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200 + 2 * cnt)(3)) * 10)
                Next
            ElseIf Parameter_array_SGC421_R2(168, 0) = 3 Then
                'Variable Input
                For cnt As Integer = 0 To 9
                    ' In mode 3 the even entries are converted exactly as in mode 2; only the odd
                    ' entries change.
                    Parameter_array_SGC421_R2(184 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(184 + 2 * cnt, 5))
                    Parameter_array_SGC421_R2(185 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200 + 2 * cnt)(3) + 273))
                Next
            End If

            ' Entry 236 selects how entries 248 to 267 are read from rows 267 to 286. Values 2 and
            ' 4 share one conversion, 3 has its own, and any other value leaves these entries as
            ' they were.
            If Parameter_array_SGC421_R2(236, 0) = 2 Or Parameter_array_SGC421_R2(236, 0) = 4 Then
                'Fix and External
                For cnt As Integer = 0 To 9
                    ' In modes 2 and 4 the even entries take the parsed number without any factor.
                    ' A cell of 7.6 is stored as 8, and 0.5 as 0 because halves round to even.
                    Parameter_array_SGC421_R2(248 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267 + 2 * cnt)(3)))
                    ' The odd entries use their own column-5 factor in every mode of this switch.
                    Parameter_array_SGC421_R2(249 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(249 + 2 * cnt, 5))
                Next
            ElseIf Parameter_array_SGC421_R2(236, 0) = 3 Then
                'Variable Input
                For cnt As Integer = 0 To 9
                    ' Mode 3 multiplies the even entries by a fixed 10. This is the opposite
                    ' arrangement from the entry 168 switch, where the fixed 10 applies to the odd
                    ' entries.
                    Parameter_array_SGC421_R2(248 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267 + 2 * cnt)(3)) * 10)
                    Parameter_array_SGC421_R2(249 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(249 + 2 * cnt, 5))
                Next
            End If

            ' The same three-way choice, driven by column 0 of entry 268, fills entries 280 to 299
            ' from rows 301 to 320.
            If Parameter_array_SGC421_R2(268, 0) = 2 Or Parameter_array_SGC421_R2(268, 0) = 4 Then
                'Fix and External
                For cnt As Integer = 0 To 9
                    ' In modes 2 and 4 the even entries are stored unscaled, as in the entry 236
                    ' switch. The odd entries use their own factor.
                    Parameter_array_SGC421_R2(280 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301 + 2 * cnt)(3)))
                    Parameter_array_SGC421_R2(281 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(281 + 2 * cnt, 5))
                Next
            ElseIf Parameter_array_SGC421_R2(268, 0) = 3 Then
                'Variable Input
                For cnt As Integer = 0 To 9
                    ' Mode 3 of entry 268 multiplies the even entries by 10, so a cell of 3.2
                    ' stores 32.
                    Parameter_array_SGC421_R2(280 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301 + 2 * cnt)(3)) * 10)
                    Parameter_array_SGC421_R2(281 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(281 + 2 * cnt, 5))
                Next
            End If

            ' Seven pairs: entries 300 to 313 come from rows 321 to 334. Both halves of each pair
            ' go through GetIntegerFromString, with 144 for the even entry and 167 for the odd
            ' one. From here on the row is the entry plus 21.
            For cnt As Integer = 0 To 6
                Parameter_array_SGC421_R2(300 + 2 * cnt, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(321 + 2 * cnt)(3), 144)
                Parameter_array_SGC421_R2(301 + 2 * cnt, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322 + 2 * cnt)(3), 167)
            Next

            ' A straight run of scaled CInt values: entries 318 to 336 from rows 339 to 357.
            ' Entries 314 to 317 are not written by this function.
            Parameter_array_SGC421_R2(318, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339)(3) * Parameter_array_SGC421_R2(318, 5)))
            Parameter_array_SGC421_R2(319, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340)(3) * Parameter_array_SGC421_R2(319, 5)))
            Parameter_array_SGC421_R2(320, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(341)(3) * Parameter_array_SGC421_R2(320, 5)))
            Parameter_array_SGC421_R2(321, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(342)(3) * Parameter_array_SGC421_R2(321, 5)))
            Parameter_array_SGC421_R2(322, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(343)(3) * Parameter_array_SGC421_R2(322, 5)))
            Parameter_array_SGC421_R2(323, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(344)(3) * Parameter_array_SGC421_R2(323, 5)))
            Parameter_array_SGC421_R2(324, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(345)(3) * Parameter_array_SGC421_R2(324, 5)))
            Parameter_array_SGC421_R2(325, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(346)(3) * Parameter_array_SGC421_R2(325, 5)))
            Parameter_array_SGC421_R2(326, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347)(3) * Parameter_array_SGC421_R2(326, 5)))
            Parameter_array_SGC421_R2(327, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348)(3) * Parameter_array_SGC421_R2(327, 5)))
            Parameter_array_SGC421_R2(328, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(349)(3) * Parameter_array_SGC421_R2(328, 5)))
            Parameter_array_SGC421_R2(329, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350)(3) * Parameter_array_SGC421_R2(329, 5)))
            Parameter_array_SGC421_R2(330, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(351)(3) * Parameter_array_SGC421_R2(330, 5)))
            Parameter_array_SGC421_R2(331, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352)(3) * Parameter_array_SGC421_R2(331, 5)))
            Parameter_array_SGC421_R2(332, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(353)(3) * Parameter_array_SGC421_R2(332, 5)))
            Parameter_array_SGC421_R2(333, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(354)(3) * Parameter_array_SGC421_R2(333, 5)))
            Parameter_array_SGC421_R2(334, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(355)(3) * Parameter_array_SGC421_R2(334, 5)))
            Parameter_array_SGC421_R2(335, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(356)(3) * Parameter_array_SGC421_R2(335, 5)))
            Parameter_array_SGC421_R2(336, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(357)(3) * Parameter_array_SGC421_R2(336, 5)))
            ' Choice entries 337 to 339 use three different second arguments (168, 172 and 194).
            ' The row is still the entry plus 21.
            Parameter_array_SGC421_R2(337, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(358)(3), 168)
            Parameter_array_SGC421_R2(338, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(359)(3), 172)
            Parameter_array_SGC421_R2(339, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(360)(3), 194)
            Parameter_array_SGC421_R2(340, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(361)(3) * Parameter_array_SGC421_R2(340, 5)))
            Parameter_array_SGC421_R2(341, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(362)(3) * Parameter_array_SGC421_R2(341, 5)))
            Parameter_array_SGC421_R2(342, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(363)(3), 151)
            Parameter_array_SGC421_R2(343, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(364)(3), 157)
            Parameter_array_SGC421_R2(344, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(365)(3), 151)
            Parameter_array_SGC421_R2(345, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(366)(3), 151)
            ' Entries 346 to 361 are eight pairs, each a 168 choice followed by a scaled value,
            ' read from rows 367 to 382.
            Parameter_array_SGC421_R2(346, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(367)(3), 168)
            Parameter_array_SGC421_R2(347, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(368)(3) * Parameter_array_SGC421_R2(347, 5)))
            Parameter_array_SGC421_R2(348, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(369)(3), 168)
            Parameter_array_SGC421_R2(349, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(370)(3) * Parameter_array_SGC421_R2(349, 5)))
            Parameter_array_SGC421_R2(350, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(371)(3), 168)
            Parameter_array_SGC421_R2(351, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(372)(3) * Parameter_array_SGC421_R2(351, 5)))
            Parameter_array_SGC421_R2(352, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(373)(3), 168)
            Parameter_array_SGC421_R2(353, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(374)(3) * Parameter_array_SGC421_R2(353, 5)))
            Parameter_array_SGC421_R2(354, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(375)(3), 168)
            Parameter_array_SGC421_R2(355, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(376)(3) * Parameter_array_SGC421_R2(355, 5)))
            Parameter_array_SGC421_R2(356, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(377)(3), 168)
            Parameter_array_SGC421_R2(357, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(378)(3) * Parameter_array_SGC421_R2(357, 5)))
            Parameter_array_SGC421_R2(358, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(379)(3), 168)
            Parameter_array_SGC421_R2(359, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(380)(3) * Parameter_array_SGC421_R2(359, 5)))
            Parameter_array_SGC421_R2(360, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(381)(3), 168)
            Parameter_array_SGC421_R2(361, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(382)(3) * Parameter_array_SGC421_R2(361, 5)))
            Parameter_array_SGC421_R2(362, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(383)(3) * Parameter_array_SGC421_R2(362, 5)))
            Parameter_array_SGC421_R2(363, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(384)(3), 157)
            Parameter_array_SGC421_R2(364, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(385)(3) * Parameter_array_SGC421_R2(364, 5)))
            Parameter_array_SGC421_R2(365, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(386)(3) * Parameter_array_SGC421_R2(365, 5)))
            ' Entry 366 (row 387) is followed directly by entry 368 (row 389). Entry 367 and row
            ' 388 are not touched.
            Parameter_array_SGC421_R2(366, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(387)(3), 169)
            Parameter_array_SGC421_R2(368, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(389)(3) * Parameter_array_SGC421_R2(368, 5)))
            Parameter_array_SGC421_R2(369, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(390)(3), 157)
            Parameter_array_SGC421_R2(370, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(391)(3) * Parameter_array_SGC421_R2(370, 5)))
            Parameter_array_SGC421_R2(371, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(392)(3) * Parameter_array_SGC421_R2(371, 5)))
            ' Entries 372 and 373 and rows 393 and 394 are likewise skipped. The entry-plus-21
            ' rule resumes with entry 374.
            Parameter_array_SGC421_R2(374, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(395)(3) * Parameter_array_SGC421_R2(374, 5)))
            Parameter_array_SGC421_R2(375, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(396)(3), 157)
            Parameter_array_SGC421_R2(376, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(397)(3) * Parameter_array_SGC421_R2(376, 5)))
            Parameter_array_SGC421_R2(377, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(398)(3) * Parameter_array_SGC421_R2(377, 5)))
            Parameter_array_SGC421_R2(378, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(399)(3), 157)
            Parameter_array_SGC421_R2(379, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(400)(3) * Parameter_array_SGC421_R2(379, 5)))
            Parameter_array_SGC421_R2(380, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(401)(3) * Parameter_array_SGC421_R2(380, 5)))
            Parameter_array_SGC421_R2(381, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(402)(3), 151)
            Parameter_array_SGC421_R2(382, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(403)(3) * Parameter_array_SGC421_R2(382, 5)))
            Parameter_array_SGC421_R2(383, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(404)(3), 151)
            Parameter_array_SGC421_R2(384, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(405)(3), 194)
            Parameter_array_SGC421_R2(385, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(406)(3), 151)
            Parameter_array_SGC421_R2(386, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(407)(3), 156)
            Parameter_array_SGC421_R2(387, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(408)(3), 151)
            Parameter_array_SGC421_R2(388, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(409)(3), 151)
            Parameter_array_SGC421_R2(389, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(410)(3) * Parameter_array_SGC421_R2(389, 5)))
            Parameter_array_SGC421_R2(390, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(411)(3) * Parameter_array_SGC421_R2(390, 5)))
            Parameter_array_SGC421_R2(391, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(412)(3), 151)
            Parameter_array_SGC421_R2(392, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(413)(3) * Parameter_array_SGC421_R2(392, 5)))
            Parameter_array_SGC421_R2(393, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(414)(3) * Parameter_array_SGC421_R2(393, 5)))
            Parameter_array_SGC421_R2(394, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(415)(3), 151)
            Parameter_array_SGC421_R2(395, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(416)(3) * Parameter_array_SGC421_R2(395, 5)))
            Parameter_array_SGC421_R2(396, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(417)(3) * Parameter_array_SGC421_R2(396, 5)))
            Parameter_array_SGC421_R2(397, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(418)(3), 151)
            Parameter_array_SGC421_R2(398, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(419)(3) * Parameter_array_SGC421_R2(398, 5)))
            Parameter_array_SGC421_R2(399, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(420)(3) * Parameter_array_SGC421_R2(399, 5)))
            ' Entry 400 is the one numeric value in this run stored without any factor. CInt
            ' rounds the parsed cell, so 12.5 becomes 12.
            Parameter_array_SGC421_R2(400, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(421)(3)))
            Parameter_array_SGC421_R2(401, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(422)(3), 151)
            Parameter_array_SGC421_R2(402, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(423)(3) * Parameter_array_SGC421_R2(402, 5)))
            Parameter_array_SGC421_R2(403, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(424)(3), 151)
            Parameter_array_SGC421_R2(404, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(425)(3), 151)
            Parameter_array_SGC421_R2(405, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(426)(3), 151)
            Parameter_array_SGC421_R2(406, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(427)(3) * Parameter_array_SGC421_R2(406, 5)))
            Parameter_array_SGC421_R2(407, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(428)(3) * Parameter_array_SGC421_R2(407, 5)))
            Parameter_array_SGC421_R2(408, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(429)(3) * Parameter_array_SGC421_R2(408, 5)))
            Parameter_array_SGC421_R2(409, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(430)(3), 151)
            Parameter_array_SGC421_R2(410, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(431)(3) * Parameter_array_SGC421_R2(410, 5)))
            Parameter_array_SGC421_R2(411, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(432)(3), 179)
            Parameter_array_SGC421_R2(412, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(433)(3) * Parameter_array_SGC421_R2(412, 5)))
            Parameter_array_SGC421_R2(413, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(434)(3), 151)
            Parameter_array_SGC421_R2(414, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(435)(3) * Parameter_array_SGC421_R2(414, 5)))
            Parameter_array_SGC421_R2(415, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(436)(3) * Parameter_array_SGC421_R2(415, 5)))
            Parameter_array_SGC421_R2(416, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(437)(3) * Parameter_array_SGC421_R2(416, 5)))
            Parameter_array_SGC421_R2(417, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(438)(3) * Parameter_array_SGC421_R2(417, 5)))
            Parameter_array_SGC421_R2(418, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(439)(3) * Parameter_array_SGC421_R2(418, 5)))
            Parameter_array_SGC421_R2(419, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(440)(3), 157)
            Parameter_array_SGC421_R2(420, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(441)(3) * Parameter_array_SGC421_R2(420, 5)))
            Parameter_array_SGC421_R2(421, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(442)(3) * Parameter_array_SGC421_R2(421, 5)))
            Parameter_array_SGC421_R2(422, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(443)(3), 157)
            Parameter_array_SGC421_R2(423, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(444)(3) * Parameter_array_SGC421_R2(423, 5)))
            Parameter_array_SGC421_R2(424, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(445)(3) * Parameter_array_SGC421_R2(424, 5)))
            Parameter_array_SGC421_R2(425, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(446)(3), 157)
            Parameter_array_SGC421_R2(426, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(447)(3) * Parameter_array_SGC421_R2(426, 5)))
            Parameter_array_SGC421_R2(427, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(448)(3) * Parameter_array_SGC421_R2(427, 5)))
            Parameter_array_SGC421_R2(428, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(449)(3) * Parameter_array_SGC421_R2(428, 5)))
            Parameter_array_SGC421_R2(429, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(450)(3), 151)
            Parameter_array_SGC421_R2(430, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(451)(3) * Parameter_array_SGC421_R2(430, 5)))
            Parameter_array_SGC421_R2(431, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(452)(3), 211)
            Parameter_array_SGC421_R2(432, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(453)(3) * Parameter_array_SGC421_R2(432, 5)))
            Parameter_array_SGC421_R2(433, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(454)(3) * Parameter_array_SGC421_R2(433, 5)))
            Parameter_array_SGC421_R2(434, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(455)(3), 151)
            Parameter_array_SGC421_R2(435, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(456)(3), 151)
            Parameter_array_SGC421_R2(436, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(457)(3), 151)
            Parameter_array_SGC421_R2(437, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(458)(3), 151)
            Parameter_array_SGC421_R2(438, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(459)(3), 151)
            Parameter_array_SGC421_R2(439, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(460)(3), 151)
            Parameter_array_SGC421_R2(440, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(461)(3), 151)
            Parameter_array_SGC421_R2(441, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(462)(3), 151)
            ' From entry 442 the run has five triplets, each a 157 choice, a 55 choice and a
            ' scaled value. This is the same order used inside the control blocks earlier.
            Parameter_array_SGC421_R2(442, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(463)(3), 157)
            Parameter_array_SGC421_R2(443, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(464)(3), 55)
            Parameter_array_SGC421_R2(444, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(465)(3) * Parameter_array_SGC421_R2(444, 5)))
            Parameter_array_SGC421_R2(445, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(466)(3), 157)
            Parameter_array_SGC421_R2(446, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(467)(3), 55)
            Parameter_array_SGC421_R2(447, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(468)(3) * Parameter_array_SGC421_R2(447, 5)))
            Parameter_array_SGC421_R2(448, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(469)(3), 157)
            Parameter_array_SGC421_R2(449, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(470)(3), 55)
            Parameter_array_SGC421_R2(450, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(471)(3) * Parameter_array_SGC421_R2(450, 5)))
            Parameter_array_SGC421_R2(451, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(472)(3), 157)
            Parameter_array_SGC421_R2(452, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(473)(3), 55)
            Parameter_array_SGC421_R2(453, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(474)(3) * Parameter_array_SGC421_R2(453, 5)))
            Parameter_array_SGC421_R2(454, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(475)(3), 157)
            Parameter_array_SGC421_R2(455, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(476)(3), 55)
            Parameter_array_SGC421_R2(456, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(477)(3) * Parameter_array_SGC421_R2(456, 5)))
            Parameter_array_SGC421_R2(457, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(478)(3), 151)
            Parameter_array_SGC421_R2(458, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(479)(3) * Parameter_array_SGC421_R2(458, 5)))
            Parameter_array_SGC421_R2(459, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(480)(3), 151)
            Parameter_array_SGC421_R2(460, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(481)(3) * Parameter_array_SGC421_R2(460, 5)))
            Parameter_array_SGC421_R2(461, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(482)(3), 157)
            Parameter_array_SGC421_R2(462, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(483)(3) * Parameter_array_SGC421_R2(462, 5)))
            Parameter_array_SGC421_R2(463, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(484)(3), 151)
            Parameter_array_SGC421_R2(464, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(485)(3), 151)
            ' Entry 465 (argument 165) is followed by four scaled values, entries 466 to 469.
            Parameter_array_SGC421_R2(465, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(486)(3), 165)
            Parameter_array_SGC421_R2(466, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(487)(3) * Parameter_array_SGC421_R2(466, 5)))
            Parameter_array_SGC421_R2(467, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(488)(3) * Parameter_array_SGC421_R2(467, 5)))
            Parameter_array_SGC421_R2(468, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(489)(3) * Parameter_array_SGC421_R2(468, 5)))
            Parameter_array_SGC421_R2(469, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(490)(3) * Parameter_array_SGC421_R2(469, 5)))
            Parameter_array_SGC421_R2(470, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(491)(3), 201)
            Parameter_array_SGC421_R2(471, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(492)(3) * Parameter_array_SGC421_R2(471, 5)))
            ' Entry 472 from row 493 ends the entry-plus-21 run.
            Parameter_array_SGC421_R2(472, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(493)(3), 171)
            ' The remaining entries are mapped row by row with no fixed offset. Several of them
            ' read rows that earlier statements already converted. Row 77, for example, feeds
            ' entry 69 through GetIntegerFromString and entry 480 as a scaled number. Row 72, read
            ' here, is also the name row for Aux_Inputs_Strings32(6).
            Parameter_array_SGC421_R2(473, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(72)(3), 187)
            Parameter_array_SGC421_R2(474, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80)(3) * Parameter_array_SGC421_R2(474, 5)))
            Parameter_array_SGC421_R2(475, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81)(3) * Parameter_array_SGC421_R2(475, 5)))
            Parameter_array_SGC421_R2(476, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(82)(3) * Parameter_array_SGC421_R2(476, 5)))
            Parameter_array_SGC421_R2(477, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83)(3) * Parameter_array_SGC421_R2(477, 5)))
            Parameter_array_SGC421_R2(478, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(85)(3) * Parameter_array_SGC421_R2(478, 5)))
            Parameter_array_SGC421_R2(479, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86)(3) * Parameter_array_SGC421_R2(479, 5)))
            ' Entries 480 and 481 read rows 77 and 78, after entries 474 to 479 have read rows 80
            ' to 86. Row order here does not follow entry order.
            Parameter_array_SGC421_R2(480, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(77)(3) * Parameter_array_SGC421_R2(480, 5)))
            Parameter_array_SGC421_R2(481, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(78)(3) * Parameter_array_SGC421_R2(481, 5)))

            ' Eleven pairs: entries 482 to 503 come from rows 87 to 108, all scaled by their own
            ' column-5 factor through Convert.ToUInt16. These rows overlap the ones read by the
            ' nine blocks and by the 86-105 pair loop.
            For cnt As Integer = 0 To 10
                Parameter_array_SGC421_R2(482 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(482 + 2 * cnt, 5))
                Parameter_array_SGC421_R2(483 + 2 * cnt, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88 + 2 * cnt)(3)) * Parameter_array_SGC421_R2(483 + 2 * cnt, 5))
            Next

            ' Entries 504 to 528 are gathered from scattered rows: 73 to 79, 109 to 119 and 535 to
            ' 549. Entry 527 is not written.
            Parameter_array_SGC421_R2(504, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73)(3), 202)
            Parameter_array_SGC421_R2(505, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(75)(3) * Parameter_array_SGC421_R2(505, 5)))
            Parameter_array_SGC421_R2(506, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(79)(3) * Parameter_array_SGC421_R2(506, 5)))
            Parameter_array_SGC421_R2(507, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(109)(3) * Parameter_array_SGC421_R2(507, 5)))
            Parameter_array_SGC421_R2(508, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(110)(3) * Parameter_array_SGC421_R2(508, 5)))
            Parameter_array_SGC421_R2(509, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(111)(3) * Parameter_array_SGC421_R2(509, 5)))
            Parameter_array_SGC421_R2(510, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(112)(3) * Parameter_array_SGC421_R2(510, 5)))
            Parameter_array_SGC421_R2(511, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(113)(3) * Parameter_array_SGC421_R2(511, 5)))
            Parameter_array_SGC421_R2(512, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(114)(3) * Parameter_array_SGC421_R2(512, 5)))
            Parameter_array_SGC421_R2(513, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(115)(3) * Parameter_array_SGC421_R2(513, 5)))
            ' Rows 535 to 542 lie well past the other rows read in this stretch. Together with row
            ' 549 they set the minimum table length.
            Parameter_array_SGC421_R2(514, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(535)(3) * Parameter_array_SGC421_R2(514, 5)))
            Parameter_array_SGC421_R2(515, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(536)(3) * Parameter_array_SGC421_R2(515, 5)))
            Parameter_array_SGC421_R2(516, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(537)(3) * Parameter_array_SGC421_R2(516, 5)))
            Parameter_array_SGC421_R2(517, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(538)(3) * Parameter_array_SGC421_R2(517, 5)))
            Parameter_array_SGC421_R2(518, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(539)(3) * Parameter_array_SGC421_R2(518, 5)))
            Parameter_array_SGC421_R2(519, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(540)(3) * Parameter_array_SGC421_R2(519, 5)))
            Parameter_array_SGC421_R2(520, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(541)(3) * Parameter_array_SGC421_R2(520, 5)))
            Parameter_array_SGC421_R2(521, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(542)(3) * Parameter_array_SGC421_R2(521, 5)))
            Parameter_array_SGC421_R2(522, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(74)(3) * Parameter_array_SGC421_R2(522, 5)))
            Parameter_array_SGC421_R2(523, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(116)(3) * Parameter_array_SGC421_R2(523, 5)))
            Parameter_array_SGC421_R2(524, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(117)(3) * Parameter_array_SGC421_R2(524, 5)))
            Parameter_array_SGC421_R2(525, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(118)(3) * Parameter_array_SGC421_R2(525, 5)))
            ' Row 119 is read here as a number, and it is also the source of the text in
            ' Aux_Inputs_Strings32(10) below. Its cell has to convert to a Double for the read to
            ' reach the end.
            Parameter_array_SGC421_R2(526, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(119)(3) * Parameter_array_SGC421_R2(526, 5)))
            Parameter_array_SGC421_R2(528, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(549)(3) * Parameter_array_SGC421_R2(528, 5)))

            ' All 21 text fields are reset to the same blank run of spaces first. A shorter name
            ' read now therefore leaves no characters from an earlier name behind.
            For cnt_var As Integer = 0 To 20
                Aux_Inputs_Strings32(cnt_var) = "                                "
            Next

            '*********************************************************************************
            'write module names numbers in the corresponding parameters 
            '*********************************************************************************
            Dim myStr As String = frmMain.DataSet_string.Tables(0).Rows(36)(3).ToString
            ' Centring: half the name length, rounded by CInt with halves going to even, is
            ' subtracted from 16, the centre column used for every field. A six-character name
            ' gives 16 - 3 = 13 and fills positions 13 to 18. A five-character name gives 2.5,
            ' rounded to 2, so it starts at 14. An empty cell gives 16 and leaves the field blank.
            Dim myPos As Integer = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            ' Remove followed by Insert of the same length keeps the field width unchanged, so the
            ' text overwrites spaces instead of pushing them right. A name too long to fit makes
            ' the start position negative or runs past the end; Remove then throws and the Catch
            ' returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(myPos, myStr)

            ' Each following field repeats the same centring for another row. Fields 1 to 8 use
            ' the name rows skipped inside the nine blocks: 42, 48 and so on up to 84.
            myStr = frmMain.DataSet_string.Tables(0).Rows(42)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(48)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(54)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(60)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(66)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(72)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(78)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(84)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(myPos, myStr)

            ' Field 9 takes row 91, the row skipped inside the block headed by entry 79. Fields 10
            ' to 15 follow the same rule for rows 119, 155, 183, 221, 255 and 289.
            myStr = frmMain.DataSet_string.Tables(0).Rows(91)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(119)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(155)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(183)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(221)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(255)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(289)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Insert(myPos, myStr)

            ' Fields 16 to 19 use rows 198, 232, 266 and 300. Each is the row just before one of
            ' the ten-pair ranges that start at rows 199, 233, 267 and 301.
            myStr = frmMain.DataSet_string.Tables(0).Rows(198)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(232)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(266)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Insert(myPos, myStr)

            myStr = frmMain.DataSet_string.Tables(0).Rows(300)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Insert(myPos, myStr)

            ' Field 20 takes row 0, the first row of the table.
            myStr = frmMain.DataSet_string.Tables(0).Rows(0)(3).ToString
            myPos = CInt(myStr.Length / 2)
            myPos = 16 - myPos

            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Remove(myPos, myStr.Length)
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Insert(myPos, myStr)

            ' This is reached only when every conversion and every string edit has succeeded.
            Return True
        Catch ex As Exception
            ' The exception object is discarded, so nothing identifies the failing row. The arrays
            ' keep the mix of new and old values left at the point of failure.
            Return False
        End Try

    End Function

End Module
