' Loads the first table of frmMain.DataSet_string into the numeric parameter array and the
' annunciator label strings. ReadFromFile_1_83 reads column 3 of rows 0 to 276. Each numeric row
' lands in column 0 of Parameter_array_1_83, either through GetIntegerFromString or by scaling
' with the factor already held in column 5 of the same parameter. Column 0 is then mirrored into
' column 1, and the text rows are centred into 20-character slots of Aux_Inputs_Strings. Column 5
' has to be filled before the call, and any exception ends the pass with a message box and a False
' result.
Option Strict Off
Option Explicit On

Partial Module M_GC1100_R3

    ''' <summary>
    ''' Returns True only when every row converted and every label fitted. Returns False after the
    ''' message box if any step threw. Nothing written before the failing step is undone, and
    ''' nothing after it runs. A bad numeric row therefore leaves column 0 partly updated while
    ''' column 1 and the labels keep their earlier contents.
    ''' </summary>
    Public Function ReadFromFile_1_83() As Boolean

        Try

            'IP_Address
            Parameter_array_1_83(0, 0) = 1


            ' Rows 2 to 27 feed parameters 1 to 26, so in this block the parameter index is the
            ' row number minus one. Row 1 is not read, and parameter 0 is fixed at 1 just above.
            ' The second argument to GetIntegerFromString changes from row to row and is passed
            ' exactly as written, so keep each number with its row when lines move.
            Parameter_array_1_83(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 193) 'Resend_from_address
            Parameter_array_1_83(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151) 'JP050_52
            Parameter_array_1_83(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151) 'JP050_44
            Parameter_array_1_83(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151) 'Username
            Parameter_array_1_83(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 151) 'Password
            ' Scaled path: the cell becomes a Double, is multiplied by the factor in column 5 of
            ' the same parameter, and Convert.ToUInt16 rounds to the nearest integer with halves
            ' going to even. A cell of 2.5 with factor 10 stores 25, and with factor 1 stores 2. A
            ' negative result or one above 65535 throws OverflowException. Text cells are parsed
            ' with the current culture, so the decimal separator matters.
            Parameter_array_1_83(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_1_83(6, 5)) 'Transmit_events_to_pre_defined_IP
            Parameter_array_1_83(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151) 'Dynamic_IP_(public_server)
            Parameter_array_1_83(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182) 'Static_IP_address
            Parameter_array_1_83(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_1_83(9, 5)) 'IP_cast
            Parameter_array_1_83(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184) 'IP_Port
            Parameter_array_1_83(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198) 'Modem_IP_address 
            Parameter_array_1_83(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151) 'Max._retries

            ' External_ATS has to be read before parameter 14, because the value stored here picks
            ' how row 15 is parsed.
            Parameter_array_1_83(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200) 'External_ATS
            ' The test uses whatever GetIntegerFromString returned for row 14. Only a result of
            ' exactly 1 sends row 15 through GetIntegerFromString with 199. Any other value reads
            ' row 15 as a number scaled by column 5 of parameter 14.
            If Parameter_array_1_83(13, 0) = 1 Then
                Parameter_array_1_83(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199) 'Number_of_ext__ATS
            Else
                Parameter_array_1_83(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_1_83(14, 5)) 'Number_of_ext__ATS
            End If

            ' The start time and duration rows hold hhmm / 100 (12:30 shows as 12.3), so they are
            ' multiplied back by 100, not by column 5.
            Parameter_array_1_83(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * 100) 'Max_consequent_failed_connections
            ' Example: a cell of 12.3 gives 12.3 * 100, which is 1230.0000000000002 in floating
            ' point and rounds to 1230. Column 5 of parameters 15 and 16 is never consulted.
            Parameter_array_1_83(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * 100) 'No_load_time
            Parameter_array_1_83(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151) 'No_load_direction


            ' Rows 19 to 27 keep the row-minus-one mapping for parameters 18 to 26.
            Parameter_array_1_83(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151) 'Read_and_reset_inst_relay
            Parameter_array_1_83(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200) 'Identical_numbers_received_in_a_row
            ' Same pattern as parameters 13 and 14. The value stored for parameter 19 decides
            ' whether row 21 is read with GetIntegerFromString and 199, or scaled by column 5 of
            ' parameter 20. These two assignments must stay in this order.
            If Parameter_array_1_83(19, 0) = 1 Then
                Parameter_array_1_83(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199)
            Else
                Parameter_array_1_83(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_1_83(20, 5))
            End If

            ' Like parameters 15 and 16, rows 22 and 23 use a fixed factor of 100. Changing column
            ' 5 for parameters 21 and 22 has no effect on what is stored here.
            Parameter_array_1_83(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * 100) 'Pass_through_number
            Parameter_array_1_83(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * 100) 'Wait_for_confirmation_timeout
            Parameter_array_1_83(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151) 'Test_call_period
            Parameter_array_1_83(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151) 'Test_call_time 
            Parameter_array_1_83(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_1_83(25, 5)) 'Maximum_consecutive_unanswered_messages
            ' Parameter 26 closes the one-to-one block. From the loop below onward, rows and
            ' parameters no longer differ by a fixed one.
            Parameter_array_1_83(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_1_83(26, 5)) 'Reboot_time


            ' Five groups of five parameters (27 to 51) come from five groups of six rows starting
            ' at row 28. In each group the second row, 29 + 6 * ui (29, 35, 41, 47, 53), is
            ' skipped here because it holds text; it is read later into Aux_Inputs_Strings 0 to 4.
            ' For ui = 2 the rows are 40, 42, 43, 44 and 45, and the parameters are 37 to 41.
            For ui = 0 To 4
                ' Enable rows always use 7. The same is true of the separate six-row groups filled
                ' below at parameters 52, 83 and 117.
                Parameter_array_1_83(27 + 5 * ui, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + ui * 6).Item(3), 7) 'Enable_DI#
                ' The three lines after Enable use 166, 157 and 55 in every group, including the
                ' groups at parameters 54 to 56, 85 to 87 and 119 to 121.
                Parameter_array_1_83(28 + 5 * ui, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + ui * 6).Item(3), 166) 'DI#_close_activate
                Parameter_array_1_83(29 + 5 * ui, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + ui * 6).Item(3), 157) 'DI#_open_activate
                Parameter_array_1_83(30 + 5 * ui, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + ui * 6).Item(3), 55) 'DI-Relay_Modem
                ' Unlike the Convert.ToUInt16 lines, this multiplies the raw cell object. With
                ' Option Strict Off the product is late bound: a numeric string is converted at
                ' run time, and the result is converted to the array's element type on assignment,
                ' with no explicit ToUInt16 step. Most single-row assignments after this loop use
                ' the same form.
                Parameter_array_1_83(31 + 5 * ui, 0) = frmMain.DataSet_string.Tables(0).Rows(33 + ui * 6).Item(3) * Parameter_array_1_83(31 + 5 * ui, 5) 'DI#_Relay_Modem_delay
            Next ui

            'OEMA_Green_LED
            Parameter_array_1_83(117, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 72)
            'Enable_DI#
            Parameter_array_1_83(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 7)
            'DI#_close_activate
            Parameter_array_1_83(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(128).Item(3), 166)
            'DI#_open_activate
            Parameter_array_1_83(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 157)
            'DI-Relay_Modem
            Parameter_array_1_83(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 55)
            'DI#_Relay_Modem_delay
            Parameter_array_1_83(122, 0) = frmMain.DataSet_string.Tables(0).Rows(131).Item(3) * Parameter_array_1_83(122, 5)

            'OEMA_Engine_runing
            Parameter_array_1_83(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 70)
            'Enable_DI#
            Parameter_array_1_83(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 7)
            'DI#_close_activate
            Parameter_array_1_83(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)
            'DI#_open_activate
            Parameter_array_1_83(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)
            'DI-Relay_Modem
            Parameter_array_1_83(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)
            'DI#_Relay_Modem_delay
            Parameter_array_1_83(57, 0) = frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_1_83(57, 5)

            'OEMA_Mode_SEM
            Parameter_array_1_83(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 71)
            'Enable_DI#
            Parameter_array_1_83(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 7)
            'DI#_close_activate
            Parameter_array_1_83(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)
            'DI#_open_activate
            Parameter_array_1_83(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)
            'DI-Relay_Modem
            Parameter_array_1_83(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)
            'DI#_Relay_Modem_delay
            Parameter_array_1_83(88, 0) = frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_1_83(88, 5)


            'OEMA_System_Ready
            Parameter_array_1_83(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)
            'Enable_AI#
            Parameter_array_1_83(59, 0) = frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_1_83(59, 5)
            'AI#_deactivate_hist
            Parameter_array_1_83(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)
            'AI#_activate_hist
            Parameter_array_1_83(61, 0) = frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_1_83(61, 5)
            'Alrm
            Parameter_array_1_83(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 151)

            'OEMA_Breaker_open
            Parameter_array_1_83(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)
            'Enable_AI#
            Parameter_array_1_83(90, 0) = frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_1_83(90, 5)
            'AI#_deactivate_hist
            Parameter_array_1_83(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)
            'AI#_activate_hist
            Parameter_array_1_83(92, 0) = frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_1_83(92, 5)
            'Alrm
            Parameter_array_1_83(93, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(101).Item(3), 151)

            'OEMA_Breaker_closed
            Parameter_array_1_83(94, 0) = frmMain.DataSet_string.Tables(0).Rows(102).Item(3) * Parameter_array_1_83(94, 5)
            'Enable_AI#
            Parameter_array_1_83(95, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(103).Item(3), 151)
            'AI#_deactivate_hist
            Parameter_array_1_83(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 204)


            'OEMA_Heat_start
            Parameter_array_1_83(123, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(132).Item(3), 151)
            'Enable_AI#
            Parameter_array_1_83(124, 0) = frmMain.DataSet_string.Tables(0).Rows(133).Item(3) * Parameter_array_1_83(124, 5)
            'AI#_deactivate_hist
            Parameter_array_1_83(125, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(134).Item(3), 151)
            'AI#_activate_hist
            Parameter_array_1_83(126, 0) = frmMain.DataSet_string.Tables(0).Rows(135).Item(3) * Parameter_array_1_83(126, 5)
            'Alrm
            Parameter_array_1_83(127, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(136).Item(3), 151)


            'OEMA_Heat_active
            For ui = 0 To 5
                ' The straight-line blocks above follow the same six-row shape with the text row
                ' left out. Rows 125 to 131 (text row 127), 58 to 64 (text row 60) and 90 to 96
                ' (text row 92) fill parameters 117 to 122, 52 to 57 and 83 to 88. The five-row
                ' groups from rows 65, 97 and 132 fill 58 to 62, 89 to 93 and 123 to 127. Rows 102
                ' to 104 fill 94 to 96. In this loop, rows 157 to 168 fill parameters 148 to 159
                ' in pairs.
                Parameter_array_1_83(148 + 2 * ui, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157 + 2 * ui).Item(3), 93)
                ' The second row of each pair always uses 167 and the first always uses 93. For ui
                ' = 5 the rows are 167 and 168 and the parameters 158 and 159.
                Parameter_array_1_83(149 + 2 * ui, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * ui).Item(3), 167)
            Next ui

            ' Three interleaved runs of 20 scaled parameters each: 128 to 147 from rows 137 to
            ' 156, 63 to 82 from rows 70 to 89, and 97 to 116 from rows 105 to 124. With ui = 3,
            ' parameters 134 and 135 take rows 143 and 144, 69 and 70 take rows 76 and 77, and 103
            ' and 104 take rows 111 and 112. A zero factor in column 5 stores 0 whatever the cell
            ' holds.
            For ui = 0 To 9
                Parameter_array_1_83(128 + 2 * ui, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(137 + 2 * ui).Item(3)) * Parameter_array_1_83(128 + 2 * ui, 5))
                Parameter_array_1_83(129 + 2 * ui, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + 2 * ui).Item(3)) * Parameter_array_1_83(129 + 2 * ui, 5))
                ' These two lines fill the gap between the five-row group ending at parameter 62
                ' and the block starting at 83. A row moved in the table shifts all twenty of them
                ' together.
                Parameter_array_1_83(63 + 2 * ui, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + 2 * ui).Item(3)) * Parameter_array_1_83(63 + 2 * ui, 5))
                Parameter_array_1_83(64 + 2 * ui, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + 2 * ui).Item(3)) * Parameter_array_1_83(64 + 2 * ui, 5))
                Parameter_array_1_83(97 + 2 * ui, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(105 + 2 * ui).Item(3)) * Parameter_array_1_83(97 + 2 * ui, 5))
                Parameter_array_1_83(98 + 2 * ui, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + 2 * ui).Item(3)) * Parameter_array_1_83(98 + 2 * ui, 5))
            Next ui


            'Enable_AOUT
            Parameter_array_1_83(160, 0) = frmMain.DataSet_string.Tables(0).Rows(169).Item(3) * Parameter_array_1_83(160, 5)
            'AOUT_source_set
            Parameter_array_1_83(161, 0) = frmMain.DataSet_string.Tables(0).Rows(170).Item(3) * Parameter_array_1_83(161, 5)
            'AOUT_source_for_setpoint
            Parameter_array_1_83(162, 0) = frmMain.DataSet_string.Tables(0).Rows(171).Item(3) * Parameter_array_1_83(162, 5)
            'Temperature_maximum_value
            Parameter_array_1_83(163, 0) = frmMain.DataSet_string.Tables(0).Rows(172).Item(3) * Parameter_array_1_83(163, 5)
            'Temperature_minimum_value
            Parameter_array_1_83(164, 0) = frmMain.DataSet_string.Tables(0).Rows(173).Item(3) * Parameter_array_1_83(164, 5)
            'PWM_signal_minimum
            Parameter_array_1_83(165, 0) = frmMain.DataSet_string.Tables(0).Rows(174).Item(3) * Parameter_array_1_83(165, 5)
            'PWM_signal_maximum
            Parameter_array_1_83(166, 0) = frmMain.DataSet_string.Tables(0).Rows(175).Item(3) * Parameter_array_1_83(166, 5)
            'PWM_signal_margin
            Parameter_array_1_83(167, 0) = frmMain.DataSet_string.Tables(0).Rows(176).Item(3) * Parameter_array_1_83(167, 5)
            'Temp_eng_min_PWM
            Parameter_array_1_83(168, 0) = frmMain.DataSet_string.Tables(0).Rows(177).Item(3) * Parameter_array_1_83(168, 5)
            'Temp_eng_max_PWM
            Parameter_array_1_83(169, 0) = frmMain.DataSet_string.Tables(0).Rows(178).Item(3) * Parameter_array_1_83(169, 5)
            'Temp_eng_margin_PWM
            Parameter_array_1_83(170, 0) = frmMain.DataSet_string.Tables(0).Rows(179).Item(3) * Parameter_array_1_83(170, 5)
            'Temp_eng_min_Modbus
            Parameter_array_1_83(171, 0) = frmMain.DataSet_string.Tables(0).Rows(180).Item(3) * Parameter_array_1_83(171, 5)
            'Temp_eng_max_Modbus
            Parameter_array_1_83(172, 0) = frmMain.DataSet_string.Tables(0).Rows(181).Item(3) * Parameter_array_1_83(172, 5)
            'Temp_eng_margin_Modbus
            Parameter_array_1_83(173, 0) = frmMain.DataSet_string.Tables(0).Rows(182).Item(3) * Parameter_array_1_83(173, 5)
            'Exhaust_temp_min_Modbus
            Parameter_array_1_83(174, 0) = frmMain.DataSet_string.Tables(0).Rows(183).Item(3) * Parameter_array_1_83(174, 5)
            'Exhaust_temp_max_Modbus
            Parameter_array_1_83(175, 0) = frmMain.DataSet_string.Tables(0).Rows(184).Item(3) * Parameter_array_1_83(175, 5)
            'Exhaust_temp_margin_Modbus
            Parameter_array_1_83(176, 0) = frmMain.DataSet_string.Tables(0).Rows(185).Item(3) * Parameter_array_1_83(176, 5)

            'Engine_Camshaft_speed_Modbus
            Parameter_array_1_83(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186).Item(3), 168)
            'Engine_Camshaft_polespair_Modbus
            Parameter_array_1_83(178, 0) = frmMain.DataSet_string.Tables(0).Rows(187).Item(3) / 2 - 1
            'Engine_nominal_speed_Modbus
            Parameter_array_1_83(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188).Item(3), 194)
            'Engine_speed_min_Modbus
            Parameter_array_1_83(180, 0) = frmMain.DataSet_string.Tables(0).Rows(189).Item(3) * Parameter_array_1_83(180, 5)
            'Engine_speed_max_Modbus
            Parameter_array_1_83(181, 0) = frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_1_83(181, 5)
            'Check_power_Modbus
            Parameter_array_1_83(182, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(191).Item(3), 151)
            'Check_current_Modbus
            Parameter_array_1_83(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192).Item(3), 157)
            'Check_voltage_Modbus
            Parameter_array_1_83(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 151)
            'Voltage_min_Modbus
            Parameter_array_1_83(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194).Item(3), 168)
            'Voltage_max_Modbus
            Parameter_array_1_83(186, 0) = frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_1_83(186, 5)

            'Calibration_value_1
            Parameter_array_1_83(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 168)
            'Calibration_value_2
            Parameter_array_1_83(188, 0) = frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_1_83(188, 5)
            'Calibration_value_3
            Parameter_array_1_83(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198).Item(3), 168)
            'Calibration_value_4
            Parameter_array_1_83(190, 0) = frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_1_83(190, 5)

            'Oil_pressure_value_1
            Parameter_array_1_83(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 168)
            'Oil_pressure_value_2
            Parameter_array_1_83(192, 0) = frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_1_83(192, 5)
            'Oil_pressure_value_3
            Parameter_array_1_83(193, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202).Item(3), 168)
            'Oil_pressure_value_4
            Parameter_array_1_83(194, 0) = frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_1_83(194, 5)

            'Oil_temp_value_1
            Parameter_array_1_83(195, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(204).Item(3), 168)
            'Oil_temp_value_2
            Parameter_array_1_83(196, 0) = frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_1_83(196, 5)
            'Oil_temp_value_3
            Parameter_array_1_83(197, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(206).Item(3), 168)
            'Oil_temp_value_4
            Parameter_array_1_83(198, 0) = frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_1_83(198, 5)

            'Fuel_level_value_1
            Parameter_array_1_83(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208).Item(3), 168)
            'Fuel_level_value_2
            Parameter_array_1_83(200, 0) = frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_1_83(200, 5)
            'Fuel_level_value_3
            Parameter_array_1_83(201, 0) = frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_1_83(201, 5)
            'Fuel_level_value_4
            Parameter_array_1_83(202, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211).Item(3), 154)

            'Foll_filter
            Parameter_array_1_83(203, 0) = frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_1_83(203, 5)
            'Foll_command_degrees
            Parameter_array_1_83(204, 0) = frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_1_83(204, 5)
            'Foll_command
            Parameter_array_1_83(205, 0) = frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_1_83(205, 5)

            'Engine_coolant_temperature_5V_1
            Parameter_array_1_83(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 169)
            'Engine_coolant_temperature_5V_1_grade_point
            Parameter_array_1_83(207, 0) = frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_1_83(207, 5)

            'Engine_coolant_temperature_5V_2
            Parameter_array_1_83(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217).Item(3), 154)
            'Engine_coolant_temperature_5V_2_grade_point
            Parameter_array_1_83(209, 0) = frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_1_83(209, 5)

            'Oil_temperature_5V_1
            Parameter_array_1_83(210, 0) = frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_1_83(210, 5)
            'Oil_temperature_5V_1_grade_point
            Parameter_array_1_83(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 157)
            'Oil_temperature_5V_2
            Parameter_array_1_83(212, 0) = frmMain.DataSet_string.Tables(0).Rows(221).Item(3) * Parameter_array_1_83(212, 5)

            'Engine_oil_pressure_5V_1
            Parameter_array_1_83(213, 0) = frmMain.DataSet_string.Tables(0).Rows(222).Item(3) * Parameter_array_1_83(213, 5)
            'Engine_oil_pressure_5V_1_grade_point
            Parameter_array_1_83(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223).Item(3), 151)
            'Engine_oil_pressure_5V_2
            Parameter_array_1_83(215, 0) = frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_1_83(215, 5)
            'Engine_oil_pressure_5V_2_grade_point
            Parameter_array_1_83(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(225).Item(3), 151)

            'BarOil_pres_unit
            Parameter_array_1_83(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 194)

            'Fuel_level_5V_1
            Parameter_array_1_83(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)
            'Fuel_level_5V_1_grade_point
            Parameter_array_1_83(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 157)
            'Fuel_level_5V_2
            Parameter_array_1_83(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 151)
            'Fuel_level_5V_2_grade_point
            Parameter_array_1_83(221, 0) = frmMain.DataSet_string.Tables(0).Rows(230).Item(3) * Parameter_array_1_83(221, 5)

            'Number_of_teeth_flywheel_act
            Parameter_array_1_83(222, 0) = frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_1_83(222, 5)
            'Rpm_level_for_inhibit_low_speed
            Parameter_array_1_83(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 151)

            'Inhibit_override
            Parameter_array_1_83(224, 0) = frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_1_83(224, 5)
            'Inhibit_HAM_standby
            Parameter_array_1_83(225, 0) = frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_1_83(225, 5)

            'Operator_mode_remote_control
            Parameter_array_1_83(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(235).Item(3), 151)
            'Operator_mode_remote_Auto
            Parameter_array_1_83(227, 0) = frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_1_83(227, 5)
            'Operator_mode_remote_man_run
            Parameter_array_1_83(228, 0) = frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_1_83(228, 5)

            'Remote_start_cmd
            Parameter_array_1_83(229, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 151)
            'Remote_start_time
            Parameter_array_1_83(230, 0) = frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_1_83(230, 5)
            'Remote_start_speed
            Parameter_array_1_83(231, 0) = frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_1_83(231, 5)

            'Remote_command_timeout
            Parameter_array_1_83(232, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3))

            'Volt_pwr_shnd_auto_check
            Parameter_array_1_83(233, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 151)

            'Load_shnd_volt_MCB_min
            Parameter_array_1_83(234, 0) = frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_1_83(234, 5)
            'Load_shnd_power_MCB_max
            Parameter_array_1_83(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244).Item(3), 151)
            'Load_shnd_current_MCB_max
            Parameter_array_1_83(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 151)
            'Load_shnd_MQH_max
            Parameter_array_1_83(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246).Item(3), 151)

            'Load_shnd_volt_MGH_min
            Parameter_array_1_83(238, 0) = frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_1_83(238, 5)
            'Load_shnd_power_MGH_max
            Parameter_array_1_83(239, 0) = frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_1_83(239, 5)
            'Load_shnd_current_MGH_max
            Parameter_array_1_83(240, 0) = frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_1_83(240, 5)

            'Appl_shedd_min_power
            Parameter_array_1_83(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250).Item(3), 151)
            'Appl_shedd_power_margin
            Parameter_array_1_83(242, 0) = frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_1_83(242, 5)
            'Appl_shedd_time_margin
            Parameter_array_1_83(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252).Item(3), 175)

            'Appl_nom_active_pwr_bye
            Parameter_array_1_83(244, 0) = frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_1_83(244, 5)

            'Appl_sync_bus_load_check
            Parameter_array_1_83(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 151)
            'Appl_syncro_bus_voltage_min
            Parameter_array_1_83(246, 0) = frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_1_83(246, 5)
            'Appl_syncro_bus_voltage_max
            Parameter_array_1_83(247, 0) = frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_1_83(247, 5)
            'Appl_syncro_bus_current_max
            Parameter_array_1_83(248, 0) = frmMain.DataSet_string.Tables(0).Rows(257).Item(3) * Parameter_array_1_83(248, 5)
            'Appl_syncro_load_ctrl_min_pwr
            Parameter_array_1_83(249, 0) = frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_1_83(249, 5)

            'Appl_load_upr_deadb_Hz
            Parameter_array_1_83(250, 0) = frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_1_83(250, 5)
            'Appl_load_lwr_deadb_Hz
            Parameter_array_1_83(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(260).Item(3), 157)
            'Appl_load_low_lim_mom_Hz
            Parameter_array_1_83(252, 0) = frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_1_83(252, 5)

            'Appl_horn_kwhtme_minfrq
            Parameter_array_1_83(253, 0) = frmMain.DataSet_string.Tables(0).Rows(262).Item(3) * Parameter_array_1_83(253, 5)
            'Appl_hrn_kwhtme_maxfrq
            Parameter_array_1_83(254, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 157)
            'Appl_hrn_kwhtme_dly_t
            Parameter_array_1_83(255, 0) = frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_1_83(255, 5)

            'Appl_frq_kwhtme_minfrq
            Parameter_array_1_83(256, 0) = frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_1_83(256, 5)
            'Appl_frq_kwhtme_maxfrq
            Parameter_array_1_83(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 153)
            'Appl_frq_kwhtme_dly_t
            Parameter_array_1_83(258, 0) = frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_1_83(258, 5)

            'Appl_freq_corr_ena
            Parameter_array_1_83(259, 0) = frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_1_83(259, 5)
            'Appl_freq_corr_high
            Parameter_array_1_83(260, 0) = frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_1_83(260, 5)
            'Appl_freq_corr_low
            Parameter_array_1_83(261, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(270).Item(3), 151)

            'Appl_shedd_priority_ove_ena
            Parameter_array_1_83(262, 0) = frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_1_83(262, 5)

            'Modbus_unit_ID 
            Parameter_array_1_83(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(272).Item(3), 155) 'Modbus_unit_ID 
            'Modb_d_out_start_addr
            Parameter_array_1_83(264, 0) = frmMain.DataSet_string.Tables(0).Rows(273).Item(3) * Parameter_array_1_83(264, 5) 'Modb_d_out_start_addr
            'Modb_d_out_start_addr_timout
            Parameter_array_1_83(265, 0) = frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_1_83(265, 5) 'Modb_d_out_start_addr_timout
            'Modb_d_out_start_addr_timout_t
            Parameter_array_1_83(266, 0) = frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_1_83(266, 5) 'Modb_d_out_start_addr_timout_t
            'Modb_d_out_start_addr_timout_fail
            Parameter_array_1_83(267, 0) = frmMain.DataSet_string.Tables(0).Rows(276).Item(3) * Parameter_array_1_83(267, 5) 'Modb_d_out_start_addr_timout_fail


            'Suppress ini file change while writting config file 
            For ui = 0 To 294
                ' Before this copy, rows 169 to 276 fill parameters 160 to 267, so there parameter
                ' = row − 9. Two exceptions apply: parameter 178 stores cell / 2 − 1 (8 becomes
                ' 3), and parameter 232 takes row 241 unscaled. The copy covers every index 0 to
                ' 294, including 268 to 294, which this pass never writes. After a successful
                ' read, column 1 therefore equals column 0 everywhere.
                Parameter_array_1_83(ui, 1) = Parameter_array_1_83(ui, 0)
            Next ui

            'Get the set point data : erase only de value, not text
            For ui = 0 To 8

                'initialice string
                Aux_Inputs_Strings(ui) = "                    "
            Next ui

            'AuxInput1_Anunciador 
            Dim auxiliar As String
            ' desplazamiento is an Integer, so the Double from Length / 2 is rounded when
            ' assigned, with halves going to even. Length 5 gives 2.5 and becomes 2; length 7
            ' gives 3.5 and becomes 4.
            Dim desplazamiento As Integer
            ' Row 29 is the text row skipped in the first loop. ToString on DBNull yields an empty
            ' string, which leaves the slot as 20 blanks because the start becomes 10 and nothing
            ' is removed or inserted.
            auxiliar = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString
            desplazamiento = auxiliar.Length / 2
            ' Start index for centring in a 20-character slot. For a five-letter text it is 10 − 2
            ' = 8, so the text fills positions 8 to 12, with 8 blanks before and 7 after.
            desplazamiento = 10 - desplazamiento
            ' Removing exactly as many blanks as the text is long, then inserting the text, keeps
            ' the slot at 20 characters. A text longer than 20 makes the removal run past the end
            ' (length 21 gives start 0 and a count of 21). That throws ArgumentOutOfRangeException
            ' and the pass ends in the Catch.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(desplazamiento, auxiliar.Length)
            ' Insert uses the same index as Remove, so the text sits exactly where the blanks came
            ' out. Both calls return new strings, which is why each result is stored back.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(desplazamiento, auxiliar)

            'AuxInput2_Anunciador
            auxiliar = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString
            ' Row 35 is the second row of the second six-row group. A four-letter text gives start
            ' 10 − 2 = 8 and leaves 8 blanks on each side.
            desplazamiento = auxiliar.Length / 2
            desplazamiento = 10 - desplazamiento
            ' Aux_Inputs_Strings(1) must still be the 20 blanks set above, because Remove counts
            ' on that length.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(desplazamiento, auxiliar.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(desplazamiento, auxiliar)

            'AuxInput3_Anunciador
            auxiliar = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString
            ' Row 41 belongs to the third group. A six-letter text gives start 7, with 7 blanks
            ' before and 7 after.
            desplazamiento = auxiliar.Length / 2
            desplazamiento = 10 - desplazamiento
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(desplazamiento, auxiliar.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(desplazamiento, auxiliar)

            'AuxInput4_Anunciador
            auxiliar = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString
            ' Row 47 belongs to the fourth group. A one-letter text gives 0.5, which rounds to 0,
            ' so the start is 10, with 10 blanks before and 9 after.
            desplazamiento = auxiliar.Length / 2
            desplazamiento = 10 - desplazamiento
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(desplazamiento, auxiliar.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(desplazamiento, auxiliar)

            'Aux_input_5_annunciator
            auxiliar = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString
            ' Row 53 is the last text row of the five-group loop. A 20-letter text gives start 0
            ' and fills the whole slot with no blanks left.
            desplazamiento = auxiliar.Length / 2
            desplazamiento = 10 - desplazamiento
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(desplazamiento, auxiliar.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(desplazamiento, auxiliar)

            'Oil_pressure_HIGH_Alternative_name
            auxiliar = frmMain.DataSet_string.Tables(0).Rows(127).Item(3).ToString
            ' Slot 5 takes row 127, the text row skipped between parameters 118 and 119.
            desplazamiento = auxiliar.Length / 2
            desplazamiento = 10 - desplazamiento
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(desplazamiento, auxiliar.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(desplazamiento, auxiliar)

            'OEMA_Soft_stop_shut_down
            auxiliar = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            ' Slot 6 takes row 60, skipped between parameters 53 and 54.
            desplazamiento = auxiliar.Length / 2
            desplazamiento = 10 - desplazamiento
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(desplazamiento, auxiliar.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(desplazamiento, auxiliar)

            'OEMA_Warning
            auxiliar = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString
            ' Slot 7 takes row 92, skipped between parameters 84 and 85.
            desplazamiento = auxiliar.Length / 2
            desplazamiento = 10 - desplazamiento
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(desplazamiento, auxiliar.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(desplazamiento, auxiliar)

            'OEMA_engine_stop
            auxiliar = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            ' Slot 8 takes row 0, which no numeric assignment reads.
            desplazamiento = auxiliar.Length / 2
            desplazamiento = 10 - desplazamiento
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(desplazamiento, auxiliar.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(desplazamiento, auxiliar)

        Catch ex As Exception
            ' Every failure kind gets the same text, whether a bad number, a missing row or an
            ' overlong label. The exception's own message is not shown.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            ' The caller learns of the failure only through this False, since the exception is
            ' swallowed here.
            Return False
        End Try

        ' Reached only when every step completed. True means column 1 matches column 0 for indices
        ' 0 to 294 and all nine label slots were rebuilt.
        Return True

    End Function

End Module
