' Loads the module's parameter array from column 3 of the first table in frmMain.DataSet_string,
' then fills ten centred text entries from the same table. Each numeric cell goes to column 0 of
' one parameter index in one of two ways: GetIntegerFromString is called with the cell text and a
' per-field number, or the cell is multiplied by the factor already stored in column 5 of that
' index and then rounded. Ten text rows (0, 25, 31, 37, 43, 49, 56, 84, 120, 148) sit between the
' numeric rows. As a result, the row read for index n is n plus the number of text rows before it,
' which is n+10 from index 143 on. Once indices 0 to 343 are filled, column 0 is copied into
' column 1 and the text rows are centred into Aux_Inputs_Strings32. Column 5 is only read here, so
' it must already hold the factors, and any exception makes the function return False.
Option Strict Off
Option Explicit On

Partial Module M_SGC110__R3

    ''' <summary>
    ''' Returns True only when every row read, numeric conversion and text placement completes. Any
    ''' exception, whatever its cause and wherever it happens, produces False, and the caller gets
    ''' nothing else to tell it which row failed.
    ''' </summary>
    Public Function ReadFromFile_SGC110_R3() As Boolean

        ' Everything runs inside one Try, so nothing is rolled back when a step throws. Column 0
        ' keeps the entries assigned before the failing row, and the rest keep their earlier
        ' values. Column 1 and the text entries change only if every numeric read before them
        ' succeeded.
        Try
            'FIRST GROUP: GENERATOR PROTECTION TRIP
            Parameter_array_SGC110_R3(0, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(1).Item(3)), 193)               'Generator Phase Seq
            Parameter_array_SGC110_R3(1, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(2).Item(3)), 151)               'Gen Over Volt
            Parameter_array_SGC110_R3(2, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(3).Item(3)), 151)               'Gen Under Volt
            Parameter_array_SGC110_R3(3, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(4).Item(3)), 151)               'Gen Volt Unbalance
            Parameter_array_SGC110_R3(4, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(5).Item(3)), 149)               'Gen Volt Unbalance Base
            Parameter_array_SGC110_R3(5, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(6).Item(3)) * Parameter_array_SGC110_R3(5, 5))      'Gen Over Freq
            Parameter_array_SGC110_R3(6, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(7).Item(3)), 151)               'Gen Under Freq
            ' The same per-field argument can repeat between unrelated fields: 151 is used here
            ' for several switches, and 182 only for this field.
            Parameter_array_SGC110_R3(7, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(8).Item(3)), 182)               'Gen Overload
            ' A scaled field always takes its factor from column 5 of its own index, so the
            ' multiplier for index 8 lives at (8, 5) and not in this code.
            Parameter_array_SGC110_R3(8, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(9).Item(3)) * Parameter_array_SGC110_R3(8, 5))      'Gen Overload Level
            Parameter_array_SGC110_R3(9, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(10).Item(3)), 184)              'Gen Overcurrent
            Parameter_array_SGC110_R3(10, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(11).Item(3)), 198)              'Gen Overcurrent Char
            Parameter_array_SGC110_R3(11, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(12).Item(3)), 151)              'Gen Current Unbalance
            ' Index 12 is assigned before the test below reads it. Moving this line after that
            ' test would gate index 13 on a stale value.
            Parameter_array_SGC110_R3(12, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(13).Item(3)), 200)              'Gen Short Circuit
            ' When index 12 is 0, index 13 is forced to 0 and row 14 is never converted. A blank
            ' or non-numeric level cell therefore cannot make the load fail while this feature is
            ' off. Any nonzero value reads and scales row 14 in the usual way.
            If Parameter_array_SGC110_R3(12, 0) = 0 Then
                Parameter_array_SGC110_R3(13, 0) = 0
            Else
                Parameter_array_SGC110_R3(13, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(14).Item(3)) * Parameter_array_SGC110_R3(13, 5))      'Gen Short Circuit Current Level
            End If
            ' Row 14 stays reserved for index 13 even when it is skipped, so the row offset here
            ' is still 1: index 14 reads row 15.
            Parameter_array_SGC110_R3(14, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(15).Item(3)) * Parameter_array_SGC110_R3(14, 5))      'Gen Current Unbalance Level
            ' The trailing text repeats the line above, but this line writes index 15 from row 16
            ' using the factor at (15, 5).
            Parameter_array_SGC110_R3(15, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(16).Item(3)) * Parameter_array_SGC110_R3(15, 5))      'Gen Current Unbalance Level
            Parameter_array_SGC110_R3(16, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(17).Item(3)), 151)              'Gen Volt ROCOF
            Parameter_array_SGC110_R3(17, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(18).Item(3)), 151)              'Gen Volt VECT SHIFT
            ' Index 18 gates index 19 in the same way that index 12 gates index 13, so it too must
            ' be assigned before the test below.
            Parameter_array_SGC110_R3(18, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(19).Item(3)), 200)              'Gen Volt Short Circuit
            ' A zero in index 18 leaves row 20 unread and stores 0 in index 19. Otherwise row 20
            ' is scaled by the factor at (19, 5) and converted with ToUInt16, including its
            ' overflow check.
            If Parameter_array_SGC110_R3(18, 0) = 0 Then
                Parameter_array_SGC110_R3(19, 0) = 0
            Else
                Parameter_array_SGC110_R3(19, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(20).Item(3)) * Parameter_array_SGC110_R3(19, 5))      'Gen Volt Short Circuit Level
            End If
            ' The row offset is back to n+1 after both gated pairs, because rows 14 and 20 are
            ' counted whether or not they were read.
            Parameter_array_SGC110_R3(20, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(21).Item(3)) * Parameter_array_SGC110_R3(20, 5))      'Gen Volt ROCOF level
            Parameter_array_SGC110_R3(21, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(22).Item(3)) * Parameter_array_SGC110_R3(21, 5))      'Gen Volt VECT SHIFT level
            ' Index 22 from row 23 is the last field of the first block. From here the six-row
            ' groups begin and the offset grows.
            Parameter_array_SGC110_R3(22, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(23).Item(3)), 151)              'Gen Over Excitation
            ' Each of the five passes fills five indices from a six-row block: indices 23+5i to
            ' 27+5i come from rows 24+6i, 26+6i, 27+6i, 28+6i and 29+6i. Row 25+6i is skipped
            ' because it is the text row copied later into Aux_Inputs_Strings32(i). For example, i
            ' = 2 fills indices 33 to 37 from rows 36, 38, 39, 40 and 41, leaving row 37 for entry
            ' 2.
            For i As Integer = 0 To 4
                ' The sequence of arguments 44, 166, 157, 55 followed by one scaled value recurs
                ' in every later six-row group. Those groups add one leading field before it.
                Parameter_array_SGC110_R3(23 + 5 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(24 + 6 * i).Item(3)), 44)      'Gen Loss Excitation 1
                Parameter_array_SGC110_R3(24 + 5 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(26 + 6 * i).Item(3)), 166)      'Gen Loss Excitation 2
                Parameter_array_SGC110_R3(25 + 5 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(27 + 6 * i).Item(3)), 157)      'Gen Loss Excitation 3
                Parameter_array_SGC110_R3(26 + 5 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(28 + 6 * i).Item(3)), 55)      'Gen Loss Excitation 4
                Parameter_array_SGC110_R3(27 + 5 * i, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(29 + 6 * i).Item(3) * Parameter_array_SGC110_R3(27 + 5 * i, 5)))      'Gen Loss Excitation 5
            Next
            ' This group fills indices 110 to 115 from rows 118, 119 and 121 to 124. The leading
            ' field is followed by the 44, 166, 157, 55, scaled pattern, and row 120 is skipped
            ' because it is the text row for entry 5.
            Parameter_array_SGC110_R3(110, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(118).Item(3)), 56)      'Gen Loss Mains
            Parameter_array_SGC110_R3(111, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(119).Item(3)), 44)      'Gen Loss Mains
            Parameter_array_SGC110_R3(112, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(121).Item(3)), 166)     'Gen Loss Mains
            Parameter_array_SGC110_R3(113, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(122).Item(3)), 157)     'Gen Loss Mains
            Parameter_array_SGC110_R3(114, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(123).Item(3)), 55)      'Gen Loss Mains
            ' The scaled field of the group follows the CInt form, so its factor at (115, 5) may
            ' yield a negative stored value without failing.
            Parameter_array_SGC110_R3(115, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(124).Item(3) * Parameter_array_SGC110_R3(115, 5)))      'Gen Loss Mains
            ' This group fills indices 48 to 53 from rows 54, 55 and 57 to 60, skipping text row
            ' 56, which becomes entry 6. The statements are not in index order, but each reads its
            ' own row, so their order only matters for the dependencies 12→13, 18→19 and
            ' 137→thermal block.
            Parameter_array_SGC110_R3(48, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(54).Item(3)), 88)      'Gen_LOM_State
            Parameter_array_SGC110_R3(49, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(55).Item(3)), 44)      'Gen_LOM_Coefficient1
            Parameter_array_SGC110_R3(50, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(57).Item(3)), 166)     'Gen_LOM_Trip_Delay
            Parameter_array_SGC110_R3(51, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(58).Item(3)), 157)     'Gen_LOM_Action
            Parameter_array_SGC110_R3(52, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(59).Item(3)), 55)      'Gen_LOM_Block
            ' Row 60 is the last row of this group. With text rows 0, 25, 31, 37, 43, 49 and 56
            ' behind it, the next field has an offset of 7.
            Parameter_array_SGC110_R3(53, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(60).Item(3) * Parameter_array_SGC110_R3(53, 5)))      'Gen_LOM_Level

            ' This group fills indices 75 to 80 from rows 82, 83 and 85 to 88, skipping text row
            ' 84, which becomes entry 7. It uses the same five trailing arguments as the other
            ' groups.
            Parameter_array_SGC110_R3(75, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(82).Item(3)), 58)      'Gen_Stator_Earth_Fault_State
            Parameter_array_SGC110_R3(76, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(83).Item(3)), 44)      'Gen_Stator_Earth_Fault_Coefficient1
            Parameter_array_SGC110_R3(77, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(85).Item(3)), 166)     'Gen_Stator_Earth_Fault_Trip_Delay
            Parameter_array_SGC110_R3(78, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(86).Item(3)), 157)     'Gen_Stator_Earth_Fault_Action
            Parameter_array_SGC110_R3(79, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(87).Item(3)), 55)      'Gen_Stator_Earth_Fault_Block
            Parameter_array_SGC110_R3(80, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88).Item(3) * Parameter_array_SGC110_R3(80, 5)))      'Gen_Stator_Earth_Fault_Level

            ' Index 137 also picks the branch of the Select Case that fills indices 148 to 167. It
            ' must therefore be assigned before that block runs.
            Parameter_array_SGC110_R3(137, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(146).Item(3)), 78)     'Gen_Thermal_State

            ' Indices 138 to 142 read rows 147 and 149 to 152. Row 148 is the text row for entry
            ' 8, and from here on the offset is 10.
            Parameter_array_SGC110_R3(138, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(147).Item(3)), 44)     'Gen_Thermal_Coefficient1
            Parameter_array_SGC110_R3(139, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(149).Item(3)), 166)     'Gen_Thermal_Trip_Delay
            Parameter_array_SGC110_R3(140, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(150).Item(3)), 157)     'Gen_Thermal_Action
            Parameter_array_SGC110_R3(141, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(151).Item(3)), 55)     'Gen_Thermal_Block
            Parameter_array_SGC110_R3(142, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(152).Item(3) * Parameter_array_SGC110_R3(142, 5)))     'Gen_Thermal_Level

            ' Index 54 reads row 61, an offset of 7 because seven text rows (0, 25, 31, 37, 43,
            ' 49, 56) come before it.
            Parameter_array_SGC110_R3(54, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(61).Item(3)), 157)     'Gen_LOM_Action

            ' Indices 81 to 89 read rows 89 to 97, an offset of 8 now that text row 84 also lies
            ' behind them.
            Parameter_array_SGC110_R3(81, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(89).Item(3)), 151)     'FUTURE ITEM

            ' This scaled field uses the CInt form: the product of the cell and (82, 5) is rounded
            ' half to even and may be negative.
            Parameter_array_SGC110_R3(82, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(90).Item(3) * Parameter_array_SGC110_R3(82, 5)))      'Gen_Volt_Vector_Shift_Level
            Parameter_array_SGC110_R3(83, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(91).Item(3)), 151)     'FUTURE ITEM
            Parameter_array_SGC110_R3(84, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(92).Item(3) * Parameter_array_SGC110_R3(84, 5)))      'Gen_PosSeq_Volt_Unb_Level
            Parameter_array_SGC110_R3(85, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(93).Item(3) * Parameter_array_SGC110_R3(85, 5)))      'Gen_NegSeq_Volt_Unb_Level
            ' The fields labelled as future items are still read and converted like any other, so
            ' a blank or non-numeric cell in rows 89, 91 or 94 makes the whole load return False.
            Parameter_array_SGC110_R3(86, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(94).Item(3)), 151)     'FUTURE ITEM
            Parameter_array_SGC110_R3(87, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(95).Item(3) * Parameter_array_SGC110_R3(87, 5)))      'Gen_Volt_Rocof_Level
            Parameter_array_SGC110_R3(88, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(96).Item(3)), 157)     'Gen_Volt_Rocof_Action
            ' Argument 204 occurs only on this line, so changes to how that argument is handled
            ' affect this field alone.
            Parameter_array_SGC110_R3(89, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(97).Item(3)), 204)     'Gen_Volt_Rocof_Block

            ' Index 116 reads row 125, an offset of 9 because text row 120 now lies behind it.
            Parameter_array_SGC110_R3(116, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(125).Item(3)), 157)     'Gen_Pwr_Islanding_PowerDirection_Action

            ' Indices 143 to 147 read rows 153 to 157. This is the first place where the offset of
            ' 10 applies, after text row 148.
            Parameter_array_SGC110_R3(143, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(153).Item(3)), 151)     'Gen_Thermal_Alarm_State
            Parameter_array_SGC110_R3(144, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(154).Item(3) * Parameter_array_SGC110_R3(144, 5)))      'Gen_Thermal_Alarm_Level
            Parameter_array_SGC110_R3(145, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(155).Item(3)), 151)     'Gen_Thermal_Alarm_Reset_State
            Parameter_array_SGC110_R3(146, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(156).Item(3) * Parameter_array_SGC110_R3(146, 5)))      'Gen_Thermal_Alarm_Reset_Level
            Parameter_array_SGC110_R3(147, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(157).Item(3)), 157)     'Gen_Thermal_Alarm_Action

            ' The six passes fill indices 168 to 179 as pickup/delay pairs from rows 178 to 189.
            ' The last pass, i = 5, writes indices 178 and 179 from rows 188 and 189, with the
            ' same offset of 10.
            For i As Integer = 0 To 5
                Parameter_array_SGC110_R3(168 + 2 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(178 + 2 * i).Item(3)), 141)     'Gen_Loss_Sync_Trip_Pickup
                Parameter_array_SGC110_R3(169 + 2 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(179 + 2 * i).Item(3)), 167)     'Gen_Loss_Sync_Trip_Delay
            Next
            ' Each pass writes one pair in three separate 20-index blocks: 117 to 136 from rows
            ' 126 to 145 (offset 9), 55 to 74 from rows 62 to 81 (offset 7), and 90 to 109 from
            ' rows 98 to 117 (offset 8). For i = 9 the loop writes 135/136, 73/74 and 108/109.
            For i As Integer = 0 To 9
                Parameter_array_SGC110_R3(117 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(126 + 2 * i).Item(3)) * Parameter_array_SGC110_R3(117 + 2 * i, 5))      'LL Gen Overvoltage Level
                Parameter_array_SGC110_R3(118 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(127 + 2 * i).Item(3)) * Parameter_array_SGC110_R3(118 + 2 * i, 5))      'LL Gen Undervoltage Level

                ' The odd indices 55 to 73 are scaled by their own column 5 factors and checked by
                ' ToUInt16, so a negative product fails the whole load.
                Parameter_array_SGC110_R3(55 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(62 + 2 * i).Item(3)) * Parameter_array_SGC110_R3(55 + 2 * i, 5))      'Alternator overload level 1
                ' The even indices 56 to 74 are not scaled: 273 is added to the cell value and the
                ' factor at column 5 is ignored. A cell of 85 stores 358. Because ToUInt16 rejects
                ' results below 0, any cell below -273 makes the function return False.
                Parameter_array_SGC110_R3(56 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(63 + 2 * i).Item(3)) + 273)      'Alternator Coolant temp 2/3 Level

                ' The pair for indices 90+2i and 91+2i follows the same scaled ToUInt16 form as
                ' the other series in this loop. A value above 65535 after scaling throws.
                Parameter_array_SGC110_R3(90 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(98 + 2 * i).Item(3)) * Parameter_array_SGC110_R3(90 + 2 * i, 5))      '90 Additional current transformer 1/2 Level
                Parameter_array_SGC110_R3(91 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(99 + 2 * i).Item(3)) * Parameter_array_SGC110_R3(91 + 2 * i, 5))      '91 Gen voltage and current Threshold 1/2 Slip level
            Next

            'MEASUREMENT
            '----------
            Select Case Parameter_array_SGC110_R3(137, 0)   'Gen_Thermal_State
                ' In state 2 or 4 each level is stored unscaled, rounded half to even by ToUInt16,
                ' so 12.5 becomes 12. Each delay is still scaled by its column 5 factor.
                Case 2, 4
                    For i As Integer = 0 To 9
                        Parameter_array_SGC110_R3(148 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * i).Item(3)))           'Gen_Thermal_Level i   (1 step)
                        Parameter_array_SGC110_R3(149 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159 + 2 * i).Item(3)) * Parameter_array_SGC110_R3(149 + 2 * i, 5))       'Gen_Thermal_Trip_Delay i
                    Next i
                ' In state 3 each level is multiplied by a fixed 10 and its column 5 factor is not
                ' used, so 4.5 becomes 45. The delays are scaled exactly as in states 2 and 4.
                Case 3
                    For i As Integer = 0 To 9
                        Parameter_array_SGC110_R3(148 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(158 + 2 * i).Item(3)) * 10)          'Gen_Thermal_Level i   (1 step)
                        Parameter_array_SGC110_R3(149 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(159 + 2 * i).Item(3)) * Parameter_array_SGC110_R3(149 + 2 * i, 5))       'Gen_Thermal_Trip_Delay i
                    Next i
                ' Any other state, including 0 or an unexpected value, writes 40 to every level
                ' and 100 to every delay. Rows 158 to 177 are not read in that case, so their
                ' contents cannot make the load fail.
                Case Else
                    For i As Integer = 0 To 9
                        Parameter_array_SGC110_R3(148 + 2 * i, 0) = 40          'Gen_Thermal_Level i   (1 step)
                        Parameter_array_SGC110_R3(149 + 2 * i, 0) = 100       'Gen_Thermal_Trip_Delay i
                    Next i
            End Select

            ' From index 180 to 343 each index n reads row n+10, one statement per index. Each
            ' statement uses one of two forms: GetIntegerFromString with a per-field argument, or
            ' the cell times the column 5 factor rounded with CInt.
            Parameter_array_SGC110_R3(180, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(190).Item(3) * Parameter_array_SGC110_R3(180, 5)))          'Gen_Theta_Error
            Parameter_array_SGC110_R3(181, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(191).Item(3) * Parameter_array_SGC110_R3(181, 5)))          'Gen_Volt_Ph_L1_Err
            Parameter_array_SGC110_R3(182, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(192).Item(3) * Parameter_array_SGC110_R3(182, 5)))          'Gen_Volt_Ph_L2_Err
            Parameter_array_SGC110_R3(183, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(193).Item(3) * Parameter_array_SGC110_R3(183, 5)))          'Gen_Volt_Ph_L3_Err
            Parameter_array_SGC110_R3(184, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(194).Item(3) * Parameter_array_SGC110_R3(184, 5)))          'Gen_Curr_Ph_L1_Err
            Parameter_array_SGC110_R3(185, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(195).Item(3) * Parameter_array_SGC110_R3(185, 5)))          'Gen_Curr_Ph_L2_Err
            Parameter_array_SGC110_R3(186, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(196).Item(3) * Parameter_array_SGC110_R3(186, 5)))          'Gen_Curr_Ph_L3_Err
            Parameter_array_SGC110_R3(187, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(197).Item(3) * Parameter_array_SGC110_R3(187, 5)))          'Gen_Volt_LL_L12_Err
            Parameter_array_SGC110_R3(188, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(198).Item(3) * Parameter_array_SGC110_R3(188, 5)))          'Gen_Volt_LL_L23_Err
            Parameter_array_SGC110_R3(189, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(199).Item(3) * Parameter_array_SGC110_R3(189, 5)))          'Gen_Volt_LL_L31_Err
            Parameter_array_SGC110_R3(190, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(200).Item(3) * Parameter_array_SGC110_R3(190, 5)))          'Gen_Freq_Err
            Parameter_array_SGC110_R3(191, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(201).Item(3) * Parameter_array_SGC110_R3(191, 5)))          'Gen_PF_L1_Err
            Parameter_array_SGC110_R3(192, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(202).Item(3) * Parameter_array_SGC110_R3(192, 5)))          'Gen_PF_L2_Err
            Parameter_array_SGC110_R3(193, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(203).Item(3) * Parameter_array_SGC110_R3(193, 5)))          'Gen_PF_L3_Err
            Parameter_array_SGC110_R3(194, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(204).Item(3) * Parameter_array_SGC110_R3(194, 5)))          'Gen_kW_L1_Err
            Parameter_array_SGC110_R3(195, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(205).Item(3) * Parameter_array_SGC110_R3(195, 5)))          'Gen_kW_L2_Err
            Parameter_array_SGC110_R3(196, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(206).Item(3) * Parameter_array_SGC110_R3(196, 5)))          'Gen_kW_L3_Err
            Parameter_array_SGC110_R3(197, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(207).Item(3) * Parameter_array_SGC110_R3(197, 5)))          'Gen_kW_Tot_Err
            ' The unlabelled statements from here on follow the same two forms as the labelled
            ' ones. Their meaning is defined only by the index they write and the argument or
            ' factor they use.
            Parameter_array_SGC110_R3(198, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(208).Item(3)), 168)
            Parameter_array_SGC110_R3(199, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(209).Item(3)), 172)
            Parameter_array_SGC110_R3(200, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(210).Item(3)), 194)
            Parameter_array_SGC110_R3(201, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(211).Item(3) * Parameter_array_SGC110_R3(201, 5)))
            Parameter_array_SGC110_R3(202, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(212).Item(3) * Parameter_array_SGC110_R3(202, 5)))
            Parameter_array_SGC110_R3(203, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(213).Item(3)), 151)
            Parameter_array_SGC110_R3(204, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(214).Item(3)), 157)
            Parameter_array_SGC110_R3(205, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(215).Item(3)), 151)
            Parameter_array_SGC110_R3(206, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(216).Item(3)), 168)
            ' Indices 206 to 221 alternate between a GetIntegerFromString field and a CInt-scaled
            ' field, each pair reading two consecutive rows.
            Parameter_array_SGC110_R3(207, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(217).Item(3) * Parameter_array_SGC110_R3(207, 5)))       'Gen Scalar kW L1
            Parameter_array_SGC110_R3(208, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(218).Item(3)), 168)
            Parameter_array_SGC110_R3(209, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(219).Item(3) * Parameter_array_SGC110_R3(209, 5)))       'Gen Scalar kW L2
            Parameter_array_SGC110_R3(210, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(220).Item(3)), 168)
            Parameter_array_SGC110_R3(211, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(221).Item(3) * Parameter_array_SGC110_R3(211, 5)))       'Gen Scalar kW L3
            Parameter_array_SGC110_R3(212, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(222).Item(3)), 168)
            Parameter_array_SGC110_R3(213, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(223).Item(3) * Parameter_array_SGC110_R3(213, 5)))       'Gen Scalar kVA L1
            Parameter_array_SGC110_R3(214, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(224).Item(3)), 168)
            Parameter_array_SGC110_R3(215, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(225).Item(3) * Parameter_array_SGC110_R3(215, 5)))       'Gen Scalar kVA L2
            Parameter_array_SGC110_R3(216, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(226).Item(3)), 168)
            Parameter_array_SGC110_R3(217, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(227).Item(3) * Parameter_array_SGC110_R3(217, 5)))       'Gen Scalar kVA L3
            Parameter_array_SGC110_R3(218, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(228).Item(3)), 168)
            Parameter_array_SGC110_R3(219, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(229).Item(3) * Parameter_array_SGC110_R3(219, 5)))       'Gen Scalar kVAR L1
            Parameter_array_SGC110_R3(220, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(230).Item(3)), 168)
            Parameter_array_SGC110_R3(221, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(231).Item(3) * Parameter_array_SGC110_R3(221, 5)))       'Gen Scalar kVAR L2
            ' Index 222 breaks the alternating pattern: it is scaled although the field before it
            ' was also scaled. The offset is still 10.
            Parameter_array_SGC110_R3(222, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(232).Item(3) * Parameter_array_SGC110_R3(222, 5)))
            Parameter_array_SGC110_R3(223, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(233).Item(3)), 157)
            Parameter_array_SGC110_R3(224, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(234).Item(3) * Parameter_array_SGC110_R3(224, 5)))
            Parameter_array_SGC110_R3(225, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(235).Item(3) * Parameter_array_SGC110_R3(225, 5)))
            Parameter_array_SGC110_R3(226, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(236).Item(3) * Parameter_array_SGC110_R3(226, 5)))
            Parameter_array_SGC110_R3(227, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(237).Item(3)), 169)
            Parameter_array_SGC110_R3(228, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(238).Item(3) * Parameter_array_SGC110_R3(228, 5)))
            Parameter_array_SGC110_R3(229, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(239).Item(3)), 157)      'Gen Power Min Display
            Parameter_array_SGC110_R3(230, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(240).Item(3) * Parameter_array_SGC110_R3(230, 5)))      'Gen Power Min Display L1
            Parameter_array_SGC110_R3(231, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(241).Item(3) * Parameter_array_SGC110_R3(231, 5)))      'Gen Power Min Display L2
            Parameter_array_SGC110_R3(232, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(242).Item(3)), 157)      'Gen Voltage Frequency Max Display
            Parameter_array_SGC110_R3(233, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(243).Item(3) * Parameter_array_SGC110_R3(233, 5)))      'Gen Volt Frequency Max Display L1
            Parameter_array_SGC110_R3(234, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(244).Item(3) * Parameter_array_SGC110_R3(234, 5)))      'Gen Volt Frequency Max Display L2
            Parameter_array_SGC110_R3(235, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(245).Item(3)), 151)           'Gen Voltage Unbalance Max Display
            Parameter_array_SGC110_R3(236, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(246).Item(3)), 194)           'Gen Current Unbalance Max Display
            Parameter_array_SGC110_R3(237, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(247).Item(3)), 151)           'Gen Voltage Perc THD Max Display
            Parameter_array_SGC110_R3(238, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(248).Item(3)), 156)           'Gen Current Perc THD Max Display
            Parameter_array_SGC110_R3(239, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(249).Item(3)), 151)           'Gen Power Pos Seq Max Display
            Parameter_array_SGC110_R3(240, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(250).Item(3)), 151)           'Gen Power Neg Seq Max Display
            Parameter_array_SGC110_R3(241, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(251).Item(3) * Parameter_array_SGC110_R3(241, 5)))           'Gen Scalar perc Power Pos Seq Max Display L1
            Parameter_array_SGC110_R3(242, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(252).Item(3) * Parameter_array_SGC110_R3(242, 5)))           'Gen Scalar perc Power Neg Seq Max Display L1
            Parameter_array_SGC110_R3(243, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(253).Item(3)), 151)                'Gen Voltage Perc Imbalance Max Display
            Parameter_array_SGC110_R3(244, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(254).Item(3) * Parameter_array_SGC110_R3(244, 5)))            'Gen Scalar Perc Voltage Imbalance Max Display L1
            Parameter_array_SGC110_R3(245, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(255).Item(3) * Parameter_array_SGC110_R3(245, 5)))            'Gen Scalar Perc Voltage Imbalance Max Display L2
            Parameter_array_SGC110_R3(246, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(256).Item(3)), 151)                'Gen Curr Perc Imbalance Max Display
            Parameter_array_SGC110_R3(247, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(257).Item(3) * Parameter_array_SGC110_R3(247, 5)))                    'Gen Scalar Perc Scalar Imbalance Max Display L1
            Parameter_array_SGC110_R3(248, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(258).Item(3) * Parameter_array_SGC110_R3(248, 5)))                    'Gen Scalar Perc Scalar Imbalance Max Display L2
            Parameter_array_SGC110_R3(249, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(259).Item(3)), 151)                            'Gen Voltage Vector Shift Max Display
            Parameter_array_SGC110_R3(250, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(260).Item(3) * Parameter_array_SGC110_R3(250, 5)))                    'Gen Scalar Vector Shift Max Display L1
            Parameter_array_SGC110_R3(251, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(261).Item(3) * Parameter_array_SGC110_R3(251, 5)))                    'Gen Scalar Vector Shift Max Display L2
            ' No factor is applied here. The cell is converted to Double and rounded by CInt half
            ' to even, so 0.5 stores 0 and 1.5 stores 2.
            Parameter_array_SGC110_R3(252, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(262).Item(3)))                                                    'Gen Power Factor Average Display
            Parameter_array_SGC110_R3(253, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(263).Item(3)), 151)                            'Gen kW Tot 15mins Max Display
            Parameter_array_SGC110_R3(254, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(264).Item(3) * Parameter_array_SGC110_R3(254, 5)))          'Gen kW Tot Forward 15mins Max Display
            Parameter_array_SGC110_R3(255, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(265).Item(3)), 151)                   'Gen kW Tot Reverse 15mins Max Display
            Parameter_array_SGC110_R3(256, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(266).Item(3)), 151)                   'Gen kVA Tot 15mins Max Display
            Parameter_array_SGC110_R3(257, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(267).Item(3)), 151)                   'Gen_kVAR_Tot_15mins_Max_Display
            Parameter_array_SGC110_R3(258, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(268).Item(3) * Parameter_array_SGC110_R3(258, 5)))                            'Gen_kVAR_Tot_Lag_15mins_Max_Display
            Parameter_array_SGC110_R3(259, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(269).Item(3) * Parameter_array_SGC110_R3(259, 5)))                            'Gen_kVAR_Tot_Lead_15mins_Max_Display
            Parameter_array_SGC110_R3(260, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(270).Item(3) * Parameter_array_SGC110_R3(260, 5)))
            Parameter_array_SGC110_R3(261, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(271).Item(3)), 151)
            Parameter_array_SGC110_R3(262, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(272).Item(3) * Parameter_array_SGC110_R3(262, 5)))
            Parameter_array_SGC110_R3(263, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(273).Item(3)), 175)
            Parameter_array_SGC110_R3(264, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(274).Item(3) * Parameter_array_SGC110_R3(264, 5)))
            Parameter_array_SGC110_R3(265, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(275).Item(3) * Parameter_array_SGC110_R3(265, 5)))
            Parameter_array_SGC110_R3(266, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(276).Item(3)), 151)
            Parameter_array_SGC110_R3(267, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(277).Item(3) * Parameter_array_SGC110_R3(267, 5)))                    'Gen_Current_THD_Perc_15mins_Max_Display
            Parameter_array_SGC110_R3(268, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(278).Item(3) * Parameter_array_SGC110_R3(268, 5)))                    'Gen_kAmp_L1_15mins_Max_Display
            Parameter_array_SGC110_R3(269, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(279).Item(3) * Parameter_array_SGC110_R3(269, 5)))                    'Gen_kAmp_L2_15mins_Max_Display
            Parameter_array_SGC110_R3(270, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(280).Item(3) * Parameter_array_SGC110_R3(270, 5)))                    'Gen_kAmp_L3_15mins_Max_Display
            Parameter_array_SGC110_R3(271, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(281).Item(3) * Parameter_array_SGC110_R3(271, 5)))                    'Gen_kAmp_Perc_Imbalance_15mins_Max_Display
            Parameter_array_SGC110_R3(272, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(282).Item(3)), 157)                        'Gen_kVAR_Tot_Lag_15mins_Avg_Max_Display
            Parameter_array_SGC110_R3(273, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(283).Item(3) * Parameter_array_SGC110_R3(273, 5)))                    'Gen_kVAR_L1_Lag_15mins_Avg_Max_Display
            Parameter_array_SGC110_R3(274, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(284).Item(3) * Parameter_array_SGC110_R3(274, 5)))                    'Gen_kVAR_L2_Lag_15mins_Avg_Max_Display
            Parameter_array_SGC110_R3(275, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(285).Item(3)), 157)                        'Gen_kVAR_Tot_Lead_15mins_Avg_Max_Display
            Parameter_array_SGC110_R3(276, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(286).Item(3) * Parameter_array_SGC110_R3(276, 5)))                    'Gen_kVAR_L1_Lead_15mins_Avg_Max_Display
            Parameter_array_SGC110_R3(277, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(287).Item(3) * Parameter_array_SGC110_R3(277, 5)))                    'Gen_kVAR_L2_Lead_15mins_Avg_Max_Display
            Parameter_array_SGC110_R3(278, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(288).Item(3)), 157)                        'Gen_kVAR_Tot_Lag_Lead_15mins_Avg_Max_Display
            Parameter_array_SGC110_R3(279, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(289).Item(3) * Parameter_array_SGC110_R3(279, 5)))                    'Gen_kVAR_L1_Lag_Lead_15mins_Avg_Max_Display
            Parameter_array_SGC110_R3(280, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(290).Item(3) * Parameter_array_SGC110_R3(280, 5)))                    'Gen_kVAR_L2_Lag_Lead_15mins_Avg_Max_Display
            Parameter_array_SGC110_R3(281, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(291).Item(3) * Parameter_array_SGC110_R3(281, 5)))                    'Gen_kVAR_L3_Lag_Lead_15mins_Avg_Max_Display
            Parameter_array_SGC110_R3(282, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(292).Item(3)), 151)                        'Gen_Freq_15mins_Max_Display
            Parameter_array_SGC110_R3(283, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(293).Item(3) * Parameter_array_SGC110_R3(283, 5)))                    'Gen_Volt_Unb_15mins_Max_Display
            ' Argument 211 occurs only on this line. The row still follows the n+10 rule, row 294
            ' for index 284.
            Parameter_array_SGC110_R3(284, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(294).Item(3)), 211)                        'Genpt_in_C
            Parameter_array_SGC110_R3(285, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(295).Item(3)), 151)                            'Gen_Volt_L1_N_H2O_Temp_Max_Display
            Parameter_array_SGC110_R3(286, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(296).Item(3)), 151)                            'Gen_Volt_L2_N_H2O_Temp_Max_Display
            Parameter_array_SGC110_R3(287, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(297).Item(3)), 151)                            'Gen_Volt_L3_N_H2O_Temp_Max_Display
            Parameter_array_SGC110_R3(288, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(298).Item(3)), 151)                            'Gen_Volt_Ltn_L1_N_H2O_Temp_Max_Display
            Parameter_array_SGC110_R3(289, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(299).Item(3)), 151)                            'Gen_Volt_Ltn_L2_N_H2O_Temp_Max_Display
            Parameter_array_SGC110_R3(290, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(300).Item(3)), 151)                            'Gen_Volt_Ltn_L3_N_H2O_Temp_Max_Display
            Parameter_array_SGC110_R3(291, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(301).Item(3) * Parameter_array_SGC110_R3(291, 5)))                    'Gen_PLC_Analogue1_Max_Display
            Parameter_array_SGC110_R3(292, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(302).Item(3)), 151)                        'Gen_Analog1_N_H2O_Temp_Max_Display
            Parameter_array_SGC110_R3(293, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(303).Item(3)), 151)                        'Gen_Analog1_N_H2O_Temp_Max_Display
            Parameter_array_SGC110_R3(294, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(304).Item(3) * Parameter_array_SGC110_R3(294, 5)))                    'Gen_PLC_Analogue2_Max_Display
            Parameter_array_SGC110_R3(295, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(305).Item(3) * Parameter_array_SGC110_R3(295, 5)))                    'Gen_PLC_Analogue3_Max_Display
            Parameter_array_SGC110_R3(296, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(306).Item(3)), 157)                        'Gen_PLC_Analogue3_Max_Display_Source_From
            ' Argument 212 likewise occurs only on this field, which is read from row 307.
            Parameter_array_SGC110_R3(297, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(307).Item(3)), 212)                        'Gen_PLC_Analogue3_Max_Display_Resgister
            Parameter_array_SGC110_R3(298, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(308).Item(3) * Parameter_array_SGC110_R3(298, 5)))                    'Gen_PLC_Analogue4_Max_Display
            Parameter_array_SGC110_R3(299, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(309).Item(3)), 157)                        'Gen_PLC_Analogue4_Max_Display_Source_From
            Parameter_array_SGC110_R3(300, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(310).Item(3)), 55)                        'Gen_PLC_Analogue5_Max_Display_Res_Scale
            Parameter_array_SGC110_R3(301, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(311).Item(3) * Parameter_array_SGC110_R3(301, 5)))                    'Gen_PLC_Analogue5_Max_Display
            Parameter_array_SGC110_R3(302, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(312).Item(3)), 157)                        'Gen_PLC_Analogue5_Max_Display_Source_From
            Parameter_array_SGC110_R3(303, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(313).Item(3)), 55)                        'Gen_PLC_Analogue5_Max_Display_Res_Scale
            Parameter_array_SGC110_R3(304, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(314).Item(3) * Parameter_array_SGC110_R3(304, 5)))                    'Gen_PLC_Analogue6_Max_Display
            Parameter_array_SGC110_R3(305, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(315).Item(3)), 157)                        'Gen_PLC_Analogue6_Max_Display_Source_From
            Parameter_array_SGC110_R3(306, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(316).Item(3)), 55)                        'Gen_PLC_Analogue6_Max_Display_Res_Scale
            Parameter_array_SGC110_R3(307, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(317).Item(3) * Parameter_array_SGC110_R3(307, 5)))                    'Gen_PLC_Analogue7_Max_Display
            Parameter_array_SGC110_R3(308, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(318).Item(3)), 157)                        'Gen_PLC_Analogue7_Max_Display_Source_From
            Parameter_array_SGC110_R3(309, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(319).Item(3)), 55)                        'Gen_PLC_Analogue7_Max_Display_Res_Scale
            Parameter_array_SGC110_R3(310, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(320).Item(3) * Parameter_array_SGC110_R3(310, 5)))                    'Gen_PLC_Analogue8_Max_Display
            Parameter_array_SGC110_R3(311, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(321).Item(3)), 151)                        'Aux_Loss_Sync_KARI2200_Tracking_Stage_Win_Max
            Parameter_array_SGC110_R3(312, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(322).Item(3) * Parameter_array_SGC110_R3(312, 5)))                    'Aux_Loss_Sync_KARI2200_Tracking_Stage_ROCOF_Max
            Parameter_array_SGC110_R3(313, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(323).Item(3)), 151)                        'Aux_Loss_Sync_KARI2200_Tracking_Stage_Vect_Shift_Max
            Parameter_array_SGC110_R3(314, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(324).Item(3) * Parameter_array_SGC110_R3(314, 5)))                    'Aux_Loss_Sync_KARI2200_Tracking_Stage_Output_Max
            Parameter_array_SGC110_R3(315, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(325).Item(3)), 157)                        'Aux_Loss_Sync_Final_Action_Max
            Parameter_array_SGC110_R3(316, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(326).Item(3) * Parameter_array_SGC110_R3(316, 5)))                    'Aux_Loss_Sync_Final_Val_Max
            Parameter_array_SGC110_R3(317, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(327).Item(3)), 151)                        'Gen_Volt_L1_Temp_Max_Display
            Parameter_array_SGC110_R3(318, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(328).Item(3)), 151)                        'Gen_Volt_L2_Temp_Max_Display
            Parameter_array_SGC110_R3(319, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(329).Item(3)), 165)                        'Gen_Volt_L3_Temp_Max_Display
            Parameter_array_SGC110_R3(320, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(330).Item(3) * Parameter_array_SGC110_R3(320, 5)))                    'Gen_PLC_Analogue1_Pri_Max_Display
            Parameter_array_SGC110_R3(321, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(331).Item(3) * Parameter_array_SGC110_R3(321, 5)))                    'Gen_PLC_Analogue12_PriMax_Display
            Parameter_array_SGC110_R3(322, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(332).Item(3) * Parameter_array_SGC110_R3(322, 5)))                    'Gen_PLC_Analogue13_PriMax_Display
            Parameter_array_SGC110_R3(323, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(333).Item(3) * Parameter_array_SGC110_R3(323, 5)))                    'Gen_PLC_Analogue14_PriMax_Display
            Parameter_array_SGC110_R3(324, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(334).Item(3)), 201)                        'Gen Voltage Phase Rotation Max Display
            Parameter_array_SGC110_R3(325, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(335).Item(3) * Parameter_array_SGC110_R3(325, 5)))                                'Gen_Current_L1_Angle_Max_Display
            Parameter_array_SGC110_R3(326, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(336).Item(3)), 171)                              'Gen_Current_L2_Angle_Max_Display
            ' Like index 252, this field skips the column 5 factor and stores the CInt-rounded
            ' cell value directly.
            Parameter_array_SGC110_R3(327, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(337).Item(3)))                                                    'Gen_Current_L3_Angle_Max_Display
            Parameter_array_SGC110_R3(328, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(338).Item(3) * Parameter_array_SGC110_R3(328, 5)))                'Gen_ISC_Diesel_Test_Trip_Delay_Max_Display
            Parameter_array_SGC110_R3(329, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(339).Item(3) * Parameter_array_SGC110_R3(329, 5)))
            Parameter_array_SGC110_R3(330, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(340).Item(3) * Parameter_array_SGC110_R3(330, 5)))
            Parameter_array_SGC110_R3(331, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(341).Item(3) * Parameter_array_SGC110_R3(331, 5)))
            ' Index 333 is written before index 332. Each reads its own row (343 and 342) and
            ' neither depends on the other, so the order has no effect.
            Parameter_array_SGC110_R3(333, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(343).Item(3)), 202)                           'Aux_Gen_Volt_Vol_Regulator_Type
            Parameter_array_SGC110_R3(332, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(342).Item(3) * Parameter_array_SGC110_R3(332, 5)))
            Parameter_array_SGC110_R3(334, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(344).Item(3) * Parameter_array_SGC110_R3(334, 5)))
            Parameter_array_SGC110_R3(335, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(345).Item(3) * Parameter_array_SGC110_R3(335, 5)))                'Gen_kVAR_Loss_MAX_Display
            Parameter_array_SGC110_R3(336, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(346).Item(3) * Parameter_array_SGC110_R3(336, 5)))                'Gen_kVAR_Loss_MAX_Display
            Parameter_array_SGC110_R3(337, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(347).Item(3) * Parameter_array_SGC110_R3(337, 5)))                'Gen_Prot_State_Light_Sens_OC_Max_Display
            Parameter_array_SGC110_R3(338, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(348).Item(3) * Parameter_array_SGC110_R3(338, 5)))                'Gen_Prot_State_Light_Sens_OC_Delay_Max_Display
            Parameter_array_SGC110_R3(339, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(349).Item(3) * Parameter_array_SGC110_R3(339, 5)))                'Gen_Prot_State_Light_Sens_OC_Level_Max_Display
            Parameter_array_SGC110_R3(340, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(350).Item(3) * Parameter_array_SGC110_R3(340, 5)))                'Gen_Par_DV_LL_L12_Max_Display
            Parameter_array_SGC110_R3(341, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(351).Item(3) * Parameter_array_SGC110_R3(341, 5)))                'Gen_Par_DV_LL_L23_Max_Display
            Parameter_array_SGC110_R3(342, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(352).Item(3) * Parameter_array_SGC110_R3(342, 5)))                'Gen_Par_DV_LL_L31_Max_Display
            ' This is the last numeric field, index 343 from row 353. Together with the
            ' assignments above, every index from 0 to 343 in column 0 has been written before the
            ' copy below.
            Parameter_array_SGC110_R3(343, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(353).Item(3) * Parameter_array_SGC110_R3(343, 5)))                'Gen_Par_df_Max_Display
            'load also undo array
            For i As Integer = 0 To 343
                ' Copies every loaded value from column 0 into column 1 for all 344 indices. This
                ' point is reached only if no numeric read above threw, so within this function
                ' column 1 changes only after a complete numeric load.
                Parameter_array_SGC110_R3(i, 1) = Parameter_array_SGC110_R3(i, 0)
            Next

            'Aux Inputs compressed strings
            For i As Integer = 0 To 9
                ' Each of the ten entries is reset to the same blank string. This keeps a longer
                ' name from a previous load from leaving characters around a shorter new one.
                Aux_Inputs_Strings32(i) = "                                "
            Next

            Dim aux_str As String
            Dim aux_int As Integer
            ' Row 25 is the text row that the first loop skipped for group i = 0. The row's
            ' ToString turns a DBNull cell into an empty string instead of throwing.
            aux_str = frmMain.DataSet_string.Tables(0).Rows(25).Item(3).ToString
            ' The division yields a Double, and CInt rounds it half to even. A 5-character name
            ' gives 2.5, which becomes 2, while a 7-character name gives 3.5, which becomes 4.
            aux_int = CInt(aux_str.Length / 2)
            ' The start position is 16 minus half the length, so the text is centred on position
            ' 16 of the blank string. A 6-character name starts at 13 and fills positions 13 to
            ' 18.
            aux_int = 16 - aux_int
            ' Exactly as many spaces are removed as characters are inserted, so the entry keeps
            ' the length of the blank string. Text too long to fit around position 16 makes Remove
            ' throw, and the function returns False with the numeric data and column 1 already
            ' updated.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(aux_int, aux_str.Length)
            ' An empty name gives a start of 16, and removing and inserting zero characters leaves
            ' the entry blank.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(aux_int, aux_str)
            ' Row 31 is the text row skipped by the loop for group i = 1, and it is placed into
            ' entry 1 in the same centred way.
            aux_str = frmMain.DataSet_string.Tables(0).Rows(31).Item(3).ToString
            aux_int = CInt(aux_str.Length / 2)
            aux_int = 16 - aux_int
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(aux_int, aux_str.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(aux_int, aux_str)
            ' Row 37 belongs to group i = 2 of the loop and goes into entry 2.
            aux_str = frmMain.DataSet_string.Tables(0).Rows(37).Item(3).ToString
            aux_int = CInt(aux_str.Length / 2)
            aux_int = 16 - aux_int
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(aux_int, aux_str.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(aux_int, aux_str)
            ' Row 43 belongs to group i = 3 and goes into entry 3.
            aux_str = frmMain.DataSet_string.Tables(0).Rows(43).Item(3).ToString
            aux_int = CInt(aux_str.Length / 2)
            aux_int = 16 - aux_int
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(aux_int, aux_str.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(aux_int, aux_str)
            ' Row 49 belongs to group i = 4, the last group of the loop, and goes into entry 4.
            aux_str = frmMain.DataSet_string.Tables(0).Rows(49).Item(3).ToString
            aux_int = CInt(aux_str.Length / 2)
            aux_int = 16 - aux_int
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(aux_int, aux_str.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(aux_int, aux_str)
            ' Row 120 is the text row skipped inside the group that fills indices 110 to 115, and
            ' it goes into entry 5.
            aux_str = frmMain.DataSet_string.Tables(0).Rows(120).Item(3).ToString
            aux_int = CInt(aux_str.Length / 2)
            aux_int = 16 - aux_int
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(aux_int, aux_str.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(aux_int, aux_str)
            ' Row 56 is the text row skipped inside the group that fills indices 48 to 53, and it
            ' goes into entry 6. The entry order therefore does not follow the row order.
            aux_str = frmMain.DataSet_string.Tables(0).Rows(56).Item(3).ToString
            aux_int = CInt(aux_str.Length / 2)
            aux_int = 16 - aux_int
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(aux_int, aux_str.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(aux_int, aux_str)
            ' Row 84 is the text row skipped inside the group that fills indices 75 to 80, and it
            ' goes into entry 7.
            aux_str = frmMain.DataSet_string.Tables(0).Rows(84).Item(3).ToString
            aux_int = CInt(aux_str.Length / 2)
            aux_int = 16 - aux_int
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(aux_int, aux_str.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(aux_int, aux_str)
            ' Row 148 is the text row skipped inside the group that fills indices 137 to 142, and
            ' it goes into entry 8.
            aux_str = frmMain.DataSet_string.Tables(0).Rows(148).Item(3).ToString
            aux_int = CInt(aux_str.Length / 2)
            aux_int = 16 - aux_int
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(aux_int, aux_str.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(aux_int, aux_str)
            ' Row 0, the first row of the table and the reason every index before 23 reads row
            ' n+1, goes into the last entry, 9.
            aux_str = frmMain.DataSet_string.Tables(0).Rows(0).Item(3).ToString
            aux_int = CInt(aux_str.Length / 2)
            aux_int = 16 - aux_int
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(aux_int, aux_str.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(aux_int, aux_str)

        Catch ex As Exception
            ' The exception object is not used: a missing row, an unconvertible cell, an overflow
            ' or an overlong name all end here as False.
            Return (False)
        End Try

        ' Reached only after every numeric field, the column 1 copy and all ten text entries have
        ' been written.
        Return (True)
    End Function

End Module
