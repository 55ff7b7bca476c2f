Partial Module M_GC1200__R2


    ''' <summary>
    ''' Fills column 0 of Parameter_array_1_22 from column 3 of frmMain.DataSet_string.Tables(0),
    ''' then copies it to column 1. It returns True only if every step succeeds. It expects at least
    ''' 296 table rows (up to Rows(295)), column 5 of the array already holding each field's scale
    ''' factor, and at least 9 Aux_Inputs_Strings entries.
    ''' </summary>
    Public Function ReadFromFile_1_22() As Boolean

        ' Any exception below is caught: a missing row, a DBNull or non-numeric cell, a value out
        ' of range, or an aux name too long. Fields written before the failure keep their new
        ' values, but column 1 is not refreshed.
        Try

            ' Index 0 is always 1, whatever the file holds. Row 1 is not read by this function.
            Parameter_array_1_22(0, 0) = 1 '000_Application number = 1

            ' From here to index 22, array index n comes from table row n + 1.
            Parameter_array_1_22(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 193) 'System Freq.Any =193 : 50Hz =1 : 60Hz =2&4 : 15Hz =8
            Parameter_array_1_22(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 151) 'System type -> 4 wire = all ; 3 wire no N = 4, etc
            Parameter_array_1_22(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4)(3), 151) ' Bus measurement = all ; 3 wire no N = 11, 1PH 2W L-L = 12, 1PH 2W L-N = 13
            Parameter_array_1_22(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5)(3), 151) ' Gen measurement = all ; 3 wire no N = 11, 1PH 2W L-L = 12, 1PH 2W L-N = 13
            ' Convert.ToUInt16 rounds to the nearest whole number, with halves going to the even
            ' one. A product that rounds outside 0 to 65535 throws OverflowException, which sends
            ' the whole read to the corrupted-file message. For example, 230.5 with a factor of 10
            ' in column 5 is stored as 2305.
            Parameter_array_1_22(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6)(3)) * Parameter_array_1_22(5, 5)) '006_Generator Voltage
            Parameter_array_1_22(6, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7)(3), 151) ' Mains measurement = all ; 3 wire no N = 11, 1PH 2W L-L = 12, 1PH 2W L-N = 13
            Parameter_array_1_22(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8)(3), 182) ' Mains current = 5A = 1 ; 1A = 2
            Parameter_array_1_22(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(9)(3)) * Parameter_array_1_22(8, 5)) '008_Mains Voltage
            Parameter_array_1_22(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10)(3), 184) ' GOV and AVR type = PWM = 1;A+RS = 2;++=3;-+=4;AM=5
            Parameter_array_1_22(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11)(3), 198) '010_Speed setpoint source --> Remote = 2; GOV share line = 3
            Parameter_array_1_22(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12)(3), 151) '011_AVR Bias = 2.5V = 3; 5V = 4; 10V = 5; 12V = 6
            Parameter_array_1_22(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13)(3), 200) '012_Mains rating source --> Nominal current = 1; Rated current = 2;

            If Parameter_array_1_22(12, 0) = 1 Then 'Mains rating source --> Nominal current = 1; Rated current = 2;
                Parameter_array_1_22(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14)(3), 199) '013_Nominal Power or Tie line power --> PN=1 ; PF=2
            Else
                Parameter_array_1_22(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14)(3)) * Parameter_array_1_22(13, 5)) '013_Rated Current
            End If

            ' The start time and duration rows hold hhmm / 100 (12:30 shows as 12.3), so they are
            ' multiplied back by 100, not by column 5.
            Parameter_array_1_22(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15)(3)) * 100) '014_Nominal Power

            Parameter_array_1_22(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16)(3)) * 100) '015_Nominal Speed

            Parameter_array_1_22(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17)(3), 151) '016_Speed Feed Back --> 1 sensor = all; 3 wire no N = 11, 1PH 2W L-L = 12, 1PH 2W L-N = 13
            Parameter_array_1_22(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18)(3), 151) '017_Magnetic pick-up --> 1 sensor = all; 3 wire no N = 11, 1PH 2W L-L = 12, 1PH 2W L-N = 13

            Parameter_array_1_22(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19)(3), 200) '018_Valid when RAIL is OPEN --> OPEN = 1; CLOSED = 2

            ' Same ordering rule as index 12: index 18 must be assigned first, because it chooses
            ' between a selection and a scaled number for row 20.
            If Parameter_array_1_22(18, 0) = 1 Then 'Valid when RAIL is OPEN --> OPEN = 1; CLOSED = 2
                Parameter_array_1_22(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20)(3), 199) '019_Tie line power reference --> Power up = 1; Zero = 2
            Else
                ' As with index 13, row 20 must hold a number on this branch, or the read fails.
                Parameter_array_1_22(19, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(20)(3)) * Parameter_array_1_22(19, 5)) '019_AMF Zero power threshold
            End If

            Parameter_array_1_22(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21)(3)) * 100) '020_AMF Power up threshold
            Parameter_array_1_22(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22)(3)) * 100) '021_Minimum Speed

            Parameter_array_1_22(22, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23)(3), 151) '022_Freq Measurement = all; 3 wire no N = 11, 1PH 2W L-L = 12, 1PH 2W L-N = 13

            Dim k As Integer
            ' Each pass reads 6 rows into 5 indices. Pass k uses rows 24+6k and 26+6k to 29+6k,
            ' and skips 25+6k. For example, k = 4 reads rows 48 and 50 to 53 into indices 43 to
            ' 47. The skipped rows 25, 31, 37, 43 and 49 are the names centred into
            ' Aux_Inputs_Strings(0) to (4) below.
            For k = 0 To 4
                Parameter_array_1_22(23 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 6 * k)(3), 3)
                Parameter_array_1_22(24 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26 + 6 * k)(3), 166)
                Parameter_array_1_22(25 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + 6 * k)(3), 157)
                Parameter_array_1_22(26 + 5 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * k)(3), 55)
                Parameter_array_1_22(27 + 5 * k, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * k)(3) * Parameter_array_1_22(27 + 5 * k, 5)))
            Next k

            ' This block is not in index order: indices 110 to 115 take rows 118, 119 and 121 to
            ' 124. Row 120 is skipped here because it is read as the name for
            ' Aux_Inputs_Strings(5).
            Parameter_array_1_22(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118)(3), 72) '030_AUX1_Function
            Parameter_array_1_22(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119)(3), 3) '030_AUX1_Setpoint_Aux_A
            Parameter_array_1_22(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121)(3), 166) '030_AUX1_Input_command_0_Aux_C
            Parameter_array_1_22(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122)(3), 157) '030_AUX1_Input_Command
            Parameter_array_1_22(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(123)(3), 55) '030_AUX1_Pre_Alarm_Command
            Parameter_array_1_22(115, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(124)(3) * Parameter_array_1_22(115, 5))) '030_AUX1_Soft_Load_Start

            ' Indices 48 to 53 take rows 54, 55 and 57 to 60. Row 56 is the name for
            ' Aux_Inputs_Strings(6).
            Parameter_array_1_22(48, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(54)(3), 70) '033_AUX_2_Function
            Parameter_array_1_22(49, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(55)(3), 3) '033_AUX_2_Setpoint_Aux_A
            Parameter_array_1_22(50, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57)(3), 166) '033_AUX_2_Input_command_0_Aux_C
            Parameter_array_1_22(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58)(3), 157) '033_AUX_2_Input_command
            Parameter_array_1_22(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59)(3), 55) '033_AUX_2_Pre_Alarm_Command
            Parameter_array_1_22(53, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(60)(3) * Parameter_array_1_22(53, 5))) '033_AUX_2_Soft_Load_Start

            ' Indices 77 to 82 take rows 84, 85 and 87 to 90. Row 86 is the name for
            ' Aux_Inputs_Strings(7).
            Parameter_array_1_22(77, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84)(3), 71) '036_AUX_3_Function
            Parameter_array_1_22(78, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85)(3), 3) '036_AUX_3_Setpoint_35V_A
            Parameter_array_1_22(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87)(3), 166) '036_AUX_3_Input_command_0_Aux_C
            Parameter_array_1_22(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(88)(3), 157) '036_AUX_3_Input_Command
            Parameter_array_1_22(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89)(3), 55) '036_AUX_3_Pre_Alarm_Command
            Parameter_array_1_22(82, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(90)(3) * Parameter_array_1_22(82, 5))) '036_AUX_3_Soft_Load_Start

            ' Indices 54 to 56 follow on from the block at 48, using rows 61 to 63, so here the
            ' row is the index plus 7.
            Parameter_array_1_22(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61)(3), 157) '034_AUX2_Input_Command
            Parameter_array_1_22(55, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(62)(3) * Parameter_array_1_22(55, 5))) '033_AUX_1_Soft_Load_Start
            Parameter_array_1_22(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63)(3), 151) '034_AUX2_Display_in_Modbus

            ' Indices 83 to 89 use rows 91 to 97, so here the row is the index plus 8.
            Parameter_array_1_22(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91)(3), 151) '036_AUX_3_Display_in_Modbus
            Parameter_array_1_22(84, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(92)(3) * Parameter_array_1_22(84, 5))) '036_AUX_3_Soft_Load_Start
            Parameter_array_1_22(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93)(3), 151) '036_AUX_3_Input_Command_Multiple_Packages
            Parameter_array_1_22(86, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(94)(3) * Parameter_array_1_22(86, 5))) '036_AUX_3_Soft_Load_Start
            Parameter_array_1_22(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95)(3), 151) '036_AUX_3_Input_Command_Multiple_Packages
            Parameter_array_1_22(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96)(3) * Parameter_array_1_22(88, 5))) '036_AUX_3_Soft_Load_Start
            Parameter_array_1_22(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97)(3), 151) '036_AUX_3_Input_Command_Multiple_Packages

            'New
            Parameter_array_1_22(116, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125)(3), 151) '038_AUX4_Display_in_Modbus
            ' Indices 116 to 120 use rows 125 to 129, so here the row is the index plus 9.
            Parameter_array_1_22(117, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(126)(3) * Parameter_array_1_22(117, 5))) '038_AUX4_Setpoint
            Parameter_array_1_22(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127)(3), 151) '038_AUX4_Input_Command_Multiple_Packages
            Parameter_array_1_22(119, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(128)(3) * Parameter_array_1_22(119, 5))) '038_AUX4_Soft_Load_Start
            Parameter_array_1_22(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129)(3), 151) '038_AUX4_Input_Command_Multiple_Packages

            Dim i As Integer
            ' The 6 passes fill indices 141 to 152 from rows 150 to 161, alternating between two
            ' conversions. For example, i = 5 reads rows 160 and 161 into indices 151 and 152.
            For i = 0 To 5
                Parameter_array_1_22(141 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(150 + 2 * i)(3), 93)
                Parameter_array_1_22(142 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(151 + 2 * i)(3), 167)
            Next i

            Dim j As Integer
            ' Three interleaved runs of 20 indices each, which never overlap, so their order
            ' inside the loop does not matter. Indices 121 to 140 take rows 130 to 149, 57 to 76
            ' take rows 64 to 83, and 90 to 109 take rows 98 to 117. Together with the blocks
            ' above, every index from 23 to 152 is written exactly once.
            For j = 0 To 9
                Parameter_array_1_22(121 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(130 + 2 * j)(3)) * Parameter_array_1_22(121 + 2 * j, 5))
                Parameter_array_1_22(122 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131 + 2 * j)(3)) * Parameter_array_1_22(122 + 2 * j, 5))
                Parameter_array_1_22(57 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64 + 2 * j)(3)) * Parameter_array_1_22(57 + 2 * j, 5))
                Parameter_array_1_22(58 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65 + 2 * j)(3)) * Parameter_array_1_22(58 + 2 * j, 5))
                Parameter_array_1_22(90 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + 2 * j)(3)) * Parameter_array_1_22(90 + 2 * j, 5))
                Parameter_array_1_22(91 + 2 * j, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + 2 * j)(3)) * Parameter_array_1_22(91 + 2 * j, 5))
            Next j

            'Paralleling
            Parameter_array_1_22(153, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162)(3) * Parameter_array_1_22(153, 5))) '041_Nominal_voltage_mains
            ' From index 153 to 286, the table row is always the index plus 9.
            Parameter_array_1_22(154, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163)(3) * Parameter_array_1_22(154, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(155, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164)(3) * Parameter_array_1_22(155, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(156, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165)(3) * Parameter_array_1_22(156, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(157, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166)(3) * Parameter_array_1_22(157, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(158, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(167)(3) * Parameter_array_1_22(158, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(159, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168)(3) * Parameter_array_1_22(159, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(160, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(169)(3) * Parameter_array_1_22(160, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(161, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170)(3) * Parameter_array_1_22(161, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(162, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171)(3) * Parameter_array_1_22(162, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(163, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(172)(3) * Parameter_array_1_22(163, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(164, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(173)(3) * Parameter_array_1_22(164, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(165, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(174)(3) * Parameter_array_1_22(165, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(166, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(175)(3) * Parameter_array_1_22(166, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(167, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(176)(3) * Parameter_array_1_22(167, 5))) '041_Nominal_voltage_mains
            Parameter_array_1_22(168, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(177)(3) * Parameter_array_1_22(168, 5))) '041_Nominal_voltage_mains

            Parameter_array_1_22(169, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178)(3), 168) '042_Nominal_frequency_MCB

            ' No column-5 factor is applied here. The cell is halved and reduced by 1, then
            ' rounded by CInt with halves to even. For example, 6 gives 2, and 5 gives 1.5, which
            ' rounds to 2.
            Parameter_array_1_22(170, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(179)(3) / 2 - 1)) '046_Bus_MCB_Open

            Parameter_array_1_22(171, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(180)(3), 194) '078_Mains_power_min
            Parameter_array_1_22(172, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(181)(3) * Parameter_array_1_22(172, 5))) '078_Mains_power_min
            Parameter_array_1_22(173, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182)(3) * Parameter_array_1_22(173, 5))) '078_Mains_power_min

            Parameter_array_1_22(174, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(183)(3), 151) '095_AMF_power_up_threshold
            Parameter_array_1_22(175, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184)(3), 157) '095_AMF_power_up_threshold
            Parameter_array_1_22(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185)(3), 151) '095_AMF_power_up_threshold
            Parameter_array_1_22(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186)(3), 168) '096_Nominal frequency - Bus

            Parameter_array_1_22(178, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(187)(3) * Parameter_array_1_22(178, 5))) '097_Minimum_apparent_power
            Parameter_array_1_22(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188)(3), 168) '097_Minimum_apparent_power

            Parameter_array_1_22(180, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(189)(3) * Parameter_array_1_22(180, 5))) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(181, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190)(3), 168) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(182, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(191)(3) * Parameter_array_1_22(182, 5))) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192)(3), 168) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(184, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(193)(3) * Parameter_array_1_22(184, 5))) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194)(3), 168) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(186, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195)(3) * Parameter_array_1_22(186, 5))) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196)(3), 168) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197)(3) * Parameter_array_1_22(188, 5))) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198)(3), 168) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199)(3) * Parameter_array_1_22(190, 5))) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200)(3), 168) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201)(3) * Parameter_array_1_22(192, 5))) '098_Reconnection_load_share_level--> 
            Parameter_array_1_22(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202)(3) * Parameter_array_1_22(193, 5))) '098_Reconnection_load_share_level--> 

            Parameter_array_1_22(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203)(3), 154) '201_Extended_load_shedding_delay
            Parameter_array_1_22(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204)(3) * Parameter_array_1_22(195, 5))) '201_Extended_load_shedding_delay
            Parameter_array_1_22(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205)(3) * Parameter_array_1_22(196, 5))) '201_Extended_load_shedding_delay
            Parameter_array_1_22(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206)(3) * Parameter_array_1_22(197, 5))) '201_Extended_load_shedding_delay

            'New
            Parameter_array_1_22(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207)(3), 169) '271_MCB fail detection time
            Parameter_array_1_22(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208)(3) * Parameter_array_1_22(199, 5))) '271_MCB fail detection time

            Parameter_array_1_22(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209)(3), 154) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210)(3) * Parameter_array_1_22(201, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211)(3) * Parameter_array_1_22(202, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(203, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(212)(3), 157) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(204, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213)(3) * Parameter_array_1_22(204, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(205, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214)(3) * Parameter_array_1_22(205, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(207, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216)(3) * Parameter_array_1_22(207, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(209, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218)(3), 194) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220)(3), 157) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222)(3) * Parameter_array_1_22(213, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223)(3) * Parameter_array_1_22(214, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(216, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225)(3) * Parameter_array_1_22(216, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(217, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(226)(3) * Parameter_array_1_22(217, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(219, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228)(3) * Parameter_array_1_22(219, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(220, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229)(3) * Parameter_array_1_22(220, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231)(3) * Parameter_array_1_22(222, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(223, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232)(3) * Parameter_array_1_22(223, 5))) '272_MSB fail set point = 0.00V
            ' This value is stored without the column-5 factor and only rounded. For example, 2.5
            ' becomes 2 and 3.5 becomes 4.
            Parameter_array_1_22(224, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233)(3))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(225, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(226, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235)(3) * Parameter_array_1_22(226, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(229, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(230, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239)(3) * Parameter_array_1_22(230, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240)(3) * Parameter_array_1_22(231, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(232, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241)(3) * Parameter_array_1_22(232, 5))) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(233, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242)(3), 151) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(234, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243)(3) * Parameter_array_1_22(234, 5))) '272_MSB fail set point = 0.00V

            Parameter_array_1_22(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244)(3), 175) '272_MSB fail set point = 0.00V
            Parameter_array_1_22(236, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(245)(3) * Parameter_array_1_22(236, 5))) '273_Maximum Load Step - Single MCB
            Parameter_array_1_22(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246)(3), 151) '273_Maximum Load Step - Single MCB
            Parameter_array_1_22(238, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247)(3) * Parameter_array_1_22(238, 5))) '273_Maximum Load Step - Single MCB
            Parameter_array_1_22(239, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248)(3) * Parameter_array_1_22(239, 5))) '273_Maximum Load Step - Single MCB

            Parameter_array_1_22(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249)(3) * Parameter_array_1_22(240, 5))) '273_Maximum Load Step - Single MCB
            Parameter_array_1_22(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250)(3) * Parameter_array_1_22(241, 5))) '273_Maximum Load Step - Single MCB
            Parameter_array_1_22(242, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251)(3) * Parameter_array_1_22(242, 5))) '273_Maximum Load Step - Single MCB

            Parameter_array_1_22(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252)(3), 157) '273_Maximum Load Step - Single MCB
            Parameter_array_1_22(244, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253)(3) * Parameter_array_1_22(244, 5))) '273_Maximum Load Step - Single MCB
            Parameter_array_1_22(245, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254)(3) * Parameter_array_1_22(245, 5))) '273_Maximum Load Step - Single MCB

            Parameter_array_1_22(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255)(3), 157) '273_Maximum Load Step - Single MCB
            Parameter_array_1_22(247, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256)(3) * Parameter_array_1_22(247, 5))) '273_Maximum Load Step - Single MCB
            Parameter_array_1_22(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257)(3) * Parameter_array_1_22(248, 5))) '273_Maximum Load Step - Single MCB

            'New
            Parameter_array_1_22(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258)(3), 153) '202_Load_Shedding_Fail_Add_on_time
            Parameter_array_1_22(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259)(3) * Parameter_array_1_22(250, 5))) '202_Load_Shedding_Fail_Add_on_time
            Parameter_array_1_22(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260)(3) * Parameter_array_1_22(251, 5))) '202_Load_Shedding_Fail_Add_on_time
            Parameter_array_1_22(252, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261)(3) * Parameter_array_1_22(252, 5))) '202_Load_Shedding_Fail_Add_on_time

            Parameter_array_1_22(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262)(3), 151) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263)(3) * Parameter_array_1_22(254, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264)(3), 155) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265)(3) * Parameter_array_1_22(256, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(257, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266)(3) * Parameter_array_1_22(257, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267)(3) * Parameter_array_1_22(258, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268)(3) * Parameter_array_1_22(259, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(269)(3), 201) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(261, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270)(3) * Parameter_array_1_22(261, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(262, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271)(3), 171) '205_Power_MCB_Open = 0.10MW

            ' Like index 224, this value is stored without the column-5 factor, only rounded by
            ' CInt.
            Parameter_array_1_22(263, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272)(3))) '205_Power_MCB_Open = 0.10MW

            Parameter_array_1_22(264, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273)(3) * Parameter_array_1_22(264, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(265, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274)(3) * Parameter_array_1_22(265, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(266, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275)(3) * Parameter_array_1_22(266, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276)(3) * Parameter_array_1_22(267, 5))) '205_Power_MCB_Open = 0.10MW

            Parameter_array_1_22(268, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277)(3), 202) '205_Power_MCB_Open = 0.10MW

            Parameter_array_1_22(269, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278)(3) * Parameter_array_1_22(269, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(270, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279)(3) * Parameter_array_1_22(270, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(271, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(280)(3) * Parameter_array_1_22(271, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(272, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281)(3) * Parameter_array_1_22(272, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282)(3) * Parameter_array_1_22(273, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283)(3) * Parameter_array_1_22(274, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284)(3) * Parameter_array_1_22(275, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285)(3) * Parameter_array_1_22(276, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286)(3) * Parameter_array_1_22(277, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287)(3) * Parameter_array_1_22(278, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288)(3) * Parameter_array_1_22(279, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289)(3) * Parameter_array_1_22(280, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290)(3) * Parameter_array_1_22(281, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291)(3) * Parameter_array_1_22(282, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292)(3) * Parameter_array_1_22(283, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293)(3) * Parameter_array_1_22(284, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294)(3) * Parameter_array_1_22(285, 5))) '205_Power_MCB_Open = 0.10MW
            Parameter_array_1_22(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295)(3) * Parameter_array_1_22(286, 5))) '205_Power_MCB_Open = 0.10MW

            Dim h As Integer
            ' The range 0 to 286 covers every index written above, so column 1 becomes an exact
            ' copy of column 0. This only runs after every read has succeeded, so a failed read
            ' leaves the previous copy in column 1.
            For h = 0 To 286
                Parameter_array_1_22(h, 1) = Parameter_array_1_22(h, 0)
            Next h

            'Aux Inputs OK button

            Dim t As Integer
            For t = 0 To 8
                ' Each string is reset to exactly 20 spaces on every call. This stops a shorter
                ' name from leaving characters of an earlier, longer one. It also lets the Remove
                ' call below always work on a 20-character string.
                Aux_Inputs_Strings(t) = "                    " '20 Spaces for each string
            Next t


            Dim myStr As String
            ' strLen is an Integer, so the Double result of Length / 2 is rounded with halves to
            ' even before pos is worked out.
            Dim strLen, pos As Integer

            ' The name rows are 25, 31, 37, 43, 49, 120, 56, 86 and 0. None of them is read as a
            ' number above, apart from row 0, which is not read anywhere else here.
            myStr = frmMain.DataSet_string.Tables(0).Rows(25)(3).ToString
            ' The existing note shows the exact half. The stored value is rounded: 15 characters
            ' gives 7.5, which becomes 8, so pos is 2. That leaves 2 spaces before the name and 3
            ' after it.
            strLen = (myStr.Length / 2) '15 chars --> 7,5
            pos = 10 - strLen 'center the string inside the 20 caracteres string
            ' Removing as many spaces as the name is long, then inserting the name, keeps the
            ' string at exactly 20 characters. An empty name gives Remove(10, 0), so the string
            ' stays all spaces. A name of 21 or more characters gives pos 0 or less, which makes
            ' Remove throw, so the file is reported as corrupted.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(pos, myStr.Length) 'Delete region where we will place the warning message
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(pos, myStr) 'Place the warning message in the desired place

            myStr = frmMain.DataSet_string.Tables(0).Rows(31)(3).ToString
            ' 11 characters gives 5.5, which rounds to 6, so pos is 4. The name then fills
            ' positions 4 to 14, leaving 5 spaces after it.
            strLen = (myStr.Length / 2) '11 chars --> 5,5
            pos = 10 - strLen 'center the string inside the 20 caracteres string
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(pos, myStr.Length) 'Delete region where we will place the warning message
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(pos, myStr) 'Place the warning message in the desired place

            myStr = frmMain.DataSet_string.Tables(0).Rows(37)(3).ToString
            strLen = (myStr.Length / 2) '11 chars --> 5.5
            pos = 10 - strLen 'center the string inside the 20 caracteres string
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(pos, myStr.Length) 'Delete region where we will place the warning message
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(pos, myStr) 'Place the warning message in the desired place

            myStr = frmMain.DataSet_string.Tables(0).Rows(43)(3).ToString
            ' The same centring applies to every remaining name. A 13-character name gives 6.5,
            ' which rounds to 6, so pos is 4, with 3 spaces after it.
            strLen = (myStr.Length / 2)
            pos = 10 - strLen 'center the string inside the 20 caracteres string
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(pos, myStr.Length) 'Delete region where we will place the warning message
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(pos, myStr) 'Place the warning message in the desired place

            myStr = frmMain.DataSet_string.Tables(0).Rows(49)(3).ToString
            strLen = (myStr.Length / 2)
            pos = 10 - strLen 'center the string inside the 20 caracteres string
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(pos, myStr.Length) 'Delete region where we will place the warning message
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(pos, myStr) 'Place the warning message in the desired place

            myStr = frmMain.DataSet_string.Tables(0).Rows(120)(3).ToString
            strLen = (myStr.Length / 2)
            pos = 10 - strLen 'center the string inside the 20 caracteres string
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(pos, myStr.Length) 'Delete region where we will place the warning message
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(pos, myStr) 'Place the warning message in the desired place

            myStr = frmMain.DataSet_string.Tables(0).Rows(56)(3).ToString
            strLen = (myStr.Length / 2)
            pos = 10 - strLen 'center the string inside the 20 caracteres string
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(pos, myStr.Length) 'Delete region where we will place the warning message
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(pos, myStr) 'Place the warning message in the desired place

            myStr = frmMain.DataSet_string.Tables(0).Rows(86)(3).ToString
            strLen = (myStr.Length / 2)
            pos = 10 - strLen 'center the string inside the 20 caracteres string
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(pos, myStr.Length) 'Delete region where we will place the warning message
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(pos, myStr) 'Place the warning message in the desired place

            ' Row 0 is only used here, as the ninth display string.
            myStr = frmMain.DataSet_string.Tables(0).Rows(0)(3).ToString
            strLen = (myStr.Length / 2)
            pos = 10 - strLen 'center the string inside the 20 caracteres string
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(pos, myStr.Length) 'Delete region where we will place the warning message
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(pos, myStr) 'Place the warning message in the desired place

        Catch ex As Exception
            ' The same message is shown for every kind of failure in the Try block, including an
            ' aux name longer than 20 characters.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            ' Returning False tells the caller that column 0 may be partly overwritten while
            ' column 1 still holds the previous values.
            Return False
        End Try

        Return True

    End Function
End Module
