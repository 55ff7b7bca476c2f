' Loads one parameter set from the first table of frmMain.DataSet_string into
' Parameter_array_SGC120_R2 and into the auxiliary name strings of myDefinitions. Each numeric
' value comes from column 3 of a fixed table row and goes into column 0 of a fixed array row. It
' is converted either by GetIntegerFromString with a per-row number, or by turning the cell into a
' number and multiplying it by the factor already held in column 5 of the same array row, so
' column 5 must be filled before this runs. Once every value is read, column 0 is copied into
' column 1, and the table rows that hold text are centred into fixed-width name strings. Any
' exception ends the load with False, and values written before the failure stay in the array.
Partial Module M_SGC120_R2


#Region "Read from file functions"

    ''' <summary>
    ''' Returns True only if every row in the fixed layout was read, converted and stored without an
    ''' exception; False means the table is shorter than expected, a cell could not be converted, a
    ''' scaled value fell outside the target type's range, or a name was too long to centre.
    ''' </summary>
    Public Function ReadFromFile_SGC120_R2() As Boolean
        ' Holds the text of the table row currently being centred into an auxiliary name slot.
        Dim msg As String
        ' Start column for the centred text inside the blank name string, recomputed for each
        ' name.
        Dim Lw As Integer
        ' A single Try spans the whole load, so a failure on any row skips every later row, the
        ' column 1 copy and the name strings; the array is left part-updated, not rolled back.
        Try
            ' For the first block, table row n feeds array row n-1, up to row 23 feeding array row
            ' 22, because table row 0 holds a name that is read at the end. The second argument to
            ' GetIntegerFromString differs from row to row and is passed exactly as written.
            Parameter_array_SGC120_R2(0, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(1).Item(3), 193) 'C_Number_Date_12
            Parameter_array_SGC120_R2(1, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(2).Item(3), 151) 'C_Number_GlobalScaleFactors
            Parameter_array_SGC120_R2(2, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(3).Item(3), 151) 'C_Number_NominalVoltage
            Parameter_array_SGC120_R2(3, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(4).Item(3), 151) 'C_Number_MaxVoltage
            Parameter_array_SGC120_R2(4, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(5).Item(3), 149) 'C_Number_NominalCurrent
            ' Scaled form: the cell is read as a Double, multiplied by the factor in column 5 and
            ' rounded to an unsigned 16-bit value, e.g. "12.5" with factor 10 gives 125. A
            ' negative result or one above 65535 throws OverflowException and the load returns
            ' False.
            Parameter_array_SGC120_R2(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)) * Parameter_array_SGC120_R2(5, 5)) 'C_Number_MaxCurrent
            Parameter_array_SGC120_R2(6, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(7).Item(3), 151) 'C_Number_NominalSpeed
            ' The cell is passed to GetIntegerFromString directly, so no column 5 factor applies
            ' to this row.
            Parameter_array_SGC120_R2(7, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(8).Item(3), 182) 'P_InvNomPower
            ' Same scaled form as array row 5; Convert.ToUInt16 rounds a half to the even
            ' neighbour, so 2.5 stored after scaling becomes 2 and 3.5 becomes 4.
            Parameter_array_SGC120_R2(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(9).Item(3)) * Parameter_array_SGC120_R2(8, 5)) 'P_InvMaxPower
            Parameter_array_SGC120_R2(9, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(10).Item(3), 184) 'N_InvNumberOfInverters
            Parameter_array_SGC120_R2(10, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(11).Item(3), 198) 'P_InvMinPower
            Parameter_array_SGC120_R2(11, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(12).Item(3), 151) 'N_InvMinNumber
            Parameter_array_SGC120_R2(12, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(13).Item(3), 200) 'N_InvCurrTransfMLB
            ' Array row 12 must already be set by the previous line. When it is 0, array row 13 is
            ' forced to 0 and table row 14 is not read at all, so even a blank or invalid cell
            ' there cannot fail the load.
            If Parameter_array_SGC120_R2(12, 0) = 0 Then Parameter_array_SGC120_R2(13, 0) = 0 Else Parameter_array_SGC120_R2(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_SGC120_R2(13, 5)) 'N_InvMLBCurrentTransformer
            ' Scaled by the column 5 factor of array row 14; the cell must parse as a number or
            ' the whole load returns False.
            Parameter_array_SGC120_R2(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_SGC120_R2(14, 5)) 'N_InvMLBOverloadLevel
            ' Scaled like the row above; a value that scales past 65535 throws and ends the load.
            Parameter_array_SGC120_R2(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_SGC120_R2(15, 5)) 'N_InvMLBOverloadTimeConst
            Parameter_array_SGC120_R2(16, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(17).Item(3), 151) 'P_LogicEnableAuxStr
            Parameter_array_SGC120_R2(17, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(18).Item(3), 151) 'P_LogicGridType
            ' Array row 18 is read before the next line, which tests it in the same way that array
            ' row 13 depends on array row 12.
            Parameter_array_SGC120_R2(18, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(19).Item(3), 200) 'N_AccuDsUvoffd
            ' When array row 18 is 0, array row 19 becomes 0 without reading table row 20;
            ' otherwise table row 20 is scaled by the column 5 factor of array row 19.
            If Parameter_array_SGC120_R2(18, 0) = 0 Then Parameter_array_SGC120_R2(19, 0) = 0 Else Parameter_array_SGC120_R2(19, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(20).Item(3)) * Parameter_array_SGC120_R2(19, 5)) 'N_AccuDsUvoffDelaTime
            ' Scaled and range-checked as unsigned 16-bit, like the other Convert.ToUInt16 rows.
            Parameter_array_SGC120_R2(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_SGC120_R2(20, 5)) 'N_AccuDsUvoffLevel
            Parameter_array_SGC120_R2(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_SGC120_R2(21, 5)) 'N_AccuDsUvoffDelaTimeonPF
            ' Last single value before the repeating block; table row 23 maps to array row 22.
            Parameter_array_SGC120_R2(22, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(23).Item(3), 151) 'P_AccuNumOfFans
            ' Five groups: group i reads table rows 24+6i and 26+6i to 29+6i into array rows 23+5i
            ' to 27+5i, so index 4 ends at table row 53 and array row 47. Table row 25+6i is
            ' skipped here because it holds the group's name, which the centring code at the end
            ' reads.
            For index = 0 To 4 'P_AccuFanDsExOh1-5
                ' First value of the group comes from the row just before the skipped name row.
                Parameter_array_SGC120_R2(23 + 5 * index, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(24 + 6 * index).Item(3), 45) 'P_AccuFanDsExOh1-5
                ' Values after the name row shift by one: table row 26+6i feeds array row 24+5i.
                Parameter_array_SGC120_R2(24 + 5 * index, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(26 + 6 * index).Item(3), 166) 'P_FunTFnOhCmdSPt1-5
                ' Table row 27+6i feeds array row 25+5i.
                Parameter_array_SGC120_R2(25 + 5 * index, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(27 + 6 * index).Item(3), 157) 'P_AccuFanInFailCfg1-5
                ' Table row 28+6i feeds array row 26+5i.
                Parameter_array_SGC120_R2(26 + 5 * index, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * index).Item(3), 55) 'P_AccuFanOutFailCfg1-5
                ' The cell object is multiplied by the column 5 factor with no explicit
                ' conversion, so VB late binding turns the cell text into a number; there is no
                ' UInt16 range check on this form, unlike the Convert.ToUInt16 rows.
                Parameter_array_SGC120_R2(27 + 5 * index, 0) = frmMain.DataSet_string.Tables(0).Rows(29 + 6 * index).Item(3) * Parameter_array_SGC120_R2(27 + 5 * index, 5) 'P_FunFnOhCmdSPt1-5
            Next
            ' A group of five array rows 111 to 115 read from table rows 119 and 121 to 124; table
            ' row 120 is skipped here and used later as the name for slot 5.
            Parameter_array_SGC120_R2(111, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(119).Item(3), 45) 'P_AccuNCRCFanFail 
            Parameter_array_SGC120_R2(112, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(121).Item(3), 166) 'P_FunTFnOhCmdSPtNCRC
            Parameter_array_SGC120_R2(113, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(122).Item(3), 157) 'P_AccuFanFailCfgNCRC
            Parameter_array_SGC120_R2(114, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(123).Item(3), 55) 'P_AccuFanOutFailCfgNCRC
            ' CInt rounds half to even, so a scaled 2.5 becomes 2; a result outside the Int32
            ' range throws OverflowException and the load returns False.
            Parameter_array_SGC120_R2(115, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(124).Item(3) * Parameter_array_SGC120_R2(115, 5)) 'P_FunFnOhCmdSPtNCRC
            ' Array rows 49 to 53 come from table rows 55 and 57 to 60; table row 56 is left for
            ' name slot 6.
            Parameter_array_SGC120_R2(49, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(55).Item(3), 45) 'P_AccuFan_FCRC1
            Parameter_array_SGC120_R2(50, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(57).Item(3), 166) 'P_FunTFnOhCmdSPt_FCRC1
            Parameter_array_SGC120_R2(51, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(58).Item(3), 157) 'P_AccuFanFailCfg_FCRC1
            Parameter_array_SGC120_R2(52, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(59).Item(3), 55) 'P_AccuFanOutFailCfg_FCRC1
            ' Scaled with CInt from the column 5 factor of array row 53.
            Parameter_array_SGC120_R2(53, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(60).Item(3) * Parameter_array_SGC120_R2(53, 5)) 'P_FunFnOhCmdSPt_FCRC1
            ' Array rows 76 to 80 come from table rows 83 and 85 to 88; table row 84 is left for
            ' name slot 7.
            Parameter_array_SGC120_R2(76, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(83).Item(3), 45) 'P_AccuOut_FCRC2
            Parameter_array_SGC120_R2(77, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(85).Item(3), 166) 'P_FunTFnOhCmdSPt_FCRC2
            Parameter_array_SGC120_R2(78, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(86).Item(3), 157) 'P_AccuFanFailcfg_FCRC2
            Parameter_array_SGC120_R2(79, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(87).Item(3), 55) 'P_AccuFanOutFailcfg_FCRC2
            ' Scaled with CInt from the column 5 factor of array row 80.
            Parameter_array_SGC120_R2(80, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(88).Item(3) * Parameter_array_SGC120_R2(80, 5)) 'P_FunFnOhCmdSPt_FCRC2
            ' Array row 137 must be set here, before the If further down compares it with
            ' eAccuFanType to pick how array rows 148 to 167 are filled.
            Parameter_array_SGC120_R2(137, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(146).Item(3), 78) 'N_LogicAccuFanType
            ' Array rows 138 to 142 come from table rows 147 and 149 to 152; table row 148 is left
            ' for name slot 8.
            Parameter_array_SGC120_R2(138, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(147).Item(3), 45) 'N_AccuFanGrProNoRedun
            Parameter_array_SGC120_R2(139, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(149).Item(3), 166) 'P_FunTFnOhCmdSPtGR
            Parameter_array_SGC120_R2(140, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(150).Item(3), 157) 'P_AccuFanFailCfgGR
            Parameter_array_SGC120_R2(141, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(151).Item(3), 55) 'P_AccuFanOutFailCfgGR
            ' Scaled with CInt from the column 5 factor of array row 142.
            Parameter_array_SGC120_R2(142, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(152).Item(3) * Parameter_array_SGC120_R2(142, 5)) 'P_FunFnOhCmdSPtGR
            ' The single values from here on fill the array rows left between the groups and the
            ' loops, so their table rows are not consecutive: 54, 61, 82, 89 and onward.
            Parameter_array_SGC120_R2(48, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(54).Item(3), 88) 'N_AccuOutpFanAlwSpt
            Parameter_array_SGC120_R2(54, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(61).Item(3), 151) 'N_AccuTransfProtType
            Parameter_array_SGC120_R2(75, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(82).Item(3), 58) 'P_AccuVoltageCfg
            Parameter_array_SGC120_R2(81, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(89).Item(3), 151) 'P_LogicAccuPickup
            ' Scaled with CInt; the factor comes from column 5 of array row 82.
            Parameter_array_SGC120_R2(82, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(90).Item(3) * Parameter_array_SGC120_R2(82, 5)) 'P_AccuDiffVoltPickup
            Parameter_array_SGC120_R2(83, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(91).Item(3), 151) 'P_LogicBalancePickup
            ' Scaled with CInt; a blank cell fails the late-bound multiply and returns False.
            Parameter_array_SGC120_R2(84, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(92).Item(3) * Parameter_array_SGC120_R2(84, 5)) 'P_AccuBalanceCurrThr
            Parameter_array_SGC120_R2(85, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(93).Item(3) * Parameter_array_SGC120_R2(85, 5)) 'P_AccuBalanceMinVoltDiff
            Parameter_array_SGC120_R2(86, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(94).Item(3), 151) 'P_LogicPrechargeEnable
            Parameter_array_SGC120_R2(87, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_SGC120_R2(87, 5)) 'P_AccuPrechVoltageSpt
            Parameter_array_SGC120_R2(88, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(96).Item(3), 157) 'P_AccuPrechFailCfg
            ' Table row 97 is the last single row before the 98 to 117 range used by the loop
            ' below.
            Parameter_array_SGC120_R2(89, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(97).Item(3), 204) 'P_AccuPrechFailActTime
            ' Table row 118 sits just before the group that starts at 119.
            Parameter_array_SGC120_R2(110, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(118).Item(3), 56) 'N_AccuMains4QOpMod
            Parameter_array_SGC120_R2(116, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(125).Item(3), 151) 'N_AccuSYSTEMStopCfg
            Parameter_array_SGC120_R2(143, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(153).Item(3), 151) 'N_LogicULB
            ' Scaled with CInt from the column 5 factor of array row 144.
            Parameter_array_SGC120_R2(144, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(154).Item(3) * Parameter_array_SGC120_R2(144, 5)) 'N_AccuULBHighStartSpt
            Parameter_array_SGC120_R2(145, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(155).Item(3), 151) 'P_LogicAutoStart
            Parameter_array_SGC120_R2(146, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(156).Item(3) * Parameter_array_SGC120_R2(146, 5)) 'N_AccuULBAutoStartSpt
            ' Table row 157 is the last single value; rows 158 onward are read by the fan-type
            ' branch.
            Parameter_array_SGC120_R2(147, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(157).Item(3), 157) 'N_AccuULBAutoStartFailCfg
            ' Ten passes fill three interleaved pairs: array rows 117 to 136 from table rows 126
            ' to 145, array rows 55 to 74 from table rows 62 to 81, and array rows 90 to 109 from
            ' table rows 98 to 117. In each table the even offset is the first item of a pair and
            ' the odd offset the second.
            For index = 0 To 9 'N_AccuFltMonDsVoltThr1-10
                ' Pair member at the even offset: array row 117+2i from table row 126+2i, scaled
                ' by its own column 5 factor.
                Parameter_array_SGC120_R2(117 + 2 * index, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(126 + 2 * index).Item(3)) * Parameter_array_SGC120_R2(117 + 2 * index, 5)) 'N_AccuFltMonDsVoltThr_y
                ' Pair member at the odd offset: array row 118+2i from table row 127+2i.
                Parameter_array_SGC120_R2(118 + 2 * index, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127 + 2 * index).Item(3)) * Parameter_array_SGC120_R2(118 + 2 * index, 5)) 'N_AccuFltMonDsVoltCellNomMin_y
                ' Array row 55+2i from table row 62+2i, scaled and range-checked as unsigned
                ' 16-bit.
                Parameter_array_SGC120_R2(55 + 2 * index, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(62 + 2 * index).Item(3)) * Parameter_array_SGC120_R2(55 + 2 * index, 5)) 'N_AccuTransfProtThresL1-5_x
                ' No column 5 factor here; a fixed 273 is added instead, e.g. a cell of 85 stores
                ' 358. Any cell below -273 gives a negative result and throws, which makes the
                ' load return False.
                Parameter_array_SGC120_R2(56 + 2 * index, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(63 + 2 * index).Item(3)) + 273) 'N_AccuTransfProtTempL1-5_x
                ' Array row 90+2i from table row 98+2i, scaled by its own factor.
                Parameter_array_SGC120_R2(90 + 2 * index, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + 2 * index).Item(3)) * Parameter_array_SGC120_R2(90 + 2 * index, 5)) 'N_AccuPrechMinVolt_y
                ' Array row 91+2i from table row 99+2i; index 9 reaches table row 117 and array
                ' row 109.
                Parameter_array_SGC120_R2(91 + 2 * index, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + 2 * index).Item(3)) * Parameter_array_SGC120_R2(91 + 2 * index, 5)) 'N_AccuPrechCritMinVoltd_x
            Next
            ' Three ways to fill array rows 148 to 167, chosen by the value just read into array
            ' row 137; both named enum values take the first branch.
            If Parameter_array_SGC120_R2(137, 0) = eAccuFanType.GroupprotectionwithsharedLogic Or Parameter_array_SGC120_R2(137, 0) = eAccuFanType.TwoAccuBoxesFC_IN_OUT Then
                For index = 0 To 9 'N_AccuFanGrProNoRedunVolt1-10
                    ' In this branch the voltage cell is stored unscaled, only rounded into
                    ' UInt16, and the column 5 factor of this array row is not used.
                    Parameter_array_SGC120_R2(148 + 2 * index, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * index).Item(3))) 'N_AccuFanGrProNoRedunVolt1-10
                    ' Current cells are scaled by their own column 5 factor in all branches that
                    ' read the table.
                    Parameter_array_SGC120_R2(149 + 2 * index, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159 + 2 * index).Item(3)) * Parameter_array_SGC120_R2(149 + 2 * index, 5)) 'N_AccuFanGrProNoRedunCurr1-10
                Next
            ElseIf Parameter_array_SGC120_R2(137, 0) = eAccuFanType.TwoAccuBoxesFC_IN Then
                For index = 0 To 9 'N_AccuFanGrProNoRedunVolt1-10
                    ' Here the voltage cell is multiplied by a fixed 10 instead of the column 5
                    ' factor, e.g. 4.5 stores 45.
                    Parameter_array_SGC120_R2(148 + 2 * index, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * index).Item(3)) * 10) 'N_AccuFanGrProNoRedunVolt1-10
                    ' Same scaled current read as in the first branch.
                    Parameter_array_SGC120_R2(149 + 2 * index, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159 + 2 * index).Item(3)) * Parameter_array_SGC120_R2(149 + 2 * index, 5)) 'N_AccuFanGrProNoRedunCurr1-10
                Next
            Else '1 C_AccuFanType = No Fan Fail
                ' Any other fan type skips table rows 158 to 177 entirely, so blank or invalid
                ' cells there cannot fail the load.
                For index = 0 To 9 'N_AccuFanGrProNoRedunVolt1-10
                    ' Fixed value written to all ten voltage rows in place of file data.
                    Parameter_array_SGC120_R2(148 + 2 * index, 0) = 4 'N_AccuFanGrProNoRedunVolt1-10
                    ' Fixed value written to all ten current rows in place of file data.
                    Parameter_array_SGC120_R2(149 + 2 * index, 0) = 100 'N_AccuFanGrProNoRedunCurr1-10
                Next
            End If
            ' Six passes fill array rows 168 to 179 from table rows 178 to 189 in pairs, even
            ' offsets for the first member and odd offsets for the second.
            For index = 0 To 5 'N_AccuOutpFanRelayFailCfg1-3
                Parameter_array_SGC120_R2(168 + 2 * index, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(178 + 2 * index).Item(3), 142) 'N_AccuOutpFanRelayFailCfg1-3
                ' Table row 179+2i feeds array row 169+2i; index 5 ends at table row 189 and array
                ' row 179.
                Parameter_array_SGC120_R2(169 + 2 * index, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(179 + 2 * index).Item(3), 167) 'N_AccuOutpFanCoilOperDlySpt1-3
            Next
            ' From here on table row n+10 feeds array row n. Most lines use the late-bound
            ' multiply by the column 5 factor; some use GetIntegerFromString instead, as written
            ' per line.
            Parameter_array_SGC120_R2(180, 0) = frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_SGC120_R2(180, 5) 'N_AccuDsOvVolt1-4_y
            Parameter_array_SGC120_R2(181, 0) = frmMain.DataSet_string.Tables(0).Rows(191).Item(3) * Parameter_array_SGC120_R2(181, 5) 'N_AccuDsOvCurr1-4_y
            Parameter_array_SGC120_R2(182, 0) = frmMain.DataSet_string.Tables(0).Rows(192).Item(3) * Parameter_array_SGC120_R2(182, 5) 'N_AccuDsOvCurr2-4_y
            Parameter_array_SGC120_R2(183, 0) = frmMain.DataSet_string.Tables(0).Rows(193).Item(3) * Parameter_array_SGC120_R2(183, 5) 'N_AccuDsOvCurr3-4_y
            Parameter_array_SGC120_R2(184, 0) = frmMain.DataSet_string.Tables(0).Rows(194).Item(3) * Parameter_array_SGC120_R2(184, 5) 'N_AccuDsOvCurr4-4_y
            Parameter_array_SGC120_R2(185, 0) = frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_SGC120_R2(185, 5) 'P_AccuDsOvVoltTimeConst1-4
            Parameter_array_SGC120_R2(186, 0) = frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_SGC120_R2(186, 5) 'P_AccuDsOvCurrTimeConst1-4
            Parameter_array_SGC120_R2(187, 0) = frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_SGC120_R2(187, 5) 'P_AccuDsOvCurrTimeConst2-4
            Parameter_array_SGC120_R2(188, 0) = frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_SGC120_R2(188, 5) 'P_AccuDsOvCurrTimeConst3-4
            Parameter_array_SGC120_R2(189, 0) = frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_SGC120_R2(189, 5) 'P_AccuDsOvCurrTimeConst4-4
            ' Late-bound multiply; an empty or non-numeric cell throws and ends the load.
            Parameter_array_SGC120_R2(190, 0) = frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_SGC120_R2(190, 5) 'P_AccuuMaxRecOpCyc_x
            Parameter_array_SGC120_R2(191, 0) = frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_SGC120_R2(191, 5) 'P_GenAlarmACBTripThres
            Parameter_array_SGC120_R2(192, 0) = frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_SGC120_R2(192, 5) 'P_GenAlarmACBTripDelay
            Parameter_array_SGC120_R2(193, 0) = frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_SGC120_R2(193, 5) 'P_GridMinPowerTime
            Parameter_array_SGC120_R2(194, 0) = frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_SGC120_R2(194, 5) 'P_GridMinPowerCurrLimit
            Parameter_array_SGC120_R2(195, 0) = frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_SGC120_R2(195, 5) 'N_LogicFC_FCRC
            Parameter_array_SGC120_R2(196, 0) = frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_SGC120_R2(196, 5) 'N_AccuFC_FCRCMinSOC_1
            Parameter_array_SGC120_R2(197, 0) = frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_SGC120_R2(197, 5) 'N_AccuFC_FCRCMinSOC_2
            ' This row is converted by GetIntegerFromString rather than scaled, even though its
            ' neighbours are scaled.
            Parameter_array_SGC120_R2(198, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(208).Item(3), 168) 'N_AccuFC_FCRCMinSOC_3
            Parameter_array_SGC120_R2(199, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(209).Item(3), 172) 'N_AccuFC_FCRCMaxSOC_1
            Parameter_array_SGC120_R2(200, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(210).Item(3), 194) 'N_AccuFC_FCRCMaxSOC_2
            ' Back to the late-bound scaled form for table row 211.
            Parameter_array_SGC120_R2(201, 0) = frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_SGC120_R2(201, 5) 'N_AccuFC_FCRCMaxSOC_3
            Parameter_array_SGC120_R2(202, 0) = frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_SGC120_R2(202, 5) 'N_LogicFC_FCRCDischCur_1
            Parameter_array_SGC120_R2(203, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(213).Item(3), 151) 'N_LogicFC_FCRCDischCur_2
            Parameter_array_SGC120_R2(204, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(214).Item(3), 157) 'N_LogicFC_FCRCDischCur_3
            Parameter_array_SGC120_R2(205, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(215).Item(3), 151) 'P_LogicFC_FCRCEnforcedDischCur_1
            Parameter_array_SGC120_R2(206, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(216).Item(3), 168) 'N_AccuFC_FCRCMaxDischCurrentFRT_1
            ' Odd array rows in this stretch mix both forms; each line's own call decides the
            ' conversion.
            Parameter_array_SGC120_R2(207, 0) = frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_SGC120_R2(207, 5) 'P_LogicFC_FCRCEnforcedDischCur_2
            Parameter_array_SGC120_R2(208, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(218).Item(3), 168) 'N_AccuFC_FCRCMaxDischCurrentFRT_2
            Parameter_array_SGC120_R2(209, 0) = frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_SGC120_R2(209, 5) 'P_LogicFC_FCRCEnforcedDischCur_3
            Parameter_array_SGC120_R2(210, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(220).Item(3), 168) 'N_AccuFC_FCRCMaxDischCurrentFRT_3
            Parameter_array_SGC120_R2(211, 0) = frmMain.DataSet_string.Tables(0).Rows(221).Item(3) * Parameter_array_SGC120_R2(211, 5) 'P_LogicFC_FCRCEnforcedDischCur_4
            Parameter_array_SGC120_R2(212, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(222).Item(3), 168) 'N_AccuFC_FCRCMaxDischCurrentFRT_4
            Parameter_array_SGC120_R2(213, 0) = frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_SGC120_R2(213, 5) 'P_LogicFC_FCRCEnforcedDischCur_5
            Parameter_array_SGC120_R2(214, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(224).Item(3), 168) 'N_AccuFC_FCRCMaxDischCurrentFRT_5
            Parameter_array_SGC120_R2(215, 0) = frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_SGC120_R2(215, 5) 'P_LogicFC_FCRCEnforcedDischCur_6
            Parameter_array_SGC120_R2(216, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(226).Item(3), 168) 'N_AccuFC_FCRCMaxDischCurrentFRT_6
            Parameter_array_SGC120_R2(217, 0) = frmMain.DataSet_string.Tables(0).Rows(227).Item(3) * Parameter_array_SGC120_R2(217, 5) 'P_LogicFC_FCRCEnforcedDischCur_7
            Parameter_array_SGC120_R2(218, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(228).Item(3), 168) 'N_AccuFC_FCRCMaxDischCurrentFRT_7
            Parameter_array_SGC120_R2(219, 0) = frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_SGC120_R2(219, 5) 'P_LogicFC_FCRCEnforcedDischCur_8
            Parameter_array_SGC120_R2(220, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(230).Item(3), 168) 'N_AccuFC_FCRCMaxDischCurrentFRT_8
            Parameter_array_SGC120_R2(221, 0) = frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_SGC120_R2(221, 5) 'P_LogicFC_FCRCEnforcedDischCur_9
            Parameter_array_SGC120_R2(222, 0) = frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_SGC120_R2(222, 5) 'N_AccuFC_FCRCMaxDischCurrentFRT_9
            ' Table row 233 into array row 223, through GetIntegerFromString.
            Parameter_array_SGC120_R2(223, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(233).Item(3), 157) 'N_LogicFC_FCRCFailCfg
            Parameter_array_SGC120_R2(224, 0) = frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_SGC120_R2(224, 5) 'P_AccuFC_FCRCFaultTmOut
            Parameter_array_SGC120_R2(225, 0) = frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_SGC120_R2(225, 5) 'N_AccuFC_FCRCFaultDelay
            ' Scaled by the column 5 factor of array row 226.
            Parameter_array_SGC120_R2(226, 0) = frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_SGC120_R2(226, 5) 'P_AccuFC_FCRCSOCThrMin
            Parameter_array_SGC120_R2(227, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(237).Item(3), 169) 'P_LogicFC_FCRCDischCur_1minSOC_1
            Parameter_array_SGC120_R2(228, 0) = frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_SGC120_R2(228, 5) 'N_AccuFC_FCRCMinDischCurrent_SOC_1
            Parameter_array_SGC120_R2(229, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(239).Item(3), 157) 'N_AccuFC_FCRCMinDischCurrentFailCfg_SOC_1
            Parameter_array_SGC120_R2(230, 0) = frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_SGC120_R2(230, 5) 'P_LogicFC_FCRCDischCur_1minSOC_2
            Parameter_array_SGC120_R2(231, 0) = frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_SGC120_R2(231, 5) 'N_AccuFC_FCRCMinDischCurrent_SOC_2
            Parameter_array_SGC120_R2(232, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(242).Item(3), 157) 'N_AccuFC_FCRCMinDischCurrentFailCfg_SOC_2
            Parameter_array_SGC120_R2(233, 0) = frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_SGC120_R2(233, 5) 'P_LogicFC_FCRCDischCur_1minSOC_3
            Parameter_array_SGC120_R2(234, 0) = frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_SGC120_R2(234, 5) 'N_AccuFC_FCRCMinDischCurrent_SOC_3
            Parameter_array_SGC120_R2(235, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(245).Item(3), 151) 'N_AccuFC_FCRCMinDischCurrentFailCfg_SOC_3
            ' Table row 246 into array row 236.
            Parameter_array_SGC120_R2(236, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(246).Item(3), 194) 'N_AccuFC_FCRCFailOptmode
            Parameter_array_SGC120_R2(237, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(247).Item(3), 151) 'P_LogicFC_FCRCCntrl
            Parameter_array_SGC120_R2(238, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(248).Item(3), 156) 'N_AccuFC_FCRCAlwMaxBat
            Parameter_array_SGC120_R2(239, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(249).Item(3), 151) 'N_AccuFC_FCRCAlwMinBat
            Parameter_array_SGC120_R2(240, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(250).Item(3), 151) 'N_LogicFC_FCRCFldWkEn
            ' Scaled by the column 5 factor of array row 241.
            Parameter_array_SGC120_R2(241, 0) = frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_SGC120_R2(241, 5) 'N_AccuFC_FCRCMaxSOC_II
            Parameter_array_SGC120_R2(242, 0) = frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_SGC120_R2(242, 5) 'N_AccuFC_FCRCFldWReTm
            Parameter_array_SGC120_R2(243, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(253).Item(3), 151) 'N_LogicFC_FCRCLongDur
            Parameter_array_SGC120_R2(244, 0) = frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_SGC120_R2(244, 5) 'N_AccuFC_FCRCLongDuration
            Parameter_array_SGC120_R2(245, 0) = frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_SGC120_R2(245, 5) 'N_AccuFC_FCRCLongDurationLockTime
            Parameter_array_SGC120_R2(246, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(256).Item(3), 151) 'N_LogicFC_FCRCSOCChargeEn
            Parameter_array_SGC120_R2(247, 0) = frmMain.DataSet_string.Tables(0).Rows(257).Item(3) * Parameter_array_SGC120_R2(247, 5) 'N_AccuFC_FCRCMaxSOCChargeThr
            Parameter_array_SGC120_R2(248, 0) = frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_SGC120_R2(248, 5) 'N_AccuFC_FCRCMinSOCChargeThr
            Parameter_array_SGC120_R2(249, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(259).Item(3), 151) 'N_LogicFC_FCRCChargeFromLoad
            Parameter_array_SGC120_R2(250, 0) = frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_SGC120_R2(250, 5) 'N_AccuFC_FCRCMaxCurrentChargeFromLoad
            Parameter_array_SGC120_R2(251, 0) = frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_SGC120_R2(251, 5) 'N_AccuFC_FCRCMaxPowerChargeFromLoad
            ' The cell is stored as a plain Double with no factor and no rounding.
            Parameter_array_SGC120_R2(252, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3)) 'N_LogicFC_FCRCAlwGrid
            Parameter_array_SGC120_R2(253, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(263).Item(3), 151) 'N_AccuFC_FCRCChargeFromAnalogLogic
            Parameter_array_SGC120_R2(254, 0) = frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_SGC120_R2(254, 5) 'N_AccuFC_FCRCMaxPowerChargeAnalogLogic
            Parameter_array_SGC120_R2(255, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(265).Item(3), 151) 'N_LogicFC_FCRCEnableGridSupport
            Parameter_array_SGC120_R2(256, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(266).Item(3), 151) 'N_LogicFC_FCRCEnableGridSupp1407
            Parameter_array_SGC120_R2(257, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(267).Item(3), 151) 'N_LogicFC_FCRCOPMODCNTRL
            ' Scaled by the column 5 factor of array row 258.
            Parameter_array_SGC120_R2(258, 0) = frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_SGC120_R2(258, 5) 'N_AccuFC_FCRCPopupTime
            Parameter_array_SGC120_R2(259, 0) = frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_SGC120_R2(259, 5) 'N_AccuFC_FCRCPopupFrequency
            Parameter_array_SGC120_R2(260, 0) = frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_SGC120_R2(260, 5) 'N_AccuFC_FCRCBackToLoadTime
            Parameter_array_SGC120_R2(261, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(271).Item(3), 151) 'N_LogicFC_FCRCFRTDischCur_1
            Parameter_array_SGC120_R2(262, 0) = frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_SGC120_R2(262, 5) 'N_AccuFC_FCRCMaxDischCurrent_1
            Parameter_array_SGC120_R2(263, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(273).Item(3), 174) 'N_LogicFC_FCRCFRTDischCur_2
            Parameter_array_SGC120_R2(264, 0) = frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_SGC120_R2(264, 5) 'N_AccuFC_FCRCMaxDischCurrent_2
            Parameter_array_SGC120_R2(265, 0) = frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_SGC120_R2(265, 5) 'N_LogicFC_FCRCFRTDischCur_3
            Parameter_array_SGC120_R2(266, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(276).Item(3), 151) 'N_AccuFC_FCRCMaxDischCurrent_3
            Parameter_array_SGC120_R2(267, 0) = frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_SGC120_R2(267, 5) 'N_LogicFC_FCRCFRTDischCur_4
            Parameter_array_SGC120_R2(268, 0) = frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_SGC120_R2(268, 5) 'N_AccuFC_FCRCMaxDischCurrent_4
            Parameter_array_SGC120_R2(269, 0) = frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_SGC120_R2(269, 5) 'N_LogicFC_FCRCFRTDischCur_5
            ' Late-bound scaled form for table row 280.
            Parameter_array_SGC120_R2(270, 0) = frmMain.DataSet_string.Tables(0).Rows(280).Item(3) * Parameter_array_SGC120_R2(270, 5) 'N_AccuFC_FCRCMaxDischCurrent_5
            Parameter_array_SGC120_R2(271, 0) = frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_SGC120_R2(271, 5) 'N_LogicFC_FCRCFRTDischCur_6
            Parameter_array_SGC120_R2(272, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(282).Item(3), 157) 'N_AccuFC_FCRCMaxDischCurrent_6
            Parameter_array_SGC120_R2(273, 0) = frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_SGC120_R2(273, 5) 'N_LogicFC_FCRCFRTDischCur_7
            Parameter_array_SGC120_R2(274, 0) = frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_SGC120_R2(274, 5) 'N_AccuFC_FCRCMaxDischCurrent_7
            Parameter_array_SGC120_R2(275, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(285).Item(3), 157) 'N_LogicFC_FCRCFRTDischCur_8
            Parameter_array_SGC120_R2(276, 0) = frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_SGC120_R2(276, 5) 'N_AccuFC_FCRCMaxDischCurrent_8
            Parameter_array_SGC120_R2(277, 0) = frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_SGC120_R2(277, 5) 'N_LogicFC_FCRCFRTDischCur_9
            Parameter_array_SGC120_R2(278, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(288).Item(3), 157) 'N_AccuFC_FCRCMaxDischCurrent_9
            Parameter_array_SGC120_R2(279, 0) = frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_SGC120_R2(279, 5) 'P_LogicFC_FCRCEnforcedChgCur_1
            Parameter_array_SGC120_R2(280, 0) = frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_SGC120_R2(280, 5) 'N_AccuFC_FCRCMaxChgCurrentFRT_1
            Parameter_array_SGC120_R2(281, 0) = frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_SGC120_R2(281, 5) 'P_LogicFC_FCRCEnforcedChgCur_2
            Parameter_array_SGC120_R2(282, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(292).Item(3), 151) 'N_AccuFC_FCRCMaxChgCurrentFRT_2
            Parameter_array_SGC120_R2(283, 0) = frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_SGC120_R2(283, 5) 'P_LogicFC_FCRCEnforcedChgCur_3
            ' Table row 294 into array row 284 through GetIntegerFromString.
            Parameter_array_SGC120_R2(284, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(294).Item(3), 211) 'N_AccuFC_FCRCMaxChgCurrentFRT_3
            Parameter_array_SGC120_R2(285, 0) = frmMain.DataSet_string.Tables(0).Rows(295).Item(3) * Parameter_array_SGC120_R2(285, 5) 'P_LogicFC_FCRCEnforcedChgCur_4
            Parameter_array_SGC120_R2(286, 0) = frmMain.DataSet_string.Tables(0).Rows(296).Item(3) * Parameter_array_SGC120_R2(286, 5) 'N_AccuFC_FCRCMaxChgCurrentFRT_4
            Parameter_array_SGC120_R2(287, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(297).Item(3), 151) 'P_LogicFC_FCRCEnforcedChgCur_5
            Parameter_array_SGC120_R2(288, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(298).Item(3), 151) 'N_AccuFC_FCRCMaxChgCurrentFRT_5
            Parameter_array_SGC120_R2(289, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(299).Item(3), 151) 'P_LogicFC_FCRCEnforcedChgCur_6
            Parameter_array_SGC120_R2(290, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(300).Item(3), 151) 'N_AccuFC_FCRCMaxChgCurrentFRT_6
            Parameter_array_SGC120_R2(291, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(301).Item(3), 151) 'P_LogicFC_FCRCEnforcedChgCur_7
            Parameter_array_SGC120_R2(292, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(302).Item(3), 151) 'N_AccuFC_FCRCMaxChgCurrentFRT_7
            Parameter_array_SGC120_R2(293, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(303).Item(3), 151) 'P_LogicFC_FCRCEnforcedChgCur_8
            Parameter_array_SGC120_R2(294, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(304).Item(3), 151) 'N_AccuFC_FCRCMaxChgCurrentFRT_8
            Parameter_array_SGC120_R2(295, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(305).Item(3), 157) 'P_LogicFC_FCRCEnforcedChgCur_9
            Parameter_array_SGC120_R2(296, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(306).Item(3), 55) 'N_AccuFC_FCRCMaxChgCurrentFRT_9
            ' Scaled by the column 5 factor of array row 297.
            Parameter_array_SGC120_R2(297, 0) = frmMain.DataSet_string.Tables(0).Rows(307).Item(3) * Parameter_array_SGC120_R2(297, 5) 'N_AccuFC_FCRCSOCThr_1
            Parameter_array_SGC120_R2(298, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(308).Item(3), 157) 'P_LogicFC_FCRCMaxCurChgSOC_1
            Parameter_array_SGC120_R2(299, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(309).Item(3), 55) 'N_AccuFC_FCRCMaxChgCurrentSOC_2
            Parameter_array_SGC120_R2(300, 0) = frmMain.DataSet_string.Tables(0).Rows(310).Item(3) * Parameter_array_SGC120_R2(300, 5) 'N_AccuFC_FCRCSOCThr_2
            Parameter_array_SGC120_R2(301, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(311).Item(3), 157) 'P_LogicFC_FCRCMaxCurChgSOC_2
            Parameter_array_SGC120_R2(302, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(312).Item(3), 55) 'N_AccuFC_FCRCMaxChgCurrentSOC_3
            Parameter_array_SGC120_R2(303, 0) = frmMain.DataSet_string.Tables(0).Rows(313).Item(3) * Parameter_array_SGC120_R2(303, 5) 'N_AccuFC_FCRCSOCThr_3
            Parameter_array_SGC120_R2(304, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(314).Item(3), 157) 'P_LogicFC_FCRCMaxCurChgSOC_3
            Parameter_array_SGC120_R2(305, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(315).Item(3), 55) 'N_AccuFC_FCRCMaxChgCurrentSOC_4
            Parameter_array_SGC120_R2(306, 0) = frmMain.DataSet_string.Tables(0).Rows(316).Item(3) * Parameter_array_SGC120_R2(306, 5) 'N_AccuFC_FCRCSOCThr_4
            Parameter_array_SGC120_R2(307, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(317).Item(3), 157) 'P_LogicFC_FCRCMaxCurChgSOC_4
            Parameter_array_SGC120_R2(308, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(318).Item(3), 55) 'N_AccuFC_FCRCMaxChgCurrentSOC_5
            Parameter_array_SGC120_R2(309, 0) = frmMain.DataSet_string.Tables(0).Rows(319).Item(3) * Parameter_array_SGC120_R2(309, 5) 'N_AccuFC_FCRCSOCThr_5
            Parameter_array_SGC120_R2(310, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(320).Item(3), 151) 'P_LogicFC_FCRCMaxCurChgSOC_5
            ' Late-bound scaled form for table row 321.
            Parameter_array_SGC120_R2(311, 0) = frmMain.DataSet_string.Tables(0).Rows(321).Item(3) * Parameter_array_SGC120_R2(311, 5) 'N_AccuFC_FCRCMaxChgCurrentSOC_6
            Parameter_array_SGC120_R2(312, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(322).Item(3), 151) 'N_AccuFC_FCRCSOCThr_6
            Parameter_array_SGC120_R2(313, 0) = frmMain.DataSet_string.Tables(0).Rows(323).Item(3) * Parameter_array_SGC120_R2(313, 5) 'P_LogicFC_FCRCMaxCurChgSOC_6
            Parameter_array_SGC120_R2(314, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(324).Item(3), 157) 'N_AccuFC_FCRCMaxChgCurrentSOC_7
            Parameter_array_SGC120_R2(315, 0) = frmMain.DataSet_string.Tables(0).Rows(325).Item(3) * Parameter_array_SGC120_R2(315, 5) 'N_AccuFC_FCRCSOCThr_7
            Parameter_array_SGC120_R2(316, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(326).Item(3), 151) 'P_LogicFC_FCRCMaxCurChgSOC_7
            Parameter_array_SGC120_R2(317, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(327).Item(3), 151) 'N_AccuFC_FCRCMaxChgCurrentSOC_8
            ' Table row 328 into array row 318.
            Parameter_array_SGC120_R2(318, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(328).Item(3), 165) 'N_AccuFC_FCRCSOCThr_8
            Parameter_array_SGC120_R2(319, 0) = frmMain.DataSet_string.Tables(0).Rows(329).Item(3) * Parameter_array_SGC120_R2(319, 5) 'P_LogicFC_FCRCMaxCurChgSOC_8
            Parameter_array_SGC120_R2(320, 0) = frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_SGC120_R2(320, 5) 'N_AccuFC_FCRCMaxChgCurrentSOC_9
            Parameter_array_SGC120_R2(321, 0) = frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_SGC120_R2(321, 5) 'N_AccuFC_FCRCSOCThr_9
            Parameter_array_SGC120_R2(322, 0) = frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_SGC120_R2(322, 5) 'P_LogicFC_FCRCMaxCurChgSOC_9
            Parameter_array_SGC120_R2(323, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(333).Item(3), 201) 'N_AccuFC_FCRCMaxChgPowerFRT_1
            Parameter_array_SGC120_R2(324, 0) = frmMain.DataSet_string.Tables(0).Rows(334).Item(3) * Parameter_array_SGC120_R2(324, 5) 'P_LogicFC_FCRCEnforcedChgPow_1transFRT
            Parameter_array_SGC120_R2(325, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(335).Item(3), 171) 'N_AccuFC_FCRCMaxPowChgFRT_2
            ' Stored as a plain Double without the column 5 factor, like array row 252.
            Parameter_array_SGC120_R2(326, 0) = Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(336).Item(3)) 'P_LogicFC_FCRCEnforcedChgPow_2transFRT
            Parameter_array_SGC120_R2(327, 0) = frmMain.DataSet_string.Tables(0).Rows(337).Item(3) * Parameter_array_SGC120_R2(327, 5) 'N_AccuFC_FCRCMaxPowChgFRT_3
            Parameter_array_SGC120_R2(328, 0) = frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_SGC120_R2(328, 5) 'P_LogicFC_FCRCEnforcedChgPow_3transFRT
            Parameter_array_SGC120_R2(329, 0) = frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_SGC120_R2(329, 5) 'N_AccuFC_FCRCMaxPowChgFRT_4
            Parameter_array_SGC120_R2(330, 0) = frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_SGC120_R2(330, 5) 'P_LogicFC_FCRCEnforcedChgPow_4transFRT
            ' Array row 332 is written before array row 331; the two lines are independent, so
            ' their order has no effect on the result.
            Parameter_array_SGC120_R2(332, 0) = GetIntegerFromString(frmMain.DataSet_string.Tables(0).Rows(342).Item(3), 213) 'N_AccuFC_FCRCMaxPowChgFRT_5
            ' Table row 341 into array row 331, scaled by its column 5 factor.
            Parameter_array_SGC120_R2(331, 0) = frmMain.DataSet_string.Tables(0).Rows(341).Item(3) * Parameter_array_SGC120_R2(331, 5) 'P_LogicFC_FCRCEnforcedChgPow_5transFRT
            Parameter_array_SGC120_R2(333, 0) = frmMain.DataSet_string.Tables(0).Rows(343).Item(3) * Parameter_array_SGC120_R2(333, 5) 'N_AccuFC_FCRCMaxPowChgFRT_6
            Parameter_array_SGC120_R2(334, 0) = frmMain.DataSet_string.Tables(0).Rows(344).Item(3) * Parameter_array_SGC120_R2(334, 5) 'P_LogicFC_FCRCEnforcedChgPow_6transFRT
            Parameter_array_SGC120_R2(335, 0) = frmMain.DataSet_string.Tables(0).Rows(345).Item(3) * Parameter_array_SGC120_R2(335, 5) 'N_AccuFC_FCRCMaxPowChgFRT_7
            Parameter_array_SGC120_R2(336, 0) = frmMain.DataSet_string.Tables(0).Rows(346).Item(3) * Parameter_array_SGC120_R2(336, 5) 'P_LogicFC_FCRCEnforcedChgPow_7transFRT
            Parameter_array_SGC120_R2(337, 0) = frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_SGC120_R2(337, 5) 'N_AccuFC_FCRCMaxPowChgFRT_8
            Parameter_array_SGC120_R2(338, 0) = frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_SGC120_R2(338, 5) 'P_LogicFC_FCRCEnforcedChgPow_8transFRT
            Parameter_array_SGC120_R2(339, 0) = frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * Parameter_array_SGC120_R2(339, 5) 'N_AccuFC_FCRCMaxPowChgFRT_9
            Parameter_array_SGC120_R2(340, 0) = frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_SGC120_R2(340, 5) 'P_LogicFC_FCRCEnforcedChgPow_9transFRT
            ' Table row 351 into array row 341.
            Parameter_array_SGC120_R2(341, 0) = frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_SGC120_R2(341, 5) 'N_LogicFC_FCRCAddacADay
            ' Last numeric read: table row 352 into array row 342, which is also the upper bound
            ' of the copy loop below.
            Parameter_array_SGC120_R2(342, 0) = frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * Parameter_array_SGC120_R2(342, 5) 'N_LogicFC_FCRCCharFrLow



            '-- Updates the default data array
            For index = 0 To 342
                ' Column 1 gets the value just loaded into column 0 for array rows 0 to 342. This
                ' has to run after all reads, or column 1 would keep values from before this load;
                ' an exception earlier skips it entirely.
                Parameter_array_SGC120_R2(index, 1) = Parameter_array_SGC120_R2(index, 0)
            Next

            'AuxStings names
            For index = 0 To NumberOfAuxiliaryStings1X - 1
                ' Each auxiliary name slot is reset to the same blank literal, so text longer than
                ' a new name does not stay behind from an earlier load.
                myDefinitions.Aux_Inputs_Strings32(index) = "                                "
            Next
            ' Table row 25 is the row skipped by the first fan loop for group 0; its text becomes
            ' name slot 0.
            msg = frmMain.DataSet_string.Tables(0).Rows(25).Item(3).ToString
            ' Half the text length, rounded by CInt half to even: length 3 gives 1.5, which
            ' becomes 2.
            Lw = CInt(msg.Length / 2)
            ' Start column so the text is centred around column 16: length 3 gives 16 - 2 = 14,
            ' length 10 gives 11, and an empty string gives 16.
            Lw = 16 - Lw
            ' Removing exactly as many blanks as the text is long, then inserting the text at the
            ' same place, keeps the string length unchanged. A text long enough to make Lw
            ' negative, or to reach past the end of the blank string, throws
            ' ArgumentOutOfRangeException and the load returns False.
            myDefinitions.Aux_Inputs_Strings32(0) = myDefinitions.Aux_Inputs_Strings32(0).ToString.Remove(Lw, msg.Length)
            ' The text goes into the gap the Remove opened, e.g. a 3-character name occupies
            ' columns 14 to 16.
            myDefinitions.Aux_Inputs_Strings32(0) = myDefinitions.Aux_Inputs_Strings32(0).ToString.Insert(Lw, msg)

            ' Table row 31 is the group 1 name row (25 + 6) skipped by the first fan loop.
            msg = frmMain.DataSet_string.Tables(0).Rows(31).Item(3).ToString
            Lw = CInt(msg.Length / 2)
            Lw = 16 - Lw
            ' Same remove-then-insert centring, this time applied to name slot 1.
            myDefinitions.Aux_Inputs_Strings32(1) = myDefinitions.Aux_Inputs_Strings32(1).ToString.Remove(Lw, msg.Length)
            myDefinitions.Aux_Inputs_Strings32(1) = myDefinitions.Aux_Inputs_Strings32(1).ToString.Insert(Lw, msg)

            ' Table row 37, the group 2 name row, becomes name slot 2.
            msg = frmMain.DataSet_string.Tables(0).Rows(37).Item(3).ToString
            Lw = CInt(msg.Length / 2)
            Lw = 16 - Lw
            myDefinitions.Aux_Inputs_Strings32(2) = myDefinitions.Aux_Inputs_Strings32(2).ToString.Remove(Lw, msg.Length)
            myDefinitions.Aux_Inputs_Strings32(2) = myDefinitions.Aux_Inputs_Strings32(2).ToString.Insert(Lw, msg)

            ' Table row 43, the group 3 name row, becomes name slot 3.
            msg = frmMain.DataSet_string.Tables(0).Rows(43).Item(3).ToString
            Lw = CInt(msg.Length / 2)
            Lw = 16 - Lw
            myDefinitions.Aux_Inputs_Strings32(3) = myDefinitions.Aux_Inputs_Strings32(3).ToString.Remove(Lw, msg.Length)
            myDefinitions.Aux_Inputs_Strings32(3) = myDefinitions.Aux_Inputs_Strings32(3).ToString.Insert(Lw, msg)

            ' Table row 49, the group 4 name row, becomes name slot 4.
            msg = frmMain.DataSet_string.Tables(0).Rows(49).Item(3).ToString
            Lw = CInt(msg.Length / 2)
            Lw = 16 - Lw
            myDefinitions.Aux_Inputs_Strings32(4) = myDefinitions.Aux_Inputs_Strings32(4).ToString.Remove(Lw, msg.Length)
            myDefinitions.Aux_Inputs_Strings32(4) = myDefinitions.Aux_Inputs_Strings32(4).ToString.Insert(Lw, msg)

            'BB 1
            msg = frmMain.DataSet_string.Tables(0).Rows(120).Item(3).ToString
            ' Table row 120 is the row skipped between the group at 119 and 121; its text becomes
            ' name slot 5.
            Lw = CInt(msg.Length / 2)
            Lw = 16 - Lw
            myDefinitions.Aux_Inputs_Strings32(5) = myDefinitions.Aux_Inputs_Strings32(5).ToString.Remove(Lw, msg.Length)
            myDefinitions.Aux_Inputs_Strings32(5) = myDefinitions.Aux_Inputs_Strings32(5).ToString.Insert(Lw, msg)

            ' Table row 56, skipped in the group read into array rows 49 to 53, becomes name slot
            ' 6.
            msg = frmMain.DataSet_string.Tables(0).Rows(56).Item(3).ToString
            Lw = CInt(msg.Length / 2)
            Lw = 16 - Lw
            myDefinitions.Aux_Inputs_Strings32(6) = myDefinitions.Aux_Inputs_Strings32(6).ToString.Remove(Lw, msg.Length)
            myDefinitions.Aux_Inputs_Strings32(6) = myDefinitions.Aux_Inputs_Strings32(6).ToString.Insert(Lw, msg)

            ' Table row 84, skipped in the group read into array rows 76 to 80, becomes name slot
            ' 7.
            msg = frmMain.DataSet_string.Tables(0).Rows(84).Item(3).ToString
            Lw = CInt(msg.Length / 2)
            Lw = 16 - Lw
            myDefinitions.Aux_Inputs_Strings32(7) = myDefinitions.Aux_Inputs_Strings32(7).ToString.Remove(Lw, msg.Length)
            myDefinitions.Aux_Inputs_Strings32(7) = myDefinitions.Aux_Inputs_Strings32(7).ToString.Insert(Lw, msg)

            ' Table row 148, skipped in the group read into array rows 138 to 142, becomes name
            ' slot 8.
            msg = frmMain.DataSet_string.Tables(0).Rows(148).Item(3).ToString
            Lw = CInt(msg.Length / 2)
            Lw = 16 - Lw
            myDefinitions.Aux_Inputs_Strings32(8) = myDefinitions.Aux_Inputs_Strings32(8).ToString.Remove(Lw, msg.Length)
            myDefinitions.Aux_Inputs_Strings32(8) = myDefinitions.Aux_Inputs_Strings32(8).ToString.Insert(Lw, msg)

            ' Table row 0 is never read as a number, since numeric reads start at row 1; its text
            ' becomes name slot 9.
            msg = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            Lw = CInt(msg.Length / 2)
            Lw = 16 - Lw
            ' Slot 9 uses the same centring; an empty row 0 leaves the slot entirely blank.
            myDefinitions.Aux_Inputs_Strings32(9) = myDefinitions.Aux_Inputs_Strings32(9).ToString.Remove(Lw, msg.Length)
            myDefinitions.Aux_Inputs_Strings32(9) = myDefinitions.Aux_Inputs_Strings32(9).ToString.Insert(Lw, msg)


        Catch ex As Exception
            ' Every exception is swallowed and reported only as False; the caller cannot tell
            ' which row failed.
            Return (False)
        End Try
        ' Reached only when every read, the column 1 copy and all ten name slots finished without
        ' an exception.
        Return (True)
    End Function

#End Region

#Region "Write fro file functions"


#End Region


End Module
