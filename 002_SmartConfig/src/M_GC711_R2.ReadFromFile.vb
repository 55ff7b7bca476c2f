Partial Module M_GC711_R2
    ''' <summary>
    ''' Fills Parameter_array_GC711_R2 from frmMain.DataSet_string.Tables(0). Each value comes from
    ''' column 3 of a fixed row number, so inserting, removing or reordering rows in that table
    ''' shifts every value after it into the wrong entry. Scaled entries read their factor from
    ''' column 5 of the same entry, so column 5 must already be filled before this runs. The result
    ''' goes to column 0, is then copied to column 1, and the engine name and display labels are
    ''' added last.
    ''' </summary>
    Function ReadFromFile_GC711_R2() As Boolean

        ' One Try covers the whole load with no rollback. If any step throws, entries written
        ' before it keep their new values while later ones keep their old ones, and the caller
        ' only sees False.
        Try

#Region "Set"
            ' Option texts are turned into codes by GetIntegerFromString; the second argument is
            ' passed as it stands for each setting. Rows 4 and 5 are skipped in this block: row 5
            ' is the engine name, read near the end, and entry 3 is not written by this function.
            Parameter_array_GC711_R2(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193) '"Mode"
            Parameter_array_GC711_R2(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151) '"Remote interlock"
            Parameter_array_GC711_R2(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151) ' "Remote start"
            ' Convert.ToUInt16 rounds the product to the nearest whole number, halves to even, so
            ' 2.5 gives 2 and 3.5 gives 4. A product below 0 or above 65535 throws
            ' OverflowException, so the function returns False.
            Parameter_array_GC711_R2(4, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(6).Item(3) * Parameter_array_GC711_R2(4, 5)) '"Generator CT phase rotation"             
            Parameter_array_GC711_R2(5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 151) '"Generator Droop"   : 
            For k = 0 To 4
                ' Each timer takes a block of six rows starting at row 8, stepping by 6 per timer,
                ' and its entries step by 5. Row 9 + k * 6 in each block is the timer's label,
                ' which is not read here but centred into Aux_Inputs_Strings further down.
                Parameter_array_GC711_R2(6 + k * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8 + k * 6).Item(3), 53) '"Aux. timer 1-5 duration"
                ' Both the source row here and the target entry on the next line are offset by
                ' NumberOfAuxiliaryStings, and the label centring below uses it too, so changing
                ' that constant moves all three together.
                Parameter_array_GC711_R2(7 + k * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings + k * 6).Item(3), 166) '"Aux. timer 1-5 relay function"
                Parameter_array_GC711_R2(8 + k * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11 + k * 6).Item(3), 158) '"Aux. timer 1-5 function select"
                Parameter_array_GC711_R2(9 + k * 5, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12 + k * 6).Item(3), 55) '"Aux. timer 1-5 output"
                ' CInt rounds halves to even in the same way, for example 12.5 gives 12. A product
                ' outside the Int32 range throws and ends the load with False.
                Parameter_array_GC711_R2(NumberOfAuxiliaryStings + k * 5, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(13 + k * 6).Item(3) * Parameter_array_GC711_R2(NumberOfAuxiliaryStings + k * 5, 5)) '"Aux. timer 1-5 delay"
            Next
            ' Assignments are grouped by table block, not by entry number. Entries 97 to 102 come
            ' from rows 106 to 112, and entries 31 to 36 follow from rows 38 to 44.
            Parameter_array_GC711_R2(97, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(106).Item(3), 56) '"ECO Function"
            Parameter_array_GC711_R2(98, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(107).Item(3), 53) '"Power up mode"
            Parameter_array_GC711_R2(99, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(109).Item(3), 166) '"ECO generator status change Threshold A"
            Parameter_array_GC711_R2(100, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(110).Item(3), 158) '"Allow number generators lower than 5 %"

            Parameter_array_GC711_R2(101, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(111).Item(3), 55) '"Maximum number of generators"         

            Parameter_array_GC711_R2(102, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(112).Item(3) * Parameter_array_GC711_R2(102, 5)) '"Start Threshold N+0.5"
            Parameter_array_GC711_R2(31, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(38).Item(3), 57) '"Power Management type"
            Parameter_array_GC711_R2(32, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(39).Item(3), 53) '"Power up mode"
            Parameter_array_GC711_R2(33, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(41).Item(3), 166) '"PMS start mode Threshold" 
            Parameter_array_GC711_R2(34, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(42).Item(3), 158) '"Allow number generators lower than 5 %"
            Parameter_array_GC711_R2(35, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(43).Item(3), 55) '"Maximum number of generators"
            Parameter_array_GC711_R2(36, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(44).Item(3) * Parameter_array_GC711_R2(36, 5)) '"Start Threshold N+0.5"
            Parameter_array_GC711_R2(62, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(70).Item(3), 58) '"Number of running engine"
            Parameter_array_GC711_R2(63, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(71).Item(3), 53) '"Power up mode"
            Parameter_array_GC711_R2(64, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(73).Item(3), 166) '"PMS start mode Threshold" 
            Parameter_array_GC711_R2(65, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(74).Item(3), 158) '"Allow number generators lower than 5 %"
            Parameter_array_GC711_R2(66, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(75).Item(3), 55) '"Maximum number of generators"
            Parameter_array_GC711_R2(67, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(76).Item(3) * Parameter_array_GC711_R2(67, 5)) '"Running N +1"

            Parameter_array_GC711_R2(37, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(45).Item(3), 151) '"Fail to start"  
            Parameter_array_GC711_R2(38, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(46).Item(3) * Parameter_array_GC711_R2(38, 5)) '"Load Dependent start, start delay"

            Parameter_array_GC711_R2(39, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(47).Item(3), 151) '"Generator min. load level stop"
            Parameter_array_GC711_R2(40, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(48).Item(3) * Parameter_array_GC711_R2(40, 5)) '"Generator min. load level stop-> ST Threshold"
            Parameter_array_GC711_R2(41, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(49).Item(3), 158) '"Stop mode"            

            Parameter_array_GC711_R2(68, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(77).Item(3), 151) '"Generator max. load level start"
            Parameter_array_GC711_R2(69, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(78).Item(3) * Parameter_array_GC711_R2(69, 5)) '"Generator max. load level start-> Ssta Threshold
            Parameter_array_GC711_R2(70, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(79).Item(3), 151) '"Generator min. load level stop -> FSF "
            Parameter_array_GC711_R2(71, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(80).Item(3) * Parameter_array_GC711_R2(71, 5)) '"Generator min. load level for testing "
            Parameter_array_GC711_R2(72, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(81).Item(3) * Parameter_array_GC711_R2(72, 5)) '"Generator min. load level for testing"

            Parameter_array_GC711_R2(73, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82).Item(3), 151) '"Time based load dependent start"          
            Parameter_array_GC711_R2(74, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(83).Item(3) * Parameter_array_GC711_R2(74, 5)) '"Time based load dependent start"
            Parameter_array_GC711_R2(75, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(84).Item(3), 158) '"Time based load dependent stop"
            Parameter_array_GC711_R2(76, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85).Item(3), 204) '"Lowest stop time dependent"


            Parameter_array_GC711_R2(103, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(113).Item(3), 151) '"Fixed running hours start"
            Parameter_array_GC711_R2(104, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(114).Item(3) * Parameter_array_GC711_R2(104, 5)) '"Start time Threshold"

            Parameter_array_GC711_R2(105, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(115).Item(3), 151) '"Fixed running hours stop"
            Parameter_array_GC711_R2(106, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(116).Item(3) * Parameter_array_GC711_R2(106, 5)) '"Start time Threshold"
            Parameter_array_GC711_R2(107, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(117).Item(3), 158) '"Stop mode"

            For k = 0 To 5

                ' Six pairs fill entries 159 to 170 from rows 170 to 181. They follow on from the
                ' release sequence entries 139 to 158.
                Parameter_array_GC711_R2(159 + k * 2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(170 + k * 2).Item(3), 116)   '"Global Start signal e.g. AMF High priority input"
                Parameter_array_GC711_R2(160 + k * 2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(171 + k * 2).Item(3), 167)   '"Global Start signal e.g. AMF mode"
            Next

            For k = 0 To 9
                ' Each pass fills three pairs of entries from three separate row ranges. Entries
                ' 108 to 127 come from rows 118 to 137, entries 42 to 61 from rows 50 to 69, and
                ' entries 77 to 96 from rows 86 to 105. All use Convert.ToUInt16, so each product
                ' must fit 0 to 65535.
                Parameter_array_GC711_R2(108 + k * 2, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(118 + k * 2).Item(3) * Parameter_array_GC711_R2(108 + k * 2, 5))  '"Start interval timer"                
                Parameter_array_GC711_R2(109 + k * 2, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(119 + k * 2).Item(3) * Parameter_array_GC711_R2(109 + k * 2, 5)) ' Stop interval timer"
                Parameter_array_GC711_R2(42 + k * 2, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(50 + k * 2).Item(3) * Parameter_array_GC711_R2(42 + k * 2, 5))  '"Stop interval timer"
                Parameter_array_GC711_R2(43 + k * 2, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(51 + k * 2).Item(3) * Parameter_array_GC711_R2(43 + k * 2, 5))  '"Starting Priority"
                Parameter_array_GC711_R2(77 + k * 2, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(86 + k * 2).Item(3) * Parameter_array_GC711_R2(77 + k * 2, 5))  '"Start time Threshold"
                Parameter_array_GC711_R2(78 + k * 2, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(87 + k * 2).Item(3) * Parameter_array_GC711_R2(78 + k * 2, 5)) '"Stop Time Threshold"
            Next

            ' Entry 128 is not written anywhere in this function, so this test sees the value the
            ' array held before the call, not a value read from the table in this pass.
            If Parameter_array_GC711_R2(128, 0) = 2 Or Parameter_array_GC711_R2(128, 0) = 3 Then '"Number of step DER"
                For k = 0 To 9

                    ' These odd entries are scaled by a fixed 10, not by their column 5 factor
                    ' like the even entries beside them. A cell of 2.5 becomes 25.
                    Parameter_array_GC711_R2(139 + k * 2, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(150 + k * 2).Item(3) * 10)  '"DER release seq Threshold"
                    Parameter_array_GC711_R2(140 + k * 2, 0) = Convert.ToUInt16(frmMain.DataSet_string.Tables(0).Rows(151 + k * 2).Item(3) * Parameter_array_GC711_R2(140 + k * 2, 5)) '"DER release seq Threshold"

                Next
            Else
                ' In this branch rows 150 to 169 are not read at all. All ten pairs get the fixed
                ' values 4 and 40, whatever the table holds.
                For k = 0 To 9

                    Parameter_array_GC711_R2(139 + k * 2, 0) = 4  '"DER release seq Threshold"
                    Parameter_array_GC711_R2(140 + k * 2, 0) = 40 '"Start Seq timer"

                Next


            End If

            Parameter_array_GC711_R2(171, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(182).Item(3) * Parameter_array_GC711_R2(171, 5)) '"Start sequence change timer"            
            Parameter_array_GC711_R2(172, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(183).Item(3) * Parameter_array_GC711_R2(172, 5)) '"Fail to connect"
            Parameter_array_GC711_R2(173, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(184).Item(3) * Parameter_array_GC711_R2(173, 5)) '"Fail to cool down"
            Parameter_array_GC711_R2(174, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(185).Item(3) * Parameter_array_GC711_R2(174, 5)) '"Cycle Cooling time"
            Parameter_array_GC711_R2(175, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(186).Item(3) * Parameter_array_GC711_R2(175, 5)) '"Delay limit AL"
            Parameter_array_GC711_R2(176, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(187).Item(3) * Parameter_array_GC711_R2(176, 5)) '"RMC delay"
            Parameter_array_GC711_R2(177, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(188).Item(3) * Parameter_array_GC711_R2(177, 5)) '"Sensor OR fail delay "
            Parameter_array_GC711_R2(178, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(189).Item(3) * Parameter_array_GC711_R2(178, 5))  '"Delay Input 20mA to Start"
            Parameter_array_GC711_R2(179, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_GC711_R2(179, 5)) '"FCB alarm delay"
            Parameter_array_GC711_R2(180, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(191).Item(3) * Parameter_array_GC711_R2(180, 5)) '"Generator unloading to start/stop"
            Parameter_array_GC711_R2(181, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(192).Item(3) * Parameter_array_GC711_R2(181, 5)) '"Cycle cooling start-up"
            Parameter_array_GC711_R2(182, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(193).Item(3) * Parameter_array_GC711_R2(182, 5)) '"Start retry checkback"
            Parameter_array_GC711_R2(183, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(194).Item(3) * Parameter_array_GC711_R2(183, 5)) '"RMC running hours setting"
            Parameter_array_GC711_R2(184, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_GC711_R2(184, 5)) '"TheDelaytoStart_OperationModeChange"

            Parameter_array_GC711_R2(185, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(196).Item(3), 168) '"Remote interlock"
            Parameter_array_GC711_R2(186, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(197).Item(3), 172) '"Local start"
            Parameter_array_GC711_R2(187, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(198).Item(3), 194) '"Generator minimum load level stop"
            Parameter_array_GC711_R2(188, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_GC711_R2(188, 5)) '"Generator minimum load level stop"
            Parameter_array_GC711_R2(189, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_GC711_R2(189, 5)) '"Iorate"

            Parameter_array_GC711_R2(190, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(201).Item(3), 151) '"Generator max. load level start"
            Parameter_array_GC711_R2(191, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(202).Item(3), 158) '"Stop Mode"
            Parameter_array_GC711_R2(192, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(203).Item(3), 168) '"Minimum number of generator runnig o-me starts/stop"
            Parameter_array_GC711_R2(193, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC711_R2(193, 5)) '"Generator min. load level stop"

            Parameter_array_GC711_R2(194, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(205).Item(3), 168) '"Generator inc stop"        
            Parameter_array_GC711_R2(195, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC711_R2(195, 5)) '"Generator min. load level start"

            Parameter_array_GC711_R2(196, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(207).Item(3), 168)  '"Generator inc start"
            Parameter_array_GC711_R2(197, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC711_R2(197, 5)) '"Generator max load level start Ssta Threshold:"

            Parameter_array_GC711_R2(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209).Item(3), 168) '"Generator inc stop"
            Parameter_array_GC711_R2(199, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC711_R2(199, 5)) '"Generator min. load level FSF"

            Parameter_array_GC711_R2(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(211).Item(3), 168) '"Generator inc start"
            Parameter_array_GC711_R2(201, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC711_R2(201, 5)) '"FrequencyAdjustStep"

            Parameter_array_GC711_R2(202, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(213).Item(3), 168) '"FSP FSF Inc. Nest gen  "
            Parameter_array_GC711_R2(203, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(214).Item(3) * Parameter_array_GC711_R2(203, 5)) '"Power Adjust step"

            Parameter_array_GC711_R2(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 168) '"Max number of search generator"            
            Parameter_array_GC711_R2(205, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(216).Item(3) * Parameter_array_GC711_R2(205, 5)) '"Max Rebalance setp"

            Parameter_array_GC711_R2(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(217).Item(3), 168) '"Max Rebalance setp "
            Parameter_array_GC711_R2(207, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC711_R2(207, 5))  '"Min Rebalance step"

            Parameter_array_GC711_R2(208, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3))) '"Min Rebalance step"
            Parameter_array_GC711_R2(209, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 151) '"Consider remote start and momentary start"

            Parameter_array_GC711_R2(210, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(221).Item(3) * Parameter_array_GC711_R2(210, 5)) '"Consider remote start and momentary start"
            Parameter_array_GC711_R2(211, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 151) '"Reset limit alarm"

            Parameter_array_GC711_R2(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(223).Item(3), 151) '"Import Export action"
            Parameter_array_GC711_R2(213, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 151) '"Number of Parallel cables"
            Parameter_array_GC711_R2(214, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_GC711_R2(214, 5)) '"Master Slave Base load"
            Parameter_array_GC711_R2(215, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(226).Item(3) * Parameter_array_GC711_R2(215, 5)) '"Master Slave Base load slope"
            Parameter_array_GC711_R2(216, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(227).Item(3) * Parameter_array_GC711_R2(216, 5)) '"Master Slave Base load ramp"
            Parameter_array_GC711_R2(217, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 151) '"Auto resynchronisation"
            Parameter_array_GC711_R2(218, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC711_R2(218, 5)) '"Force Hz Up"
            Parameter_array_GC711_R2(219, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 174) '"FORCE POWER UP"
            Parameter_array_GC711_R2(220, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC711_R2(220, 5)) '"Start Timeout"


            Parameter_array_GC711_R2(222, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 151) '"Synchronisation after AMF backdown"   
            Parameter_array_GC711_R2(223, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_GC711_R2(223, 5)) '"Part load startup time"
            Parameter_array_GC711_R2(224, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC711_R2(224, 5)) '"Part load startup load"        
            ' Entry 225 is assigned twice from the same row. The result is the same either way.
            Parameter_array_GC711_R2(225, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_GC711_R2(225, 5)) '"Part load startup Threshold"
            Parameter_array_GC711_R2(225, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_GC711_R2(225, 5)) '"Part load startup Threshold"
            Parameter_array_GC711_R2(226, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC711_R2(226, 5)) '"Stand-alone part load shed"                    
            Parameter_array_GC711_R2(227, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_GC711_R2(227, 5)) '"Set min. load level stop"
            Parameter_array_GC711_R2(228, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 158) '"Stop mode selection"

            Parameter_array_GC711_R2(229, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_GC711_R2(229, 5)) '"Timeout to unload the generators"
            Parameter_array_GC711_R2(230, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_GC711_R2(230, 5)) '"Stop time Threshold"
            Parameter_array_GC711_R2(231, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 158) '"Manual stop mode selection "
            Parameter_array_GC711_R2(232, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC711_R2(232, 5)) '"Timeout to unload the generators "

            Parameter_array_GC711_R2(233, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_GC711_R2(233, 5)) '"Stop time Threshold"
            Parameter_array_GC711_R2(234, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 158) '"Stop mode selection"
            Parameter_array_GC711_R2(235, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(246).Item(3) * Parameter_array_GC711_R2(235, 5)) '"Timeout to unload the generators "
            Parameter_array_GC711_R2(236, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC711_R2(236, 5)) '"Stop time Threshold"

            Parameter_array_GC711_R2(237, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC711_R2(237, 5)) '"Remote operation mode"
            Parameter_array_GC711_R2(238, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 151) '"Maximum running generator"
            Parameter_array_GC711_R2(239, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC711_R2(239, 5)) '"The relay seq in Import/Export application"
            Parameter_array_GC711_R2(240, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(251).Item(3), 155) '"Measuring Import/Export"

            Parameter_array_GC711_R2(241, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_GC711_R2(241, 5)) '"Controller mode"
            Parameter_array_GC711_R2(242, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253).Item(3), 155) '"Setpoint"        

            Parameter_array_GC711_R2(243, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_GC711_R2(243, 5)) '"Controller participation"
            Parameter_array_GC711_R2(244, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(255).Item(3), 155) '"Controller Max. allowed step up"

            Parameter_array_GC711_R2(245, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(256).Item(3) * Parameter_array_GC711_R2(245, 5))
            Parameter_array_GC711_R2(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(257).Item(3), 201)

            Parameter_array_GC711_R2(247, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_GC711_R2(247, 5)) '"Controller stop mode selection"
            Parameter_array_GC711_R2(248, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 171) '" Controller stop time Threshold"
            ' Like entry 208, this value is taken unscaled and rounded to a whole number.
            Parameter_array_GC711_R2(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3))) '"Restricted generator"
            Parameter_array_GC711_R2(250, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_GC711_R2(250, 5)) '"Restricted load level"
            Parameter_array_GC711_R2(251, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(262).Item(3) * Parameter_array_GC711_R2(251, 5)) '"Restricted load step up"
            Parameter_array_GC711_R2(252, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(263).Item(3) * Parameter_array_GC711_R2(252, 5)) '"Restricted gen service time"
            Parameter_array_GC711_R2(253, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_GC711_R2(253, 5))  '"Restricted max load level"


            Parameter_array_GC711_R2(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 202) '"Generator state change sub-menu"
            Parameter_array_GC711_R2(256, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(267).Item(3) * Parameter_array_GC711_R2(256, 5))
            Parameter_array_GC711_R2(257, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC711_R2(257, 5)) '"Ssta Threshold"
            Parameter_array_GC711_R2(258, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC711_R2(258, 5)) '"Max Load Start delay"
            Parameter_array_GC711_R2(259, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_GC711_R2(259, 5)) '"Load level Setpoint"
            Parameter_array_GC711_R2(260, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(271).Item(3) * Parameter_array_GC711_R2(260, 5)) '"Min. Load Stop Threshold"
            Parameter_array_GC711_R2(261, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC711_R2(261, 5)) '"ST  Threshold"
            Parameter_array_GC711_R2(262, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(273).Item(3) * Parameter_array_GC711_R2(262, 5)) '"Max Load Stop delay"
            Parameter_array_GC711_R2(263, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_GC711_R2(263, 5)) '" FSF Threshold"
            Parameter_array_GC711_R2(264, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_GC711_R2(264, 5))
            Parameter_array_GC711_R2(265, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(276).Item(3) * Parameter_array_GC711_R2(265, 5))
            Parameter_array_GC711_R2(266, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_GC711_R2(266, 5))
            Parameter_array_GC711_R2(267, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC711_R2(267, 5))
            Parameter_array_GC711_R2(268, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_GC711_R2(268, 5))
            Parameter_array_GC711_R2(269, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(280).Item(3) * Parameter_array_GC711_R2(269, 5))
            Parameter_array_GC711_R2(270, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_GC711_R2(270, 5))
            Parameter_array_GC711_R2(271, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC711_R2(271, 5))
            Parameter_array_GC711_R2(272, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC711_R2(272, 5))

            '______________________________________________________________________________________________________________________
            '''''''''RE WRITE THINGS IN LANGUAGE BITS''''''''

            For k = 0 To 272
                ' This copy must stay after every column 0 assignment above, otherwise column 1
                ' would hold stale values. It stops at 272, so the engine name characters in 273
                ' to 284 are only ever in column 0.
                Parameter_array_GC711_R2(k, 1) = Parameter_array_GC711_R2(k, 0) 'array (i,0) copied in array (i,1)
            Next

            '''''''''''''''RUNNING ENGINE'S NAMES''''''''''''
            temp_string_engine = frmMain.DataSet_string.Tables(0).Rows(5).Item(3).ToString.PadRight(12)
            ' A name shorter than 12 characters is padded with spaces to 12.
            ' Characters after the twelfth are dropped.
            For k = 0 To 11 ', Engine Name
                Parameter_array_GC711_R2(273 + k, 0) = AscW(temp_string_engine(k)) 'store the engine given name character by character
            Next
            ' __________________________________________________________________________________________________________
            '''''''''''''Auxiliary Strings Names for "EngineController" Screen'''''''''''''
            '_______________________________________________________________________________________________________________

            Dim lent As Integer
            Dim cs As String

            ' All ten slots are reset to 20 spaces on every call, so a shorter label does not keep
            ' characters from the previous one. Only slots 0 to 8 are filled below, and slot 9
            ' stays blank.
            For i = 0 To 9
                myDefinitions.Aux_Inputs_Strings(i) = "                    "
            Next
            cs = frmMain.DataSet_string.Tables(0).Rows(9).Item(3).ToString ' ''' 'Read AUX1 from com_config_cat
            ' Integer division is not used here. The Double result is rounded to even when stored,
            ' so a length of 5 gives 2, and a length of 7 gives 4, not 3.
            lent = cs.Length / 2 'find half the length of the aname
            ' This gives the start column that centres the label on position
            ' NumberOfAuxiliaryStings. For a label of 6 characters the start is
            ' NumberOfAuxiliaryStings - 3.
            lent = NumberOfAuxiliaryStings - lent 'locate the half of the scale on the pixel of the scale
            ' The label's own length is removed first and then the label is inserted at the same
            ' place, so the slot stays exactly 20 characters long. If start + label length exceeds
            ' 20, or the start is negative, Remove throws and the function returns False with the
            ' earlier slots already changed.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(lent, cs.Length)
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(lent, cs)
            ' _______________________________________________________________________________________________________________

            cs = frmMain.DataSet_string.Tables(0).Rows(15).Item(3).ToString ' ''' 'Read AUX2 from com_config_cat
            lent = cs.Length / 2 'find half the length of the aname
            lent = NumberOfAuxiliaryStings - lent 'locate the half of the scale on the pixel of the scale
            ' Same centring as slot 0, applied to the label of the second timer block, row 15.
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(lent, cs.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(lent, cs)
            ' _______________________________________________________________________________________________________________

            cs = frmMain.DataSet_string.Tables(0).Rows(21).Item(3).ToString ' ''' 'Read AUX3 from com_config_cat
            lent = cs.Length / 2 'find half the length of the aname
            lent = NumberOfAuxiliaryStings - lent 'locate the half of the scale on the pixel of the scale
            ' Same centring, applied to the label of the third timer block, row 21.
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(lent, cs.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(lent, cs)

            ' _______________________________________________________________________________________________________________

            cs = frmMain.DataSet_string.Tables(0).Rows(27).Item(3).ToString ' ''' 'Read AUX4 from com_config_cat
            lent = cs.Length / 2 'find half the length of the aname
            ' Same centring, applied to the label of the fourth timer block, row 27.
            lent = NumberOfAuxiliaryStings - lent 'locate the half of the scale on the pixel of the scale
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(lent, cs.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(lent, cs)

            ' _______________________________________________________________________________________________________________

            cs = frmMain.DataSet_string.Tables(0).Rows(33).Item(3).ToString ' ''' 'Read AUX5 from com_config_cat
            lent = cs.Length / 2 'find half the length of the aname
            ' Same centring, applied to the label of the fifth timer block, row 33.
            lent = NumberOfAuxiliaryStings - lent 'locate the half of the scale on the pixel of the scale
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(lent, cs.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(lent, cs)

            ' _______________________________________________________________________________________________________________

            cs = frmMain.DataSet_string.Tables(0).Rows(108).Item(3).ToString ' ''' 'Read AUX6 from com_config_cat
            lent = cs.Length / 2 'find half the length of the aname
            ' Row 108 sits inside the ECO rows, between rows 107 and 109, which are read into
            ' entries 98 and 99.
            lent = NumberOfAuxiliaryStings - lent 'locate the half of the scale on the pixel of the scale
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(lent, cs.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(lent, cs)


            ' _______________________________________________________________________________________________________________

            cs = frmMain.DataSet_string.Tables(0).Rows(40).Item(3).ToString ' ''' 'Read AUX7 from com_config_cat
            lent = cs.Length / 2 'find half the length of the aname
            ' Row 40 sits between rows 39 and 41 of the power management block, which is read into
            ' entries 32 and 33.
            lent = NumberOfAuxiliaryStings - lent 'locate the half of the scale on the pixel of the scale
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(lent, cs.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(lent, cs)

            ' _______________________________________________________________________________________________________________

            cs = frmMain.DataSet_string.Tables(0).Rows(72).Item(3).ToString ' ''' 'Read AUX8 from com_config_cat
            lent = cs.Length / 2 'find half the length of the aname
            ' Row 72 sits between rows 71 and 73 of the running engine block, which is read into
            ' entries 63 and 64.
            lent = NumberOfAuxiliaryStings - lent 'locate the half of the scale on the pixel of the scale
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(lent, cs.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(lent, cs)

            ' _______________________________________________________________________________________________________________

            cs = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString ' ''' 'Read TextBox1 from com_config_cat
            ' Row 0 is read only here, as the text for slot 8. It is never stored in the parameter
            ' array.
            lent = cs.Length / 2 'find half the length of the aname
            lent = NumberOfAuxiliaryStings - lent 'locate the half of the scale on the pixel of the scale
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(lent, cs.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(lent, cs)

#End Region
            ' True is returned only when every entry, the engine name and all nine labels have
            ' been written.
            Return True
        Catch ex As Exception
            ' The exception itself is discarded. The caller cannot tell which row or conversion
            ' failed, only that the load did not finish.
            Return False
        End Try
    End Function


End Module
