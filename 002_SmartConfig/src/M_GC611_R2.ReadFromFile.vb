' Copies one device configuration out of the first table of frmMain.DataSet_string into
' Parameter_array_GC611_R2, reading the value in column 3 of fixed row numbers and writing it to
' column 0 of fixed parameter indices. Choice fields go through GetIntegerFromString with a
' per-field second argument. Numeric fields are multiplied by the factor the array already holds
' in column 5 of the same index, so that column must be filled before this runs. The same pass
' also fills the shared temp_string_engine and the centred labels in Aux_Inputs_Strings. Any
' exception stops the copy part-way and reports failure through the Boolean result.
Partial Module M_GC611_R2
    ''' <summary>
    ''' Returns True only if every row was read and converted without an exception. On False, the
    ''' parameters assigned before the failing line keep their new values and the rest keep whatever
    ''' they held before the call, so callers get no rollback.
    ''' </summary>
    Public Function ReadFromFile_GC611_R2() As Boolean
        ' One Try covers the whole copy. A missing row (Rows(n) past the end), a non-numeric cell
        ' or a conversion overflow all end in the Catch below.
        Try
            'Module Identifier
            Parameter_array_GC611_R2(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)
            'TCP communications
            Parameter_array_GC611_R2(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)
            Parameter_array_GC611_R2(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)
            'Aux. Communications
            Parameter_array_GC611_R2(4, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6).Item(3))) * Parameter_array_GC611_R2(4, 5))
            ' Parameter 3 is not assigned anywhere in this method, so it keeps its value from
            ' before the call.
            Parameter_array_GC611_R2(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 151)
            'AUX INPUTS
            For i As Integer = 0 To 4
                ' Each of the five aux inputs uses a block of 6 rows and 5 parameters. For
                ' example, i = 2 writes parameters 16, 18 and 19 from rows 20, 23 and 24. Row 9 +
                ' i*6 of each block is not read here; it is read further down as label text.
                Parameter_array_GC611_R2(6 + i * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8 + i * 6).Item(3), 54)   'Enable
                ' NumberOfAuxiliaryStings is used as the row base here, as the parameter base on
                ' the alarm-value line below, and as the centring column for the labels at the
                ' end. Changing it moves all three together.
                Parameter_array_GC611_R2(7 + i * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings + i * 6).Item(3), 166)   'Sensor
                Parameter_array_GC611_R2(8 + i * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11 + i * 6).Item(3), 157)   'Unit
                Parameter_array_GC611_R2(9 + i * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12 + i * 6).Item(3), 55)   'Alarm Indication
                ' Scaled value: the cell is multiplied by the factor in column 5 of the same
                ' index. For example, cell text "3.5" with a factor of 10 stores 35. Without the
                ' UInt16 conversion used elsewhere, a fractional or negative product is stored as
                ' it is.
                Parameter_array_GC611_R2(NumberOfAuxiliaryStings + i * 5, 0) = (Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(13 + i * 6).Item(3) * Parameter_array_GC611_R2(NumberOfAuxiliaryStings + i * 5, 5)))
            Next
            'Digital inputs
            Parameter_array_GC611_R2(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(106).Item(3), 56)    'Virtual Inputs Function
            Parameter_array_GC611_R2(98, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(107).Item(3), 54)    'Virtual Inputs Enable
            ' Row 108 is skipped in this run of rows; it supplies the label text for
            ' Aux_Inputs_Strings(5) below.
            Parameter_array_GC611_R2(99, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(109).Item(3), 166)    'Virtual Inputs Function
            Parameter_array_GC611_R2(100, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(110).Item(3), 157)    'Virtual Inputs Unit
            Parameter_array_GC611_R2(101, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(111).Item(3), 55)    'Alarm Indication
            ' The multiplication is applied to the cell object with late binding, so the text is
            ' converted to a number first. A non-numeric cell throws and the method returns False.
            Parameter_array_GC611_R2(102, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(112).Item(3) * Parameter_array_GC611_R2(102, 5))  'Alarm Value
            'PTI Pressure
            Parameter_array_GC611_R2(31, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(38).Item(3), 57)    'PTI Pressure Operation Mode
            Parameter_array_GC611_R2(32, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(39).Item(3), 54)    'PTI Pressure Enable
            ' Row 40 is skipped here and read later as the label for slot 6. This block uses the
            ' same enumerations (54, 166, 157, 55) as the aux inputs, in the same order.
            Parameter_array_GC611_R2(33, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(41).Item(3), 166)   'PTI Pressure Sensor
            Parameter_array_GC611_R2(34, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(42).Item(3), 157)   'PTI Pressure Units
            Parameter_array_GC611_R2(35, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(43).Item(3), 55)    'PTI Pressure Alarm Indication
            ' Same scaling rule as the other alarm values: cell value times the column 5 factor of
            ' parameter 36.
            Parameter_array_GC611_R2(36, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(44).Item(3) * Parameter_array_GC611_R2(36, 5))    'PTI Pressure Alarm Value
            'PTI Temperature
            Parameter_array_GC611_R2(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(70).Item(3), 58)    'PTI Temperature Operation Mode
            Parameter_array_GC611_R2(63, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71).Item(3), 54)    'PTI Temperature Enable
            ' Row 72 is skipped and later becomes the label for slot 7. Sensor, unit, indication
            ' and value follow the same layout as the pressure block above.
            Parameter_array_GC611_R2(64, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73).Item(3), 166)
            Parameter_array_GC611_R2(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74).Item(3), 157)
            Parameter_array_GC611_R2(66, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(75).Item(3), 55)
            Parameter_array_GC611_R2(67, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(76).Item(3) * Parameter_array_GC611_R2(67, 5))
            'Engine Ambient Temperature Sensor
            Parameter_array_GC611_R2(37, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(45).Item(3), 151)    'Engine Ambient Temperature Sensor
            ' Choice and scaled fields alternate here. Each scaled field reads the row right after
            ' its choice, using row = parameter + 8.
            Parameter_array_GC611_R2(38, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(46).Item(3) * Parameter_array_GC611_R2(38, 5))
            Parameter_array_GC611_R2(39, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(47).Item(3), 151)    'Engine Ambient Temperature Sensor
            Parameter_array_GC611_R2(40, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(48).Item(3) * Parameter_array_GC611_R2(40, 5))
            ' Unit selection for this group reads row 49, which closes the 45–49 run.
            Parameter_array_GC611_R2(41, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(49).Item(3), 157)
            'Engine Water Low Temperature Sensor
            Parameter_array_GC611_R2(68, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(77).Item(3), 151)
            ' For this group, row = parameter + 9 throughout rows 77 to 84.
            Parameter_array_GC611_R2(69, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(78).Item(3) * Parameter_array_GC611_R2(69, 5))
            Parameter_array_GC611_R2(70, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(79).Item(3), 151)
            Parameter_array_GC611_R2(71, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(80).Item(3) * Parameter_array_GC611_R2(71, 5))
            ' Two scaled values in a row here (parameters 71 and 72), unlike the strict
            ' alternation in the group above.
            Parameter_array_GC611_R2(72, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(81).Item(3) * Parameter_array_GC611_R2(72, 5))
            Parameter_array_GC611_R2(73, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82).Item(3), 151)
            Parameter_array_GC611_R2(74, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(83).Item(3) * Parameter_array_GC611_R2(74, 5))
            ' Unit choice for the group; parameter 76 on the next write continues the same +9 row
            ' offset.
            Parameter_array_GC611_R2(75, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84).Item(3), 157)
            'Engine Radiator Temperature Sensor
            Parameter_array_GC611_R2(76, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85).Item(3), 204)
            'GB
            Parameter_array_GC611_R2(103, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(113).Item(3), 151)
            ' This group uses row = parameter + 10. The pattern is choice, scaled, choice, scaled,
            ' unit.
            Parameter_array_GC611_R2(104, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(114).Item(3) * Parameter_array_GC611_R2(104, 5))
            Parameter_array_GC611_R2(105, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(115).Item(3), 151)
            Parameter_array_GC611_R2(106, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(116).Item(3) * Parameter_array_GC611_R2(106, 5))
            ' Unit choice for rows 113–117. The following loops fill parameters 159–170 and then
            ' the interleaved blocks from 42 upward.
            Parameter_array_GC611_R2(107, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(117).Item(3), 157)
            'Trip bearings 
            For i As Integer = 0 To 5
                ' Pairs of choice fields, one pair per channel. For example, i = 5 writes
                ' parameters 169 and 170 from rows 180 and 181. Index 170 is the last one before
                ' the timer block that starts at 171.
                Parameter_array_GC611_R2(159 + i * 2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(170 + i * 2).Item(3), 117)    'Channels LM
                Parameter_array_GC611_R2(160 + i * 2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(171 + i * 2).Item(3), 167)
            Next
            ' Each pass fills three separate blocks of two parameters each: 108–127 from rows
            ' 118–137, 42–61 from rows 50–69 and 77–96 from rows 86–105. Convert.ToUInt16 rounds
            ' the product to the nearest integer, with halves going to even: "1.25" times 10 gives
            ' 12.5, which stores 12. A product below 0 or above 65535 throws OverflowException and
            ' the method returns False.
            For i As Integer = 0 To 9
                'Overpower time limit characteristic 1 Alarm Indication
                Parameter_array_GC611_R2(108 + i * 2, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(118 + i * 2).Item(3))) * Parameter_array_GC611_R2(108 + i * 2, 5))
                ' The second value of each pair reads the row right after the first, so the row
                ' and parameter steps of 2 stay in lockstep.
                Parameter_array_GC611_R2(109 + i * 2, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(119 + i * 2).Item(3))) * Parameter_array_GC611_R2(109 + i * 2, 5))
                'Overpower time limit characteristic 2 Alarm Indication
                Parameter_array_GC611_R2(42 + i * 2, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(50 + i * 2).Item(3))) * Parameter_array_GC611_R2(42 + i * 2, 5))
                ' For this block, row = parameter + 8, the same offset used for the PTI pressure
                ' and ambient groups.
                Parameter_array_GC611_R2(43 + i * 2, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(51 + i * 2).Item(3))) * Parameter_array_GC611_R2(43 + i * 2, 5))
                'Reverse power 
                Parameter_array_GC611_R2(77 + i * 2, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86 + i * 2).Item(3))) * Parameter_array_GC611_R2(77 + i * 2, 5))
                ' For this block, row = parameter + 9, the same offset as the water temperature
                ' group.
                Parameter_array_GC611_R2(78 + i * 2, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + i * 2).Item(3))) * Parameter_array_GC611_R2(78 + i * 2, 5))
            Next
            'Over/Under frequency
            If Parameter_array_GC611_R2(128, 0) = 2 Or Parameter_array_GC611_R2(128, 0) = 3 Then
                ' Parameter 128 is never written in this method, so the branch depends on the
                ' value it had before the call. Only the values 2 and 3 make the frequency rows
                ' get read.
                For i As Integer = 0 To 9
                    ' Uses a fixed factor of 10 instead of column 5. For example, "49.5" stores
                    ' 495. The row is parameter + 11, so i = 0 reads row 150 into parameter 139.
                    Parameter_array_GC611_R2(139 + i * 2, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(150 + i * 2).Item(3))) * 10)
                    ' The partner value of each pair still uses its own column 5 factor, and
                    ' Convert.ToUInt16 rounds it and throws on overflow.
                    Parameter_array_GC611_R2(140 + i * 2, 0) = Convert.ToUInt16((Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(151 + i * 2).Item(3))) * Parameter_array_GC611_R2(140 + i * 2, 5))
                Next
            Else
                For i As Integer = 0 To 9
                    ' When the mode is neither 2 nor 3, all ten pairs get fixed values and rows
                    ' 150–169 are ignored, so edits to those rows have no effect in this case.
                    Parameter_array_GC611_R2(139 + i * 2, 0) = 4
                    Parameter_array_GC611_R2(140 + i * 2, 0) = 40 ' No relay
                Next
            End If
            'Start-up and Shut-down timers
            Parameter_array_GC611_R2(171, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182).Item(3) * Parameter_array_GC611_R2(171, 5))
            Parameter_array_GC611_R2(172, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(183).Item(3) * Parameter_array_GC611_R2(172, 5))
            Parameter_array_GC611_R2(173, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(184).Item(3) * Parameter_array_GC611_R2(173, 5))
            Parameter_array_GC611_R2(174, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(185).Item(3) * Parameter_array_GC611_R2(174, 5))
            Parameter_array_GC611_R2(175, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(186).Item(3) * Parameter_array_GC611_R2(175, 5))
            Parameter_array_GC611_R2(176, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(187).Item(3) * Parameter_array_GC611_R2(176, 5))
            Parameter_array_GC611_R2(177, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(188).Item(3) * Parameter_array_GC611_R2(177, 5))
            Parameter_array_GC611_R2(178, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(189).Item(3) * Parameter_array_GC611_R2(178, 5))
            Parameter_array_GC611_R2(179, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_GC611_R2(179, 5))
            Parameter_array_GC611_R2(180, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(191).Item(3) * Parameter_array_GC611_R2(180, 5))
            Parameter_array_GC611_R2(181, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(192).Item(3) * Parameter_array_GC611_R2(181, 5))
            Parameter_array_GC611_R2(182, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(193).Item(3) * Parameter_array_GC611_R2(182, 5))
            Parameter_array_GC611_R2(183, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(194).Item(3) * Parameter_array_GC611_R2(183, 5))
            Parameter_array_GC611_R2(184, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_GC611_R2(184, 5))
            Parameter_array_GC611_R2(185, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_GC611_R2(185, 5))
            Parameter_array_GC611_R2(186, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_GC611_R2(186, 5))
            ' Choice fields sit inside the run of scaled timers. Each choice field keeps the +11
            ' row offset, so only the conversion differs from the neighbouring lines.
            Parameter_array_GC611_R2(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198).Item(3), 168)
            Parameter_array_GC611_R2(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 172)
            Parameter_array_GC611_R2(189, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(200).Item(3), 146)
            Parameter_array_GC611_R2(190, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_GC611_R2(190, 5))
            Parameter_array_GC611_R2(191, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC611_R2(191, 5))
            Parameter_array_GC611_R2(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203).Item(3), 168)
            ' The pattern alternates from here to parameter 207: a choice with enumeration 168 is
            ' followed by its scaled value in the next row.
            Parameter_array_GC611_R2(193, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC611_R2(193, 5))
            Parameter_array_GC611_R2(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 168)
            Parameter_array_GC611_R2(195, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC611_R2(195, 5))
            Parameter_array_GC611_R2(196, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207).Item(3), 168)
            Parameter_array_GC611_R2(197, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC611_R2(197, 5))
            Parameter_array_GC611_R2(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209).Item(3), 168)
            Parameter_array_GC611_R2(199, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC611_R2(199, 5))
            Parameter_array_GC611_R2(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211).Item(3), 168)
            Parameter_array_GC611_R2(201, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC611_R2(201, 5))
            Parameter_array_GC611_R2(202, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(213).Item(3), 168)
            Parameter_array_GC611_R2(203, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC611_R2(203, 5))
            Parameter_array_GC611_R2(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 168)
            Parameter_array_GC611_R2(205, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC611_R2(205, 5))
            Parameter_array_GC611_R2(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217).Item(3), 168)
            Parameter_array_GC611_R2(207, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC611_R2(207, 5))
            ' Two scaled values end the block at parameter 209 (row 220). Parameters 210–213
            ' follow with the same +11 offset.
            Parameter_array_GC611_R2(208, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_GC611_R2(208, 5))
            Parameter_array_GC611_R2(209, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(220).Item(3) * Parameter_array_GC611_R2(209, 5))
            'ES trip
            Parameter_array_GC611_R2(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223).Item(3), 157)
            ' Written out of index order after parameter 212. Each line reads a distinct row, so
            ' the order does not change the result; only the point where a failure stops the copy
            ' moves.
            Parameter_array_GC611_R2(210, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(221).Item(3) * Parameter_array_GC611_R2(210, 5))
            Parameter_array_GC611_R2(211, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222).Item(3) * Parameter_array_GC611_R2(211, 5))
            Parameter_array_GC611_R2(213, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(224).Item(3) * Parameter_array_GC611_R2(213, 5))
            'MAINTENANCE
            Parameter_array_GC611_R2(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 157)
            ' Same +11 offset as the block above. The unit choice (216, row 227) is read before
            ' its neighbours 214 and 215.
            Parameter_array_GC611_R2(214, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_GC611_R2(214, 5))
            Parameter_array_GC611_R2(215, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(226).Item(3) * Parameter_array_GC611_R2(215, 5))
            ' Stored unscaled: column 5 of parameter 217 is not applied, and the numeric text is
            ' copied as a Double.
            Parameter_array_GC611_R2(217, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(228).Item(3))
            'AVR CONTROL
            Parameter_array_GC611_R2(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 151)
            ' AVR group, still row = parameter + 11. Choices with enumeration 151 alternate with
            ' scaled values, and three scaled values close the group.
            Parameter_array_GC611_R2(219, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(230).Item(3) * Parameter_array_GC611_R2(219, 5))
            Parameter_array_GC611_R2(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(231).Item(3), 151)
            Parameter_array_GC611_R2(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(232).Item(3), 151)
            Parameter_array_GC611_R2(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 151)
            Parameter_array_GC611_R2(223, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_GC611_R2(223, 5))
            Parameter_array_GC611_R2(224, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC611_R2(224, 5))
            Parameter_array_GC611_R2(225, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_GC611_R2(225, 5))
            'GOV CONTROL
            Parameter_array_GC611_R2(226, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 174)
            ' The first choice in this group (226, just above) uses enumeration 174. This one and
            ' the rest follow the usual +11 layout.
            Parameter_array_GC611_R2(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(238).Item(3), 151)
            Parameter_array_GC611_R2(228, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC611_R2(228, 5))
            Parameter_array_GC611_R2(229, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_GC611_R2(229, 5))
            Parameter_array_GC611_R2(230, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC611_R2(230, 5))
            Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC611_R2(230, 5))
            ' Parameter 231 reads row 242. The expression just before it repeats the computation
            ' for parameter 230 without storing the result.
            Parameter_array_GC611_R2(231, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242).Item(3) * Parameter_array_GC611_R2(231, 5))
            'EXTERNAL GEN
            Parameter_array_GC611_R2(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(243).Item(3), 157)
            ' Two sets of unit choice plus two scaled values (232–234 and 235–237), then one more
            ' scaled value at 238.
            Parameter_array_GC611_R2(233, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC611_R2(233, 5))
            Parameter_array_GC611_R2(234, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(245).Item(3) * Parameter_array_GC611_R2(234, 5))
            Parameter_array_GC611_R2(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246).Item(3), 157)
            Parameter_array_GC611_R2(236, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC611_R2(236, 5))
            Parameter_array_GC611_R2(237, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC611_R2(237, 5))
            Parameter_array_GC611_R2(238, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_GC611_R2(238, 5))
            'ENABLED NETGOV
            Parameter_array_GC611_R2(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250).Item(3), 151)
            ' Choices with enumeration 155 alternate with scaled values up to parameter 246 (row
            ' 257). This is the last +11 mapping in the method.
            Parameter_array_GC611_R2(240, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_GC611_R2(240, 5))
            Parameter_array_GC611_R2(241, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(252).Item(3), 155)
            Parameter_array_GC611_R2(242, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC611_R2(242, 5))
            Parameter_array_GC611_R2(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(254).Item(3), 155)
            Parameter_array_GC611_R2(244, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_GC611_R2(244, 5))
            Parameter_array_GC611_R2(245, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(256).Item(3), 155)
            Parameter_array_GC611_R2(246, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257).Item(3) * Parameter_array_GC611_R2(246, 5))
            ' Row 5 holds a text field. Its first 12 characters are stored one per parameter, 247
            ' to 258. temp_string_engine is shared module state and is overwritten on every call.
            temp_string_engine = frmMain.DataSet_string.Tables(0).Rows(5).Item(3).ToString
            For i As Integer = 0 To 11
                ' AscW stores the UTF-16 code of each character. For example, "AB…" stores 65 and
                ' 66. If the text has fewer than 12 characters, ElementAt throws
                ' ArgumentOutOfRangeException and the method returns False.
                Parameter_array_GC611_R2(247 + i, 0) = AscW(temp_string_engine.ElementAt(i))
            Next
            'AUXILARY STRINGS
            For i As Integer = 0 To 9
                ' Every slot is reset to the same blank run of spaces, so labels from an earlier
                ' call do not survive. Slot 9 is never filled below and stays blank.
                Aux_Inputs_Strings(i) = "                    "
            Next
            Dim labelText As String
            Dim pad As Integer
            labelText = frmMain.DataSet_string.Tables(0).Rows(9).Item(3).ToString
            ' The / operator gives a Double, and assigning it to an Integer rounds halves to even.
            ' A 5-character label gives 2.5, which becomes 2; a 7-character label gives 3.5, which
            ' becomes 4.
            pad = labelText.Length / 2
            ' Places the label so that its middle falls near column NumberOfAuxiliaryStings of the
            ' blank string.
            pad = NumberOfAuxiliaryStings - pad
            ' Remove and then Insert of the same length keeps the slot's total length fixed. If
            ' pad is negative or pad plus the label length runs past the blank string, Remove
            ' throws and the method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(pad, labelText.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(pad, labelText)
            ' Slots 1 to 4 take their labels from rows 15, 21, 27 and 33. These are the rows each
            ' aux input block skips.
            labelText = frmMain.DataSet_string.Tables(0).Rows(15).Item(3).ToString
            pad = labelText.Length / 2
            pad = NumberOfAuxiliaryStings - pad
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(pad, labelText.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(pad, labelText)
            labelText = frmMain.DataSet_string.Tables(0).Rows(21).Item(3).ToString
            pad = labelText.Length / 2
            pad = NumberOfAuxiliaryStings - pad
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(pad, labelText.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(pad, labelText)
            labelText = frmMain.DataSet_string.Tables(0).Rows(27).Item(3).ToString
            pad = labelText.Length / 2
            pad = NumberOfAuxiliaryStings - pad
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(pad, labelText.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(pad, labelText)
            labelText = frmMain.DataSet_string.Tables(0).Rows(33).Item(3).ToString
            pad = labelText.Length / 2
            pad = NumberOfAuxiliaryStings - pad
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(pad, labelText.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(pad, labelText)
            ' Slot 5 takes the row skipped by the virtual-input reads.
            labelText = frmMain.DataSet_string.Tables(0).Rows(108).Item(3).ToString
            pad = labelText.Length / 2
            pad = NumberOfAuxiliaryStings - pad
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(pad, labelText.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(pad, labelText)
            ' Slot 6 takes row 40, which the PTI pressure block skips.
            labelText = frmMain.DataSet_string.Tables(0).Rows(40).Item(3).ToString
            pad = labelText.Length / 2
            pad = NumberOfAuxiliaryStings - pad
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(pad, labelText.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(pad, labelText)
            ' Slot 7 takes row 72, which the PTI temperature block skips.
            labelText = frmMain.DataSet_string.Tables(0).Rows(72).Item(3).ToString
            pad = labelText.Length / 2
            pad = NumberOfAuxiliaryStings - pad
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(pad, labelText.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(pad, labelText)
            ' Slot 8 takes row 0, which no other line in this method reads.
            labelText = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            pad = labelText.Length / 2
            pad = NumberOfAuxiliaryStings - pad
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(pad, labelText.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(pad, labelText)
        Catch ex As Exception
            ' The exception is discarded. Callers only learn that the copy failed, not which row
            ' failed, and the arrays are left partly updated.
            Return False
        End Try

        ' Reached only when every read, conversion and label placement succeeded.
        Return True
    End Function
End Module
