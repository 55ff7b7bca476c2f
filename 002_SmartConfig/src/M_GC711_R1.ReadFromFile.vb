' Fills the GC711 R1 parameter table from the loaded string dataset by reading column 3 of rows in
' frmMain.DataSet_string.Tables(0) into column 0 of Parameter_array_GC711_R1. Each value is either
' handed to GetIntegerFromString with a per-field numeric code, or multiplied by the scale factor
' already held in column 5 of the same parameter row. Column 5 must be filled before this runs,
' because nothing here writes it. After the numeric fields, column 0 is copied into column 1, then
' twelve characters of one text row are stored as character codes and nine label rows are centred
' into fixed-width Aux_Inputs_Strings entries.
Partial Module M_GC711_R1
    ''' <summary>
    ''' Returns True only when every read, conversion and label placement succeeds. Outside the
    ''' loops, each parameter index takes the table row at index plus an offset, and that offset
    ''' rises by one after every row used as a label or text instead of a number. For example, 31
    ''' reads row 38 at offset 7, and 33 reads row 41 at offset 8 because row 40 is a label. Keep
    ''' this offset in step when inserting rows.
    ''' </summary>
    Function ReadFromFile_GC711_R1() As Boolean

        ' The single Try catches every failure and turns it into False. This includes a missing
        ' row, a null or non-numeric cell, a UInt16 overflow, a text row shorter than twelve
        ' characters, or a label that does not fit its slot. Entries written before the failure
        ' keep their new values, so the array can be left partly updated.
        Try

            '##############################################################################################################
            'RATED VALUES
            '##############################################################################################################

            Parameter_array_GC711_R1(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1)(3), 193) 'Rated AC nom. value 1 [V]
            ' Row 2 goes to index 1 and row 3 to index 2. Index 3 and row 4 are skipped here, so
            ' index 3 keeps whatever the array held before.
            Parameter_array_GC711_R1(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2)(3), 151) 'Rated frequency [Hz]
            Parameter_array_GC711_R1(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3)(3), 151) 'Rated volt. mains 1
            ' 09 P power factor cos_phi
            ' 09 P cos_phi
            Parameter_array_GC711_R1(4, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6)(3)) * Parameter_array_GC711_R1(4, 5)) 'Counterclockwise rotating field
            ' 10 P
            Parameter_array_GC711_R1(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7)(3), 151) 'Synchronizing +/- angle [deg]

            '##############################################################################################################
            'ENGINE
            '##############################################################################################################

            For k As Integer = 0 To 4
                ' Five blocks, k = 0 to 4, each spanning six table rows but only five parameter
                ' slots. Row 9 + 6k is not read here because it is the label later centred into
                ' Aux_Inputs_Strings(k). For k = 2 this reads rows 20, 23, 24 and 25 into indexes
                ' 16, 17, 18 and 19.
                Parameter_array_GC711_R1((6 + 5 * k), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8 + 6 * k)(3), 53) 'L # Reaction type 
                ' NumberOfAuxiliaryStings is used as a base for a table row, here and in the VALUE
                ' line. It is also the centre column for the labels placed at the end of the
                ' method. Changing it moves all three at once.
                Parameter_array_GC711_R1((7 + 5 * k), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings + 6 * k)(3), 166) 'L # Condition / Setpoint
                Parameter_array_GC711_R1((8 + 5 * k), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11 + 6 * k)(3), 158) 'L # Delay time        
                Parameter_array_GC711_R1((9 + 5 * k), 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12 + 6 * k)(3), 55) 'L # Relay action
                ' The VALUE entry stores the raw cell times the column-5 factor of the same index,
                ' with no GetIntegerFromString call and no UInt16 conversion. Its parameter index,
                ' NumberOfAuxiliaryStings + 5k, advances by five per block like the other four.
                Parameter_array_GC711_R1((NumberOfAuxiliaryStings + 5 * k), 0) = (frmMain.DataSet_string.Tables(0).Rows(13 + 6 * k)(3) * Parameter_array_GC711_R1(NumberOfAuxiliaryStings + 5 * k, 5)) ' VALUE
            Next
            'Engine switched off via
            Parameter_array_GC711_R1(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(106)(3), 56) 'Engine switched off via
            'R1 MOP STOP
            Parameter_array_GC711_R1(98, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(107)(3), 53) 'Reaction type
            ' Row 108 is skipped because it holds the label centred into Aux_Inputs_Strings(5).
            ' That skip raises the row offset from 9 to 10 for every index from 99 on.
            Parameter_array_GC711_R1(99, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(109)(3), 166) 'Condition / Setpoint
            Parameter_array_GC711_R1(100, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(110)(3), 158) 'Delay time
            Parameter_array_GC711_R1(101, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(111)(3), 55) 'Relay action
            ' The VALUE is scaled by index 102's own column-5 factor, the same rule as the loop's
            ' VALUE entries.
            Parameter_array_GC711_R1(102, 0) = (frmMain.DataSet_string.Tables(0).Rows(112)(3) * Parameter_array_GC711_R1(102, 5)) 'VALUE 
            'R2 MOP Start
            Parameter_array_GC711_R1(31, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(38)(3), 57) 'Engine switched off via
            ' This block fills indexes 31 to 36, before the MOP STOP block in the array, although
            ' it is read later. Row 40 is skipped as the label for Aux_Inputs_Strings(6).
            Parameter_array_GC711_R1(32, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(39)(3), 53) 'Reaction type
            Parameter_array_GC711_R1(33, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(41)(3), 166) 'Condition / Setpoint
            Parameter_array_GC711_R1(34, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(42)(3), 158) 'Delay time
            Parameter_array_GC711_R1(35, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(43)(3), 55) 'Relay action
            ' Index 36 ends this block. Index 37 continues from row 45 below, after the stopping
            ' sequence, with the same offset of 8.
            Parameter_array_GC711_R1(36, 0) = (frmMain.DataSet_string.Tables(0).Rows(44)(3) * Parameter_array_GC711_R1(36, 5)) 'VALUE
            'Stopping sequence
            Parameter_array_GC711_R1(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(70)(3), 58) 'Engine switched off via
            ' Indexes 62 to 67 come from rows 70 to 76. Row 72 is skipped as the label for
            ' Aux_Inputs_Strings(7).
            Parameter_array_GC711_R1(63, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71)(3), 53) 'Reaction type
            Parameter_array_GC711_R1(64, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73)(3), 166) 'Condition / Setpoint
            Parameter_array_GC711_R1(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74)(3), 158) 'Delay time
            Parameter_array_GC711_R1(66, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(75)(3), 55) 'Relay action
            Parameter_array_GC711_R1(67, 0) = (frmMain.DataSet_string.Tables(0).Rows(76)(3) * Parameter_array_GC711_R1(67, 5)) 'VALUE

            ' Indexes 37 to 41 fill the gap between the R2 block (31 to 36) and the range 42 to
            ' 61, which the synchronizing loop writes from rows 50 to 69.
            Parameter_array_GC711_R1(37, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(45)(3), 151) ' -20 s.
            Parameter_array_GC711_R1(38, 0) = (frmMain.DataSet_string.Tables(0).Rows(46)(3) * Parameter_array_GC711_R1(38, 5)) ' -6000 1/min
            Parameter_array_GC711_R1(39, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(47)(3), 151) ' -20 s.
            Parameter_array_GC711_R1(40, 0) = (frmMain.DataSet_string.Tables(0).Rows(48)(3) * Parameter_array_GC711_R1(40, 5)) '-37.2%
            ' Code 158 is the one used for every delay-time field in the method.
            Parameter_array_GC711_R1(41, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(49)(3), 158) ' 002:36.0 s

            ' Indexes 68 to 76 read rows 77 to 85 at a constant offset of 9. The range 77 to 96
            ' that follows is written by the synchronizing loop from rows 86 to 105.
            Parameter_array_GC711_R1(68, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(77)(3), 151) ' -20 s.
            Parameter_array_GC711_R1(69, 0) = (frmMain.DataSet_string.Tables(0).Rows(78)(3) * Parameter_array_GC711_R1(69, 5)) ' -200 1/min
            Parameter_array_GC711_R1(70, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(79)(3), 151) ' -20 s.
            Parameter_array_GC711_R1(71, 0) = (frmMain.DataSet_string.Tables(0).Rows(80)(3) * Parameter_array_GC711_R1(71, 5)) '-200 1/min
            ' Here and in similar lines the raw cell times the column-5 factor is stored directly.
            ' Whether it is rounded or narrowed depends on the element type of
            ' Parameter_array_GC711_R1.
            Parameter_array_GC711_R1(72, 0) = (frmMain.DataSet_string.Tables(0).Rows(81)(3) * Parameter_array_GC711_R1(72, 5)) ' 65 C
            Parameter_array_GC711_R1(73, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82)(3), 151) ' -20 s.
            Parameter_array_GC711_R1(74, 0) = (frmMain.DataSet_string.Tables(0).Rows(83)(3) * Parameter_array_GC711_R1(74, 5)) '  -1.0 C
            Parameter_array_GC711_R1(75, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84)(3), 158) ' 002:36.0 s
            ' Code 204 appears only on this field.
            Parameter_array_GC711_R1(76, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85)(3), 204) ' Use DI46 for stopping

            '##############################################################################################################
            'APPLICATION
            '##############################################################################################################
            'Start
            Parameter_array_GC711_R1(103, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(113)(3), 151) '-40 s.
            ' Indexes 103 to 107 read rows 113 to 117, with the offset of 10 set by the skipped
            ' row 108.
            Parameter_array_GC711_R1(104, 0) = (frmMain.DataSet_string.Tables(0).Rows(114)(3) * Parameter_array_GC711_R1(104, 5)) '2.0 Hz/50 Hz
            Parameter_array_GC711_R1(105, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(115)(3), 151) '-40 s.
            Parameter_array_GC711_R1(106, 0) = (frmMain.DataSet_string.Tables(0).Rows(116)(3) * Parameter_array_GC711_R1(106, 5)) '0 %/min
            Parameter_array_GC711_R1(107, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(117)(3), 158) ' 002:36.0 s

            'Minimum/Maximum nominal power
            For k As Integer = 0 To 5
                ' Six pairs, k = 0 to 5. Minimums go to the odd indexes 159 to 169 and maximums to
                ' the even indexes 160 to 170, from rows 170 to 181. The first pair reads rows 170
                ' and 171 into indexes 159 and 160.
                Parameter_array_GC711_R1(159 + 2 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(170 + 2 * k)(3), 115) 'Minimum nominal power x [%]
                Parameter_array_GC711_R1(160 + 2 * k, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(171 + 2 * k)(3), 167) 'Maximum nominal power x [%]
            Next

            'SYNCHRONIZING
            For k As Integer = 0 To 9
                ' Each pass writes one pair in each of three interleaved ranges. These are 108 to
                ' 127 from rows 118 to 137, 42 to 61 from rows 50 to 69, and 77 to 96 from rows 86
                ' to 105. Every value goes through Double, then its column-5 factor, then UInt16
                ' rounding.
                Parameter_array_GC711_R1(108 + 2 * k, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(118 + 2 * k)(3)) * Parameter_array_GC711_R1(108 + 2 * k, 5)) 'Breaker close pulse length x [ms]
                Parameter_array_GC711_R1(109 + 2 * k, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(119 + 2 * k)(3)) * Parameter_array_GC711_R1(109 + 2 * k, 5)) 'Breaker delay
                ' For k = 9 this writes indexes 60 and 61 from rows 68 and 69. That closes the gap
                ' up to index 62, where the stopping sequence starts.
                Parameter_array_GC711_R1(42 + 2 * k, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(50 + 2 * k)(3)) * Parameter_array_GC711_R1(42 + 2 * k, 5)) 'Voltage tolerance 1 L-L 1 x
                Parameter_array_GC711_R1(43 + 2 * k, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(51 + 2 * k)(3)) * Parameter_array_GC711_R1(43 + 2 * k, 5)) 'Reconnection delay 1
                ' For k = 0 this writes indexes 77 and 78 from rows 86 and 87. That is right after
                ' index 76, which came from row 85.
                Parameter_array_GC711_R1(77 + 2 * k, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(86 + 2 * k)(3)) * Parameter_array_GC711_R1(77 + 2 * k, 5)) 'Breaker close pulse length x [ms]
                Parameter_array_GC711_R1(78 + 2 * k, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + 2 * k)(3)) * Parameter_array_GC711_R1(78 + 2 * k, 5)) 'Breaker delay x [ms]
            Next


            ' The choice reads index 128, which none of the writes above touch because the
            ' synchronizing loop stops at 127. The branch therefore depends on the value the array
            ' held before this call. Values 2 or 3 read the twenty entries from the table. Any
            ' other value fills them with fixed numbers.
            If Parameter_array_GC711_R1(128, 0) = 2 Or Parameter_array_GC711_R1(128, 0) = 3 Then
                'VDR
                For k As Integer = 0 To 9
                    ' The odd indexes 139 to 157 use a fixed factor of 10.0 instead of column 5,
                    ' so "3.0" becomes 30. The even indexes 140 to 158 use their own column-5
                    ' factor and read rows 151 to 169.
                    Parameter_array_GC711_R1(139 + 2 * k, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(150 + 2 * k)(3)) * 10.0) ' 3.0% /in 0.1s                            
                    Parameter_array_GC711_R1(140 + 2 * k, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(151 + 2 * k)(3)) * Parameter_array_GC711_R1(140 + 2 * k, 5)) '3.0% of Un
                Next
            Else
                'kVAR
                For k As Integer = 0 To 9
                    ' In this branch table rows 150 to 169 are ignored. Every odd index from 139
                    ' to 157 gets 4 and every even index from 140 to 158 gets 40.
                    Parameter_array_GC711_R1(139 + 2 * k, 0) = 4
                    Parameter_array_GC711_R1(140 + 2 * k, 0) = 40
                Next
            End If


            ' Indexes 171 to 268 read rows 182 to 279 at a constant offset of 11. Two index and
            ' row pairs are skipped on the way: 221 with row 232, and 250 with row 261.
            Parameter_array_GC711_R1(171, 0) = (frmMain.DataSet_string.Tables(0).Rows(182)(3) * Parameter_array_GC711_R1(171, 5)) '6300 V
            Parameter_array_GC711_R1(172, 0) = (frmMain.DataSet_string.Tables(0).Rows(183)(3) * Parameter_array_GC711_R1(172, 5)) ' 65 Hz
            Parameter_array_GC711_R1(173, 0) = (frmMain.DataSet_string.Tables(0).Rows(184)(3) * Parameter_array_GC711_R1(173, 5)) ' 640 kvar
            Parameter_array_GC711_R1(174, 0) = (frmMain.DataSet_string.Tables(0).Rows(185)(3) * Parameter_array_GC711_R1(174, 5)) ' 30 kW
            Parameter_array_GC711_R1(175, 0) = (frmMain.DataSet_string.Tables(0).Rows(186)(3) * Parameter_array_GC711_R1(175, 5)) ' 31 kV
            Parameter_array_GC711_R1(176, 0) = (frmMain.DataSet_string.Tables(0).Rows(187)(3) * Parameter_array_GC711_R1(176, 5)) '  2.5 Mvar
            Parameter_array_GC711_R1(177, 0) = (frmMain.DataSet_string.Tables(0).Rows(188)(3) * Parameter_array_GC711_R1(177, 5)) ' 543 kW
            Parameter_array_GC711_R1(178, 0) = (frmMain.DataSet_string.Tables(0).Rows(189)(3) * Parameter_array_GC711_R1(178, 5)) ' 610 A
            Parameter_array_GC711_R1(179, 0) = (frmMain.DataSet_string.Tables(0).Rows(190)(3) * Parameter_array_GC711_R1(179, 5)) '   0.82
            Parameter_array_GC711_R1(180, 0) = (frmMain.DataSet_string.Tables(0).Rows(191)(3) * Parameter_array_GC711_R1(180, 5)) ' 3.4 mA
            Parameter_array_GC711_R1(181, 0) = (frmMain.DataSet_string.Tables(0).Rows(192)(3) * Parameter_array_GC711_R1(181, 5)) '2500 kvar
            Parameter_array_GC711_R1(182, 0) = (frmMain.DataSet_string.Tables(0).Rows(193)(3) * Parameter_array_GC711_R1(182, 5)) '800 kW
            Parameter_array_GC711_R1(183, 0) = (frmMain.DataSet_string.Tables(0).Rows(194)(3) * Parameter_array_GC711_R1(183, 5)) ' 2000 kVA
            Parameter_array_GC711_R1(184, 0) = (frmMain.DataSet_string.Tables(0).Rows(195)(3) * Parameter_array_GC711_R1(184, 5)) ' 6000 kVA

            'LOAD TAKE OVER
            Parameter_array_GC711_R1(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196)(3), 168) ' -4.0 f/fn
            ' Code 172 appears only on this field. Code 168 is shared by the alternating f/fn
            ' fields below.
            Parameter_array_GC711_R1(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197)(3), 172) ' -4.0 U/Un
            ' Code 194 appears only on this field.
            Parameter_array_GC711_R1(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198)(3), 194) ' 5.0 % of Un/s
            Parameter_array_GC711_R1(188, 0) = (frmMain.DataSet_string.Tables(0).Rows(199)(3) * Parameter_array_GC711_R1(188, 5)) ' 40 %/s
            Parameter_array_GC711_R1(189, 0) = (frmMain.DataSet_string.Tables(0).Rows(200)(3) * Parameter_array_GC711_R1(189, 5)) ' 30 %
            Parameter_array_GC711_R1(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201)(3), 151) ' -25 %
            Parameter_array_GC711_R1(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202)(3), 158) ' 001:35.0 s
            ' From 192 to 207 the fields alternate. Even indexes use GetIntegerFromString with
            ' code 168. Odd indexes use the raw cell times the column-5 factor.
            Parameter_array_GC711_R1(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203)(3), 168) ' -1.0 f/fn
            Parameter_array_GC711_R1(193, 0) = (frmMain.DataSet_string.Tables(0).Rows(204)(3) * Parameter_array_GC711_R1(193, 5)) ' -3.0 U/Un
            Parameter_array_GC711_R1(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205)(3), 168) ' -0.2 f/fn
            Parameter_array_GC711_R1(195, 0) = (frmMain.DataSet_string.Tables(0).Rows(206)(3) * Parameter_array_GC711_R1(195, 5)) ' -0.2 U/Un
            Parameter_array_GC711_R1(196, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207)(3), 168) ' -1.0 f/fn
            Parameter_array_GC711_R1(197, 0) = (frmMain.DataSet_string.Tables(0).Rows(208)(3) * Parameter_array_GC711_R1(197, 5)) ' -1.0 U/Un
            Parameter_array_GC711_R1(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209)(3), 168) ' -1.0 f/fn
            Parameter_array_GC711_R1(199, 0) = (frmMain.DataSet_string.Tables(0).Rows(210)(3) * Parameter_array_GC711_R1(199, 5)) ' -1.0 U/Un
            Parameter_array_GC711_R1(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211)(3), 168) ' -1.0 f/fn
            Parameter_array_GC711_R1(201, 0) = (frmMain.DataSet_string.Tables(0).Rows(212)(3) * Parameter_array_GC711_R1(201, 5)) ' -1.0 U/Un
            Parameter_array_GC711_R1(202, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(213)(3), 168) ' -1.0 f/fn
            Parameter_array_GC711_R1(203, 0) = (frmMain.DataSet_string.Tables(0).Rows(214)(3) * Parameter_array_GC711_R1(203, 5)) ' -1.0 U/Un
            Parameter_array_GC711_R1(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215)(3), 168) ' -1.0 f/fn
            Parameter_array_GC711_R1(205, 0) = (frmMain.DataSet_string.Tables(0).Rows(216)(3) * Parameter_array_GC711_R1(205, 5)) ' -1.0 U/Un
            Parameter_array_GC711_R1(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217)(3), 168) ' -1.0 f/fn
            Parameter_array_GC711_R1(207, 0) = (frmMain.DataSet_string.Tables(0).Rows(218)(3) * Parameter_array_GC711_R1(207, 5)) ' -1.0 U/Un
            ' This cell is stored without a column-5 factor, unlike its neighbours.
            Parameter_array_GC711_R1(208, 0) = (frmMain.DataSet_string.Tables(0).Rows(219)(3)) ' 26 %
            Parameter_array_GC711_R1(209, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220)(3), 151) ' -10 s
            'LOAD SHARING
            Parameter_array_GC711_R1(210, 0) = (frmMain.DataSet_string.Tables(0).Rows(221)(3) * Parameter_array_GC711_R1(210, 5)) ' 30 %
            Parameter_array_GC711_R1(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222)(3), 151) ' -10 s
            Parameter_array_GC711_R1(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223)(3), 151) ' -10 s
            Parameter_array_GC711_R1(213, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224)(3), 151) ' -10 s
            Parameter_array_GC711_R1(214, 0) = (frmMain.DataSet_string.Tables(0).Rows(225)(3) * Parameter_array_GC711_R1(214, 5)) ' 2.0 %
            Parameter_array_GC711_R1(215, 0) = (frmMain.DataSet_string.Tables(0).Rows(226)(3) * Parameter_array_GC711_R1(215, 5)) ' 2.0 %
            Parameter_array_GC711_R1(216, 0) = (frmMain.DataSet_string.Tables(0).Rows(227)(3) * Parameter_array_GC711_R1(216, 5)) ' 1.0 s
            'LOAD DEPENDENT START/STOP
            Parameter_array_GC711_R1(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228)(3), 151) ' -20 %
            Parameter_array_GC711_R1(218, 0) = (frmMain.DataSet_string.Tables(0).Rows(229)(3) * Parameter_array_GC711_R1(218, 5)) ' 5.0 s
            ' Code 174 appears only on this field.
            Parameter_array_GC711_R1(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230)(3), 174) ' -2 = Disable start by LDSS max
            Parameter_array_GC711_R1(220, 0) = (frmMain.DataSet_string.Tables(0).Rows(231)(3) * Parameter_array_GC711_R1(220, 5)) '   4
            ' Index 221 and row 232 are not read, so index 221 keeps its previous value and is
            ' later copied into column 1 unchanged.
            Parameter_array_GC711_R1(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233)(3), 151) ' -10 s
            Parameter_array_GC711_R1(223, 0) = (frmMain.DataSet_string.Tables(0).Rows(234)(3) * Parameter_array_GC711_R1(223, 5)) '  4
            Parameter_array_GC711_R1(224, 0) = (frmMain.DataSet_string.Tables(0).Rows(235)(3) * Parameter_array_GC711_R1(224, 5)) '  2.0 s
            Parameter_array_GC711_R1(225, 0) = (frmMain.DataSet_string.Tables(0).Rows(236)(3) * Parameter_array_GC711_R1(225, 5)) '  2
            Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236)(3) * Parameter_array_GC711_R1(225, 5))
            Parameter_array_GC711_R1(226, 0) = (frmMain.DataSet_string.Tables(0).Rows(237)(3) * Parameter_array_GC711_R1(226, 5)) '  6 Fixed Maximum Load Limited
            Parameter_array_GC711_R1(227, 0) = (frmMain.DataSet_string.Tables(0).Rows(238)(3) * Parameter_array_GC711_R1(227, 5)) '   0
            'Equal running timers        
            Parameter_array_GC711_R1(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239)(3), 158) ' 002:36.0 s   
            Parameter_array_GC711_R1(229, 0) = (frmMain.DataSet_string.Tables(0).Rows(240)(3) * Parameter_array_GC711_R1(229, 5)) '   3.00.0 %
            Parameter_array_GC711_R1(230, 0) = (frmMain.DataSet_string.Tables(0).Rows(241)(3) * Parameter_array_GC711_R1(230, 5)) '   5 h
            Parameter_array_GC711_R1(231, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242)(3), 158) ' 002:36.0 s
            Parameter_array_GC711_R1(232, 0) = (frmMain.DataSet_string.Tables(0).Rows(243)(3) * Parameter_array_GC711_R1(232, 5)) '   5 h
            Parameter_array_GC711_R1(233, 0) = (frmMain.DataSet_string.Tables(0).Rows(244)(3) * Parameter_array_GC711_R1(233, 5)) ' Load independent
            'Minimum running single mode      
            Parameter_array_GC711_R1(234, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245)(3), 158) '  002:36.0 s 
            Parameter_array_GC711_R1(235, 0) = (frmMain.DataSet_string.Tables(0).Rows(246)(3) * Parameter_array_GC711_R1(235, 5)) '  5 h
            Parameter_array_GC711_R1(236, 0) = (frmMain.DataSet_string.Tables(0).Rows(247)(3) * Parameter_array_GC711_R1(236, 5)) '  5 h
            'MOP    
            Parameter_array_GC711_R1(237, 0) = (frmMain.DataSet_string.Tables(0).Rows(248)(3) * Parameter_array_GC711_R1(237, 5)) '  000:08.0 s
            Parameter_array_GC711_R1(238, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249)(3), 151) '  10.0 %/s
            Parameter_array_GC711_R1(239, 0) = (frmMain.DataSet_string.Tables(0).Rows(250)(3) * Parameter_array_GC711_R1(239, 5)) '  20.0 %/s
            ' Code 155 appears only on this field. Codes 201 and 171 below are also single-use.
            Parameter_array_GC711_R1(240, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251)(3), 155) ' +10.0 %/s
            Parameter_array_GC711_R1(241, 0) = (frmMain.DataSet_string.Tables(0).Rows(252)(3) * Parameter_array_GC711_R1(241, 5)) '  -50.0 % of nom.power used
            Parameter_array_GC711_R1(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253)(3), 201) '   +50.0 % of nom.power used
            Parameter_array_GC711_R1(243, 0) = (frmMain.DataSet_string.Tables(0).Rows(254)(3) * Parameter_array_GC711_R1(243, 5)) '  50.0 %
            Parameter_array_GC711_R1(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255)(3), 171) 'OFF
            'Baseload threshold start           
            Parameter_array_GC711_R1(245, 0) = (frmMain.DataSet_string.Tables(0).Rows(256)(3)) ' 000:08.0 s    
            Parameter_array_GC711_R1(246, 0) = (frmMain.DataSet_string.Tables(0).Rows(257)(3) * Parameter_array_GC711_R1(246, 5)) ' 10.0 %
            Parameter_array_GC711_R1(247, 0) = (frmMain.DataSet_string.Tables(0).Rows(258)(3) * Parameter_array_GC711_R1(247, 5)) ' 20.0 %
            'Test mode
            Parameter_array_GC711_R1(248, 0) = (frmMain.DataSet_string.Tables(0).Rows(259)(3) * Parameter_array_GC711_R1(248, 5)) '  20.0 %
            Parameter_array_GC711_R1(249, 0) = (frmMain.DataSet_string.Tables(0).Rows(260)(3) * Parameter_array_GC711_R1(249, 5)) ' 60.0 %
            ' Index 250 and row 261 are not read, so index 250 keeps its previous value. Code 202
            ' appears only on this field.
            Parameter_array_GC711_R1(251, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(262)(3), 202) '  +10.0 %
            Parameter_array_GC711_R1(252, 0) = (frmMain.DataSet_string.Tables(0).Rows(263)(3) * Parameter_array_GC711_R1(252, 5)) '   5 s
            Parameter_array_GC711_R1(253, 0) = (frmMain.DataSet_string.Tables(0).Rows(264)(3) * Parameter_array_GC711_R1(253, 5)) '  30.0 %
            Parameter_array_GC711_R1(254, 0) = (frmMain.DataSet_string.Tables(0).Rows(265)(3) * Parameter_array_GC711_R1(254, 5)) '  30.0 %
            Parameter_array_GC711_R1(255, 0) = (frmMain.DataSet_string.Tables(0).Rows(266)(3) * Parameter_array_GC711_R1(255, 5)) '  20 s
            Parameter_array_GC711_R1(256, 0) = (frmMain.DataSet_string.Tables(0).Rows(267)(3) * Parameter_array_GC711_R1(256, 5)) ' 60.0 %
            Parameter_array_GC711_R1(257, 0) = (frmMain.DataSet_string.Tables(0).Rows(268)(3) * Parameter_array_GC711_R1(257, 5)) ' 60.0 %
            'Billing and forced rating   
            Parameter_array_GC711_R1(258, 0) = (frmMain.DataSet_string.Tables(0).Rows(269)(3) * Parameter_array_GC711_R1(258, 5)) '  75.0 %
            Parameter_array_GC711_R1(259, 0) = (frmMain.DataSet_string.Tables(0).Rows(270)(3) * Parameter_array_GC711_R1(259, 5)) ' 85.0 %
            Parameter_array_GC711_R1(260, 0) = (frmMain.DataSet_string.Tables(0).Rows(271)(3) * Parameter_array_GC711_R1(260, 5)) ' 50.0 %
            Parameter_array_GC711_R1(261, 0) = (frmMain.DataSet_string.Tables(0).Rows(272)(3) * Parameter_array_GC711_R1(261, 5)) ' 60.0 %
            Parameter_array_GC711_R1(262, 0) = (frmMain.DataSet_string.Tables(0).Rows(273)(3) * Parameter_array_GC711_R1(262, 5)) ' 75.0 %
            Parameter_array_GC711_R1(263, 0) = (frmMain.DataSet_string.Tables(0).Rows(274)(3) * Parameter_array_GC711_R1(263, 5)) ' 75.0 %
            Parameter_array_GC711_R1(264, 0) = (frmMain.DataSet_string.Tables(0).Rows(275)(3) * Parameter_array_GC711_R1(264, 5)) ' 75.0 %
            Parameter_array_GC711_R1(265, 0) = (frmMain.DataSet_string.Tables(0).Rows(276)(3) * Parameter_array_GC711_R1(265, 5)) ' 75.0 %
            Parameter_array_GC711_R1(266, 0) = (frmMain.DataSet_string.Tables(0).Rows(277)(3) * Parameter_array_GC711_R1(266, 5)) ' 75.0 %
            ' The last two factor rows end at index 268 and row 279. Those are the highest numeric
            ' index and row this method reads.
            Parameter_array_GC711_R1(267, 0) = (frmMain.DataSet_string.Tables(0).Rows(278)(3) * Parameter_array_GC711_R1(267, 5)) '      1.20
            Parameter_array_GC711_R1(268, 0) = (frmMain.DataSet_string.Tables(0).Rows(279)(3) * Parameter_array_GC711_R1(268, 5)) '      0.80

            '##########################################
            'Giving the default value to the tab pages
            '##########################################

            For i As Integer = 0 To 268
                ' Column 1 receives a copy of column 0 for indexes 0 to 268. This includes the
                ' unread indexes 3, 128, 221 and 250, which carry over their earlier values. The
                ' copy runs before indexes 269 to 280 are written, so those character codes have
                ' no column-1 copy.
                Parameter_array_GC711_R1(i, 1) = Parameter_array_GC711_R1(i, 0)
            Next

            '#############################################
            'AUXILIARY INPUTS
            '#############################################
            temp_string_engine = frmMain.DataSet_string.Tables(0).Rows(5)(3).ToString
            ' Exactly twelve characters of row 5 are stored, one per index from 269 to 280. A
            ' shorter text makes ElementAt throw and the method returns False. Any characters
            ' after the twelfth are ignored.
            For i As Integer = 0 To 11
                ' AscW stores the UTF-16 code unit of each character, so "A" becomes 65.
                Parameter_array_GC711_R1(269 + i, 0) = AscW(temp_string_engine.ElementAt(i))
            Next

            For i As Integer = 0 To 9
                ' Entries 0 to 9 are reset to the same fixed-width run of spaces before any label
                ' is placed. Only entries 0 to 8 receive a label below, so entry 9 stays blank.
                Aux_Inputs_Strings(i) = "                    "
            Next

            '##################################################################################
            'DETERMINING THE POSITION OF THE INPUT STRINGS
            '##################################################################################

            Dim labelText As String
            Dim middle_ As Integer

            labelText = frmMain.DataSet_string.Tables(0).Rows(9)(3).ToString
            ' VB's "/" yields a Double that is rounded to the Integer middle_. A tie goes to the
            ' even neighbour, so a 5-character label gives 2 and a 7-character label gives 4.
            middle_ = labelText.Length / 2
            ' The start position is half the label's length before column NumberOfAuxiliaryStings,
            ' so the label is centred on that column. A 6-character label starts 3 positions
            ' before it and ends 3 after it.
            middle_ = NumberOfAuxiliaryStings - middle_
            ' Removing exactly the label's length of spaces before inserting it keeps the entry's
            ' total width unchanged. If the label is too long for the start to be non-negative, or
            ' for it to fit inside the blank entry, Remove throws and the method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(middle_, labelText.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(middle_, labelText)
            '###################################

            labelText = frmMain.DataSet_string.Tables(0).Rows(15)(3).ToString
            middle_ = labelText.Length / 2
            middle_ = NumberOfAuxiliaryStings - middle_
            ' Row 15 is the label row skipped in engine block k = 1.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(middle_, labelText.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(middle_, labelText)
            '###################################

            labelText = frmMain.DataSet_string.Tables(0).Rows(21)(3).ToString
            middle_ = labelText.Length / 2
            middle_ = NumberOfAuxiliaryStings - middle_
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(middle_, labelText.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(middle_, labelText)
            '###################################

            labelText = frmMain.DataSet_string.Tables(0).Rows(27)(3).ToString
            middle_ = labelText.Length / 2
            middle_ = NumberOfAuxiliaryStings - middle_
            ' Row 27 is the label row skipped in engine block k = 3.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(middle_, labelText.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(middle_, labelText)
            '###################################

            labelText = frmMain.DataSet_string.Tables(0).Rows(33)(3).ToString
            middle_ = labelText.Length / 2
            middle_ = NumberOfAuxiliaryStings - middle_
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(middle_, labelText.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(middle_, labelText)
            '###################################

            labelText = frmMain.DataSet_string.Tables(0).Rows(108)(3).ToString
            middle_ = labelText.Length / 2
            middle_ = NumberOfAuxiliaryStings - middle_
            ' Row 108 is the label row skipped in the MOP STOP block.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(middle_, labelText.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(middle_, labelText)
            '###################################

            labelText = frmMain.DataSet_string.Tables(0).Rows(40)(3).ToString
            middle_ = labelText.Length / 2
            middle_ = NumberOfAuxiliaryStings - middle_
            ' Row 40 is the label row skipped in the R2 MOP Start block.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(middle_, labelText.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(middle_, labelText)

            '###################################

            labelText = frmMain.DataSet_string.Tables(0).Rows(72)(3).ToString
            middle_ = labelText.Length / 2
            middle_ = NumberOfAuxiliaryStings - middle_
            ' Row 72 is the label row skipped in the stopping sequence block.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(middle_, labelText.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(middle_, labelText)
            '###################################

            labelText = frmMain.DataSet_string.Tables(0).Rows(0)(3).ToString 'Auxiliary Stop / Engine

            middle_ = labelText.Length / 2
            middle_ = NumberOfAuxiliaryStings - middle_
            ' Row 0 is the first row of the table and is otherwise unread, which is why index 0
            ' starts at row 1.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(middle_, labelText.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(middle_, labelText)

        Catch ex As Exception
            ' The exception is dropped without logging. A caller sees only False and cannot tell
            ' which row or conversion failed.
            Return False
        End Try
        ' True is reached only after every numeric field, the column-1 copy, the character codes
        ' and all nine labels are done.
        Return True

    End Function

End Module
