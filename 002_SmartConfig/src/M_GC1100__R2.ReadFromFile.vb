Partial Module M_GC1100__R2
    ''' <summary>
    ''' Copies every controller setting from column 3 of the first table in frmMain.DataSet_string
    ''' into column 0 of Parameter_array_1_82. It then copies those values into column 1 and builds
    ''' the centred aux input names. Returns True only when every row converts. Any exception shows
    ''' one warning and returns False. Entries written before the failing row keep their new column
    ''' 0 values. If the failure comes before the copy loop, column 1 and Aux_Inputs_Strings keep
    ''' what they held before.
    ''' </summary>
    Public Function ReadFromFile_1_82() As Boolean
        Try


            ' Entry 0 is fixed at 1 and not read from the table. Row 0 only supplies the name for
            ' aux input 8.
            Parameter_array_1_82(0, 0) = 1

            Parameter_array_1_82(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 193)
            Parameter_array_1_82(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)      'Pulse per kwh
            Parameter_array_1_82(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)      'Pulse per kvarh
            Parameter_array_1_82(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)      'Pulse per Ref 1
            ' Scaled settings multiply the number in the row by the factor in column 5 of the same
            ' entry, so column 5 must already hold that factor. The text is parsed with the
            ' current culture's decimal separator. Convert.ToUInt16 rounds half to even and throws
            ' below 0 or above 65535. With a factor of 10, "2.25" gives 22.5 and is stored as 22,
            ' while "-1" stops the whole load.
            Parameter_array_1_82(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)) * Parameter_array_1_82(5, 5))      'Pulse Ref 1
            Parameter_array_1_82(6, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 151)      'Pulse per Ref 2
            Parameter_array_1_82(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 182)      'Function Ref 2
            Parameter_array_1_82(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(9).Item(3)) * Parameter_array_1_82(8, 5))      'pulse Ref 2
            Parameter_array_1_82(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10).Item(3), 184)      'Reset Elec Meters
            Parameter_array_1_82(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 198)     'enable remote start/stop 
            Parameter_array_1_82(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 151)     'AMF start delay
            Parameter_array_1_82(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 200)     'AMF stop mode
            ' The value just read from row 13 decides how row 14 is converted, so row 13 must be
            ' read first. When it is 1, the row 14 text goes through GetIntegerFromString with
            ' 199. Otherwise it is taken as a number and multiplied by the column 5 factor.
            If (Parameter_array_1_82(12, 0) = 1) Then 'AMF stop mode
                Parameter_array_1_82(13, 0) = (GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 199)) 'AMF Timer
            Else
                Parameter_array_1_82(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_1_82(13, 5)) 'AMF Timer
            End If

            ' ToUInt16 range applies. A product over 65535, such as 7000 with a factor of 10,
            ' throws, and the whole file is reported as corrupted.
            ' The start time and duration rows hold hhmm / 100 (12:30 shows as 12.3), so they are
            ' multiplied back by 100, not by column 5.
            Parameter_array_1_82(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * 100)   'Voltage 1 phase
            Parameter_array_1_82(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * 100)      'Power 1 phase
            Parameter_array_1_82(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 151)      'Nominal voltage 1 phase
            Parameter_array_1_82(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)      'PT ratio 1 phase

            Parameter_array_1_82(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 200)      'GCB Reclosing ON/OFF
            ' Same rule as above: the row 19 value, read first, decides whether row 20 goes
            ' through GetIntegerFromString with 199 or is scaled by column 5.
            If (Parameter_array_1_82(18, 0) = 1) Then 'GCB Reclosing ON/OFF
                Parameter_array_1_82(19, 0) = (GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 199)) 'GCB Rec. Time
            Else
                Parameter_array_1_82(19, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(20).Item(3)) * Parameter_array_1_82(19, 5)) 'GCB Rec. Time
            End If

            Parameter_array_1_82(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * 100)      'Nominal bus voltage
            Parameter_array_1_82(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * 100)      'GCB Rec. Try Time
            Parameter_array_1_82(22, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23).Item(3), 151)       'Nominal bus voltage

            For i As Integer = 0 To 4
                ' A channel's table rows are six apart while its parameters are five apart. Row 25
                ' + 6 * i holds the channel's display name, which is read into Aux_Inputs_Strings
                ' below instead of into a parameter. Channel 0 uses parameters 23 to 27 and rows
                ' 24 to 29 without 25; channel 4 ends at parameter 47 and row 53.
                Parameter_array_1_82(23 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 6 * i).Item(3), 7) 'Channel i+1.Function of control channel
                Parameter_array_1_82(24 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26 + 6 * i).Item(3), 166) '.Channel polarity
                Parameter_array_1_82(25 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + 6 * i).Item(3), 157) '.Pulse per kWh
                Parameter_array_1_82(26 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * i).Item(3), 55) '.Pulse per kVArh
                Parameter_array_1_82(27 + 5 * i, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * i).Item(3) * Parameter_array_1_82(27 + 5 * i, 5)) '.Pulse per reference 1

            Next

            ' Like each channel group above, this group skips row 120, which holds the name shown
            ' in Aux_Inputs_Strings(5).
            Parameter_array_1_82(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118).Item(3), 72)  'GCB Open on
            Parameter_array_1_82(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119).Item(3), 7)    'GCB open function
            Parameter_array_1_82(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 166)       'GCB open pol.
            Parameter_array_1_82(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 157)       'GCB open Pulse per kWh
            Parameter_array_1_82(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(123).Item(3), 55)       'GCB open Pulse per kVArh
            ' Same late-bound product as in the channel loop, with no rounding or range check in
            ' this statement.
            Parameter_array_1_82(115, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(124).Item(3) * Parameter_array_1_82(115, 5))  'Pulse per reference 1

            ' This group skips row 56, which holds the name shown in Aux_Inputs_Strings(6).
            ' Parameters 48 to 53 follow straight on from the last channel, which ends at 47.
            Parameter_array_1_82(48, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(54).Item(3), 70)  'GCB close on
            Parameter_array_1_82(49, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(55).Item(3), 7)    'GCB close function
            Parameter_array_1_82(50, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57).Item(3), 166)       'GCB close pol.
            Parameter_array_1_82(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 157)       'GCB close Pulse per kWh
            Parameter_array_1_82(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 55)       'GCB close Pulse per kVArh
            Parameter_array_1_82(53, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(60).Item(3) * Parameter_array_1_82(53, 5))  'Pulse per reference 1

            ' This group skips row 86, which holds the name shown in Aux_Inputs_Strings(7).
            Parameter_array_1_82(77, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84).Item(3), 71)  'MCB close on
            Parameter_array_1_82(78, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85).Item(3), 7)    'MCB close function
            Parameter_array_1_82(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87).Item(3), 166)       'MCB close pol.
            Parameter_array_1_82(80, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(88).Item(3), 157)       'MCB close Pulse per kWh
            Parameter_array_1_82(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 55)       'MCB close Pulse per kVArh
            Parameter_array_1_82(82, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(90).Item(3) * Parameter_array_1_82(82, 5))  'MCB close Pulse per reference 1

            Parameter_array_1_82(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 157)  'GCB Fail to open Pulse per kwh
            Parameter_array_1_82(55, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(62).Item(3) * Parameter_array_1_82(55, 5))     'GCB Fail to open Pulse per kvarh
            Parameter_array_1_82(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 151)     'GCB Fail to open Pulse per Ref 1
            Parameter_array_1_82(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 151)     'MCB fail to close pulse per kWh
            Parameter_array_1_82(84, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(92).Item(3) * Parameter_array_1_82(84, 5))      'MCB fail to close pulse per kVArh
            Parameter_array_1_82(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 151)     'MCB fail to close pulse per ref 1

            Parameter_array_1_82(86, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(94).Item(3) * Parameter_array_1_82(86, 5))      'MCB fail to Open pulse per kWh
            Parameter_array_1_82(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 151)     'MCB fail to Open pulse per kVArh
            Parameter_array_1_82(88, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_1_82(88, 5))      'MCB fail to Open pulse per ref 1
            Parameter_array_1_82(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)     'MCB fail to Open pulse per kvarh

            Parameter_array_1_82(116, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 151)    'MCB closed / trip pulse per kWh 
            Parameter_array_1_82(117, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(126).Item(3) * Parameter_array_1_82(117, 5))     'MCB closed / trip pulse per kvarh
            Parameter_array_1_82(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 151)    'MCB closed / trip pulse per ref 1
            Parameter_array_1_82(119, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(128).Item(3) * Parameter_array_1_82(119, 5))     'MCB closed / trip pulse per kWh
            Parameter_array_1_82(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 151)    'MCB closed / trip pulse per kvarh

            ' Six pairs, parameters 141 to 152 from rows 150 to 161, with parameter and row both
            ' advancing by two.
            For i As Integer = 0 To 5
                Parameter_array_1_82(141 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(150 + 2 * i).Item(3), 93)     '.smallamps transformer
                Parameter_array_1_82(142 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(151 + 2 * i).Item(3), 167)    '.Vm transformer nominal current
            Next

            ' Ten pairs per block, with parameter and row advancing together by two. The blocks
            ' are 121 to 140 from rows 130 to 149, 57 to 76 from rows 64 to 83, and 90 to 109 from
            ' rows 98 to 117. Together with the single lines, every index from 0 to 286 is written
            ' exactly once, so the order of these groups does not matter.
            For i As Integer = 0 To 9
                Parameter_array_1_82(121 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(130 + 2 * i).Item(3)) * Parameter_array_1_82(121 + 2 * i, 5)) ' number of pulse
                Parameter_array_1_82(122 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(131 + 2 * i).Item(3)) * Parameter_array_1_82(122 + 2 * i, 5)) 'time of pulse

                Parameter_array_1_82(57 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64 + 2 * i).Item(3)) * Parameter_array_1_82(57 + 2 * i, 5)) 'GCB Open Pulse num 
                Parameter_array_1_82(58 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65 + 2 * i).Item(3)) * Parameter_array_1_82(58 + 2 * i, 5)) 'GCB Open Pulse time 

                Parameter_array_1_82(90 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + 2 * i).Item(3)) * Parameter_array_1_82(90 + 2 * i, 5)) 'MCB Open Pulse num 
                Parameter_array_1_82(91 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + 2 * i).Item(3)) * Parameter_array_1_82(91 + 2 * i, 5)) 'MCB Open Pulse time 

            Next

            ' From here to the end, the row number is the parameter index plus 9. For example,
            ' parameter 200 reads row 209 and parameter 286 reads row 295.
            Parameter_array_1_82(153, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162).Item(3) * Parameter_array_1_82(153, 5))     'It2 tr.100% of nominal current
            Parameter_array_1_82(154, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(163).Item(3) * Parameter_array_1_82(154, 5))     'Hd2 tr.max. 2nd harmonic in % of fund
            Parameter_array_1_82(155, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164).Item(3) * Parameter_array_1_82(155, 5))     'Harm 3sq tr. 100% of nominal current
            Parameter_array_1_82(156, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165).Item(3) * Parameter_array_1_82(156, 5))     'Harm 5sq tr. 100% of nominal current
            Parameter_array_1_82(157, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(166).Item(3) * Parameter_array_1_82(157, 5))     'Harm 7sq tr. 100% of nominal current
            Parameter_array_1_82(158, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(167).Item(3) * Parameter_array_1_82(158, 5))     'Harm 9sq tr. 100% of nominal current
            Parameter_array_1_82(159, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(168).Item(3) * Parameter_array_1_82(159, 5))     'Harm 11sq tr. 100% of nominal current
            Parameter_array_1_82(160, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(169).Item(3) * Parameter_array_1_82(160, 5))     'Harm 13sq tr. 100% of nominal current
            Parameter_array_1_82(161, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170).Item(3) * Parameter_array_1_82(161, 5))     'Harm 15sq tr. 100% of nominal current
            Parameter_array_1_82(162, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171).Item(3) * Parameter_array_1_82(162, 5))     'Harm 17sq tr. 100% of nominal current
            Parameter_array_1_82(163, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(172).Item(3) * Parameter_array_1_82(163, 5))     'Harm 19sq tr. 100% of nominal current
            Parameter_array_1_82(164, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(173).Item(3) * Parameter_array_1_82(164, 5))     'Harm 21sq tr. 100% of nominal current
            Parameter_array_1_82(165, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(174).Item(3) * Parameter_array_1_82(165, 5))     'Harm 23sq tr. 100% of nominal current
            Parameter_array_1_82(166, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(175).Item(3) * Parameter_array_1_82(166, 5))     'Harm 25sq tr. 100% of nominal current
            Parameter_array_1_82(167, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(176).Item(3) * Parameter_array_1_82(167, 5))     'Harm 27sq tr. 100% of nominal current
            Parameter_array_1_82(168, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(177).Item(3) * Parameter_array_1_82(168, 5))     'Harm 29sq tr. 100% of nominal current
            Parameter_array_1_82(169, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178).Item(3), 168)    'I2DMT OC pickup value
            ' Not scaled by column 5. The stored value is half the entered number minus one, so 5
            ' gives 1.5 and 2 gives 0.
            Parameter_array_1_82(170, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(179).Item(3) / 2 - 1)     'I2DMT OC Time Dial
            Parameter_array_1_82(171, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(180).Item(3), 194)    'IDMT Overload Pickup I>
            Parameter_array_1_82(172, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(181).Item(3) * Parameter_array_1_82(172, 5))     'IDMT Overload Time Dial k 
            Parameter_array_1_82(173, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182).Item(3) * Parameter_array_1_82(173, 5))     'IDMT Overload Time Dial a
            Parameter_array_1_82(174, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(183).Item(3), 151)    'IDMT UC( Undercurrent) Pickup
            Parameter_array_1_82(175, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(184).Item(3), 157)    'IDMT UC( Undercurrent) Time Dial

            Parameter_array_1_82(176, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(185).Item(3), 151)    'OC definit-time Pickup
            Parameter_array_1_82(177, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(186).Item(3), 168)    'I2DMT warning I2>
            Parameter_array_1_82(178, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(187).Item(3) * Parameter_array_1_82(178, 5))     'I 2DMT warning timeout

            Parameter_array_1_82(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188).Item(3), 168)    'Overload warning I> setpoint
            Parameter_array_1_82(180, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(189).Item(3) * Parameter_array_1_82(180, 5))     'Overload warning timout

            Parameter_array_1_82(181, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(190).Item(3), 168)    'UC warning setpoint I<
            Parameter_array_1_82(182, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(191).Item(3) * Parameter_array_1_82(182, 5))     'UC warning timeout

            Parameter_array_1_82(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192).Item(3), 168)    'OC warning Ph1 setpoint I1>
            Parameter_array_1_82(184, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(193).Item(3) * Parameter_array_1_82(184, 5))     'OC warning Ph1 Timeout

            Parameter_array_1_82(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194).Item(3), 168)    'OC warning Ph2 setpoint I2>
            Parameter_array_1_82(186, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_1_82(186, 5))     'OC warning Ph2 Timeout

            Parameter_array_1_82(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 168)    'OC warning Ph3 setpoint I3>
            Parameter_array_1_82(188, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_1_82(188, 5))     'OC warning Ph3 Timeout

            Parameter_array_1_82(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198).Item(3), 168)    'UC warning Ph1 setpoint I1<
            Parameter_array_1_82(190, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_1_82(190, 5))     'UC warning Ph1 Timeout

            Parameter_array_1_82(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 168)    'UC warning Ph2 setpoint I2<
            Parameter_array_1_82(192, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_1_82(192, 5))     'UC warning Ph2 Timeout

            Parameter_array_1_82(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_1_82(193, 5))     'UC warning Ph3 setpoint I3<
            ' Read through GetIntegerFromString with 154 rather than scaled, unlike the entry
            ' before it.
            Parameter_array_1_82(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203).Item(3), 154)    'UC warning Ph3 Timeout

            Parameter_array_1_82(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_1_82(195, 5))     'Low load setpoint I>>
            Parameter_array_1_82(196, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_1_82(196, 5))     'Low load timeout

            Parameter_array_1_82(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_1_82(197, 5))     'Fail class C
            Parameter_array_1_82(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207).Item(3), 169)    'Current dependent fuse flt setpoint I2d> 
            Parameter_array_1_82(199, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_1_82(199, 5))     'Fuse failure timeout 
            Parameter_array_1_82(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209).Item(3), 154)    'Reverse power
            Parameter_array_1_82(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_1_82(201, 5))     'Reverse power timeout
            Parameter_array_1_82(202, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_1_82(202, 5))     'U trip I2

            Parameter_array_1_82(203, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(212).Item(3), 157)    'Current transformer
            Parameter_array_1_82(204, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_1_82(204, 5))     'Current transformer time
            Parameter_array_1_82(205, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_1_82(205, 5))     'U trip I2

            Parameter_array_1_82(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 151)    'O2DMT O/C Vmin
            Parameter_array_1_82(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_1_82(207, 5))     'O2DMT O/C setpoint I2>>
            Parameter_array_1_82(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217).Item(3), 151)    'Reserved

            Parameter_array_1_82(209, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218).Item(3), 194)    ' IDMT  OC46I2 solated
            Parameter_array_1_82(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(219).Item(3), 151)    ' k0 [t=k/(I2/I2n-c)]
            Parameter_array_1_82(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 157)    ' c [t=k/(I2/I2n-c)]
            Parameter_array_1_82(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 151)    ' k0 [t=k/(I2/I2n-c)]
            Parameter_array_1_82(213, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222).Item(3) * Parameter_array_1_82(213, 5))     ' 3sq IDMT OC46I2 t=ko/(I2n/In-co)
            Parameter_array_1_82(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_1_82(214, 5))     ' 3sq IDMT OC46I2 t=ko/(I2n/In-co)

            Parameter_array_1_82(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 151)    ' Reserved
            Parameter_array_1_82(216, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_1_82(216, 5))     ' Reserved
            Parameter_array_1_82(217, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(226).Item(3) * Parameter_array_1_82(217, 5))     ' Reserved
            Parameter_array_1_82(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 151)    ' Reserved
            Parameter_array_1_82(219, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228).Item(3) * Parameter_array_1_82(219, 5))     ' Reserved
            Parameter_array_1_82(220, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_1_82(220, 5))     ' Reserved

            Parameter_array_1_82(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 151)    ' Reserved
            Parameter_array_1_82(222, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_1_82(222, 5))     ' Reserved
            Parameter_array_1_82(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_1_82(223, 5))     ' Reserved
            ' Stored as entered, with no column 5 factor.
            Parameter_array_1_82(224, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3))     ' Reserved
            Parameter_array_1_82(225, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(234).Item(3), 151)    ' Reserved
            Parameter_array_1_82(226, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_1_82(226, 5))     ' Reserved

            Parameter_array_1_82(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 151)    ' Reserved
            Parameter_array_1_82(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 151)    ' Reserved
            Parameter_array_1_82(229, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 151)    ' Reserved
            Parameter_array_1_82(230, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_1_82(230, 5))     ' Reserved
            Parameter_array_1_82(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_1_82(231, 5))     ' Reserved
            Parameter_array_1_82(232, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_1_82(232, 5))     ' Reserved

            Parameter_array_1_82(233, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 151)    ' Reserved
            Parameter_array_1_82(234, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_1_82(234, 5))     ' Reserved
            Parameter_array_1_82(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(244).Item(3), 175)    ' Reserved
            Parameter_array_1_82(236, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(245).Item(3) * Parameter_array_1_82(236, 5))     ' Reserved
            Parameter_array_1_82(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246).Item(3), 151)    ' Reserved
            Parameter_array_1_82(238, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_1_82(238, 5))     ' Reserved

            Parameter_array_1_82(239, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_1_82(239, 5))     ' Reserved
            Parameter_array_1_82(240, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_1_82(240, 5))     ' Reserved
            Parameter_array_1_82(241, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_1_82(241, 5))     ' Reserved
            Parameter_array_1_82(242, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_1_82(242, 5))     ' Slave translator factor
            Parameter_array_1_82(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252).Item(3), 157)    ' Master translator factor
            Parameter_array_1_82(244, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_1_82(244, 5))     ' Translator Pow. Fact. Max

            Parameter_array_1_82(245, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_1_82(245, 5))     ' Translator watt control band
            Parameter_array_1_82(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255).Item(3), 157)    ' Master translator kVar band
            Parameter_array_1_82(247, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_1_82(247, 5))     ' Translator Watt control band
            Parameter_array_1_82(248, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257).Item(3) * Parameter_array_1_82(248, 5))     ' Regulation for Master Translator
            Parameter_array_1_82(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(258).Item(3), 153)    ' Regulation for Master Translator
            Parameter_array_1_82(250, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_1_82(250, 5))     ' Reserved


            Parameter_array_1_82(251, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_1_82(251, 5))     ' Translator kVar control band
            Parameter_array_1_82(252, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_1_82(252, 5))     ' Translator Watt control band
            Parameter_array_1_82(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262).Item(3), 151)    ' Regulation for Master Translator
            Parameter_array_1_82(254, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263).Item(3) * Parameter_array_1_82(254, 5))     ' Translator kVar control band
            Parameter_array_1_82(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 155)    ' Regulation for Master Translator

            Parameter_array_1_82(256, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_1_82(256, 5))     ' Translator Watt control band
            Parameter_array_1_82(257, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_1_82(257, 5))     ' Translator kVar Block
            Parameter_array_1_82(258, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_1_82(258, 5))     ' Translator Pwr limit
            Parameter_array_1_82(259, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_1_82(259, 5))     ' Reserved
            Parameter_array_1_82(260, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(269).Item(3), 201) ' GCB Open on
            Parameter_array_1_82(261, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_1_82(261, 5))     ' Translator rpm control band
            Parameter_array_1_82(262, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 171)    ' GCB open minimum Rpm
            ' Stored as entered, with no column 5 factor.
            Parameter_array_1_82(263, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3))   ' External Start
            Parameter_array_1_82(264, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(273).Item(3) * Parameter_array_1_82(264, 5))     ' Reserved
            Parameter_array_1_82(265, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_1_82(265, 5))     ' Reserved

            Parameter_array_1_82(266, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_1_82(266, 5))     ' Reserved
            Parameter_array_1_82(267, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3) * Parameter_array_1_82(267, 5))     ' Alarm class
            Parameter_array_1_82(268, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(277).Item(3), 202) ' Alarm class
            Parameter_array_1_82(269, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_1_82(269, 5))     ' Alarm class
            Parameter_array_1_82(270, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_1_82(270, 5))     ' Alarm class
            Parameter_array_1_82(271, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(280).Item(3) * Parameter_array_1_82(271, 5))     ' Alarm class

            Parameter_array_1_82(272, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_1_82(272, 5))     ' Alarm class
            Parameter_array_1_82(273, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_1_82(273, 5))     ' Alarm class
            Parameter_array_1_82(274, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_1_82(274, 5))     ' Alarm class
            Parameter_array_1_82(275, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_1_82(275, 5))     ' Alarm class
            Parameter_array_1_82(276, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_1_82(276, 5))     ' Alarm class

            Parameter_array_1_82(277, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_1_82(277, 5))     ' Alarm class
            Parameter_array_1_82(278, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_1_82(278, 5))     ' Alarm class
            Parameter_array_1_82(279, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_1_82(279, 5))     ' Alarm class
            Parameter_array_1_82(280, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_1_82(280, 5))     ' Alarm class
            Parameter_array_1_82(281, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_1_82(281, 5))     ' Alarm class


            Parameter_array_1_82(282, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_1_82(282, 5))     ' Alarm class
            Parameter_array_1_82(283, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_1_82(283, 5))     ' Alarm class
            Parameter_array_1_82(284, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_1_82(284, 5))     ' Alarm class
            Parameter_array_1_82(285, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_1_82(285, 5))     ' Alarm class
            Parameter_array_1_82(286, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_1_82(286, 5))     ' Alarm class

            ' Column 1 receives a copy of every value just loaded. It runs only after all rows
            ' have converted, so it never holds a partial load. The bound 286 is the highest index
            ' written above and must grow with it.
            For i As Integer = 0 To 286
                Parameter_array_1_82(i, 1) = Parameter_array_1_82(i, 0)
            Next

            ''GC Aux input
            For i As Integer = 0 To 8
                ' Each name slot is reset to 20 spaces before centring. The centring below
                ' overwrites part of this fixed-width field, so the 20 here and the 10 used as its
                ' centre must stay in step.
                Aux_Inputs_Strings(i) = "                    "
            Next
            ' Row 25 is the name row skipped by the first channel group. Rows 31, 37, 43 and 49
            ' below are the same row for channels 1 to 4.
            Dim aux1 As String = frmMain.DataSet_string.Tables(0).Rows(24 + 1).Item(3).ToString
            ' Start column = 10 minus half the name length, and CInt rounds half to even. A
            ' 4-character name starts at 8: 8 spaces, the name, 8 spaces. A 5-character name also
            ' starts at 8, because 2.5 rounds to 2, leaving 7 spaces after it. A 7-character name
            ' starts at 6, because 3.5 rounds to 4. In every case the field stays 20 characters
            ' wide.
            Dim aux2 As Integer = CInt(aux1.Length / 2)
            aux2 = 10 - aux2
            ' Remove takes out as many spaces as the name has characters before Insert puts the
            ' name in, so the width stays 20. An empty name leaves 20 spaces. A name longer than
            ' 20 characters makes Remove throw, and that is reported as a corrupted file.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(aux2, aux1.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(aux2, aux1)

            aux1 = frmMain.DataSet_string.Tables(0).Rows(31).Item(3).ToString
            aux2 = CInt(aux1.Length / 2)
            aux2 = 10 - aux2
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(aux2, aux1.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(aux2, aux1)

            aux1 = frmMain.DataSet_string.Tables(0).Rows(37).Item(3).ToString
            aux2 = CInt(aux1.Length / 2)
            aux2 = 10 - aux2
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(aux2, aux1.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(aux2, aux1)

            aux1 = frmMain.DataSet_string.Tables(0).Rows(43).Item(3).ToString
            aux2 = CInt(aux1.Length / 2)
            aux2 = 10 - aux2
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(aux2, aux1.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(aux2, aux1)


            aux1 = frmMain.DataSet_string.Tables(0).Rows(49).Item(3).ToString
            aux2 = CInt(aux1.Length / 2)
            aux2 = 10 - aux2
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(aux2, aux1.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(aux2, aux1)

            ' Row 120 is the row the parameter 110 to 115 group skips.
            aux1 = frmMain.DataSet_string.Tables(0).Rows(120).Item(3).ToString
            aux2 = CInt(aux1.Length / 2)
            aux2 = 10 - aux2
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(aux2, aux1.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(aux2, aux1)

            ' Row 56 is the row the parameter 48 to 53 group skips.
            aux1 = frmMain.DataSet_string.Tables(0).Rows(56).Item(3).ToString
            aux2 = CInt(aux1.Length / 2)
            aux2 = 10 - aux2
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(aux2, aux1.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(aux2, aux1)

            ' Row 86 is the row the parameter 77 to 82 group skips.
            aux1 = frmMain.DataSet_string.Tables(0).Rows(86).Item(3).ToString
            aux2 = CInt(aux1.Length / 2)
            aux2 = 10 - aux2
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(aux2, aux1.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(aux2, aux1)

            ' Row 0 supplies the last name; no parameter reads it.
            aux1 = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            aux2 = CInt(aux1.Length / 2)
            aux2 = 10 - aux2
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(aux2, aux1.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(aux2, aux1)

        Catch ex As Exception
            ' Any exception in the Try ends here. That includes a number that will not parse, a
            ' DBNull cell, a ToUInt16 overflow, a row index past the end of the table, or a name
            ' too long to centre. No row number is reported, and values already written to column
            ' 0 are not rolled back.
            MsgBox("The configuration file is corrupted.", MsgBoxStyle.Exclamation)
            Return False
        End Try
        ' Reached only when every row and every name has been handled without an exception.
        Return True
    End Function

End Module
