' Fills the first table of frmMain.DataSet_string from the two-dimensional Parameter_array_1_23
' and then shows that table in frmFinalise's grid. Each parameter's raw value is in column 0 of
' the array and its divisor is in column 5. Each value is written to column 3 of a fixed row, in
' one of three forms: divided by its divisor, passed with a numeric code to GetStringFromInteger,
' or copied as it is. Rows whose meaning depends on another row are written after that row: the
' two service-timer time rows are read only after their format rows are set. Rows that name
' auxiliary inputs come from myDefinitions.Aux_Inputs_Strings instead of the array. The caller
' gets True or False, and no exception reaches it.
Partial Module M_GC1200_R3

    ''' <summary>
    ''' Converts the whole parameter set in one pass and returns True only if every assignment and
    ''' the grid binding succeed. It reads array rows 1 through 294 and never reads array row 0.
    ''' From each array row it uses only column 0 and column 5. It writes only column 3 of existing
    ''' table rows 0 through 303 and adds no rows, so the table must already have at least 304 rows.
    ''' The array must have at least 295 rows and 6 columns. A shorter table or array raises an
    ''' index error, which the Catch turns into False.
    ''' </summary>
    Public Function PrepareDatatable_1_23() As Boolean
        Try
            ' The rename happens before any value is written, so it stays in effect even when a
            ' later step fails and the function returns False. Any code that looks this table up
            ' by name after this call must use the new name.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_23"

            'Group 0
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = Convert.ToDouble(1)                                                              'ControllerID
            ' The row above gets the constant 1 and does not read the array. From this row to row
            ' 27, table row n takes array row n − 1, so row 2 reads array row 1 and row 27 reads
            ' array row 26. The second argument to GetStringFromInteger is passed through
            ' unchanged, and the same number is reused on rows of the same kind (151 appears on
            ' many on/off style rows). Changing that number changes how the raw value is rendered.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_23(1, 0), 193)                            'Configuration
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_1_23(2, 0), 151)                            'Language selection
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_23(3, 0), 151)                            'Language selection
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_1_23(4, 0), 151)                            'Language selection
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_1_23(5, 0), 151)                            'Language selection
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = Convert.ToDouble(Parameter_array_1_23(6, 0) / Parameter_array_1_23(6, 5))        'Nominal Frequency
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = GetStringFromInteger(Parameter_array_1_23(7, 0), 151)                            'System Voltage
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_1_23(8, 0), 182)                            'Reverse Power Alarm
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Convert.ToDouble(Parameter_array_1_23(9, 0) / Parameter_array_1_23(9, 5))      'Nominal Power Factor
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_1_23(10, 0), 184)                          'Power Loss min
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_1_23(11, 0), 198)                          'Frequency Rate Of Change
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_1_23(12, 0), 151)                          'Enable 50msec Start
            ' Row 14 is written here and then read back by the If below, so this assignment must
            ' stay above that test. If it moved below, the test would see whatever the cell held
            ' before.
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_1_23(13, 0), 200)                          'Service timer format
            ' The cell is compared with the exact literal "Weekly". When GetStringFromInteger
            ' produced that text for the format, the time in row 15 is rendered through code 199.
            ' Any other format text falls to the Else branch.
            If frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_1_23(14, 0), 199)                          'Service timer time
            Else
                ' For non-weekly formats the time is stored as the bare raw number, with no
                ' column-5 divisor and no lookup. A raw 250 therefore lands as 250.
                frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = Convert.ToDouble(Parameter_array_1_23(14, 0))                          'Service timer time
            End If
            ' These two rows use a fixed divisor of 100 instead of the array's column 5, so a raw
            ' 85 becomes 0.85. The conversion to Double happens before the division, so the result
            ' is fractional.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Convert.ToDouble(Parameter_array_1_23(15, 0)) / 100                        'Power factor external value lower
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_1_23(16, 0)) / 100                        'Power factor external value upper
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_1_23(17, 0), 151)                         'Voltage unbalance protection ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_1_23(18, 0), 151)                         'Current unbalance protection ON/OFF
            ' Rows 20 and 21 repeat the format-then-time pattern of rows 14 and 15, using array
            ' rows 19 and 20. This assignment must precede the "Weekly" test below.
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_1_23(19, 0), 200)                         'Service timer A format
            If frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = "Weekly" Then
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_1_23(20, 0), 199)                          'Service timer A time
            Else
                ' As with row 15, any format other than "Weekly" leaves the raw array value
                ' unscaled in row 21.
                frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = Convert.ToDouble(Parameter_array_1_23(20, 0))                          'Service timer A time
            End If
            ' Rows 22 and 23 also use the fixed divisor of 100 rather than column 5. A raw 92
            ' becomes 0.92.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_1_23(21, 0)) / 100                        'Power factor external value lower
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_1_23(22, 0)) / 100                        'Power factor external value upper
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_1_23(23, 0), 151)                         'Export Power ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_1_23(24, 0), 151)                         'Specified P Set ON/OFF
            ' Rows 26 and 27 close the first block at the row n ← array n − 1 offset. Array row 26
            ' is the last one read before the jump to array row 58 below.
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Convert.ToDouble(Parameter_array_1_23(25, 0) / Parameter_array_1_23(25, 5))    'Export Power Set Point
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array_1_23(26, 0) / Parameter_array_1_23(26, 5))    'Export Power Setpoint

            'Group 1
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = GetStringFromInteger(Parameter_array_1_23(58, 0), 151)                         'KHP And GOV Controller ON/OFF
            ' This block starts at row 65, which takes array row 58, so the offset here is 7. Rows
            ' 65 to 69 read array rows 58 to 62 in order.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_1_23(59, 0) / Parameter_array_1_23(59, 5))    'KHP And GOV Power Capability setpoint
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_1_23(60, 0), 151)                         'Tuning ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_1_23(61, 0) / Parameter_array_1_23(61, 5))    'Tuning Load Step
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = GetStringFromInteger(Parameter_array_1_23(62, 0), 151)                         'Tuning Inject Load

            ' The next block runs at offset 8: rows 97 to 104 read array rows 89 to 96. Row 104 is
            ' the only one here rendered with code 204.
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_1_23(89, 0), 151)                         'KQ And AVR Controller ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_1_23(90, 0) / Parameter_array_1_23(90, 5))    'KQ and AVR RPF level setpoint
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_1_23(91, 0), 151)                         'Animation ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_1_23(92, 0) / Parameter_array_1_23(92, 5))    'Animation Load REF
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = GetStringFromInteger(Parameter_array_1_23(93, 0), 151)                         'Animation Inject ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_1_23(94, 0) / Parameter_array_1_23(94, 5))    'Animation Import PF
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = GetStringFromInteger(Parameter_array_1_23(95, 0), 151)                         'Animation Export ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = GetStringFromInteger(Parameter_array_1_23(96, 0), 204)                         'Animation Export PF Sign

            ' Rows 132 to 136 read array rows 123 to 127 at offset 9. That offset carries on
            ' through most of the rest of the method.
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array_1_23(123, 0), 151)                         'PF Control ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_1_23(124, 0) / Parameter_array_1_23(124, 5))    'PF Control setpoint
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = GetStringFromInteger(Parameter_array_1_23(125, 0), 151)                         'Animation ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_1_23(126, 0) / Parameter_array_1_23(126, 5))    'Animation Load REF
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = GetStringFromInteger(Parameter_array_1_23(127, 0), 151)                         'Capacitive PF lag ON/OFF

            'Group 2
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = GetStringFromInteger(Parameter_array_1_23(27, 0), 3)                                   'Aux Input 1 function
            ' Each auxiliary-input block uses five consecutive array rows but six table rows. The
            ' function row (code 3) is followed by a row this statement skips, which is filled at
            ' the end from Aux_Inputs_Strings. Then come level (code 166), direction (code 157),
            ' indication (code 55) and a scaled delay. Here that means array rows 27 to 31 go to
            ' table rows 28 and 30 to 33, with row 29 left for a name.
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_1_23(28, 0), 166)                                   'Aux Input 1 Level
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_1_23(29, 0), 157)                                   'Aux Input 1 Direction
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = GetStringFromInteger(Parameter_array_1_23(30, 0), 55)                                   'Aux Input 1 Indication
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = Convert.ToDouble(Parameter_array_1_23(31, 0) / Parameter_array_1_23(31, 5))           'Aux Input 1 Delay
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = GetStringFromInteger(Parameter_array_1_23(32, 0), 3)                                   'Aux Input 2 function
            ' This is the same five-array, six-row layout for the block at rows 34 to 39, with row
            ' 35 skipped. The blocks at rows 40, 46 and 52 follow with array starts 37, 42 and 47,
            ' and rows 41, 47 and 53 are skipped.
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_1_23(33, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_1_23(34, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = GetStringFromInteger(Parameter_array_1_23(35, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = Convert.ToDouble(Parameter_array_1_23(36, 0) / Parameter_array_1_23(36, 5))
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_1_23(37, 0), 3)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_1_23(38, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_1_23(39, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_1_23(40, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = Convert.ToDouble(Parameter_array_1_23(41, 0) / Parameter_array_1_23(41, 5))
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_1_23(42, 0), 3)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_1_23(43, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_1_23(44, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_1_23(45, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Convert.ToDouble(Parameter_array_1_23(46, 0) / Parameter_array_1_23(46, 5))
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = GetStringFromInteger(Parameter_array_1_23(47, 0), 3)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_1_23(48, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_1_23(49, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = GetStringFromInteger(Parameter_array_1_23(50, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToDouble(Parameter_array_1_23(51, 0) / Parameter_array_1_23(51, 5))
            ' Row 58 reads array row 52 through code 70 rather than code 3. The next line starts
            ' another block at row 59 whose skipped row is 60.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_1_23(52, 0), 70)                                   'Aux Input 6 function
            ' Row 59 opens a block covering array rows 53 to 57. Rows 61 to 64 take level,
            ' direction, indication and delay, and row 60 is filled later from
            ' Aux_Inputs_Strings(6).
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = GetStringFromInteger(Parameter_array_1_23(53, 0), 3)                                   'Aux Input 1 function
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_1_23(54, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_1_23(55, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = GetStringFromInteger(Parameter_array_1_23(56, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = Convert.ToDouble(Parameter_array_1_23(57, 0) / Parameter_array_1_23(57, 5))

            ' Row 90 reads array row 83 through code 71. The block that follows starts at row 91,
            ' skips row 92 (filled later from Aux_Inputs_Strings(7)), and ends with the scaled
            ' delay in row 96.
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_1_23(83, 0), 71)                                   'Aux Input 11 Function
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = GetStringFromInteger(Parameter_array_1_23(84, 0), 3)                                   'Aux Input 11 Function
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = GetStringFromInteger(Parameter_array_1_23(85, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_1_23(86, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = GetStringFromInteger(Parameter_array_1_23(87, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_1_23(88, 0) / Parameter_array_1_23(88, 5))           'Aux Input 11 Delay

            ' Row 125 reads array row 117 through code 72. The block after it starts at row 126
            ' and skips row 127, which is later filled from Aux_Inputs_Strings(5).
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_1_23(117, 0), 72)                                  'Aux Input 16 function
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_1_23(118, 0), 3)                                  'Aux Input 11 Function
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(Parameter_array_1_23(119, 0), 166)
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = GetStringFromInteger(Parameter_array_1_23(120, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_1_23(121, 0), 55)
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_1_23(122, 0) / Parameter_array_1_23(122, 5))          'Aux Input 11 Delay


            'Aux Input 6 Delay
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_1_23(63, 0) / Parameter_array_1_23(63, 5))             'Aux Input 7 Delay
            ' The statement just above and this run fill rows 70 to 89 from array rows 63 to 82 at
            ' offset 7, each as raw ÷ divisor. They sit after the auxiliary blocks in the source,
            ' but every statement writes a different cell, so their order has no effect on the
            ' result.
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_1_23(64, 0) / Parameter_array_1_23(64, 5))             'Aux Input 8 Delay
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_1_23(65, 0) / Parameter_array_1_23(65, 5))             'Aux Input 9 Delay
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_1_23(66, 0) / Parameter_array_1_23(66, 5))             'Aux Input 10 Delay
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_1_23(67, 0) / Parameter_array_1_23(67, 5))             'Aux Input 11 Delay
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_1_23(68, 0) / Parameter_array_1_23(68, 5))             'Aux Input 12 Delay
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_1_23(69, 0) / Parameter_array_1_23(69, 5))             'Aux Input 13 Delay
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_1_23(70, 0) / Parameter_array_1_23(70, 5))             'Aux Input 14 Delay
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_1_23(71, 0) / Parameter_array_1_23(71, 5))             'Aux Input 15 Delay
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_1_23(72, 0) / Parameter_array_1_23(72, 5))             'Aux Input 16 Delay
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_1_23(73, 0) / Parameter_array_1_23(73, 5))             'Aux Input 17 Delay
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_1_23(74, 0) / Parameter_array_1_23(74, 5))             'Aux Input 18 Delay
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_1_23(75, 0) / Parameter_array_1_23(75, 5))             'Aux Input 19 Delay
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_1_23(76, 0) / Parameter_array_1_23(76, 5))             'Aux Input 20 Delay
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_1_23(77, 0) / Parameter_array_1_23(77, 5))             'Aux Input 21 Delay
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_1_23(78, 0) / Parameter_array_1_23(78, 5))             'Aux Input 22 Delay
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_1_23(79, 0) / Parameter_array_1_23(79, 5))             'Aux Input 23 Delay
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_1_23(80, 0) / Parameter_array_1_23(80, 5))             'Aux Input 24 Delay
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_1_23(81, 0) / Parameter_array_1_23(81, 5))             'Aux Input 25 Delay
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_1_23(82, 0) / Parameter_array_1_23(82, 5))             'Aux Input 26 Delay

            'Aux Input 27 Delay
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_1_23(97, 0) / Parameter_array_1_23(97, 5))            'Aux Input 28 Delay
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_1_23(98, 0) / Parameter_array_1_23(98, 5))            'Aux Input 29 Delay
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_1_23(99, 0) / Parameter_array_1_23(99, 5))            'Aux Input 30 Delay
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_1_23(100, 0) / Parameter_array_1_23(100, 5))          'Aux Input 31 Delay
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_1_23(101, 0) / Parameter_array_1_23(101, 5))          'Aux Input 32 Delay
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_1_23(102, 0) / Parameter_array_1_23(102, 5))          'Aux Input 33 Delay
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_1_23(103, 0) / Parameter_array_1_23(103, 5))          'Aux Input 34 Delay
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_1_23(104, 0) / Parameter_array_1_23(104, 5))          'Aux Input 35 Delay
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_1_23(105, 0) / Parameter_array_1_23(105, 5))          'Aux Input 36 Delay
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_1_23(106, 0) / Parameter_array_1_23(106, 5))          'Aux Input 37 Delay
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_1_23(107, 0) / Parameter_array_1_23(107, 5))          'Aux Input 38 Delay
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_1_23(108, 0) / Parameter_array_1_23(108, 5))          'Aux Input 39 Delay
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_1_23(109, 0) / Parameter_array_1_23(109, 5))          'Aux Input 40 Delay
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_1_23(110, 0) / Parameter_array_1_23(110, 5))          'Aux Input 41 Delay
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_1_23(111, 0) / Parameter_array_1_23(111, 5))          'Aux Input 42 Delay
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_1_23(112, 0) / Parameter_array_1_23(112, 5))          'Aux Input 43 Delay
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = Convert.ToDouble(Parameter_array_1_23(113, 0) / Parameter_array_1_23(113, 5))          'Aux Input 44 Delay
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = Convert.ToDouble(Parameter_array_1_23(114, 0) / Parameter_array_1_23(114, 5))          'Aux Input 45 Delay
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Convert.ToDouble(Parameter_array_1_23(115, 0) / Parameter_array_1_23(115, 5))          'Aux Input 46 Delay
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = Convert.ToDouble(Parameter_array_1_23(116, 0) / Parameter_array_1_23(116, 5))          'Aux Input 47 Delay
            ' Rows 137 to 156 read array rows 128 to 147 at offset 9. This continues the numbering
            ' that row 132 began.
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_1_23(128, 0) / Parameter_array_1_23(128, 5))          'Aux Input 48 Delay
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_1_23(129, 0) / Parameter_array_1_23(129, 5))          'Aux Input 49 Delay
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_1_23(130, 0) / Parameter_array_1_23(130, 5))          'Aux Input 50 Delay
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_1_23(131, 0) / Parameter_array_1_23(131, 5))          'Aux Input 51 Delay
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_1_23(132, 0) / Parameter_array_1_23(132, 5))          'Aux Input 52 Delay
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_1_23(133, 0) / Parameter_array_1_23(133, 5))          'Aux Input 53 Delay
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_1_23(134, 0) / Parameter_array_1_23(134, 5))          'Aux Input 54 Delay
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_1_23(135, 0) / Parameter_array_1_23(135, 5))          'Aux Input 55 Delay
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_1_23(136, 0) / Parameter_array_1_23(136, 5))          'Aux Input 56 Delay
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_1_23(137, 0) / Parameter_array_1_23(137, 5))          'Aux Input 57 Delay
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_1_23(138, 0) / Parameter_array_1_23(138, 5))          'Aux Input 58 Delay
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_1_23(139, 0) / Parameter_array_1_23(139, 5))          'Aux Input 59 Delay
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_1_23(140, 0) / Parameter_array_1_23(140, 5))          'Aux Input 60 Delay
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_1_23(141, 0) / Parameter_array_1_23(141, 5))          'Aux Input 61 Delay
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_1_23(142, 0) / Parameter_array_1_23(142, 5))          'Aux Input 62 Delay
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_1_23(143, 0) / Parameter_array_1_23(143, 5))          'Aux Input 63 Delay
            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = Convert.ToDouble(Parameter_array_1_23(144, 0) / Parameter_array_1_23(144, 5))          'Aux Input 64 Delay
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = Convert.ToDouble(Parameter_array_1_23(145, 0) / Parameter_array_1_23(145, 5))          'Aux Input 65 Delay
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Convert.ToDouble(Parameter_array_1_23(146, 0) / Parameter_array_1_23(146, 5))          'Aux Input 66 Delay
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = Convert.ToDouble(Parameter_array_1_23(147, 0) / Parameter_array_1_23(147, 5))          'Aux Input 67 Delay

            ' Rows 157 to 168 alternate between code 93 and code 167 over array rows 148 to 159,
            ' giving six pairs. The offset stays at 9.
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_1_23(148, 0), 93)                                    'Aux Input 68
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_1_23(149, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = GetStringFromInteger(Parameter_array_1_23(150, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_1_23(151, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = GetStringFromInteger(Parameter_array_1_23(152, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_1_23(153, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = GetStringFromInteger(Parameter_array_1_23(154, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = GetStringFromInteger(Parameter_array_1_23(155, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = GetStringFromInteger(Parameter_array_1_23(156, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = GetStringFromInteger(Parameter_array_1_23(157, 0), 167)
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = GetStringFromInteger(Parameter_array_1_23(158, 0), 93)
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = GetStringFromInteger(Parameter_array_1_23(159, 0), 167)
            ' Rows 169 to 185 read array rows 160 to 176 as scaled values.
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_1_23(160, 0) / Parameter_array_1_23(160, 5))          'Aux Input 68 Delay
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_1_23(161, 0) / Parameter_array_1_23(161, 5))          'Aux Input 69 Delay
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_1_23(162, 0) / Parameter_array_1_23(162, 5))          'Aux Input 70 Delay
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_1_23(163, 0) / Parameter_array_1_23(163, 5))          'Aux Input 71 Delay
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_1_23(164, 0) / Parameter_array_1_23(164, 5))          'Aux Input 72 Delay
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_1_23(165, 0) / Parameter_array_1_23(165, 5))          'Aux Input 73 Delay
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_1_23(166, 0) / Parameter_array_1_23(166, 5))          'Aux Input 74 Delay
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_1_23(167, 0) / Parameter_array_1_23(167, 5))          'Aux Input 75 Delay
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_1_23(168, 0) / Parameter_array_1_23(168, 5))          'Aux Input 76 Delay
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_1_23(169, 0) / Parameter_array_1_23(169, 5))          'Aux Input 77 Delay
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_1_23(170, 0) / Parameter_array_1_23(170, 5))          'Aux Input 78 Delay
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_1_23(171, 0) / Parameter_array_1_23(171, 5))          'Aux Input 79 Delay
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_1_23(172, 0) / Parameter_array_1_23(172, 5))          'Aux Input 80 Delay
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_1_23(173, 0) / Parameter_array_1_23(173, 5))          'Aux Input 81 Delay
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_1_23(174, 0) / Parameter_array_1_23(174, 5))          'Aux Input 82 Delay
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_1_23(175, 0) / Parameter_array_1_23(175, 5))          'Aux Input 83 Delay
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = Convert.ToDouble(Parameter_array_1_23(176, 0) / Parameter_array_1_23(176, 5))          'Aux Input 84 Delay
            ' Row 186 takes array row 177 through code 168. The same code is used again for the
            ' alternating rows 194 to 208 below.
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_1_23(177, 0), 168)                                'Vector Sign

            ' This row is derived as (raw + 1) × 2 instead of using the column-5 divisor, and the
            ' result is stored as text. A raw 0 gives "2" and a raw 4 gives "10".
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = Convert.ToString((Parameter_array_1_23(178, 0) + 1) * 2)                               'Pulses per kwhour
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_1_23(179, 0), 194)                                'Power Export/Import
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = Convert.ToDouble(Parameter_array_1_23(180, 0) / Parameter_array_1_23(180, 5))          'Export Power
            ' The scaled quotient is stored through Convert.ToString, so this cell receives text
            ' formatted with the current culture rather than a Double.
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = Convert.ToString(Parameter_array_1_23(181, 0) / Parameter_array_1_23(181, 5))          'Export PF Rating
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_1_23(182, 0), 151)                                'Start/Stop on level
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_1_23(183, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_1_23(184, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_1_23(185, 0), 168)
            ' Rows 194 to 209 alternate a code-168 row with a scaled value, covering array rows
            ' 185 to 200 in eight pairs.
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = Convert.ToDouble(Parameter_array_1_23(186, 0) / Parameter_array_1_23(186, 5))          'Start power
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_1_23(187, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_1_23(188, 0) / Parameter_array_1_23(188, 5))          'Start power
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = GetStringFromInteger(Parameter_array_1_23(189, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_1_23(190, 0) / Parameter_array_1_23(190, 5))          'Start power
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = GetStringFromInteger(Parameter_array_1_23(191, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_1_23(192, 0) / Parameter_array_1_23(192, 5))          'Start power
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = GetStringFromInteger(Parameter_array_1_23(193, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_1_23(194, 0) / Parameter_array_1_23(194, 5))          'Start power
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = GetStringFromInteger(Parameter_array_1_23(195, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_1_23(196, 0) / Parameter_array_1_23(196, 5))          'Start power
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = GetStringFromInteger(Parameter_array_1_23(197, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_1_23(198, 0) / Parameter_array_1_23(198, 5))          'Start power
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = GetStringFromInteger(Parameter_array_1_23(199, 0), 168)
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_1_23(200, 0) / Parameter_array_1_23(200, 5))          'Start power
            ' Rows 210, 212 and 213 are written before row 211 (two lines down). Each statement
            ' writes its own cell, so this order changes nothing. The offset is still 9: row 210
            ' reads array row 201, and row 213 reads array row 204.
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_1_23(201, 0) / Parameter_array_1_23(201, 5))        'Start time
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_1_23(203, 0) / Parameter_array_1_23(203, 5))        'Stop power
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_1_23(204, 0) / Parameter_array_1_23(204, 5))        'Stop time
            ' Row 211 takes array row 202 through code 154. Row 217 below uses the same code for
            ' array row 208.
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = GetStringFromInteger(Parameter_array_1_23(202, 0), 154)                                'Start/Stopping type
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_1_23(205, 0) / Parameter_array_1_23(205, 5))        'Load Capacity
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_1_23(206, 0), 169)                                'Frequency Prequalification
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = Convert.ToDouble(Parameter_array_1_23(207, 0) / Parameter_array_1_23(207, 5))          'Frequency Control Band
            ' Rows 218 and 219 read array rows 209 and 210 before row 217 reads array row 208,
            ' again at offset 9.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_1_23(209, 0) / Parameter_array_1_23(209, 5))        'Load Ramp 2
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToDouble(Parameter_array_1_23(210, 0) / Parameter_array_1_23(210, 5))        'Load Ramp 2
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_1_23(208, 0), 154)                              'Load Ramp

            ' From here through row 303 the mapping stays table row n ← array row n − 9. For
            ' example, row 220 reads array row 211.
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_1_23(211, 0), 157)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = Convert.ToDouble(Parameter_array_1_23(212, 0) / Parameter_array_1_23(212, 5))          'Voltage ramp1
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = Convert.ToDouble(Parameter_array_1_23(213, 0) / Parameter_array_1_23(213, 5))          'Voltage ramp 2
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = GetStringFromInteger(Parameter_array_1_23(214, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToDouble(Parameter_array_1_23(215, 0) / Parameter_array_1_23(215, 5))          'Loss Relay Restart Delay
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_1_23(216, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = GetStringFromInteger(Parameter_array_1_23(217, 0), 194)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_1_23(218, 0), 151)                                     'External Force Parallal ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = GetStringFromInteger(Parameter_array_1_23(219, 0), 156)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_1_23(220, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_1_23(221, 0) / Parameter_array_1_23(221, 5))    'External PF
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = Convert.ToDouble(Parameter_array_1_23(222, 0) / Parameter_array_1_23(222, 5))
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = GetStringFromInteger(Parameter_array_1_23(223, 0), 151)                                         'Voltage Input Slop ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = Convert.ToDouble(Parameter_array_1_23(224, 0) / Parameter_array_1_23(224, 5))            'Voltage Input Slop V1
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_1_23(225, 0) / Parameter_array_1_23(225, 5))            'Voltage Input Slop V2
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(Parameter_array_1_23(226, 0), 151)                                       'Animation Power ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_1_23(227, 0) / Parameter_array_1_23(227, 5))
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = Convert.ToDouble(Parameter_array_1_23(228, 0) / Parameter_array_1_23(228, 5))
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = GetStringFromInteger(Parameter_array_1_23(229, 0), 151)                                        'Power Input Slop ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = Convert.ToDouble(Parameter_array_1_23(230, 0) / Parameter_array_1_23(230, 5))
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_1_23(231, 0) / Parameter_array_1_23(231, 5))
            ' This raw value goes in as text with no divisor applied, so a raw 12 is stored as
            ' "12".
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToString(Parameter_array_1_23(232, 0))                                                 'CO2 Rate
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_1_23(233, 0), 151)                                        'CO2 Negative ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_1_23(234, 0) / Parameter_array_1_23(234, 5))                 'CO2 Upper Alarm
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = GetStringFromInteger(Parameter_array_1_23(235, 0), 151)                                        'CO2 upper ON/OFF
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_1_23(236, 0), 151)                                        'CO2 Upper Pre Alarm
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = GetStringFromInteger(Parameter_array_1_23(237, 0), 151)                                        'CO2 Lower Pre Alarm
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = Convert.ToDouble(Parameter_array_1_23(238, 0) / Parameter_array_1_23(238, 5))                 'Power Loss Setpoint
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_1_23(239, 0) / Parameter_array_1_23(239, 5))
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_1_23(240, 0) / Parameter_array_1_23(240, 5))
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(Parameter_array_1_23(241, 0), 151)
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_1_23(242, 0) / Parameter_array_1_23(242, 5))
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = GetStringFromInteger(Parameter_array_1_23(243, 0), 175)
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = Convert.ToDouble(Parameter_array_1_23(244, 0) / Parameter_array_1_23(244, 5))
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = GetStringFromInteger(Parameter_array_1_23(245, 0), 151)

            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = Convert.ToDouble(Parameter_array_1_23(246, 0) / Parameter_array_1_23(246, 5))
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = Convert.ToDouble(Parameter_array_1_23(247, 0) / Parameter_array_1_23(247, 5))
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = Convert.ToDouble(Parameter_array_1_23(248, 0) / Parameter_array_1_23(248, 5))
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = Convert.ToDouble(Parameter_array_1_23(249, 0) / Parameter_array_1_23(249, 5))
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = Convert.ToDouble(Parameter_array_1_23(250, 0) / Parameter_array_1_23(250, 5))
            ' Rows 255 to 259 read array rows 246 to 250 as scaled values. Row 260 then renders
            ' array row 251 through code 157.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = GetStringFromInteger(Parameter_array_1_23(251, 0), 157)                               'Start On Ramp 1

            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_1_23(252, 0) / Parameter_array_1_23(252, 5))
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = Convert.ToDouble(Parameter_array_1_23(253, 0) / Parameter_array_1_23(253, 5))
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = GetStringFromInteger(Parameter_array_1_23(254, 0), 157)                               'Close On Ramp 1

            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_1_23(255, 0) / Parameter_array_1_23(255, 5))
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = Convert.ToDouble(Parameter_array_1_23(256, 0) / Parameter_array_1_23(256, 5))
            ' The rows from 266 to 276 mix codes 153, 151 and 155 with scaled values. Each code is
            ' paired with the array row at offset 9.
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = GetStringFromInteger(Parameter_array_1_23(257, 0), 153)                               'Start On Ramp 2
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_1_23(258, 0) / Parameter_array_1_23(258, 5))
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = Convert.ToDouble(Parameter_array_1_23(259, 0) / Parameter_array_1_23(259, 5))
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_1_23(260, 0) / Parameter_array_1_23(260, 5))
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = GetStringFromInteger(Parameter_array_1_23(261, 0), 151)                               'Start On Ramp 2
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToDouble(Parameter_array_1_23(262, 0) / Parameter_array_1_23(262, 5))
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(Parameter_array_1_23(263, 0), 155)                              'Start On Ramp 3
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_1_23(264, 0) / Parameter_array_1_23(264, 5))
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = Convert.ToDouble(Parameter_array_1_23(265, 0) / Parameter_array_1_23(265, 5))        'Start On Ramp 3 Min
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = Convert.ToDouble(Parameter_array_1_23(266, 0) / Parameter_array_1_23(266, 5))        'Start On Ramp 3 Max
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = Convert.ToDouble(Parameter_array_1_23(267, 0) / Parameter_array_1_23(267, 5))        'Start On Ramp 3 Time
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = GetStringFromInteger(Parameter_array_1_23(268, 0), 201)                              'Secondary Service time format
            ' Rows 278, 280 to 284, 286 and 287 copy the raw value as a Double with no column-5
            ' divisor, so a raw 1200 stays 1200.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_1_23(269, 0))                                       'Secondary Service time hours
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = GetStringFromInteger(Parameter_array_1_23(270, 0), 171)                              'Secondary Service time days
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = Convert.ToDouble(Parameter_array_1_23(271, 0))                                       'Working Hours
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_1_23(272, 0))                                       'KWHours
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = Convert.ToDouble(Parameter_array_1_23(273, 0))                                       'Service Timer Counter
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_1_23(274, 0))                                       'Nominal Power Factor Counter
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_1_23(275, 0))                                       'Factory Reset Counter
            ' Row 285 renders array row 276 through code 202. Rows 286 and 287 after it are copied
            ' unscaled.
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = GetStringFromInteger(Parameter_array_1_23(276, 0), 202)                             'Operation Mode A
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_1_23(277, 0))                                       'Operation Mode A Counter
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_1_23(278, 0))                                       'Operation Mode B Counter
            ' Rows 288 to 294 return to raw ÷ divisor for array rows 279 to 285.
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = Convert.ToDouble(Parameter_array_1_23(279, 0) / Parameter_array_1_23(279, 5))        'RPF Power Factor External Value Lower
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_1_23(280, 0) / Parameter_array_1_23(280, 5))        'RPF Power Factor External Value Upper
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_1_23(281, 0) / Parameter_array_1_23(281, 5))
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = Convert.ToDouble(Parameter_array_1_23(282, 0) / Parameter_array_1_23(282, 5))
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_1_23(283, 0) / Parameter_array_1_23(283, 5))
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_1_23(284, 0) / Parameter_array_1_23(284, 5))
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = Convert.ToDouble(Parameter_array_1_23(285, 0) / Parameter_array_1_23(285, 5))
            ' Row 295 is the one unscaled value between scaled runs. Rows 296 to 302 then divide
            ' array rows 287 to 293 by their divisors.
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_1_23(286, 0))                                       'Reverse Protection Delay on Start
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_1_23(287, 0) / Parameter_array_1_23(287, 5))
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_1_23(288, 0) / Parameter_array_1_23(288, 5))
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_1_23(289, 0) / Parameter_array_1_23(289, 5))
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = Convert.ToDouble(Parameter_array_1_23(290, 0) / Parameter_array_1_23(290, 5))
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(Parameter_array_1_23(291, 0) / Parameter_array_1_23(291, 5))
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = Convert.ToDouble(Parameter_array_1_23(292, 0) / Parameter_array_1_23(292, 5))
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(Parameter_array_1_23(293, 0) / Parameter_array_1_23(293, 5))
            ' This is the highest row and array index used: row 303 takes array row 294 as a raw
            ' Double. This write sets the minimum sizes of both the table and the array.
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_1_23(294, 0))

            ' The skipped name rows are filled last, from Aux_Inputs_Strings rather than the
            ' array. Indices 0 to 4 go to rows 29, 35, 41, 47 and 53, which are the rows left open
            ' after each function row.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            ' The last three indices do not follow row order: index 5 goes to row 127, index 6 to
            ' row 60 and index 7 to row 92. Reordering these lines is harmless, but changing an
            ' index moves a name to a different block.
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = myDefinitions.Aux_Inputs_Strings(7)

            ' Row 0 is written only here, from Aux_Inputs_Strings(8). None of the array-driven
            ' statements touch it.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)

            ' The grid is bound only after every cell is set, so it first shows the completed
            ' table. If an earlier statement throws, control skips this line and the grid keeps
            ' whatever source it had before.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
        Catch ex As Exception
            ' Any exception ends up here, whether from a row or array index out of range, a failed
            ' conversion or a failed comparison. The exception is discarded and the caller only
            ' sees False. Cells written before the failure, and the new table name, are not rolled
            ' back.
            Return (False)
        End Try
        ' This is reached only when every statement in the Try block completed, including the grid
        ' binding.
        Return (True)
    End Function

End Module
