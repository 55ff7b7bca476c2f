Partial Module M_1100_R4
    ''' <summary>
    ''' Fills Parameter_array_1_84 from column 3 of the first table in frmMain.DataSet_string.
    ''' Column 0 of the array receives the converted value and column 1 receives a copy to be
    ''' written to the controller. Aux_Inputs_Strings receives nine centred input names. The
    ''' function returns True only when every step completes. A missing row, an unconvertible cell
    ''' or an out-of-range result ends the read with False.
    ''' </summary>
    Public Function ReadFromFile_1_84() As Boolean
        ' A single Try covers every read, so one bad cell stops all reads after it. Entries
        ' assigned before the failure keep their new values in column 0.
        Try
            ' Row 0 is not a parameter. It holds the name centred into slot 8 at the end, so
            ' parameter reads start at row 1. Every row that holds a name shifts the row-to-index
            ' offset by one. Index 0 is row 1, index 52 is row 58, and from index 161 on the row
            ' is the index plus 9, ending at index 295 on row 304. The table therefore needs at
            ' least 305 rows, and a shorter table throws and returns False.
            Parameter_array_1_84(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193)           'REG_223 -Genset Baudrate 
            Parameter_array_1_84(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151)           'REG_232 -Enable Non-Secured Genset
            Parameter_array_1_84(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151)           'REG_233 -Enable MCB Pass True
            Parameter_array_1_84(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151)           'REG_234 -Enable MCB Compact
            Parameter_array_1_84(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 151)           'REG_235 -Enable E14 Module
            Parameter_array_1_84(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(6).Item(3), 149)           'REG_236 -Application
            Parameter_array_1_84(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_1_84(6, 5))                      'REG_238 -Genset Nominal Power
            Parameter_array_1_84(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 151)           'REG_240 -Mains power Limit
            Parameter_array_1_84(8, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(9).Item(3), 182)           'REG_241 -Hours inc Mode
            Parameter_array_1_84(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)) * Parameter_array_1_84(9, 5))               'REG_243 -Number of trafos external
            Parameter_array_1_84(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 184)           'REG_252 -Time Dependent Baudrate
            Parameter_array_1_84(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 198)           'REG_256 -Include the fuel level sensor 
            Parameter_array_1_84(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 151)           'REG_267 -Enable Electronic GOV
            Parameter_array_1_84(13, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(14).Item(3), 200)           'REG_268 -Genset Nominal Voltage
            ' Index 13 must be assigned before this test because it decides how row 15 is read.
            ' When index 13 equals 1, the current goes through GetIntegerFromString. Otherwise it
            ' is scaled by column 5 and converted to UInt16 like the other nominal values.
            If Parameter_array_1_84(13, 0) = 1 Then
                Parameter_array_1_84(14, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(15).Item(3), 199)       'REG_269 -GenSet Nominal Current
            Else
                ' Both branches write index 14. On this branch the scaled result must lie between
                ' 0 and 65535.
                Parameter_array_1_84(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_1_84(14, 5))             'REG_269 -Nominal Current
            End If
            Parameter_array_1_84(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_1_84(15, 5))           'REG_270 -Nominal Frequency
            Parameter_array_1_84(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_1_84(16, 5))           'REG_271 -Nominal Active Power
            Parameter_array_1_84(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151)           'REG_272 -Nominal COS
            Parameter_array_1_84(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 151)           'REG_273 -Wiring And Phase Order         
            Parameter_array_1_84(19, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(20).Item(3), 200)           'REG_274 -Main Nominal Voltage
            ' The mains side has the same dependency: index 19 decides how row 21 fills index 20,
            ' so the read of index 19 must stay above this test.
            If Parameter_array_1_84(19, 0) = 1 Then
                Parameter_array_1_84(20, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(21).Item(3), 199)       'REG_275 Nominal Current
            Else
                Parameter_array_1_84(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_1_84(20, 5))             'REG_275 Nominal Current
            End If
            Parameter_array_1_84(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_1_84(21, 5))           'REG_276 Nominal Frequency
            Parameter_array_1_84(22, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)) * Parameter_array_1_84(22, 5))           'REG_277 Nominal Active Power
            Parameter_array_1_84(23, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24).Item(3), 151)           'REG_278 Nominal COS
            Parameter_array_1_84(24, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(25).Item(3), 151)           'REG_279 Main CTs
            Parameter_array_1_84(25, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(26).Item(3)) * Parameter_array_1_84(25, 5))           'REG_286 Main PTs Primary
            Parameter_array_1_84(26, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(27).Item(3)) * Parameter_array_1_84(26, 5))           'REG_287 Main PTs Secondary
            ' This loop reads five blocks, each putting five array entries (indices 27 to 51) from
            ' six table rows starting at row 28. Row 29 + 6*i is skipped in every block because it
            ' holds the output name centred into Aux_Inputs_Strings(i) at the end. For i = 4 the
            ' array gets indices 47 to 51 from rows 52, 54, 55, 56 and 57.
            For i As Integer = 0 To 4
                Parameter_array_1_84(27 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * i).Item(3), 7)       '(REG_288 +6*x)     Output 13 to 17 Function
                Parameter_array_1_84(28 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(30 + 6 * i).Item(3), 166) 'REG_290 +6*x      Output 17 to 21 Config
                Parameter_array_1_84(29 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(31 + 6 * i).Item(3), 157) 'REG_291 +6*x      Output 17 to 21 Logic
                Parameter_array_1_84(30 + 5 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(32 + 6 * i).Item(3), 55)  'REG_292 +6*x      Output 17 to 21 Delay
                Parameter_array_1_84(31 + 5 * i, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(33 + 6 * i).Item(3) * Parameter_array_1_84(31 + 5 * i, 5)))   'REG_293 +6*x      Output 17 to 21 Level
            Next
            ' Indices 118 to 123 are filled out of array order. They follow the same six-row
            ' layout as the loop above, with row 128 left for the name that is centred into slot
            ' 5.
            Parameter_array_1_84(118, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(126).Item(3), 56)                  'REG_362 Output 25 Function
            Parameter_array_1_84(119, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), 7)                   'REG_363 Output 25 Config
            Parameter_array_1_84(120, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(129).Item(3), 166)                  'REG_365 Output 25 Logic
            Parameter_array_1_84(121, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(130).Item(3), 157)                  'REG_366 Output 25 Delay
            Parameter_array_1_84(122, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(131).Item(3), 55)                   'REG_367 Output 25 Delay
            Parameter_array_1_84(123, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132).Item(3) * Parameter_array_1_84(123, 5)))                'REG_368 Output 25 Level
            ' In the fail class A block, row 60 is skipped for the name centred into slot 6, so
            ' indices 54 to 57 come from rows 61 to 64.
            Parameter_array_1_84(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 57)                      ' REG_314 Fail Class A Function
            Parameter_array_1_84(53, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 7)                       'REG_315 Fail Class A Config
            Parameter_array_1_84(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 166)                     ' REG_317 Fail Class A Logic 
            Parameter_array_1_84(55, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(62).Item(3), 157)                     ' REG_318 Fail Class A Delay
            Parameter_array_1_84(56, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(63).Item(3), 55)                      ' REG_319 Fail Class A Review
            Parameter_array_1_84(57, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64).Item(3) * Parameter_array_1_84(57, 5)))                  ' REG_320 Fail Class A Level
            ' In the fail class B block, row 92 is skipped for the name centred into slot 7, so
            ' indices 85 to 88 come from rows 93 to 96.
            Parameter_array_1_84(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(90).Item(3), 58)                      ' REG_340 Fail Class B Function
            Parameter_array_1_84(84, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 7)                       'REG_341 Fail Class B Config
            Parameter_array_1_84(85, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(93).Item(3), 166)                     ' REG_343 Fail Class B Logic   
            Parameter_array_1_84(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 157)                     ' REG_344 Fail Class B Delay
            Parameter_array_1_84(87, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(95).Item(3), 55)                      ' REG_345 Fail Class B Review
            Parameter_array_1_84(88, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(96).Item(3) * Parameter_array_1_84(88, 5)))                  '  REG_346 Fail Class B Function
            Parameter_array_1_84(58, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(65).Item(3), 151)                    '  REG_321 Generator Overload Enable              
            Parameter_array_1_84(59, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(66).Item(3) * Parameter_array_1_84(59, 5)))                 '  REG_322 Generator Overload Limit 
            Parameter_array_1_84(60, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(67).Item(3), 151)                     ' REG_323 Generator Reverse Power Enable  
            Parameter_array_1_84(61, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(68).Item(3) * Parameter_array_1_84(61, 5)))                 '   REG_324 Generator Reverse Power Limit 
            Parameter_array_1_84(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(69).Item(3), 157)                     'REG_325 Generator Reverse Power Delay
            Parameter_array_1_84(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 151)                     'REG_347 Mains Phase Rotation Enable  
            Parameter_array_1_84(90, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98).Item(3) * Parameter_array_1_84(90, 5)))                 '   REG_348 Mains Under Voltage Fail Reset Delay   REG_349 Mains Under Voltage Fail Level
            Parameter_array_1_84(91, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(99).Item(3), 151)                     'REG_350 Mains Overload Fail Enable
            Parameter_array_1_84(92, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100).Item(3) * Parameter_array_1_84(92, 5)))              '  REG_351 Mains Over Voltage Fail Delay  REG_352 Mains Over Voltage Fail Level 
            Parameter_array_1_84(93, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101).Item(3) * Parameter_array_1_84(93, 5)))               ' REG_354 Mains Under Frequency Fail Level
            Parameter_array_1_84(94, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(102).Item(3), 151)                         ' REG_353 Mains Over Frequency Fail Level  
            Parameter_array_1_84(95, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(103).Item(3) * Parameter_array_1_84(95, 5)))                ' REG_355 Mains Under Frequency Fail Level
            Parameter_array_1_84(96, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(104).Item(3), 157)                        'REG_356 Mains Under Frequency Fail Delay
            Parameter_array_1_84(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(105).Item(3), 204)                        ' REG_357 Mains Voltage Unbalance Fail Enable
            Parameter_array_1_84(124, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(133).Item(3), 151)                       'REG_369 Mains Voltage Unbalance Fail Enable
            Parameter_array_1_84(125, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(134).Item(3) * Parameter_array_1_84(125, 5)))                  'REG_370 Mains Voltage Unbalance Fail Level  
            Parameter_array_1_84(126, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(135).Item(3), 151)                       'REG_371 Mains Current Unbalance Fail Enable
            Parameter_array_1_84(127, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(136).Item(3) * Parameter_array_1_84(127, 5)))                 'REG_372 Mains Current Unbalance Fail Level
            Parameter_array_1_84(128, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(137).Item(3), 157)                        'REG_373 Mains Current Unbalance Fail Delay 
            ' These six pairs fill indices 149 to 160 from rows 158 to 169. No rows are skipped
            ' here, so the row is always the array index plus 9.
            For i As Integer = 0 To 5
                Parameter_array_1_84(149 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * i).Item(3), 94)           'REG_395 + 2*x   Current Transformer Defect  Output X  Function
                Parameter_array_1_84(150 + 2 * i, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(159 + 2 * i).Item(3), 167)          'REG_396 + 2*x   Current Transformer Defect  Output X  Logic
            Next
            ' Each pass fills three interleaved ranges, two entries per range. Indices 129 to 148
            ' come from rows 138 to 157, indices 63 to 82 from rows 70 to 89, and indices 98 to
            ' 117 from rows 106 to 125. These are exactly the gaps left by the explicit reads
            ' above and below, so every index from 0 to 295 has been assigned once the copy loop
            ' is reached.
            For i As Integer = 0 To 9
                ' All three ranges in this loop use the UInt16 path. A negative or over-65535
                ' scaled value therefore fails the whole read, whereas the CInt reads accept
                ' negatives.
                Parameter_array_1_84(129 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(138 + 2 * i).Item(3)) * Parameter_array_1_84(129 + 2 * i, 5))
                'REG_374 + 2*x   Fourth Generator G4 -> Nominal Frequency
                Parameter_array_1_84(130 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(139 + 2 * i).Item(3)) * Parameter_array_1_84(130 + 2 * i, 5))
                'REG_375 + 2*x   Fourth Generator G4 -> Nominal power
                Parameter_array_1_84(63 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70 + 2 * i).Item(3)) * Parameter_array_1_84(63 + 2 * i, 5))
                'REG_326 + 2*x   Generator External Reactive Power Limit 
                Parameter_array_1_84(64 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(71 + 2 * i).Item(3)) * Parameter_array_1_84(64 + 2 * i, 5))
                'REG_327 + 2*x   Generator External Reactive Power Resume 
                Parameter_array_1_84(98 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(106 + 2 * i).Item(3)) * Parameter_array_1_84(98 + 2 * i, 5))
                'REG_357 + 2*x   Generator Voltage Unbalance Fail Level
                Parameter_array_1_84(99 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(107 + 2 * i).Item(3)) * Parameter_array_1_84(99 + 2 * i, 5))
                'REG_358 + 2*x   Generator Voltage Unbalance Fail Delay
            Next
            ' From here to index 295 the table row is always the array index plus 9, because all
            ' nine name rows lie above row 170.
            Parameter_array_1_84(161, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(170).Item(3) * Parameter_array_1_84(161, 5)))   'REG_400 SG Power Generation Start Level      
            Parameter_array_1_84(162, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(171).Item(3) * Parameter_array_1_84(162, 5)))           'REG_401 SG Power Generation Start Level
            Parameter_array_1_84(163, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(172).Item(3) * Parameter_array_1_84(163, 5)))           'REG_402 SG Power Generation Start Level
            Parameter_array_1_84(164, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(173).Item(3) * Parameter_array_1_84(164, 5)))           'REG_403 SG Power Generation Start Level
            Parameter_array_1_84(165, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(174).Item(3) * Parameter_array_1_84(165, 5)))           'REG_404 SG Power Generation Start Level
            Parameter_array_1_84(166, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(175).Item(3) * Parameter_array_1_84(166, 5)))           'REG_405 SG Power Generation Start Level
            Parameter_array_1_84(167, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(176).Item(3) * Parameter_array_1_84(167, 5)))           'REG_406 SG Power Generation Start Level
            Parameter_array_1_84(168, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(177).Item(3) * Parameter_array_1_84(168, 5)))           'REG_407 SG Power Generation Start Level
            Parameter_array_1_84(169, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(178).Item(3) * Parameter_array_1_84(169, 5)))           'REG_408 SG Power Generation Start Level
            Parameter_array_1_84(170, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(179).Item(3) * Parameter_array_1_84(170, 5)))           'REG_409 SG Power Generation Start Level
            Parameter_array_1_84(171, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(180).Item(3) * Parameter_array_1_84(171, 5)))           'REG_410 SG Power Generation Start Level
            Parameter_array_1_84(172, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(181).Item(3) * Parameter_array_1_84(172, 5)))           'REG_411 SG Power Generation Start Level
            Parameter_array_1_84(173, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(182).Item(3) * Parameter_array_1_84(173, 5)))           'REG_412 SG Power Generation Start Level
            Parameter_array_1_84(174, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(183).Item(3) * Parameter_array_1_84(174, 5)))           'REG_413 SG Power Generation Start Level
            Parameter_array_1_84(175, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(184).Item(3) * Parameter_array_1_84(175, 5)))           'REG_414 SG Power Generation Start Level
            Parameter_array_1_84(176, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(185).Item(3) * Parameter_array_1_84(176, 5)))           'REG_415 SG Power Generation Start Level
            Parameter_array_1_84(177, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(186).Item(3) * Parameter_array_1_84(177, 5)))           'REG_416 SG Power Generation Start Level
            Parameter_array_1_84(178, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(187).Item(3), 168)                    'REG_417 SGG Type
            Parameter_array_1_84(179, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(188).Item(3), 172)                    'REG_418 SGG Starting Order         
            Parameter_array_1_84(180, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(189).Item(3), 194)                    'REG_419 SSG IP address
            Parameter_array_1_84(181, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_1_84(181, 5)))                  'REG_421 Start all gensets power generation limit
            Parameter_array_1_84(182, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(191).Item(3) * Parameter_array_1_84(182, 5)))           'REG_422 Start the required running generators power generation limit
            Parameter_array_1_84(183, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(192).Item(3), 151)         'REG_423 Auto disconnection of limited mode generators
            Parameter_array_1_84(184, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(193).Item(3), 157)         'REG_424 Auto disconnection of limited mode generators Delay time
            Parameter_array_1_84(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(194).Item(3), 151)         'REG_425 Mains connection setpoint
            Parameter_array_1_84(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(195).Item(3), 168)         'REG_426 Mains connection setpoint Level type
            Parameter_array_1_84(187, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_1_84(187, 5)))               'REG_427 Mains connection setpoint Level
            Parameter_array_1_84(188, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 168)   'REG_428 Mains connection setpoint1 Level type
            Parameter_array_1_84(189, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_1_84(189, 5)))  'REG_429 Mains connection setpoint Level
            Parameter_array_1_84(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(199).Item(3), 168)   'REG_430 Mains connection setpoint Level type
            Parameter_array_1_84(191, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_1_84(191, 5)))   'REG_431 Mains connection setpoint Level
            Parameter_array_1_84(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201).Item(3), 168)   'REG_432 Mains connection setpoint Level type
            Parameter_array_1_84(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_1_84(193, 5)))   'REG_433 Mains connection setpoint Level
            Parameter_array_1_84(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203).Item(3), 168)   'REG_434 Mains connection setpoint Level type
            Parameter_array_1_84(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_1_84(195, 5)))   'REG_435 Mains connection setpoint Level
            Parameter_array_1_84(196, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 168)   'REG_436 Mains connection setpoint Level type
            Parameter_array_1_84(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_1_84(197, 5)))   'REG_437 Mains connection setpoint Level
            Parameter_array_1_84(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207).Item(3), 168)   'REG_438 Mains connection setpoint Level type
            Parameter_array_1_84(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_1_84(199, 5)))   'REG_439 Mains connection setpoint Level
            Parameter_array_1_84(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209).Item(3), 168)   'REG_440 Mains connection setpoint Level type
            Parameter_array_1_84(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_1_84(201, 5)))   'REG_441 Mains connection setpoint Level
            Parameter_array_1_84(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_1_84(202, 5)))   'REG_442 Mains Connections Setpoint Resume Level
            Parameter_array_1_84(203, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(212).Item(3), 157)   'REG_443 Fuel Pump Level Pulse x1  ON
            Parameter_array_1_84(204, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_1_84(204, 5)))   'REG_444 Fuel Pump Level Pulse x1 OFF 
            Parameter_array_1_84(205, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_1_84(205, 5)))   'REG_445 Fuel Pump Level Pulse x2  ON
            Parameter_array_1_84(206, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(215).Item(3) * Parameter_array_1_84(206, 5)))   'REG_446 Fuel Pump Level Pulse x2 OFF 
            Parameter_array_1_84(207, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(216).Item(3), 169)   'REG_447 Fuel Pump Pulse Type
            Parameter_array_1_84(208, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_1_84(208, 5)))   'REG_448 Fuel Pump level Pulse
            Parameter_array_1_84(209, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218).Item(3), 157)    'REG_449 Fuel Pump Time SetPoint Pulse on time
            Parameter_array_1_84(210, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_1_84(210, 5)))    '   REG_450 Fuel Pump Time SetPoint Pulse off time
            Parameter_array_1_84(211, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(220).Item(3) * Parameter_array_1_84(211, 5)))    '  REG_451 Fuel Pump Temperature SetPoint THigh
            Parameter_array_1_84(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(221).Item(3), 157)    '  REG_452 Fuel Pump Temperature SetPoint TLow
            Parameter_array_1_84(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222).Item(3) * Parameter_array_1_84(213, 5)))    '  REG_453 Fuel Pump Power Setpoint Pickup level
            Parameter_array_1_84(214, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_1_84(214, 5)))    '  REG_454 Fuel Pump Power Setpoint Dropout level
            Parameter_array_1_84(215, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 151)         'REG_455 Automatic Transfer Mode
            Parameter_array_1_84(216, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_1_84(216, 5)))       ' REG_456 Sub switch1 power On level limit
            Parameter_array_1_84(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 151)         'REG_457 Sub switch2 power On level limit
            Parameter_array_1_84(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(227).Item(3), 194)         'REG_458 Sub switch3 power On level limit 
            Parameter_array_1_84(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 151)         'REG_459 Gens connection mode
            Parameter_array_1_84(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(229).Item(3), 156)         'REG_460 Gens Connection Mains setpoint 1
            Parameter_array_1_84(221, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 151)         'REG_461 Gen start 1 on MODBUS MPB TCP
            Parameter_array_1_84(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_1_84(222, 5)))    '   REG_462 Gens starting limit (Possible Exponah)
            Parameter_array_1_84(223, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_1_84(223, 5)))    '  REG_463 Gens starting limit
            Parameter_array_1_84(224, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 151)         'REG_464 Stop Running Generators By Internal Exported Power
            Parameter_array_1_84(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_1_84(225, 5)))    '   REG_465 Gens stopping limit
            Parameter_array_1_84(226, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_1_84(226, 5)))    '  REG_466 Gens stopping limit  (possible exponah)
            Parameter_array_1_84(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(236).Item(3), 151)      ' REG_467 Stop Running Generators By GCB Exported Power  
            Parameter_array_1_84(228, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_1_84(228, 5)))    '   REG_468 Gens stopping limit
            Parameter_array_1_84(229, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_1_84(229, 5)))    '  REG_469 Gens stopping limit  (possible exponah)
            Parameter_array_1_84(230, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 151)     'REG_470 Stop Running Generators By External Exported Power 
            Parameter_array_1_84(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_1_84(231, 5)))    '   REG_471 Gens stopping limit
            Parameter_array_1_84(232, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_1_84(232, 5)))    '  REG_472 Gens stopping limit  (possible exponah)
            ' This value is read without any column 5 factor; CInt rounds the cell value and it is
            ' stored unchanged.
            Parameter_array_1_84(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242).Item(3)))     'REG_473 Config CheckSum 
            Parameter_array_1_84(234, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(243).Item(3), 151)         'REG_479 AMF Function - the genset will be in AMF mode
            Parameter_array_1_84(235, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_1_84(235, 5)))   'REG_480 Double Start Enable
            Parameter_array_1_84(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 151)        'REG_501 FlyWheel Enable
            Parameter_array_1_84(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246).Item(3), 151)         'REG_504 Synchronization failure Enable
            Parameter_array_1_84(238, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(247).Item(3), 151)         'REG_506 MODULE_CONF -Intermain communication
            Parameter_array_1_84(239, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_1_84(239, 5)))    '  REG_507 Diagnostic Coefficient B0     
            Parameter_array_1_84(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(249).Item(3) * Parameter_array_1_84(240, 5)))   'REG_508  Diagnostic Polynom X2
            Parameter_array_1_84(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_1_84(241, 5)))   'REG_509 Diagnostic Polynom X1   
            Parameter_array_1_84(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 151)         'REG_516 Enable Ramp / release
            Parameter_array_1_84(243, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_1_84(243, 5)))   'REG_517 Overload Release Ramp 
            Parameter_array_1_84(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253).Item(3), 175)         'REG_518 Load priority 1
            Parameter_array_1_84(245, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_1_84(245, 5)))    '  REG_519 Load shedding level 1
            Parameter_array_1_84(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255).Item(3), 151)         'REG_520 Enable de-load
            Parameter_array_1_84(247, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_1_84(247, 5)))    '  REG_521 De-load ramp  
            Parameter_array_1_84(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257).Item(3) * Parameter_array_1_84(248, 5)))   'REG_522 De-load level
            Parameter_array_1_84(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_1_84(249, 5)))   'REG_523 De-load recovery level
            Parameter_array_1_84(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_1_84(250, 5)))   'REG_524 De-load disconnection level 
            Parameter_array_1_84(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_1_84(251, 5)))   'REG_525 Enable auxiliary service mode
            Parameter_array_1_84(252, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(261).Item(3), 157)        'REG_526 Min power factor (cos_phi)
            Parameter_array_1_84(253, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3) * Parameter_array_1_84(253, 5)))   'REG_529 Voltage drop timeout
            Parameter_array_1_84(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263).Item(3) * Parameter_array_1_84(254, 5)))   'REG_530 Excitation loss timeout
            Parameter_array_1_84(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(264).Item(3), 157)    'REG_531 Capacitor charge Pulse_on_time
            Parameter_array_1_84(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_1_84(256, 5)))   'REG_532 Capacitor charge delay time
            Parameter_array_1_84(257, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_1_84(257, 5)))   'REG_535 Capacitor charging timeout
            Parameter_array_1_84(258, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 157)       'REG_538 Breaker opening pulse
            Parameter_array_1_84(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_1_84(259, 5)))   'REG_541 Breaker opening timeout
            Parameter_array_1_84(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_1_84(260, 5)))   'REG_544 First reclosing attempt timeout
            Parameter_array_1_84(261, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_1_84(261, 5)))   'REG_547 Second reclosing attempt timeout
            Parameter_array_1_84(262, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 151)    'REG_551 Disconnection (CB opened) if fault on mains power
            Parameter_array_1_84(263, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_1_84(263, 5)))   'REG_554 Long-time pickup current
            Parameter_array_1_84(264, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 155)       'REG_555 Long time trip curve type
            Parameter_array_1_84(265, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_1_84(265, 5)))   'REG_557 Long time trip curve timeout
            Parameter_array_1_84(266, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_1_84(266, 5)))   'REG_561 Short-time pickup current 
            Parameter_array_1_84(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3) * Parameter_array_1_84(267, 5)))   'REG_562 Relative warning current
            Parameter_array_1_84(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_1_84(268, 5)))       'REG_567 Short time trip curve type
            Parameter_array_1_84(269, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(278).Item(3), 201)    '  REG_569 Short time trip curve timeout (t^2)
            Parameter_array_1_84(270, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_1_84(270, 5)))         'REG_570 Overcurrent respond
            Parameter_array_1_84(271, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(280).Item(3), 171)    '   REG_573 Momentary pickup current  I>>>
            ' This read is also unscaled: the cell value is only rounded by CInt.
            Parameter_array_1_84(272, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3)))    '         REG_580 Short circuit (okay) time
            Parameter_array_1_84(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_1_84(273, 5)))  '  REG_588 Earth fault current t=
            Parameter_array_1_84(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_1_84(274, 5))) '  REG_589 Earth fault current t>     
            Parameter_array_1_84(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_1_84(275, 5))) '  REG_596 Earth fault okay time
            Parameter_array_1_84(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_1_84(276, 5)))    '  REG_610 Earth-fault respond
            Parameter_array_1_84(277, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(286).Item(3), 202)       'REG_2372 Engine Type  
            Parameter_array_1_84(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_1_84(278, 5)))     '   REG_977 Speed Nominal
            Parameter_array_1_84(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_1_84(279, 5)))     '   REG_978 Speed High Setpoint2
            Parameter_array_1_84(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_1_84(280, 5)))    '  REG_981 Speed Highest Setpoint3
            Parameter_array_1_84(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_1_84(281, 5)))    '  REG_984 Speed Low Setpoint2
            Parameter_array_1_84(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_1_84(282, 5)))    '  REG_987 Speed Lowest Setpoint3
            Parameter_array_1_84(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_1_84(283, 5)))  'REG_1002 Coolant Temp High Setpoint2
            Parameter_array_1_84(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_1_84(284, 5))) '   REG_1005 Coolant Temp Highest Setpoint3
            Parameter_array_1_84(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_1_84(285, 5)))   'REG_1008 Coolant Temp Low Setpoint2
            Parameter_array_1_84(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_1_84(286, 5)))   'REG_1011 Coolant Temp Lowest Setpoint3
            Parameter_array_1_84(287, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_1_84(287, 5)))   'REG_1023 Oil Pressure Low Setpoint2
            Parameter_array_1_84(288, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_1_84(288, 5)))   'REG_1026 Oil Pressure Lowest Setpoint3
            Parameter_array_1_84(289, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(298).Item(3) * Parameter_array_1_84(289, 5)))    '  REG_1030 Oil Pressure High Setpoint2
            Parameter_array_1_84(290, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(299).Item(3) * Parameter_array_1_84(290, 5)))     '   REG_1033 Oil Pressure Highest Setpoint3
            Parameter_array_1_84(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(300).Item(3) * Parameter_array_1_84(291, 5)))     '   REG_1037 Fuel Level Low Setpoint2
            Parameter_array_1_84(292, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_1_84(292, 5)))   'REG_1040 Fuel Level Lowest Setpoint3
            Parameter_array_1_84(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302).Item(3) * Parameter_array_1_84(293, 5)))   'REG_1044 Fuel Level High Setpoint2
            Parameter_array_1_84(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_1_84(294, 5)))   'REG_1047 Fuel Level Highest Setpoint3
            Parameter_array_1_84(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_1_84(295, 5)))   'REG_1057 Battery Volt Low Setpoint2 

            ' Column 1 is written only here, after every parameter read has succeeded, so a failed
            ' read leaves column 1 as it was. This copy runs before the name centring, so a name
            ' that fails below still returns False with column 1 already filled.
            For i As Integer = 0 To 295 'value read from file = value to be written in controller.
                Parameter_array_1_84(i, 1) = Parameter_array_1_84(i, 0)
            Next

            ' Each of the nine slots is reset to exactly 20 spaces. The centring below depends on
            ' that width and on 10 being its middle.
            For i As Integer = 0 To 8 'Reset arrays
                Aux_Inputs_Strings(i) = "                    "
            Next

            Dim tmp_string As String
            Dim tmp_int As Integer

            '*****************************************************************************************
            '*****************************************************************************************
            ' I_DIN_A, I_DIN_B, I_DIN_C, I_DIN_D, I_DIN_E, I_DIN_F, I_DIN_G, I_DIN_H, I_DIN_I_X
            '*****************************************************************************************
            '*****************************************************************************************
            tmp_string = frmMain.DataSet_string.Tables(0).Rows(29).Item(3).ToString
            ' The start position is 10 minus half the name length, and CInt rounds that half with
            ' ties to even. "Oil" (3 characters) gives 1.5, rounded to 2, so the start is 8. A
            ' 5-character name gives 2.5, rounded to 2, so the start is 8. A 7-character name
            ' gives 3.5, rounded to 4, so the start is 6.
            tmp_int = CInt(tmp_string.Length / 2)
            tmp_int = 10 - tmp_int
            ' Removing as many spaces as the name has characters, then inserting the name at the
            ' same place, keeps the slot at exactly 20 characters. A name of 19 or 20 characters
            ' starts at 0. A name of 21 characters makes Remove run past the end, and 22 or more
            ' gives a negative start. Either case throws, so the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(tmp_int, tmp_string.Length)
            ' An empty cell gives start 10, and so does DBNull, whose ToString is empty. Nothing
            ' is removed or inserted, so the slot stays as 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(tmp_int, tmp_string)

            ' Slots 1 to 4 take rows 35, 41, 47 and 53. These are six rows apart, matching the
            ' block step of the output loop that skipped them.
            tmp_string = frmMain.DataSet_string.Tables(0).Rows(35).Item(3).ToString
            tmp_int = CInt(tmp_string.Length / 2)
            tmp_int = 10 - tmp_int
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(tmp_int, tmp_string.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(tmp_int, tmp_string)

            tmp_string = frmMain.DataSet_string.Tables(0).Rows(41).Item(3).ToString
            tmp_int = CInt(tmp_string.Length / 2)
            tmp_int = 10 - tmp_int
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(tmp_int, tmp_string.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(tmp_int, tmp_string)

            tmp_string = frmMain.DataSet_string.Tables(0).Rows(47).Item(3).ToString
            tmp_int = CInt(tmp_string.Length / 2)
            tmp_int = 10 - tmp_int
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(tmp_int, tmp_string.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(tmp_int, tmp_string)

            tmp_string = frmMain.DataSet_string.Tables(0).Rows(53).Item(3).ToString
            tmp_int = CInt(tmp_string.Length / 2)
            tmp_int = 10 - tmp_int
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(tmp_int, tmp_string.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(tmp_int, tmp_string)

            ' Slot 5 takes its name from row 128, the row skipped in the output 25 block.
            tmp_string = frmMain.DataSet_string.Tables(0).Rows(128).Item(3).ToString
            tmp_int = CInt(tmp_string.Length / 2)
            tmp_int = 10 - tmp_int
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(tmp_int, tmp_string.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(tmp_int, tmp_string)

            ' Slot 6 takes its name from row 60, the row skipped in the fail class A block.
            tmp_string = frmMain.DataSet_string.Tables(0).Rows(60).Item(3).ToString
            tmp_int = CInt(tmp_string.Length / 2)
            tmp_int = 10 - tmp_int
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(tmp_int, tmp_string.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(tmp_int, tmp_string)

            ' Slot 7 takes its name from row 92, the row skipped in the fail class B block.
            tmp_string = frmMain.DataSet_string.Tables(0).Rows(92).Item(3).ToString
            tmp_int = CInt(tmp_string.Length / 2)
            tmp_int = 10 - tmp_int
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(tmp_int, tmp_string.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(tmp_int, tmp_string)
            '*****************************************************************************************
            ' I_DIN_38
            '*****************************************************************************************
            tmp_string = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            ' Slot 8 uses row 0, the only row above the first parameter read.
            tmp_int = CInt(tmp_string.Length / 2)
            tmp_int = 10 - tmp_int
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(tmp_int, tmp_string.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(tmp_int, tmp_string)
        Catch
            ' The bare Catch takes every exception type, so the caller sees only False and not
            ' which row failed.
            Return False
        End Try
        ' This is reached only after all 296 entries, the copy to column 1 and all nine names have
        ' succeeded.
        Return True
    End Function
End Module
