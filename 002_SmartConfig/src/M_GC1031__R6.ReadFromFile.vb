' Copies one configuration, already loaded into the first table of frmMain.DataSet_string, into
' the module's parameter array and into a set of centred label strings. Each setting comes from
' column 3 of a fixed row and is stored in column 0 of Parameter_array_GC1031_R6. A setting either
' goes through MyFunctions.GetIntegerFromString with a per-field integer argument, or is parsed as
' a number and multiplied by the factor already held in column 5 of the same array entry. Two
' values read early steer later reads: entry 14 picks how entry 15 is converted, and entry 143
' picks how entries 154 to 173 are filled. Row positions are fixed, so the table must have the
' full expected row layout before the call, and any exception ends the read with False.
Partial Module M_GC1031__R6

    ''' <summary>
    ''' Returns True once every field and label has been stored, and False as soon as any read or
    ''' conversion throws. Column 5 of each scaled entry must already hold its multiplier, because
    ''' this function only reads it. A scaled entry whose column 5 is zero stores zero, whatever the
    ''' text says.
    ''' </summary>
    Function ReadFromFile_GC1031_R6() As Boolean

        ' One handler covers the whole body, so a bad cell anywhere stops the rest of the read.
        ' Entries and labels assigned before the failing line keep their new values and are not
        ' rolled back.
        Try

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''' user setup ''''''''''''''''''''''''''''''''''''''''
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Current transformer rating
            Parameter_array_GC1031_R6(0, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(1).Item(3)), 193) 'current transformer primary rated sec
            'CT rated voltage
            Parameter_array_GC1031_R6(1, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(2).Item(3)), 151) 'in 0.1 unit
            'Voltage transformer rating measuring
            Parameter_array_GC1031_R6(2, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(3).Item(3)), 151) 'Generator VT 
            'Voltage transformer rating Mains
            Parameter_array_GC1031_R6(3, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(4).Item(3)), 151) 'Mains VT primary rating  
            'Generator frequency
            Parameter_array_GC1031_R6(4, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(5).Item(3)), 151) 'in 0,1Hz  
            'Mains frequency
            Parameter_array_GC1031_R6(5, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)), 150) 'in 0,1Hz  
            'Nominal power
            Parameter_array_GC1031_R6(6, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)) * Parameter_array_GC1031_R6(6, 5)) 'X kW 
            ' Installation rated voltage
            Parameter_array_GC1031_R6(7, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(8).Item(3)), 151) 'VoltageInst  
            ' Installation earth fault current
            Parameter_array_GC1031_R6(8, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(9).Item(3)), 182) 'CurrentEarthFaultInst, 
            'Generator power nominal, used for ext protect power
            Parameter_array_GC1031_R6(9, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)) * Parameter_array_GC1031_R6(9, 5)) 'X kW  
            ' Generator power nominal1 for G1031 AC only
            Parameter_array_GC1031_R6(NumberOfAuxiliaryStings1X, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(11).Item(3)), 184)
            ' Generator current inominal1 for G1031 AC only
            Parameter_array_GC1031_R6(11, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(12).Item(3)), 198) 'NominalCurrent1 
            ' Generator cos nominal1 
            Parameter_array_GC1031_R6(12, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(13).Item(3)), 207) 'Cosfinom1 
            ' Generator mode power
            Parameter_array_GC1031_R6(13, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)), 208) ' PowerModulationmode,...ABC 
            ' Generator mode power G/I G/U 1 = dual, 0 = single
            Parameter_array_GC1031_R6(14, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)), 200) ' CntrlGorIorU 
            ' Entry 14 is read on the line just above, so this test sees the value from this same
            ' table. When it is 0, row 16 is converted like the other choice fields, through
            ' MyFunctions.GetIntegerFromString. Any other value makes row 16 a number scaled by
            ' column 5 of entry 15; for example, text 3.5 with factor 10 gives 35. If the read of
            ' entry 14 moved below this test, the choice would depend on the previous load.
            If Parameter_array_GC1031_R6(14, 0) = 0 Then
                'Generator power nominal 2, used when mode current
                Parameter_array_GC1031_R6(15, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)), 199) 'X kW  
            Else
                'Generator power nominal 2, used when mode current
                Parameter_array_GC1031_R6(15, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_GC1031_R6(15, 5))
            End If
            'Generator voltage nominal1 
            Parameter_array_GC1031_R6(16, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)) * Parameter_array_GC1031_R6(16, 5))
            'Generator cos nominal 
            Parameter_array_GC1031_R6(17, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)), 151) 'Cosfinom2 Gen 
            'Generator cosfi 3
            Parameter_array_GC1031_R6(18, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)), 151) 'Cosfinom3 
            'Mains protect power  Nominal power 2 bis
            Parameter_array_GC1031_R6(19, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(20).Item(3)), 209) 'X kW  
            'Mains Nominal current nom2b
            Parameter_array_GC1031_R6(20, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_GC1031_R6(20, 5))
            'Mains nominal Voltage nom2b
            Parameter_array_GC1031_R6(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_GC1031_R6(21, 5))
            'Mains cos nominal nom2b
            Parameter_array_GC1031_R6(22, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)), 210)
            'Transformer present 
            Parameter_array_GC1031_R6(23, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(24).Item(3)) * Parameter_array_GC1031_R6(23, 5))
            'Transformer number present 
            Parameter_array_GC1031_R6(24, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(25).Item(3)) * Parameter_array_GC1031_R6(24, 5))

            ' breaker Equipement 1   
            Dim k1 As Integer = 0
            ' Fills five equal groups of five entries, 25 to 49, from rows that advance six at a
            ' time, with k1 running from 0 to 4. In each group of rows the second row (27, 33, 39,
            ' 45 or 51) is skipped, because it holds a label that the end of the function centres
            ' into Aux_Inputs_Strings32 slots 0 to 4. For k1 = 2 the entries are 35 to 39 and the
            ' rows are 38, 40, 41, 42 and 43.
            Do
                Parameter_array_GC1031_R6(25 + (k1 * 5), 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(26 + (k1 * 6)).Item(3)), 24)
                ' The row index jumps from 26 + 6*k1 to 28 + 6*k1 while the entry index rises by
                ' only one, which is how the label row is stepped over.
                Parameter_array_GC1031_R6(26 + (k1 * 5), 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(28 + (k1 * 6)).Item(3)), 166) 'BreakerControl1GCBTypeEquip,...GCBTypeEquip
                Parameter_array_GC1031_R6(27 + (k1 * 5), 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(29 + (k1 * 6)).Item(3)), 157) 'GCBBOType
                Parameter_array_GC1031_R6(28 + (k1 * 5), 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(30 + (k1 * 6)).Item(3)), 55) 'GCBPowerFailureType,...Break open when pw fails
                Parameter_array_GC1031_R6(29 + (k1 * 5), 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(31 + (k1 * 6)).Item(3) * Parameter_array_GC1031_R6(29 + (k1 * 5), 5))) 'Breaker pulse length
                k1 = k1 + 1
            Loop Until k1 > 4
            ' breaker Equipement 2   
            Parameter_array_GC1031_R6(112, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(120).Item(3)), 56)
            ' This group and the three after it repeat the loop's per-field arguments 24, 166, 157
            ' and 55, followed by a scaled entry, and each group starts with one extra choice
            ' entry. The row right after the one read with argument 24 is skipped because it
            ' carries a label; here row 122 is left for Aux_Inputs_Strings32 slot 5.
            Parameter_array_GC1031_R6(113, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(121).Item(3)), 24) 'BreakerControl1GCBTypeEquip,
            Parameter_array_GC1031_R6(114, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(123).Item(3)), 166) 'GCBBOType
            Parameter_array_GC1031_R6(115, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(124).Item(3)), 157) 'GCBPowerFailureType,...Break open when pw fails
            Parameter_array_GC1031_R6(116, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(125).Item(3)), 55) 'Breaker pulse length
            ' Entries 117, 55, 82 and 148 are the only scaled values in these four groups; the
            ' other entries in them are choice fields.
            Parameter_array_GC1031_R6(117, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(126).Item(3) * Parameter_array_GC1031_R6(117, 5))) 'Breaker pulse length
            ' breaker Equipement 4   
            Parameter_array_GC1031_R6(50, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(56).Item(3)), 57)
            ' Entries 50 to 55 read rows 56, 57 and 59 to 62, and row 58 is kept for label slot 6.
            ' These entries start just past the range 25 to 49 filled by the loop, so the two
            ' blocks do not overlap.
            Parameter_array_GC1031_R6(51, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(57).Item(3)), 24) 'BreakerControl2GCBTypeEquip,
            Parameter_array_GC1031_R6(52, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(59).Item(3)), 166) 'GCBBOType
            Parameter_array_GC1031_R6(53, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(60).Item(3)), 157) 'GCBPowerFailureType,
            Parameter_array_GC1031_R6(54, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(61).Item(3)), 55) 'Breaker pulse length
            Parameter_array_GC1031_R6(55, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(62).Item(3) * Parameter_array_GC1031_R6(55, 5))) 'Breaker pulse Mains 1
            ' breaker Equipement 5   
            Parameter_array_GC1031_R6(77, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(84).Item(3)), 58)
            ' Rows 84, 85 and 87 to 90 go to entries 77 to 82. Row 86 is skipped here and becomes
            ' label slot 7.
            Parameter_array_GC1031_R6(78, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(85).Item(3)), 24) 'BreakerControl2GCBTypeEquip,
            Parameter_array_GC1031_R6(79, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(87).Item(3)), 166) 'MCBBOType
            Parameter_array_GC1031_R6(80, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(88).Item(3)), 157) 'MCBPowerFailureType,
            Parameter_array_GC1031_R6(81, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(89).Item(3)), 55) 'Breaker pulse length
            Parameter_array_GC1031_R6(82, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(90).Item(3) * Parameter_array_GC1031_R6(82, 5))) 'Breaker pulse Mains 2 
            ' Timer to open NC1NC2 
            Parameter_array_GC1031_R6(143, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(152).Item(3)), 78) 'Time to open NC1NC2 
            ' Entry 143, set on the line above from row 152, is tested again after the Aux 7_8
            ' loop to choose how entries 154 to 173 are filled, so its read must stay ahead of
            ' that test. Row 154, between this line's row and the next, becomes label slot 8.
            Parameter_array_GC1031_R6(144, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(153).Item(3)), 24) 'BreakerControl1ComptSelection  
            Parameter_array_GC1031_R6(145, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(155).Item(3)), 166) 'BreakerControl1GCBTypeEquip 
            Parameter_array_GC1031_R6(146, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(156).Item(3)), 157) 'BreakerControl1GCBBOType
            Parameter_array_GC1031_R6(147, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(157).Item(3)), 55) 'breaker power failure act       
            Parameter_array_GC1031_R6(148, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158).Item(3) * Parameter_array_GC1031_R6(148, 5))) 'breaker power failure pulse          
            ' breaker Equipement 6 and 7 (tie) 
            ' for GC1031 MCD : One breaker is controlled by NC1 and is in a mechanical interlock (as MCB) 
            ' Another breaker is controlled by G6 contact and is in mechanical interlock with the Breaker controller by NC1 
            'so : the interlocked breaker is incompatible. 
            ' so the response to Equipment 7 select is "non available if equip 6 selected
            Parameter_array_GC1031_R6(56, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(63).Item(3)), 157)
            ' Entries 83 to 91 come from rows 91 to 99 in order (row = entry + 8), switching
            ' between choice fields and scaled values from entry to entry. Entry 56, read just
            ' above from row 63, sits outside this run.
            Parameter_array_GC1031_R6(83, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(91).Item(3)), 151) 'ComptSelectionEquipMainsTie1MCBTypeEquip,    
            ' As with every scaled entry, an empty or non-numeric cell throws during the
            ' conversion and ends the whole read with False; it does not store zero.
            Parameter_array_GC1031_R6(84, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(92).Item(3) * Parameter_array_GC1031_R6(84, 5))) 'Breaker 7 pulse  
            Parameter_array_GC1031_R6(85, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(93).Item(3)), 151) 'MainsTie2MCBTypeEquip,  
            Parameter_array_GC1031_R6(86, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(94).Item(3) * Parameter_array_GC1031_R6(86, 5))) 'Breaker 6 pulse
            Parameter_array_GC1031_R6(87, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_GC1031_R6(87, 5)))
            Parameter_array_GC1031_R6(88, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(96).Item(3)), 151)
            Parameter_array_GC1031_R6(89, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(97).Item(3) * Parameter_array_GC1031_R6(89, 5)))
            Parameter_array_GC1031_R6(90, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(98).Item(3)), 157) 'MCBPowerFailureType,
            ' Entry 91 ends this run at row 99. Row 100 is read by the Aux 7_8 loop into entry 92,
            ' so the two blocks meet without a gap.
            Parameter_array_GC1031_R6(91, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(99).Item(3)), 204) ' MainsTieMCBMainsNoVoltage          
            '  Bus Tie 
            Parameter_array_GC1031_R6(118, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(127).Item(3)), 151)
            ' Bus tie entries 118 to 122 come from rows 127 to 131 (row = entry + 9). They
            ' alternate choice field, scaled value, choice field, scaled value, choice field.
            Parameter_array_GC1031_R6(119, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(128).Item(3) * Parameter_array_GC1031_R6(119, 5)))
            Parameter_array_GC1031_R6(120, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(129).Item(3)), 151) 'BusTie1MCBBOType,     
            Parameter_array_GC1031_R6(121, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(130).Item(3) * Parameter_array_GC1031_R6(121, 5))) 'BusTie1MCBPowerFailureType,
            Parameter_array_GC1031_R6(122, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(131).Item(3)), 157)
            ' Bus
            Parameter_array_GC1031_R6(149, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(159).Item(3)), 151)
            ' Entries 149 to 153 come from rows 159 to 163 (row = entry + 10), with the same
            ' alternation as the bus tie group.
            Parameter_array_GC1031_R6(150, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(160).Item(3) * Parameter_array_GC1031_R6(150, 5)))
            Parameter_array_GC1031_R6(151, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(161).Item(3)), 151)
            Parameter_array_GC1031_R6(152, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(162).Item(3) * Parameter_array_GC1031_R6(152, 5)))
            ' Entry 153 is the last entry before 154 to 173, whose rows 164 to 183 are read only
            ' inside the branches on entry 143 below.
            Parameter_array_GC1031_R6(153, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(163).Item(3)), 157)
            ' Auxiliary command 1..6 
            Dim k2 As Integer = 0
            ' Six passes, k2 = 0 to 5, fill the pairs 174/175 to 184/185 from rows 184 to 195.
            ' Both halves of each pair are choice fields, with arguments 108 and 167. The last
            ' pass ends at entry 185, just before entry 186, which is read from row 196 below.
            Do
                'ComptSelectionauxiliaryGCBTypeEquip
                Parameter_array_GC1031_R6(174 + (k2 * 2), 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(184 + (2 * k2)).Item(3)), 108) 'ComptSelectionauxiliaryGCBTypeEquip
                Parameter_array_GC1031_R6(175 + (k2 * 2), 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(185 + (2 * k2)).Item(3)), 167) 'GCBBOType
                k2 = k2 + 1
            Loop Until k2 > 5
            'Aux 7_8 
            Dim k3 As Integer = 0
            ' Ten passes, k3 = 0 to 9, fill three interleaved pair runs at once: 123 to 142 from
            ' rows 132 to 151, 57 to 76 from rows 64 to 83, and 92 to 111 from rows 100 to 119.
            ' Each run ends one entry below a block filled elsewhere (143, 77 and 112), so raising
            ' the loop bound would overwrite those values.
            Do
                ' Convert.ToUInt16 rounds to the nearest integer, with halves going to even. It
                ' throws for results below 0 or above 65535, which lands in the Catch and returns
                ' False. Text 12.5 with factor 10 gives 125.
                Parameter_array_GC1031_R6(123 + (k3 * 2), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(132 + (2 * k3)).Item(3)) * Parameter_array_GC1031_R6(123 + (k3 * 2), 5))  'Light activation  durationg 0..512
                Parameter_array_GC1031_R6(124 + (k3 * 2), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(133 + (2 * k3)).Item(3)) * Parameter_array_GC1031_R6(124 + (k3 * 2), 5))  'Light activation  threshold
                Parameter_array_GC1031_R6(57 + (k3 * 2), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(64 + (2 * k3)).Item(3)) * Parameter_array_GC1031_R6(57 + (k3 * 2), 5))
                ' This odd entry of the middle run adds a fixed 273 instead of multiplying by
                ' column 5: text 25 stores 298 and text -40 stores 233. Text below -273 makes the
                ' sum negative, so Convert.ToUInt16 throws and the function returns False.
                Parameter_array_GC1031_R6(58 + (k3 * 2), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(65 + (2 * k3)).Item(3)) + 273)
                ' The third run uses the column 5 factor for both halves of every pair. For
                ' example, when k3 is 1, entry 94 reads row 102 and entry 95 reads row 103.
                Parameter_array_GC1031_R6(92 + (k3 * 2), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(100 + (2 * k3)).Item(3)) * Parameter_array_GC1031_R6(92 + (k3 * 2), 5))
                Parameter_array_GC1031_R6(93 + (k3 * 2), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(101 + (2 * k3)).Item(3)) * Parameter_array_GC1031_R6(93 + (k3 * 2), 5))
                k3 = k3 + 1
            Loop Until k3 > 9

            ' Branches on entry 143 as read from row 152. Values 2 and 4 read the ten pairs
            ' 154/155 to 172/173 from rows 164 to 183. Value 3 reads the same rows but uses a
            ' fixed factor of 10 on the even entry. Any other value ignores those rows and writes
            ' constants.
            If ((Parameter_array_GC1031_R6(143, 0) = 2) Or (Parameter_array_GC1031_R6(143, 0) = 4)) Then
                Dim k31 As Integer = 0
                Do
                    ' In this branch the even entry takes the number as written, with no factor,
                    ' so text 7 stores 7 and text 2.5 stores 2 after rounding to even. The odd
                    ' entry still uses its column 5 factor.
                    Parameter_array_GC1031_R6(154 + (k31 * 2), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164 + (2 * k31)).Item(3))) 'AuxCommand7_8NewR2
                    Parameter_array_GC1031_R6(155 + (k31 * 2), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165 + (2 * k31)).Item(3)) * Parameter_array_GC1031_R6(155 + (k31 * 2), 5)) 'AuxCommand7_8NewR2
                    k31 = k31 + 1
                Loop Until k31 > 9 'all positions of remote control aux 
            ElseIf Parameter_array_GC1031_R6(143, 0) = 3 Then
                ' With entry 143 equal to 3, the even entry is scaled by a literal 10 instead of
                ' by column 5, so text 1.5 stores 15.
                Dim k32 As Integer = 0                               'Aux 7_8 
                Do
                    ' Text large enough that ten times it passes 65535 makes Convert.ToUInt16
                    ' throw, ending the read with False.
                    Parameter_array_GC1031_R6(154 + (k32 * 2), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(164 + (2 * k32)).Item(3)) * 10)      'AuxCommand7_8NewR2
                    Parameter_array_GC1031_R6(155 + (k32 * 2), 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(165 + (2 * k32)).Item(3)) * Parameter_array_GC1031_R6(155 + (k32 * 2), 5)) 'AuxCommand7_8NewR2 
                    k32 = k32 + 1
                Loop Until k32 > 9 'Last position of remote control aux 
            Else
                ' For every other value of entry 143, including 0 and 1, rows 164 to 183 are not
                ' read at all and each pair is set to 4 and 40, so whatever those rows hold has no
                ' effect.
                Dim k33 As Integer = 0
                Do
                    Parameter_array_GC1031_R6(154 + (k33 * 2), 0) = 4
                    Parameter_array_GC1031_R6(155 + (k33 * 2), 0) = 40
                    k33 = k33 + 1
                Loop Until k33 > 9 'Last position of remote control aux 
            End If
            'disable current schedule 1 
            Parameter_array_GC1031_R6(186, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_GC1031_R6(186, 5)))
            ' From entry 186 to 312, each entry n is read from row n + 10, except that entry 302
            ' is filled ahead of entries 296 to 301. Scaled entries multiply by their own column 5
            ' factor, and choice entries pass a per-field argument to
            ' MyFunctions.GetIntegerFromString.
            Parameter_array_GC1031_R6(187, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_GC1031_R6(187, 5)))
            Parameter_array_GC1031_R6(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_GC1031_R6(188, 5)))
            Parameter_array_GC1031_R6(189, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_GC1031_R6(189, 5)))
            Parameter_array_GC1031_R6(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_GC1031_R6(190, 5)))
            Parameter_array_GC1031_R6(191, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_GC1031_R6(191, 5)))
            Parameter_array_GC1031_R6(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_GC1031_R6(192, 5)))
            Parameter_array_GC1031_R6(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_GC1031_R6(193, 5)))
            Parameter_array_GC1031_R6(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_GC1031_R6(194, 5)))
            Parameter_array_GC1031_R6(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_GC1031_R6(195, 5)))
            Parameter_array_GC1031_R6(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_GC1031_R6(196, 5)))
            Parameter_array_GC1031_R6(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_GC1031_R6(197, 5)))
            Parameter_array_GC1031_R6(198, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(208).Item(3) * Parameter_array_GC1031_R6(198, 5)))
            Parameter_array_GC1031_R6(199, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(209).Item(3) * Parameter_array_GC1031_R6(199, 5)))
            Parameter_array_GC1031_R6(200, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(210).Item(3) * Parameter_array_GC1031_R6(200, 5)))
            Parameter_array_GC1031_R6(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_GC1031_R6(201, 5)))
            Parameter_array_GC1031_R6(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_GC1031_R6(202, 5)))
            Parameter_array_GC1031_R6(203, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(213).Item(3) * Parameter_array_GC1031_R6(203, 5)))
            ' Entries 204 to 206 switch to the choice conversion in the middle of a scaled run.
            ' Their arguments 168, 172 and 195 differ from one field to the next and are passed as
            ' they stand.
            Parameter_array_GC1031_R6(204, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(214).Item(3)), 168)
            Parameter_array_GC1031_R6(205, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(215).Item(3)), 172)
            Parameter_array_GC1031_R6(206, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(216).Item(3)), 195)
            'disable current schedule 2            
            Parameter_array_GC1031_R6(207, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_GC1031_R6(207, 5)))
            ' From entry 214 onward this group alternates: even entries 214 to 226 are choice
            ' fields with argument 168, and odd entries 215 to 227 are scaled, so each pair reads
            ' two neighbouring rows.
            Parameter_array_GC1031_R6(208, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(218).Item(3) * Parameter_array_GC1031_R6(208, 5)))
            Parameter_array_GC1031_R6(209, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(219).Item(3)), 151)
            Parameter_array_GC1031_R6(210, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(220).Item(3)), 157)
            Parameter_array_GC1031_R6(211, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(221).Item(3)), 151)
            Parameter_array_GC1031_R6(212, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(222).Item(3) * Parameter_array_GC1031_R6(212, 5)))
            Parameter_array_GC1031_R6(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_GC1031_R6(213, 5)))
            Parameter_array_GC1031_R6(214, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(224).Item(3)), 168)
            Parameter_array_GC1031_R6(215, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_GC1031_R6(215, 5)))
            Parameter_array_GC1031_R6(216, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(226).Item(3)), 168)
            Parameter_array_GC1031_R6(217, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(227).Item(3) * Parameter_array_GC1031_R6(217, 5)))
            Parameter_array_GC1031_R6(218, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(228).Item(3)), 168)
            Parameter_array_GC1031_R6(219, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_GC1031_R6(219, 5)))
            Parameter_array_GC1031_R6(220, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(230).Item(3)), 168)
            Parameter_array_GC1031_R6(221, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_GC1031_R6(221, 5)))
            Parameter_array_GC1031_R6(222, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(232).Item(3)), 168)
            Parameter_array_GC1031_R6(223, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(233).Item(3) * Parameter_array_GC1031_R6(223, 5)))
            Parameter_array_GC1031_R6(224, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(234).Item(3)), 168)
            Parameter_array_GC1031_R6(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_GC1031_R6(225, 5)))
            Parameter_array_GC1031_R6(226, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(236).Item(3)), 168)
            Parameter_array_GC1031_R6(227, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(237).Item(3) * Parameter_array_GC1031_R6(227, 5)))
            'disable current schedule3            
            Parameter_array_GC1031_R6(228, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(238).Item(3)), 168)
            ' Entry 228, on the line above, carries the argument 168 pattern into the third group
            ' before the scaled pair 229 and 230.
            Parameter_array_GC1031_R6(229, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(239).Item(3) * Parameter_array_GC1031_R6(229, 5)))
            Parameter_array_GC1031_R6(230, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_GC1031_R6(230, 5)))
            Parameter_array_GC1031_R6(231, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(241).Item(3)), 157)
            Parameter_array_GC1031_R6(232, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(242).Item(3) * Parameter_array_GC1031_R6(232, 5)))
            Parameter_array_GC1031_R6(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_GC1031_R6(233, 5)))
            Parameter_array_GC1031_R6(234, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(244).Item(3)), 169)
            Parameter_array_GC1031_R6(235, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(245).Item(3) * Parameter_array_GC1031_R6(235, 5)))
            Parameter_array_GC1031_R6(236, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(246).Item(3)), 157)
            Parameter_array_GC1031_R6(237, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(247).Item(3) * Parameter_array_GC1031_R6(237, 5)))
            Parameter_array_GC1031_R6(238, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(248).Item(3) * Parameter_array_GC1031_R6(238, 5)))
            Parameter_array_GC1031_R6(239, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(249).Item(3)), 157)
            Parameter_array_GC1031_R6(240, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(250).Item(3) * Parameter_array_GC1031_R6(240, 5)))
            Parameter_array_GC1031_R6(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_GC1031_R6(241, 5)))
            Parameter_array_GC1031_R6(242, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(252).Item(3)), 151)
            Parameter_array_GC1031_R6(243, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(253).Item(3) * Parameter_array_GC1031_R6(243, 5)))
            Parameter_array_GC1031_R6(244, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(254).Item(3)), 151)
            Parameter_array_GC1031_R6(245, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(255).Item(3)), 195)
            Parameter_array_GC1031_R6(246, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(256).Item(3)), 151)
            Parameter_array_GC1031_R6(247, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(257).Item(3)), 156)
            Parameter_array_GC1031_R6(248, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(258).Item(3)), 151)
            Parameter_array_GC1031_R6(249, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(259).Item(3) * Parameter_array_GC1031_R6(249, 5)))
            Parameter_array_GC1031_R6(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_GC1031_R6(250, 5)))
            'disable current schedule4            
            Parameter_array_GC1031_R6(251, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(261).Item(3)), 151)
            Parameter_array_GC1031_R6(252, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3) * Parameter_array_GC1031_R6(252, 5)))
            Parameter_array_GC1031_R6(253, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(263).Item(3) * Parameter_array_GC1031_R6(253, 5)))
            Parameter_array_GC1031_R6(254, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(264).Item(3)), 151)
            Parameter_array_GC1031_R6(255, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(265).Item(3) * Parameter_array_GC1031_R6(255, 5)))
            Parameter_array_GC1031_R6(256, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(266).Item(3) * Parameter_array_GC1031_R6(256, 5)))
            Parameter_array_GC1031_R6(257, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(267).Item(3)), 151)
            Parameter_array_GC1031_R6(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_GC1031_R6(258, 5)))
            Parameter_array_GC1031_R6(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_GC1031_R6(259, 5)))
            ' Entry 260 has no factor: the text is parsed and rounded directly, so 12.6 stores 13.
            ' Any value in column 5 for entry 260 is not used by this line.
            Parameter_array_GC1031_R6(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3)))
            Parameter_array_GC1031_R6(261, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(271).Item(3)), 151)
            Parameter_array_GC1031_R6(262, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_GC1031_R6(262, 5)))
            Parameter_array_GC1031_R6(263, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(273).Item(3)), 151)
            Parameter_array_GC1031_R6(264, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(274).Item(3)), 151)
            Parameter_array_GC1031_R6(265, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(275).Item(3)), 151)
            Parameter_array_GC1031_R6(266, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(276).Item(3) * Parameter_array_GC1031_R6(266, 5)))
            Parameter_array_GC1031_R6(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_GC1031_R6(267, 5)))
            Parameter_array_GC1031_R6(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_GC1031_R6(268, 5)))
            Parameter_array_GC1031_R6(269, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(279).Item(3)), 177)
            Parameter_array_GC1031_R6(270, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(280).Item(3) * Parameter_array_GC1031_R6(270, 5)))
            Parameter_array_GC1031_R6(271, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(281).Item(3)), 151)
            Parameter_array_GC1031_R6(272, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(282).Item(3) * Parameter_array_GC1031_R6(272, 5)))
            Parameter_array_GC1031_R6(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_GC1031_R6(273, 5)))
            'disable current schedule5            
            Parameter_array_GC1031_R6(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_GC1031_R6(274, 5)))
            Parameter_array_GC1031_R6(275, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(285).Item(3) * Parameter_array_GC1031_R6(275, 5)))
            Parameter_array_GC1031_R6(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_GC1031_R6(276, 5)))
            Parameter_array_GC1031_R6(277, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(287).Item(3)), 157)
            Parameter_array_GC1031_R6(278, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(288).Item(3) * Parameter_array_GC1031_R6(278, 5)))
            Parameter_array_GC1031_R6(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_GC1031_R6(279, 5)))
            Parameter_array_GC1031_R6(280, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(290).Item(3)), 157)
            Parameter_array_GC1031_R6(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_GC1031_R6(281, 5)))
            Parameter_array_GC1031_R6(282, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(292).Item(3) * Parameter_array_GC1031_R6(282, 5)))
            Parameter_array_GC1031_R6(283, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(293).Item(3)), 165)
            Parameter_array_GC1031_R6(284, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(294).Item(3) * Parameter_array_GC1031_R6(284, 5)))
            Parameter_array_GC1031_R6(285, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_GC1031_R6(285, 5)))
            Parameter_array_GC1031_R6(286, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_GC1031_R6(286, 5)))
            Parameter_array_GC1031_R6(287, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(297).Item(3) * Parameter_array_GC1031_R6(287, 5)))
            Parameter_array_GC1031_R6(288, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(298).Item(3)), 201)
            Parameter_array_GC1031_R6(289, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(299).Item(3) * Parameter_array_GC1031_R6(289, 5)))
            Parameter_array_GC1031_R6(290, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(300).Item(3)), 171)
            ' Like entry 260, entry 291 is stored without a factor, unlike the scaled entries
            ' around it.
            Parameter_array_GC1031_R6(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3)))
            Parameter_array_GC1031_R6(292, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(302).Item(3) * Parameter_array_GC1031_R6(292, 5)))
            Parameter_array_GC1031_R6(293, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(303).Item(3) * Parameter_array_GC1031_R6(293, 5)))
            Parameter_array_GC1031_R6(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_GC1031_R6(294, 5)))
            Parameter_array_GC1031_R6(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_GC1031_R6(295, 5)))
            'Aux 30 or 31
            Parameter_array_GC1031_R6(302, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(312).Item(3)), 202)
            ' Entry 302, read on the line just above from row 312, breaks the ascending order. Row
            ' = entry + 10 still holds for it, so where that line sits does not change what is
            ' stored.
            Parameter_array_GC1031_R6(296, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(306).Item(3) * Parameter_array_GC1031_R6(296, 5)))
            Parameter_array_GC1031_R6(297, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_GC1031_R6(297, 5)))
            Parameter_array_GC1031_R6(298, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308).Item(3) * Parameter_array_GC1031_R6(298, 5)))
            Parameter_array_GC1031_R6(299, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(309).Item(3) * Parameter_array_GC1031_R6(299, 5)))
            Parameter_array_GC1031_R6(300, 0) = MyFunctions.GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(310).Item(3)), 151)
            Parameter_array_GC1031_R6(301, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_GC1031_R6(301, 5)))
            'disable current schedule1            
            Parameter_array_GC1031_R6(303, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(313).Item(3) * Parameter_array_GC1031_R6(303, 5)))
            ' All ten entries 303 to 312 are scaled, and each is rounded with CInt after
            ' multiplying by its column 5 factor.
            Parameter_array_GC1031_R6(304, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_GC1031_R6(304, 5)))
            Parameter_array_GC1031_R6(305, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(315).Item(3) * Parameter_array_GC1031_R6(305, 5)))
            Parameter_array_GC1031_R6(306, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * Parameter_array_GC1031_R6(306, 5)))
            Parameter_array_GC1031_R6(307, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_GC1031_R6(307, 5)))
            Parameter_array_GC1031_R6(308, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(318).Item(3) * Parameter_array_GC1031_R6(308, 5)))
            Parameter_array_GC1031_R6(309, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_GC1031_R6(309, 5)))
            Parameter_array_GC1031_R6(310, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_GC1031_R6(310, 5)))
            Parameter_array_GC1031_R6(311, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_GC1031_R6(311, 5)))
            ' Row 322 is the highest row this function reads, so a table that stops short of it
            ' fails at or before this line and the function returns False.
            Parameter_array_GC1031_R6(312, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(322).Item(3) * Parameter_array_GC1031_R6(312, 5)))

            ' Resets all ten label slots, 0 to 9, to the same blank field of spaces before any
            ' text is placed, so no label from an earlier load shows through. The centring below
            ' relies on this fixed length.
            Dim k11 As Integer = 0
            Do
                Aux_Inputs_Strings32(k11) = "                                "
                k11 = k11 + 1
            Loop Until k11 > 9

            ' Label slot 0 takes row 27, the row the breaker loop skipped in its first pass. Slots
            ' 1 to 4 below take rows 33, 39, 45 and 51 in the same way.
            Dim sd1 As String = frmMain.DataSet_string.Tables(0).Rows(27).Item(3).ToString
            ' Length / 2 is a Double, and storing it in an Int32 rounds halves to even. A
            ' 6-character label gives 3, a 5-character one gives 2, and a 7-character one gives 4.
            Dim sw1 As System.Int32 = (sd1.Length / 2)
            ' The start column is 16 minus half the length, which centres the label on position
            ' 16; 6 characters start at 13 and fill positions 13 to 18. An empty label gives 16
            ' and leaves the slot unchanged.
            sw1 = 16 - sw1
            ' Remove and then Insert of the same length keep the slot at its blank length while
            ' overwriting the spaces in place. A label too long for the blank field makes Remove
            ' throw, which ends the function with False; slots filled earlier keep their text and
            ' later slots stay blank.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(sw1, sd1.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(sw1, sd1)
            ' sd1 and sw1 are reused for every slot, so each block must set both before its own
            ' Remove.
            sd1 = frmMain.DataSet_string.Tables(0).Rows(33).Item(3).ToString
            sw1 = (sd1.Length / 2)
            sw1 = 16 - sw1
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(sw1, sd1.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(sw1, sd1)
            sd1 = frmMain.DataSet_string.Tables(0).Rows(39).Item(3).ToString
            sw1 = (sd1.Length / 2)
            sw1 = 16 - sw1
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(sw1, sd1.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(sw1, sd1)
            sd1 = frmMain.DataSet_string.Tables(0).Rows(45).Item(3).ToString
            sw1 = (sd1.Length / 2)
            sw1 = 16 - sw1
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(sw1, sd1.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(sw1, sd1)
            sd1 = frmMain.DataSet_string.Tables(0).Rows(51).Item(3).ToString
            sw1 = (sd1.Length / 2)
            sw1 = 16 - sw1
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(sw1, sd1.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(sw1, sd1)
            ' Slot 5 reads row 122, the row skipped in the group for entries 112 to 117. Slots 6,
            ' 7 and 8 likewise take rows 58, 86 and 154 from the other breaker groups.
            sd1 = frmMain.DataSet_string.Tables(0).Rows(122).Item(3).ToString
            sw1 = (sd1.Length / 2)
            sw1 = 16 - sw1
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(sw1, sd1.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(sw1, sd1)
            sd1 = frmMain.DataSet_string.Tables(0).Rows(58).Item(3).ToString
            sw1 = (sd1.Length / 2)
            sw1 = 16 - sw1
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(sw1, sd1.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(sw1, sd1)
            sd1 = frmMain.DataSet_string.Tables(0).Rows(86).Item(3).ToString
            sw1 = (sd1.Length / 2)
            sw1 = 16 - sw1
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(sw1, sd1.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(sw1, sd1)
            sd1 = frmMain.DataSet_string.Tables(0).Rows(154).Item(3).ToString
            sw1 = (sd1.Length / 2)
            sw1 = 16 - sw1
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(sw1, sd1.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(sw1, sd1)
            ' Slot 9 takes row 0, which no parameter entry reads.
            sd1 = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            sw1 = (sd1.Length / 2)
            sw1 = 16 - sw1
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(sw1, sd1.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(sw1, sd1)

        Catch ex As Exception
            Return False 'error reading the file 
        End Try

        ' Reached only when every read above finished without an exception.
        Return True
    End Function

End Module
