' Fills the shared two-dimensional table Parameter_array_GC1031_R4 from column 3 of the first
' table in frmMain.DataSet_string, then builds ten fixed-width text lines from sheet rows that the
' numeric pass skips. Each value goes into column 0 of its slot in one of two ways: through
' GetIntegerFromString with a code that varies per field, or as a number multiplied by the factor
' already held in column 5 of the same slot, so column 5 must be filled before this runs. When the
' reads finish, slots 0 to 308 of column 0 are copied into column 1, and only then are the strings
' in Aux_Inputs_Strings rebuilt. Any exception ends the read with False and leaves whatever was
' already written in place.
Partial Module M_GC1031__R4

    ''' <summary>
    ''' Returns True only when every cell converted and every text line fitted; a False result can
    ''' follow a partial update, because nothing written is rolled back. Row and slot numbers are
    ''' fixed offsets into the sheet, so inserting or removing a row in the source data shifts every
    ''' mapping after it.
    ''' </summary>
    Public Function ReadFromFile_GC1031_R4() As Boolean
        ' The reads, the copy into column 1 and the text layout all sit in one Try, so the first
        ' failure stops every later step.
        Try
            Parameter_array_GC1031_R4(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            Parameter_array_GC1031_R4(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            Parameter_array_GC1031_R4(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            Parameter_array_GC1031_R4(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)
            Parameter_array_GC1031_R4(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)
            Parameter_array_GC1031_R4(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 150)
            ' Convert.ToUInt16 rounds the scaled double to the nearest integer, with ties going to
            ' the even value, and throws OverflowException when the result rounds outside
            ' 0..65535, which lands in the Catch and returns False. For example, a cell of 2.5
            ' with a column-5 factor of 1 stores 2, and 3.5 stores 4.
            Parameter_array_GC1031_R4(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC1031_R4(6, 5))
            Parameter_array_GC1031_R4(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)
            Parameter_array_GC1031_R4(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)
            ' The row read here and the slot written in the next assignment both come from
            ' NumberOfAuxiliaryStings1X, which is also the centre column used to place the
            ' auxiliary strings below, so changing that value moves this field as well as the text
            ' layout.
            Parameter_array_GC1031_R4(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)) * Parameter_array_GC1031_R4(9, 5))


            Parameter_array_GC1031_R4(NumberOfAuxiliaryStings1X, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)
            Parameter_array_GC1031_R4(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)
            Parameter_array_GC1031_R4(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 207)
            Parameter_array_GC1031_R4(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 208)
            Parameter_array_GC1031_R4(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 200)
            ' Slot 14 must be read before this line because its value decides how slot 15 is
            ' parsed. When slot 14 is 0, the cell goes through GetIntegerFromString with code 199;
            ' otherwise it is treated as a number scaled by column 5 and stored without rounding
            ' or a range check.
            If Parameter_array_GC1031_R4(14, 0) = 0 Then Parameter_array_GC1031_R4(15, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(16).Item(3), 199) Else Parameter_array_GC1031_R4(15, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC1031_R4(15, 5)
            ' Slot 16 is rounded to UInt16 whichever branch slot 15 took.
            Parameter_array_GC1031_R4(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC1031_R4(16, 5))
            Parameter_array_GC1031_R4(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)
            Parameter_array_GC1031_R4(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 209)
            ' Unlike the UInt16 fields around it, this product is stored as a double with no
            ' rounding or range check; the same holds for slot 22 below.
            Parameter_array_GC1031_R4(19, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(20).Item(3)) * Parameter_array_GC1031_R4(19, 5)
            Parameter_array_GC1031_R4(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC1031_R4(20, 5))

            Parameter_array_GC1031_R4(21, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(22).Item(3), 210)
            Parameter_array_GC1031_R4(22, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_GC1031_R4(22, 5)
            Parameter_array_GC1031_R4(23, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * Parameter_array_GC1031_R4(23, 5))
            Dim i As Integer
            ' Five repeating blocks of six sheet rows map onto five blocks of five slots: for
            ' block i the rows are 25+6i and 27+6i through 30+6i, and the slots are 24+5i through
            ' 28+5i, covering slots 24..48. Row 26+6i in each block is skipped here because it
            ' holds a text label read later into Aux_Inputs_Strings(0) to (4). For i = 2 that
            ' gives slots 34..38 from rows 37 and 39..42, with row 38 left for the label.
            For i = 0 To 4
                Parameter_array_GC1031_R4(24 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25 + 6 * i).Item(3), 22)
                Parameter_array_GC1031_R4(25 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + 6 * i).Item(3), 166)
                Parameter_array_GC1031_R4(26 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * i).Item(3), 157)
                Parameter_array_GC1031_R4(27 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * i).Item(3), 55)
                Parameter_array_GC1031_R4(28 + 5 * i, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(30 + 6 * i).Item(3) * Parameter_array_GC1031_R4(28 + 5 * i, 5))
            Next
            ' The loop's layout appears again in four more groups of six slots: a first field
            ' whose code differs per group, then codes 22, 166, 157 and 55, then a scaled value.
            ' The groups are slots 111..116 from rows 119, 120 and 122..125, then 49..54, 76..81
            ' and 142..147. In each group the one skipped row (121, 57, 85 and 153) is the label
            ' row used for Aux_Inputs_Strings(5) to (8).
            Parameter_array_GC1031_R4(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119).Item(3), 56)
            Parameter_array_GC1031_R4(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(120).Item(3), 22)

            ' Row 121 is passed over between this read and the previous one; its text is centred
            ' into Aux_Inputs_Strings(5) at the end.
            Parameter_array_GC1031_R4(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 166)
            'Rated Load->25 (byte)
            Parameter_array_GC1031_R4(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(123).Item(3), 157)
            'Rated Load->25%->55
            Parameter_array_GC1031_R4(115, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(124).Item(3), 55)
            'Rated_load_limit
            Parameter_array_GC1031_R4(116, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(125).Item(3) * Parameter_array_GC1031_R4(116, 5))
            'Ramp Rate->Load Shedding


            'Bump->57
            Parameter_array_GC1031_R4(49, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(55).Item(3), 57)
            'Bump->57->22
            Parameter_array_GC1031_R4(50, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(56).Item(3), 22)

            'Bump->bump_ramp_rate
            Parameter_array_GC1031_R4(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 166)
            'bump_rate_input_level->(byte)
            Parameter_array_GC1031_R4(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 157)
            ' This group skips row 57 between the reads for slots 50 and 51; that row feeds
            ' Aux_Inputs_Strings(6).
            Parameter_array_GC1031_R4(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(60).Item(3), 55)
            'bump_rate
            Parameter_array_GC1031_R4(54, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(61).Item(3) * Parameter_array_GC1031_R4(54, 5))
            '***********************************************************************
            'Funcion the permite cargar la hoja denominada Auto start/ Auto stop
            '              Size->12+1
            '***********************************************************************
            'Auto start/Auto stop->58
            Parameter_array_GC1031_R4(76, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(83).Item(3), 58)
            'Auto start/Auto stop->Action List->8
            Parameter_array_GC1031_R4(77, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84).Item(3), 22)
            'Auto start/Auto stop->pwr_setp_hz_asas_start->
            Parameter_array_GC1031_R4(78, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(86).Item(3), 166)

            'Auto start/Auto stop->pwr_setp_hz_asas_stop
            Parameter_array_GC1031_R4(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87).Item(3), 157)
            'Auto start/Auto stop->cool_down_stop
            Parameter_array_GC1031_R4(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(88).Item(3), 55)
            'Auto start/Auto stop->Num_lines
            Parameter_array_GC1031_R4(81, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(89).Item(3) * Parameter_array_GC1031_R4(81, 5))
            '***********************************************************************
            'Funcion the permite cargar la hoja denominada Load sharing behavior
            '              Size->13+1
            '***********************************************************************
            'Load sharing behavior->Droop_duration->(byte)
            Parameter_array_GC1031_R4(142, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(151).Item(3), 78)
            'Load sharing behavior->selected_ramp_rate->(byte)
            Parameter_array_GC1031_R4(143, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(152).Item(3), 22)
            'Load sharing behavior->Power_setp_hz_rr_up->(byte)
            Parameter_array_GC1031_R4(144, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(154).Item(3), 166)

            'Load sharing behavior->Power_setp_hz_rr_down->(byte)
            Parameter_array_GC1031_R4(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(155).Item(3), 157)
            'Load sharing behavior->Cool_down_timer_setpoint_select
            Parameter_array_GC1031_R4(146, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(156).Item(3), 55)
            'Load sharing behavior->Num_lines
            Parameter_array_GC1031_R4(147, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(157).Item(3) * Parameter_array_GC1031_R4(147, 5))
            ' From here, slots that sit between the grouped blocks are filled one by one, and the
            ' row offset changes from run to run. Slot 55 reads row 62, an offset of seven, so
            ' each slot/row pair must be checked against the sheet when editing.
            Parameter_array_GC1031_R4(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            ' Slots 82..90 read rows 90..98, an offset of eight, and fill the gap between the
            ' group ending at slot 81 and the loop that writes slots 91..110.
            Parameter_array_GC1031_R4(82, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 151)
            Parameter_array_GC1031_R4(83, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(91).Item(3) * Parameter_array_GC1031_R4(83, 5))
            Parameter_array_GC1031_R4(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(92).Item(3), 151)
            Parameter_array_GC1031_R4(85, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(93).Item(3) * Parameter_array_GC1031_R4(85, 5))
            Parameter_array_GC1031_R4(86, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(94).Item(3) * Parameter_array_GC1031_R4(86, 5))
            Parameter_array_GC1031_R4(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 151)
            Parameter_array_GC1031_R4(88, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_GC1031_R4(88, 5))
            Parameter_array_GC1031_R4(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 157)
            Parameter_array_GC1031_R4(90, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(98).Item(3), 204)
            ' Slots 117..121 continue directly after the group ending at slot 116 and read rows
            ' 126..130, an offset of nine.
            Parameter_array_GC1031_R4(117, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 151)
            Parameter_array_GC1031_R4(118, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127).Item(3) * Parameter_array_GC1031_R4(118, 5))
            Parameter_array_GC1031_R4(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128).Item(3), 151)
            Parameter_array_GC1031_R4(120, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(129).Item(3) * Parameter_array_GC1031_R4(120, 5))
            Parameter_array_GC1031_R4(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)
            ' Slots 148..152 follow the group ending at slot 147 and read rows 158..162, an offset
            ' of ten.
            Parameter_array_GC1031_R4(148, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158).Item(3), 151)
            Parameter_array_GC1031_R4(149, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159).Item(3) * Parameter_array_GC1031_R4(149, 5))
            Parameter_array_GC1031_R4(150, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(160).Item(3), 151)
            Parameter_array_GC1031_R4(151, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(161).Item(3) * Parameter_array_GC1031_R4(151, 5))
            Parameter_array_GC1031_R4(152, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(162).Item(3), 157)
            'Select Rated Load Rate Rampup 25%

            Dim bucle As Integer
            'Pick up Ramp_rate->Load Sharing->(byte)
            'numeros par


            For bucle = 0 To 5
                ' Six pairs of slots, 173 to 184, are filled from rows 183 to 194 in step; for
                ' bucle = 3 the pair is slots 179 and 180 from rows 189 and 190. The even-offset
                ' slot uses code 106 and the odd one code 167 on every pass.
                Parameter_array_GC1031_R4(173 + 2 * bucle, 0) = _
                GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(183 + 2 * bucle).Item(3), 106)

                Parameter_array_GC1031_R4(174 + 2 * bucle, 0) = _
                GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184 + 2 * bucle).Item(3), 167)
            Next
            'Pick up Ramp_rate->realstaion->(Int16)
            Dim Buc As Integer
            ' One loop fills three interleaved sets of ten pairs each: slots 122..141 from rows
            ' 131..150, slots 56..75 from rows 63..82, and slots 91..110 from rows 99..118. For
            ' Buc = 4 that means slots 130/131, 64/65 and 99/100 from rows 139/140, 71/72 and
            ' 107/108.
            For Buc = 0 To 9
                ' Each set has its own row offset: nine here (slot 122 reads row 131), seven for
                ' slots 56..75 and eight for slots 91..110. An edit to one assignment must keep
                ' its own offset.
                Parameter_array_GC1031_R4(122 + 2 * Buc, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131 + 2 * Buc).Item(3)) * Parameter_array_GC1031_R4(122 + 2 * Buc, 5))
                Parameter_array_GC1031_R4(123 + 2 * Buc, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132 + 2 * Buc).Item(3)) * Parameter_array_GC1031_R4(123 + 2 * Buc, 5))
                Parameter_array_GC1031_R4(56 + 2 * Buc, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(63 + 2 * Buc).Item(3)) * Parameter_array_GC1031_R4(56 + 2 * Buc, 5))
                ' The odd slots from 57 to 75 are not scaled by column 5. The fixed 273 is added
                ' to the cell value before rounding, so a cell of 25 stores 298, and a cell that
                ' brings the sum below zero after rounding overflows UInt16 and aborts the read.
                Parameter_array_GC1031_R4(57 + 2 * Buc, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64 + 2 * Buc).Item(3)) + 273)
                '1400+9//0.=> loadsharer 0
                '1401+9// number lines loadsharer 1
                'Condición Modbus Address 0 => NO Modbus
                'Condición Modbus Address Rango 1 - 247=> Si modbus (byte)
                Parameter_array_GC1031_R4(91 + 2 * Buc, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + 2 * Buc).Item(3)) * Parameter_array_GC1031_R4(91 + 2 * Buc, 5))
                'Modbus IP address Loadsharer-> NO viene en lista de datos, se deja fijo
                'Port Loadsharer->NO viene en lista de datos, se deja fijo
                Parameter_array_GC1031_R4(92 + 2 * Buc, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100 + 2 * Buc).Item(3)) * Parameter_array_GC1031_R4(92 + 2 * Buc, 5))
            Next


            'Power_meas_type
            'If condition Power Meas Type ->Power Meas Type==log ó Hyb =>100% active power 9400+9
            If (Parameter_array_GC1031_R4(142, 0) = 2) Or (Parameter_array_GC1031_R4(142, 0) = 4) Then
                ' Slot 142, read earlier from row 151, decides how slots 153..172 are filled, so
                ' it must be assigned before this point. With 2 or 4, the even slots get the cell
                ' rounded without scaling and the odd slots get the cell times column 5. With 3,
                ' the even slots get ten times the cell. With any other value, including 0, rows
                ' 163..182 are ignored and every pair is set to 4 and 40.
                For Buc = 0 To 9
                    Parameter_array_GC1031_R4(153 + 2 * Buc, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163 + 2 * Buc).Item(3)))
                    ' The odd slots keep the same column-5 scaling in both the 2/4 branch and the
                    ' 3 branch; only the even slot differs between them.
                    Parameter_array_GC1031_R4(154 + 2 * Buc, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164 + 2 * Buc).Item(3)) * Parameter_array_GC1031_R4(154 + 2 * Buc, 5))
                Next
                'Si Power meas type == Feedback 2 ó 4, se almacena en 9400+ 9 el valor de 10 y se mete en el vector 0
            ElseIf Parameter_array_GC1031_R4(142, 0) = 3 Then
                For Buc = 0 To 9
                    ' Example: a cell of 1.25 becomes 12.5 and rounds to 12, since the tie goes to
                    ' the even value; a cell above 6553.5 overflows and returns False.
                    Parameter_array_GC1031_R4(153 + 2 * Buc, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163 + 2 * Buc).Item(3)) * 10)
                    Parameter_array_GC1031_R4(154 + 2 * Buc, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164 + 2 * Buc).Item(3)) * Parameter_array_GC1031_R4(154 + 2 * Buc, 5))
                Next
                'Si Power meas Type == loadsharing => 9400 + 9 => 4 (lista de despleg)-> guarda vector604 el valor 40 (si no el valor 0)
            Else
                For Buc = 0 To 9
                    ' These constants overwrite whatever column 0 held, do not depend on column 5,
                    ' and do not read the sheet at all.
                    Parameter_array_GC1031_R4(153 + 2 * Buc, 0) = 4
                    Parameter_array_GC1031_R4(154 + 2 * Buc, 0) = 40
                Next
            End If

            ' From slot 185 to 308 each slot reads the sheet row ten higher, for example slot 200
            ' from row 210, so a row inserted anywhere in this range shifts every later field by
            ' one.
            Parameter_array_GC1031_R4(185, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_GC1031_R4(185, 5))
            Parameter_array_GC1031_R4(186, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_GC1031_R4(186, 5))
            Parameter_array_GC1031_R4(187, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_GC1031_R4(187, 5))
            Parameter_array_GC1031_R4(188, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_GC1031_R4(188, 5))
            Parameter_array_GC1031_R4(189, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_GC1031_R4(189, 5))
            Parameter_array_GC1031_R4(190, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_GC1031_R4(190, 5))
            Parameter_array_GC1031_R4(191, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_GC1031_R4(191, 5))
            Parameter_array_GC1031_R4(192, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC1031_R4(192, 5))
            Parameter_array_GC1031_R4(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC1031_R4(193, 5))
            Parameter_array_GC1031_R4(194, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC1031_R4(194, 5))
            Parameter_array_GC1031_R4(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC1031_R4(195, 5))
            Parameter_array_GC1031_R4(196, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC1031_R4(196, 5))
            Parameter_array_GC1031_R4(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC1031_R4(197, 5))
            Parameter_array_GC1031_R4(198, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC1031_R4(198, 5))
            Parameter_array_GC1031_R4(199, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC1031_R4(199, 5))
            Parameter_array_GC1031_R4(200, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC1031_R4(200, 5))
            Parameter_array_GC1031_R4(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC1031_R4(201, 5))
            Parameter_array_GC1031_R4(202, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC1031_R4(202, 5))
            ' In this run the GetIntegerFromString fields and the scaled fields are interleaved
            ' without a fixed stride, so the conversion style of each slot has to be taken from
            ' its own line.
            Parameter_array_GC1031_R4(203, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(213).Item(3), 168)
            Parameter_array_GC1031_R4(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214).Item(3), 172)
            Parameter_array_GC1031_R4(205, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 195)
            Parameter_array_GC1031_R4(206, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC1031_R4(206, 5))
            Parameter_array_GC1031_R4(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC1031_R4(207, 5))
            Parameter_array_GC1031_R4(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218).Item(3), 151)
            Parameter_array_GC1031_R4(209, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219).Item(3), 157)
            Parameter_array_GC1031_R4(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 151)
            Parameter_array_GC1031_R4(211, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(221).Item(3) * Parameter_array_GC1031_R4(211, 5))
            Parameter_array_GC1031_R4(212, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222).Item(3) * Parameter_array_GC1031_R4(212, 5))
            ' Slots 213 to 228 form eight pairs, each pairing a code-168 field with the scaled
            ' value in the next slot.
            Parameter_array_GC1031_R4(213, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223).Item(3), 168)
            Parameter_array_GC1031_R4(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC1031_R4(214, 5))
            Parameter_array_GC1031_R4(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 168)
            Parameter_array_GC1031_R4(216, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(226).Item(3) * Parameter_array_GC1031_R4(216, 5))
            Parameter_array_GC1031_R4(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 168)
            Parameter_array_GC1031_R4(218, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228).Item(3) * Parameter_array_GC1031_R4(218, 5))
            Parameter_array_GC1031_R4(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 168)
            Parameter_array_GC1031_R4(220, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230).Item(3) * Parameter_array_GC1031_R4(220, 5))
            Parameter_array_GC1031_R4(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 168)
            Parameter_array_GC1031_R4(222, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_GC1031_R4(222, 5))
            Parameter_array_GC1031_R4(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 168)
            Parameter_array_GC1031_R4(224, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_GC1031_R4(224, 5))
            Parameter_array_GC1031_R4(225, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(235).Item(3), 168)
            Parameter_array_GC1031_R4(226, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_GC1031_R4(226, 5))
            Parameter_array_GC1031_R4(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 168)
            Parameter_array_GC1031_R4(228, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_GC1031_R4(228, 5))
            Parameter_array_GC1031_R4(229, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC1031_R4(229, 5))
            Parameter_array_GC1031_R4(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(240).Item(3), 157)
            Parameter_array_GC1031_R4(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC1031_R4(231, 5))
            Parameter_array_GC1031_R4(232, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242).Item(3) * Parameter_array_GC1031_R4(232, 5))
            Parameter_array_GC1031_R4(233, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(243).Item(3), 169)
            Parameter_array_GC1031_R4(234, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC1031_R4(234, 5))
            Parameter_array_GC1031_R4(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 157)
            Parameter_array_GC1031_R4(236, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC1031_R4(236, 5))
            Parameter_array_GC1031_R4(237, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC1031_R4(237, 5))
            Parameter_array_GC1031_R4(238, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(248).Item(3), 157)
            Parameter_array_GC1031_R4(239, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_GC1031_R4(239, 5))
            Parameter_array_GC1031_R4(240, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC1031_R4(240, 5))
            Parameter_array_GC1031_R4(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 151)
            Parameter_array_GC1031_R4(242, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC1031_R4(242, 5))
            Parameter_array_GC1031_R4(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253).Item(3), 151)
            Parameter_array_GC1031_R4(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 195)
            Parameter_array_GC1031_R4(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255).Item(3), 151)
            Parameter_array_GC1031_R4(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(256).Item(3), 156)
            Parameter_array_GC1031_R4(247, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 151)
            Parameter_array_GC1031_R4(248, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_GC1031_R4(248, 5))
            Parameter_array_GC1031_R4(249, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_GC1031_R4(249, 5))
            Parameter_array_GC1031_R4(250, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 151)
            Parameter_array_GC1031_R4(251, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_GC1031_R4(251, 5))
            Parameter_array_GC1031_R4(252, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3) * Parameter_array_GC1031_R4(252, 5))
            Parameter_array_GC1031_R4(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151)
            Parameter_array_GC1031_R4(254, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_GC1031_R4(254, 5))
            Parameter_array_GC1031_R4(255, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC1031_R4(255, 5))
            Parameter_array_GC1031_R4(256, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 151)
            Parameter_array_GC1031_R4(257, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_GC1031_R4(257, 5))
            Parameter_array_GC1031_R4(258, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC1031_R4(258, 5))


            ' Slot 259 is stored as the plain double with no column-5 factor, as is slot 290
            ' further down.
            Parameter_array_GC1031_R4(259, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3))
            Parameter_array_GC1031_R4(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 151)
            Parameter_array_GC1031_R4(261, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC1031_R4(261, 5))
            Parameter_array_GC1031_R4(262, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(272).Item(3), 151)
            Parameter_array_GC1031_R4(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 151)
            Parameter_array_GC1031_R4(264, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(274).Item(3), 151)
            Parameter_array_GC1031_R4(265, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC1031_R4(265, 5))
            Parameter_array_GC1031_R4(266, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3) * Parameter_array_GC1031_R4(266, 5))
            Parameter_array_GC1031_R4(267, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_GC1031_R4(267, 5))
            ' Code 177 is used only for slot 268 in this run; the neighbouring selection fields
            ' use 151 or 157.
            Parameter_array_GC1031_R4(268, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(278).Item(3), 177)
            Parameter_array_GC1031_R4(269, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_GC1031_R4(269, 5))
            Parameter_array_GC1031_R4(270, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 151)
            Parameter_array_GC1031_R4(271, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_GC1031_R4(271, 5))
            Parameter_array_GC1031_R4(272, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC1031_R4(272, 5))
            Parameter_array_GC1031_R4(273, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC1031_R4(273, 5))
            Parameter_array_GC1031_R4(274, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC1031_R4(274, 5))
            Parameter_array_GC1031_R4(275, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_GC1031_R4(275, 5))
            Parameter_array_GC1031_R4(276, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(286).Item(3), 157)
            Parameter_array_GC1031_R4(277, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_GC1031_R4(277, 5))
            Parameter_array_GC1031_R4(278, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC1031_R4(278, 5))
            Parameter_array_GC1031_R4(279, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(289).Item(3), 157)
            Parameter_array_GC1031_R4(280, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_GC1031_R4(280, 5))
            Parameter_array_GC1031_R4(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC1031_R4(281, 5))
            Parameter_array_GC1031_R4(282, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292).Item(3), 165)
            Parameter_array_GC1031_R4(283, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_GC1031_R4(283, 5))
            Parameter_array_GC1031_R4(284, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC1031_R4(284, 5))
            Parameter_array_GC1031_R4(285, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC1031_R4(285, 5))
            Parameter_array_GC1031_R4(286, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_GC1031_R4(286, 5))
            Parameter_array_GC1031_R4(287, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(297).Item(3), 201)
            Parameter_array_GC1031_R4(288, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_GC1031_R4(288, 5))
            Parameter_array_GC1031_R4(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 171)
            Parameter_array_GC1031_R4(290, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3))
            Parameter_array_GC1031_R4(291, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_GC1031_R4(291, 5))
            Parameter_array_GC1031_R4(292, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302).Item(3) * Parameter_array_GC1031_R4(292, 5))
            Parameter_array_GC1031_R4(293, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC1031_R4(293, 5))
            Parameter_array_GC1031_R4(294, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC1031_R4(294, 5))
            ' Slot 296 is filled before slot 295; the order has no effect because neither
            ' assignment reads the other slot.
            Parameter_array_GC1031_R4(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 202)

            Parameter_array_GC1031_R4(295, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC1031_R4(295, 5))
            Parameter_array_GC1031_R4(297, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC1031_R4(297, 5))
            Parameter_array_GC1031_R4(298, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308).Item(3) * Parameter_array_GC1031_R4(298, 5))
            Parameter_array_GC1031_R4(299, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC1031_R4(299, 5))
            Parameter_array_GC1031_R4(300, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_GC1031_R4(300, 5))
            Parameter_array_GC1031_R4(301, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC1031_R4(301, 5))
            Parameter_array_GC1031_R4(302, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(312).Item(3) * Parameter_array_GC1031_R4(302, 5))
            Parameter_array_GC1031_R4(303, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(313).Item(3) * Parameter_array_GC1031_R4(303, 5))
            Parameter_array_GC1031_R4(304, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC1031_R4(304, 5))
            Parameter_array_GC1031_R4(305, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315).Item(3) * Parameter_array_GC1031_R4(305, 5))
            Parameter_array_GC1031_R4(306, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * Parameter_array_GC1031_R4(306, 5))
            Parameter_array_GC1031_R4(307, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC1031_R4(307, 5))
            ' Slot 308 is the highest slot filled and matches the upper bound of the copy loop
            ' that follows.
            Parameter_array_GC1031_R4(308, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC1031_R4(308, 5))

            'Bucle Para guardar el valor actual
            For i = 0 To 308
                ' Column 1 receives a copy of slots 0..308 only after all reads succeeded. After a
                ' failed read, column 1 still holds the previous snapshot while column 0 may be
                ' partly updated. A slot added past 308 needs this bound raised.
                Parameter_array_GC1031_R4(i, 1) = Parameter_array_GC1031_R4(i, 0)   'ESTe bucle almacena los valores de que el ususario ha escogido en el match
            Next

            'initialize the auxiliary string
            Dim vec As Integer
            For vec = 0 To 9
                ' Each of the ten strings is reset to the same fixed-width run of spaces, so no
                ' label from an earlier read survives; the width of this run limits where a
                ' centred label can start and end.
                Aux_Inputs_Strings(vec) = "                    "

            Next
            Dim String_Aux As String
            ' Pointer is recomputed for every label, so no value carries over from one label to
            ' the next.
            Dim Pointer As Integer

            'Line1 Homescreen
            String_Aux = frmMain.DataSet_string.Tables(0).Rows(26).Item(3).ToString
            ' Pointer becomes the start column that centres the label on
            ' NumberOfAuxiliaryStings1X. CInt rounds half-values to even, so a 5-character label
            ' gives 2 and a 7-character label gives 4, and the label then starts that many columns
            ' left of the centre.
            Pointer = CInt(String_Aux.Length / 2)
            Pointer = NumberOfAuxiliaryStings1X - Pointer
            ' Remove followed by Insert of the same length keeps the string at its fixed width. If
            ' the label is too long, or the start falls before column 0, Remove throws
            ' ArgumentOutOfRangeException and the function returns False even though both
            ' parameter columns are already updated.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Pointer, String_Aux.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Pointer, String_Aux)

            'Line 1 Auto bus setup-> 20 => esto NO esta en excel
            String_Aux = frmMain.DataSet_string.Tables(0).Rows(32).Item(3).ToString
            ' Row 32 is the label row skipped by the second pass of the five-block loop (26+6i for
            ' i = 1); rows 38, 44 and 50 below play the same role for i = 2, 3 and 4.
            Pointer = CInt(String_Aux.Length / 2)
            Pointer = NumberOfAuxiliaryStings1X - Pointer
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Pointer, String_Aux.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Pointer, String_Aux)

            'Line 1 Aux bus setup-> 26
            String_Aux = frmMain.DataSet_string.Tables(0).Rows(38).Item(3).ToString
            Pointer = CInt(String_Aux.Length / 2)
            Pointer = NumberOfAuxiliaryStings1X - Pointer
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Pointer, String_Aux.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Pointer, String_Aux)
            'Line 1 Ramp -> 26
            String_Aux = frmMain.DataSet_string.Tables(0).Rows(44).Item(3).ToString()
            Pointer = CInt(String_Aux.Length / 2)
            Pointer = NumberOfAuxiliaryStings1X - Pointer
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Pointer, String_Aux.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Pointer, String_Aux)


            'Line 1 Oil Pressuere -> 26
            String_Aux = frmMain.DataSet_string.Tables(0).Rows(50).Item(3).ToString()
            Pointer = CInt(String_Aux.Length / 2)
            Pointer = NumberOfAuxiliaryStings1X - Pointer
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Pointer, String_Aux.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Pointer, String_Aux)

            ' Row 121 is the row passed over in the group filling slots 111..116; its text goes
            ' into Aux_Inputs_Strings(5).
            String_Aux = frmMain.DataSet_string.Tables(0).Rows(121).Item(3).ToString()
            Pointer = CInt(String_Aux.Length / 2)
            Pointer = NumberOfAuxiliaryStings1X - Pointer
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Pointer, String_Aux.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Pointer, String_Aux)


            'Line 1 Ramp -> 26
            String_Aux = frmMain.DataSet_string.Tables(0).Rows(57).Item(3).ToString()
            ' Row 57 is the label skipped in the group filling slots 49..54.
            Pointer = CInt(String_Aux.Length / 2)
            Pointer = NumberOfAuxiliaryStings1X - Pointer
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Pointer, String_Aux.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Pointer, String_Aux)

            'Line 1 Ramp -> 26
            String_Aux = frmMain.DataSet_string.Tables(0).Rows(85).Item(3).ToString()
            ' Row 85 sits between the reads for slots 77 and 78.
            Pointer = CInt(String_Aux.Length / 2)
            Pointer = NumberOfAuxiliaryStings1X - Pointer
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Pointer, String_Aux.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Pointer, String_Aux)

            'Line 1 Ramp -> 26
            String_Aux = frmMain.DataSet_string.Tables(0).Rows(153).Item(3).ToString()
            ' Row 153 sits between the reads for slots 143 and 144; its text is centred like the
            ' others whichever branch slot 142 selected.
            Pointer = CInt(String_Aux.Length / 2)
            Pointer = NumberOfAuxiliaryStings1X - Pointer
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Pointer, String_Aux.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Pointer, String_Aux)



            'Line 1 Margin title -> 26
            String_Aux = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString()
            ' Row 0, never read as a parameter, fills the last of the ten strings.
            Pointer = CInt(String_Aux.Length / 2)
            Pointer = NumberOfAuxiliaryStings1X - Pointer
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(Pointer, String_Aux.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(Pointer, String_Aux)
        Catch ex As Exception
            ' Every failure ends here: a bad number, a UInt16 overflow, a row index past the end
            ' of the table, or a label that does not fit. The exception is dropped, so the caller
            ' only sees False.
            Return False
        End Try

        ' Reached only when every parameter slot, the copy into column 1 and all ten strings were
        ' set without an exception.
        Return True

    End Function
End Module
