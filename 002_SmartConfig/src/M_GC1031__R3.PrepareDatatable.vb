' Fills the value column (index 3) of the first table in frmMain.DataSet_string with the GC1031 R3
' parameters held in Parameter_array_GC1031_R3, then shows that table in the grid on frmFinalise.
' Each parameter is written in one of three forms: text from GetStringFromInteger with a list
' number, a scaled number (column 0 of the parameter row divided by its column 5), or a raw or
' fixed-offset number. Rows are addressed by fixed position, and the rows that the parameter
' passes skip are filled afterwards from Aux_Inputs_Strings. The parameter array,
' Aux_Inputs_Strings and the table rows must all exist before the call, and any exception ends the
' fill with False.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.IO
Partial Module M_GC1031__R3
	''' <summary>
	''' Returns True only when every assignment and the grid binding have completed. Work stops at
	''' the first exception, so on False the table holds a mix of values: rows written before the
	''' failing line have new contents, later rows keep their old ones, and the grid is not rebound.
	''' Only one cell is read back (row 16, before row 17 is written), so apart from that pair the
	''' order of the assignments does not affect the result.
	''' </summary>
	Function PrepareDatatable_GC1031_R3() As Boolean

        '------------------------------------------------------------------------------------
        'Routine prepare the datatable  for the complete list of parmaeters
        '------------------------------------------------------------------------------------
        'input:
        'output:    'True: All parameters have been checked & read
        'False: Fatal error, datatable can't be read
        '------------------------------------------------------------------------------------
        '************************************************************************************
        Try


            '************************************************************************************ 
            'GENSET GC1031 R3 LAYOUT 1 EXCEL FILE
            '************************************************************************************   
            'Prepare a datatable from the parameters array

            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            'General
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(0, 0), 193) 'Product name
            ' List 151 is the list number used most often in this routine. It serves the general
            ' rows here, the "active" rows of the fuel and temperature blocks, and many M_PI_IN,
            ' M_PF_IN and M_RRM rows further down. Changing what GetStringFromInteger returns for
            ' list 151 changes all of those cells together.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(1, 0), 151) 'System type
            ' In the general block the row index is one more than the parameter index (row 1 takes
            ' parameter 0, row 26 takes parameter 25). The exception is the row chosen by
            ' NumberOfAuxiliaryStings1X further down.
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(2, 0), 151) 'CSQ type
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(3, 0), 151) 'Nominal frequency
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(4, 0), 151) 'Nominal voltage
            ' This row uses list 150, while the general rows around it use list 151. The stored
            ' integer is therefore looked up in a different list.
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(5, 0), 150) 'System configuration
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(6, 0), 151) 'Primary bus min voltage
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(7, 0) / Parameter_array_GC1031_R3(7, 5)) 'Primary bus overvoltage level
            ' Text form again. The cell receives whatever string GetStringFromInteger returns for
            ' the stored integer in list 151. No scaling is applied to text rows, so column 5 is
            ' not read for this parameter here.
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(8, 0), 151) 'Primary bus voltage change rate
            ' The row index here is NumberOfAuxiliaryStings1X rather than a literal, so the row
            ' that receives this text follows that value. If it equals another row index written
            ' later in this routine, the later assignment replaces this one.
            frmMain.DataSet_string.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(9, 0), 182) 'Ramping step fast grid change condition
            ' NumberOfAuxiliaryStings1X also selects the parameter here, for both the value
            ' (column 0) and the divisor (column 5). The number written into row 11 therefore
            ' depends on the same value that chose the row for the previous line.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(NumberOfAuxiliaryStings1X, 0) / Parameter_array_GC1031_R3(NumberOfAuxiliaryStings1X, 5)) 'Ramping step fast grid change threshold
            ' Lists 184, 198, 207, 208 and 200 appear only once each in this routine. Each of
            ' these rows has its own set of strings.
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(11, 0), 184) 'Source start conditions
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(12, 0), 198) 'Greater than or less than
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(13, 0), 207) 'Lesser than or less than
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(14, 0), 208) 'Stop source
            ' Row 16 must be written before the If below, because row 17's format depends on the
            ' text that ends up in this cell.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(15, 0), 200) 'Stop service 3 Pass/Fail repetition interval 
            ' The test is an exact comparison of the cell just filled with the text "Weekly". Only
            ' that result switches row 17 to a looked-up string; any other text, including a
            ' differently spelled one, leads to the numeric branch.
            If frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = "Weekly" Then
                ' In the weekly case the same stored integer for parameter 16 is read as an entry
                ' of list 199 and written as text.
                frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(16, 0), 199) 'Stop service 4 
            Else
                ' In all other cases the stored integer goes in unscaled and column 5 is ignored,
                ' so 14 is written as 14.0. The same cell can therefore hold text or a number
                ' depending on row 16.
                frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(16, 0)) 'Stop service 4 
            End If
            ' The divisor here is the constant 100, not column 5. Raw 250 becomes 2.5. The
            ' conversion to Double happens before the division on this line, unlike the scaled
            ' rows that use column 5.
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(17, 0)) / 100 'Stop service 5                            
            ' A second "System type" row filled from list 151, for parameter 18 and row 19.
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(18, 0), 151) 'System type
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(19, 0), 151) 'Source start condition
            ' List 209 is used only for this row.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(20, 0), 209) 'Mains lost delay
            ' Unscaled raw value: a stored 5 appears as 5.0.
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(21, 0)) 'Mains dead hysteresis
            ' Fixed divisor 100 again. Raw 1250 is written as 12.5, whatever column 5 holds.
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(22, 0)) / 100 'Mains dead hysteresis percentage
            ' List 210 is used only here.
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(23, 0), 210) 'Live bus voltage
            ' Unscaled raw value, like row 22.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(24, 0)) 'Live bus hysteresis
            ' Divided by 100: raw 300 becomes 3.0. This is the last row of the general block
            ' (parameter 25).
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(25, 0)) / 100 'Live bus hysteresis percentage

            'Alarm config
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(57, 0), 157) 'Front panel indication
            'Fuel Level
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(84, 0), 151) 'Low limit 1 active
            ' In the fuel block the row index is the parameter index plus 8 (rows 92–100 take
            ' parameters 84–92). The coolant block uses +9 and the oil block +10, so no single
            ' formula maps parameters to rows across the whole table.
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(85, 0) / Parameter_array_GC1031_R3(85, 5)) 'Low limit 1
            ' The active flag for the second low limit comes from list 151, the same list as the
            ' other limit-active rows.
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(86, 0), 151) 'Low limit 2 active
            ' Scaled by column 5. Raw 150 with divisor 10 gives 15.0.
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(87, 0) / Parameter_array_GC1031_R3(87, 5)) 'Low limit 2
            ' The hysteresis value is scaled the same way as the limits: stored value divided by
            ' its column-5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(88, 0) / Parameter_array_GC1031_R3(88, 5)) 'Low limit hysteresis value
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(89, 0), 151) 'High limit 1 active
            ' Scaled high limit. A divisor of 1 leaves the raw value as it is.
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(90, 0) / Parameter_array_GC1031_R3(90, 5)) 'High limit 1
            ' List 157 is the second most reused list. It covers every "Front panel indication"
            ' row and also M_BD(8), M_CHR_printReset, M_PT_Mode, M_ESKOSlave and the load
            ' management rows.
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(91, 0), 157) 'Front panel indication
            ' List 204 is used only for this row, which ends the fuel block at row 100.
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(92, 0), 204) 'Low level - LSP switch
            'Coolant Temperature
            frmMain.DataSet_string.Tables(0).Rows(128).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(119, 0), 151) 'Low limit 1 active
            ' Coolant block: rows 128–132 take parameters 119–123, so row = parameter + 9.
            frmMain.DataSet_string.Tables(0).Rows(129).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(120, 0) / Parameter_array_GC1031_R3(120, 5)) 'Low limit 1
            ' Parameter 121 fills row 130 from list 151, the same list as the low limit 1 flag two
            ' rows up.
            frmMain.DataSet_string.Tables(0).Rows(130).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(121, 0), 151) 'High limit 2 active
            ' Scaled the same way as row 129. Raw 95 with divisor 1 is written as 95.0.
            frmMain.DataSet_string.Tables(0).Rows(131).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(122, 0) / Parameter_array_GC1031_R3(122, 5)) 'Low limit 2 
            frmMain.DataSet_string.Tables(0).Rows(132).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(123, 0), 157) 'Front panel indication 
            'Oil Temperature
            frmMain.DataSet_string.Tables(0).Rows(160).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(150, 0), 151) 'High limit 1 active
            ' Oil block: rows 160–164 take parameters 150–154, so row = parameter + 10. Limits are
            ' scaled by column 5.
            frmMain.DataSet_string.Tables(0).Rows(161).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(151, 0) / Parameter_array_GC1031_R3(151, 5)) 'High limit 1 
            frmMain.DataSet_string.Tables(0).Rows(162).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(152, 0), 151) 'High limit 2 active
            ' High limit 2 is scaled the same way. Raw 1100 with divisor 10 gives 110.0.
            frmMain.DataSet_string.Tables(0).Rows(163).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(153, 0) / Parameter_array_GC1031_R3(153, 5)) 'High limit 2 
            frmMain.DataSet_string.Tables(0).Rows(164).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(154, 0), 157) 'Front panel indication
            'Pressure
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(26, 0), 21) 'Difference unit
            ' Each pressure input uses a group of six rows: unit, (skipped), active, front panel,
            ' switch type, high limit. The first group is rows 27–32. The skipped second row of
            ' each group (28 here) is not filled by any parameter and receives an
            ' Aux_Inputs_Strings entry at the end of the routine.
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(27, 0), 166) 'High Pressure active
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(28, 0), 157) 'Front panel indication
            ' List 55 supplies the switch-type text for every pressure-style group, including the
            ' angle, loads and pf groups.
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(29, 0), 55) 'Switch type 
            ' The high limit is the only scaled value in each group. Raw 45 with divisor 10 gives
            ' 4.5.
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(30, 0) / Parameter_array_GC1031_R3(30, 5)) 'High limit for alarm 
            ' The second group starts at row 33 and skips row 34, which later receives
            ' Aux_Inputs_Strings(1). Parameters advance by five per group (26, 31, 36, 41, 46),
            ' while rows advance by six.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(31, 0), 21) 'Difference unit
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(32, 0), 166) 'High Pressure active
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(33, 0), 157) 'Front panel indication
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(34, 0), 55) 'Switch type 
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(35, 0) / Parameter_array_GC1031_R3(35, 5)) 'High limit for alarm 
            ' Third group: rows 39–44, with row 40 left for Aux_Inputs_Strings(2).
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(36, 0), 21) 'Difference unit
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(37, 0), 166) 'High Pressure active
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(38, 0), 157) 'Front panel indication
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(39, 0), 55) 'Switch type 
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(40, 0) / Parameter_array_GC1031_R3(40, 5)) 'High limit for alarm 
            ' Fourth group: rows 45–50, with row 46 left for Aux_Inputs_Strings(3).
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(41, 0), 21) 'Difference unit
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(42, 0), 166) 'High Pressure active 
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(43, 0), 157) 'Front panel indication
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(44, 0), 55) 'Switch type 
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(45, 0) / Parameter_array_GC1031_R3(45, 5)) 'High limit for alarm
            ' Fifth group: rows 51–56, with row 52 left for Aux_Inputs_Strings(4).
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(46, 0), 21) 'Difference unit
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(47, 0), 166) 'High Pressure active 
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(48, 0), 157) 'Front panel indication
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(49, 0), 55) 'Switch type 
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(50, 0) / Parameter_array_GC1031_R3(50, 5)) 'High limit for alarm 
            ' Row 57 is an extra compensation row read from list 57. It pushes the sixth group to
            ' rows 58–63, whose skipped row is 59 (Aux_Inputs_Strings(6)). Inserting or removing a
            ' row here would shift every index below it.
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(51, 0), 57) 'Pressure: Compensation
            ' The sixth group's unit comes from parameter 52 and list 21, the same list as the
            ' other difference-unit rows.
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(52, 0), 21) 'Difference unit
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(53, 0), 166) 'High Pressure active
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(54, 0), 157) 'Front panel indication
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(55, 0), 55) 'Switch type 
            ' The last pressure high limit (parameter 56, row 63) is scaled by column 5 like the
            ' others.
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(56, 0) / Parameter_array_GC1031_R3(56, 5)) 'High limit for alarm
            'Angle
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(78, 0), 58) 'Angle Unit
            ' In the angle group, row 85 (list 58) comes first. Rows 86–91 then follow the six-row
            ' pattern, with row 87 left for Aux_Inputs_Strings(7).
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(79, 0), 21) 'Difference unit
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(80, 0), 166) 'High Pressure active
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(81, 0), 157) 'Front panel indication
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(82, 0), 55) 'Switch type 
            ' The angle high limit is scaled by column 5 like the pressure limits.
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(83, 0) / Parameter_array_GC1031_R3(83, 5)) 'High limit for alarm

            'Loads calculation 

            frmMain.DataSet_string.Tables(0).Rows(153).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(144, 0), 78) 'System phase Ah L1+L2+L3
            ' The loads group starts with row 153 (list 78), then rows 154–159 in the six-row
            ' pattern. Row 155 is left for Aux_Inputs_Strings(8).
            frmMain.DataSet_string.Tables(0).Rows(154).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(145, 0), 21) 'Difference unit
            frmMain.DataSet_string.Tables(0).Rows(156).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(146, 0), 166) 'High Pressure active
            frmMain.DataSet_string.Tables(0).Rows(157).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(147, 0), 157) 'Front panel indication
            frmMain.DataSet_string.Tables(0).Rows(158).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(148, 0), 55) 'Switch type 
            ' Parameter 149 scaled into row 159, the end of the loads group.
            frmMain.DataSet_string.Tables(0).Rows(159).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(149, 0) / Parameter_array_GC1031_R3(149, 5)) 'High limit for alarm

            'pf
            frmMain.DataSet_string.Tables(0).Rows(121).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(113, 0), 56) 'Difference unit
            ' The pf group starts with row 121 (list 56), then rows 122–127. Row 123 is left for
            ' Aux_Inputs_Strings(5), which is why element 5 goes to row 123 rather than to a
            ' pressure row.
            frmMain.DataSet_string.Tables(0).Rows(122).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(114, 0), 21) 'Difference unit
            frmMain.DataSet_string.Tables(0).Rows(124).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(115, 0), 166) 'High Pressure active
            frmMain.DataSet_string.Tables(0).Rows(125).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(116, 0), 157) 'Front panel indication
            frmMain.DataSet_string.Tables(0).Rows(126).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(117, 0), 55) 'Switch type
            ' Scaled high limit for the pf group (parameter 118).
            frmMain.DataSet_string.Tables(0).Rows(127).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(118, 0) / Parameter_array_GC1031_R3(118, 5)) 'High limit for alarm


            ' Parameter 155 is scaled into row 165, the row just after the oil block.
            frmMain.DataSet_string.Tables(0).Rows(165).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(155, 0) / Parameter_array_GC1031_R3(155, 5)) 'High limit for alarm


            'Enables
            frmMain.DataSet_string.Tables(0).Rows(166).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(156, 0) / Parameter_array_GC1031_R3(156, 5)) 'Mod_EnableAmpereBar2
            ' The enable rows 166–184 take parameters 156–174 (row = parameter + 10), and all are
            ' divided by column 5. A flag stored as 1 with divisor 1 therefore appears as the
            ' number 1.0, not as text.
            frmMain.DataSet_string.Tables(0).Rows(167).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(157, 0) / Parameter_array_GC1031_R3(157, 5)) 'Mod_EnableVar
            frmMain.DataSet_string.Tables(0).Rows(168).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(158, 0) / Parameter_array_GC1031_R3(158, 5)) 'Mod_EnableAh
            frmMain.DataSet_string.Tables(0).Rows(169).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(159, 0) / Parameter_array_GC1031_R3(159, 5)) 'Mod_EnableVarh
            frmMain.DataSet_string.Tables(0).Rows(170).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(160, 0) / Parameter_array_GC1031_R3(160, 5)) 'Mod_EnableAngle
            frmMain.DataSet_string.Tables(0).Rows(171).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(161, 0) / Parameter_array_GC1031_R3(161, 5)) 'Mod_EnableFrequency
            frmMain.DataSet_string.Tables(0).Rows(172).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(162, 0) / Parameter_array_GC1031_R3(162, 5)) 'Mod_EnablePf
            frmMain.DataSet_string.Tables(0).Rows(173).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(163, 0) / Parameter_array_GC1031_R3(163, 5)) 'Mod_EnableAmpereBar3
            frmMain.DataSet_string.Tables(0).Rows(174).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(164, 0) / Parameter_array_GC1031_R3(164, 5)) 'Mod_EnableVoltageEarthFault
            frmMain.DataSet_string.Tables(0).Rows(175).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(165, 0) / Parameter_array_GC1031_R3(165, 5)) 'Mod_EnableCurrentEarthFault
            ' Like every row in this block, it is written as a number, so a consumer expecting
            ' text for these flags would see 0.0 or 1.0 (or another quotient).
            frmMain.DataSet_string.Tables(0).Rows(176).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(166, 0) / Parameter_array_GC1031_R3(166, 5)) 'Mod_EnablePowerSum1
            frmMain.DataSet_string.Tables(0).Rows(177).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(167, 0) / Parameter_array_GC1031_R3(167, 5)) 'Mod_EnablePf3
            frmMain.DataSet_string.Tables(0).Rows(178).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(168, 0) / Parameter_array_GC1031_R3(168, 5)) 'Mod_EnableEnergyMeter
            frmMain.DataSet_string.Tables(0).Rows(179).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(169, 0) / Parameter_array_GC1031_R3(169, 5)) 'Mod_EnableVarMeter
            frmMain.DataSet_string.Tables(0).Rows(180).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(170, 0) / Parameter_array_GC1031_R3(170, 5)) 'Mod_EnableReactiveEnergyMeter
            frmMain.DataSet_string.Tables(0).Rows(181).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(171, 0) / Parameter_array_GC1031_R3(171, 5)) 'Mod_EnableFreqGrad
            frmMain.DataSet_string.Tables(0).Rows(182).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(172, 0) / Parameter_array_GC1031_R3(172, 5)) 'Mod_EnableVoltageGrad
            frmMain.DataSet_string.Tables(0).Rows(183).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(173, 0) / Parameter_array_GC1031_R3(173, 5)) 'Mod_EnableLogicsElectricTrip
            ' Last enable row (184, parameter 174). The next write, to row 65, belongs to the
            ' curve block, which sits in rows the earlier blocks skipped.
            frmMain.DataSet_string.Tables(0).Rows(184).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(174, 0) / Parameter_array_GC1031_R3(174, 5)) 'Mod_EnableLogicsMechanicalTrip

            'ULOP Curves 
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(58, 0) / Parameter_array_GC1031_R3(58, 5)) 'M_FBB_RAIL1_FBB_LOP_Array(366)  'Low pressure 1st start point 'bar
            ' The curve rows alternate: odd rows 65–83 hold pressure points scaled by column 5,
            ' and even rows 66–84 hold temperature points. For temperature the value has 273
            ' subtracted and column 5 is not read, so a stored 353 becomes 80.0, matching the degC
            ' label.
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(59, 0) - 273) 'Mod_FBB_LOP(367) + 273   'Low pressure 1st start point    'degC
            ' The pattern continues for the next start point: parameter 60 is scaled into row 67,
            ' and parameter 61 has the 273 offset removed into row 68.
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(60, 0) / Parameter_array_GC1031_R3(60, 5)) 'M_FBB_RAIL1_FBB_LOP_Array(2): 'Low pressure 2st start point 'bar
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(61, 0) - 273) 'Mod_FBB_LOP(3) + 273   'Low pressure 2st start point    'degC
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(62, 0) / Parameter_array_GC1031_R3(62, 5)) 'M_FBB_RAIL1_FBB_LOP_Array(4): 'Low pressure 3st start point 'bar
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(63, 0) - 273) 'Mod_FBB_LOP(5) + 273   'Low pressure 3st start point    'degC
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(64, 0) / Parameter_array_GC1031_R3(64, 5)) 'M_FBB_RAIL1_FBB_LOP_Array(6): 'Low pressure 4st start point  'bar
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(65, 0) - 273) 'Mod_FBB_LOP(7) + 273   'Low pressure 4st start point    'degC
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(66, 0) / Parameter_array_GC1031_R3(66, 5)) 'M_FBB_RAIL1_FBB_LOP_Array(8): 'Low pressure 5st start point  'bar
            ' Each pressure/temperature pair takes two consecutive parameters and two consecutive
            ' rows (parameters 58–77 to rows 65–84). Adding a point shifts every later index in
            ' both sequences.
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(67, 0) - 273) 'Mod_FBB_LOP(9) + 273   'Low pressure 5st start point    'degC
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(68, 0) / Parameter_array_GC1031_R3(68, 5)) 'M_FBB_RAIL1_FBB_LOP_Array(10) 'Low pressure 6st start point  'bar
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(69, 0) - 273) 'Mod_FBB_LOP(11) + 273  'Low pressure 6st start point    'degC
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(70, 0) / Parameter_array_GC1031_R3(70, 5)) 'M_FBB_RAIL1_FBB_LOP_Array(12) 'Low pressure 7st start point  'bar
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(71, 0) - 273) 'Mod_FBB_LOP(13) + 273  'Low pressure 7st start point    'degC
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(72, 0) / Parameter_array_GC1031_R3(72, 5)) 'M_FBB_RAIL1_FBB_LOP_Array(14) 'Low pressure 8st start point  'bar
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(73, 0) - 273) 'Mod_FBB_LOP(15) + 273  'Low pressure 8st start point    'degC
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(74, 0) / Parameter_array_GC1031_R3(74, 5)) 'M_FBB_RAIL1_FBB_LOP_Array(16) 'Low pressure 9st start point  'bar
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(75, 0) - 273) 'Mod_FBB_LOP(17) + 273  'Low pressure 9st start point    'degC
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(76, 0) / Parameter_array_GC1031_R3(76, 5)) 'M_FBB_RAIL1_FBB_LOP_Array(18) 'Low pressure 10st start point 'bar
            ' Row 84 ends the first curve. Rows 85–91 are the angle group written earlier, and
            ' rows 92–100 the fuel block.
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(77, 0) - 273) 'Mod_FBB_LOP(19) + 273  'Low pressure 10st start point   'degC
            ' The second curve has no temperature rows. Rows 101–120 take parameters 93–112 (row =
            ' parameter + 8), and every point is divided by its column-5 divisor.
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(93, 0) / Parameter_array_GC1031_R3(93, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(0)  'Low pressure 1st start point    'bar
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(94, 0) / Parameter_array_GC1031_R3(94, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(2)  'Low pressure 2nd start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(95, 0) / Parameter_array_GC1031_R3(95, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(4)  'Low pressure 3rd start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(96, 0) / Parameter_array_GC1031_R3(96, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(6)  'Low pressure 4th start point    'bar
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(97, 0) / Parameter_array_GC1031_R3(97, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(8)  'Low pressure 5th start point    'bar
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(98, 0) / Parameter_array_GC1031_R3(98, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(10) 'Low pressure 6th start point    'bar
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(99, 0) / Parameter_array_GC1031_R3(99, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(12) 'Low pressure 7th start point    'bar
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(100, 0) / Parameter_array_GC1031_R3(100, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(14) 'Low pressure 8th start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(101, 0) / Parameter_array_GC1031_R3(101, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(16) 'Low pressure 9th start point   'bar
            ' Parameter 102 into row 110. The scaling is the same as the other points of this
            ' curve.
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(102, 0) / Parameter_array_GC1031_R3(102, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(18) 'Low pressure 10th start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(103, 0) / Parameter_array_GC1031_R3(103, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(20) 'Low pressure 11th start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(104, 0) / Parameter_array_GC1031_R3(104, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(22) 'Low pressure 12th start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(105, 0) / Parameter_array_GC1031_R3(105, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(24) 'Low pressure 13th start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(106, 0) / Parameter_array_GC1031_R3(106, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(26) 'Low pressure 14th start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(107, 0) / Parameter_array_GC1031_R3(107, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(28) 'Low pressure 15th start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(116).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(108, 0) / Parameter_array_GC1031_R3(108, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(30) 'Low pressure 16th start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(117).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(109, 0) / Parameter_array_GC1031_R3(109, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(32) 'Low pressure 17th start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(118).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(110, 0) / Parameter_array_GC1031_R3(110, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(34) 'Low pressure 18th start point   'bar
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(111, 0) / Parameter_array_GC1031_R3(111, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(36) 'Low pressure 19th start point   'bar
            ' The last start point of the second curve (row 120). Row 121 starts the pf group.
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(112, 0) / Parameter_array_GC1031_R3(112, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(38) 'Low pressure 20th start point   'bar
            ' End points: rows 133–152 take parameters 124–143 (row = parameter + 9), all scaled.
            ' They follow the coolant block rows 128–132.
            frmMain.DataSet_string.Tables(0).Rows(133).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(124, 0) / Parameter_array_GC1031_R3(124, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(40) 'Pressure 1st end point            'bar
            frmMain.DataSet_string.Tables(0).Rows(134).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(125, 0) / Parameter_array_GC1031_R3(125, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(41) 'Pressure 2nd end point            'bar
            frmMain.DataSet_string.Tables(0).Rows(135).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(126, 0) / Parameter_array_GC1031_R3(126, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(42) 'Pressure 3rd end point            'bar
            frmMain.DataSet_string.Tables(0).Rows(136).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(127, 0) / Parameter_array_GC1031_R3(127, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(43) 'Pressure 4th end point            'bar
            frmMain.DataSet_string.Tables(0).Rows(137).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(128, 0) / Parameter_array_GC1031_R3(128, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(44) 'Pressure 5th end point            'bar
            frmMain.DataSet_string.Tables(0).Rows(138).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(129, 0) / Parameter_array_GC1031_R3(129, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(45) 'Pressure 6th end point            'bar
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(130, 0) / Parameter_array_GC1031_R3(130, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(46) 'Pressure 7th end point            'bar
            frmMain.DataSet_string.Tables(0).Rows(140).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(131, 0) / Parameter_array_GC1031_R3(131, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(47) 'Pressure 8th end point            'bar
            frmMain.DataSet_string.Tables(0).Rows(141).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(132, 0) / Parameter_array_GC1031_R3(132, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(48) 'Pressure 9th end point            'bar
            ' Parameter 133 scaled into row 142, like the other end points.
            frmMain.DataSet_string.Tables(0).Rows(142).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(133, 0) / Parameter_array_GC1031_R3(133, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(49) 'Pressure 10tth end point           'bar
            frmMain.DataSet_string.Tables(0).Rows(143).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(134, 0) / Parameter_array_GC1031_R3(134, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(50) 'Pressure 11th end point           'bar
            frmMain.DataSet_string.Tables(0).Rows(144).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(135, 0) / Parameter_array_GC1031_R3(135, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(51) 'Pressure 12th end point           'bar
            frmMain.DataSet_string.Tables(0).Rows(145).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(136, 0) / Parameter_array_GC1031_R3(136, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(52) 'Pressure 13th end point           'bar
            frmMain.DataSet_string.Tables(0).Rows(146).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(137, 0) / Parameter_array_GC1031_R3(137, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(53) 'Pressure 14th end point           'bar
            frmMain.DataSet_string.Tables(0).Rows(147).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(138, 0) / Parameter_array_GC1031_R3(138, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(54) 'Pressure 15th end point           'bar
            frmMain.DataSet_string.Tables(0).Rows(148).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(139, 0) / Parameter_array_GC1031_R3(139, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(55) 'Pressure 16th end point           'bar
            frmMain.DataSet_string.Tables(0).Rows(149).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(140, 0) / Parameter_array_GC1031_R3(140, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(56) 'Pressure 17th end point           'bar
            frmMain.DataSet_string.Tables(0).Rows(150).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(141, 0) / Parameter_array_GC1031_R3(141, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(57) 'Pressure 18th end point           'bar
            frmMain.DataSet_string.Tables(0).Rows(151).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(142, 0) / Parameter_array_GC1031_R3(142, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(58) 'Pressure 19th end point           'bar
            ' The final end point is row 152. Rows 153–159 are the loads group written earlier.
            frmMain.DataSet_string.Tables(0).Rows(152).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(143, 0) / Parameter_array_GC1031_R3(143, 5)) 'M_FBB_RAIL2_FBB_LOP_Array(59) 'Pressure 20th end point           'bar
            'Power Reduction 
            frmMain.DataSet_string.Tables(0).Rows(185).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(175, 0), 105) 'DigitalInput
            ' Rows 185–196 come in pairs: an even row from list 105 followed by an odd row from
            ' list 167. Parameters 175–186 map to rows with row = parameter + 10.
            frmMain.DataSet_string.Tables(0).Rows(186).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(176, 0), 167) 'M_AdvConfig_EnableKablin1
            frmMain.DataSet_string.Tables(0).Rows(187).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(177, 0), 105) 'DigitalInput 
            frmMain.DataSet_string.Tables(0).Rows(188).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(178, 0), 167) 'M_AdvConfig_EnableKablin2
            frmMain.DataSet_string.Tables(0).Rows(189).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(179, 0), 105) 'DigitalInput 
            frmMain.DataSet_string.Tables(0).Rows(190).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(180, 0), 167) 'M_AdvConfig_EnableKablin3
            frmMain.DataSet_string.Tables(0).Rows(191).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(181, 0), 105) 'DigitalInput 
            frmMain.DataSet_string.Tables(0).Rows(192).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(182, 0), 167) 'M_AdvConfig_EnableKablin4
            frmMain.DataSet_string.Tables(0).Rows(193).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(183, 0), 105) 'DigitalInput 
            ' The fifth pair (rows 193–194) keeps the same list 105 / list 167 order.
            frmMain.DataSet_string.Tables(0).Rows(194).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(184, 0), 167) 'M_AdvConfig_EnableKablin5
            frmMain.DataSet_string.Tables(0).Rows(195).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(185, 0), 105) 'DigitalInput 
            frmMain.DataSet_string.Tables(0).Rows(196).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(186, 0), 167) 'M_AdvConfig_EnableKablin6
            ' Port enables (rows 197–208, parameters 187–198) are all scaled numbers, so each cell
            ' holds the quotient rather than text.
            frmMain.DataSet_string.Tables(0).Rows(197).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(187, 0) / Parameter_array_GC1031_R3(187, 5)) 'M_DG_SP_EnablePort(0)
            frmMain.DataSet_string.Tables(0).Rows(198).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(188, 0) / Parameter_array_GC1031_R3(188, 5)) 'M_DG_SP_EnablePort(1)
            frmMain.DataSet_string.Tables(0).Rows(199).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(189, 0) / Parameter_array_GC1031_R3(189, 5)) 'M_DG_SP_EnablePort(2)
            frmMain.DataSet_string.Tables(0).Rows(200).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(190, 0) / Parameter_array_GC1031_R3(190, 5)) 'M_DG_SP_EnablePort(3)
            frmMain.DataSet_string.Tables(0).Rows(201).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(191, 0) / Parameter_array_GC1031_R3(191, 5)) 'M_DG_SP_EnablePort(4)
            frmMain.DataSet_string.Tables(0).Rows(202).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(192, 0) / Parameter_array_GC1031_R3(192, 5)) 'M_DG_SP_EnablePort(5)
            frmMain.DataSet_string.Tables(0).Rows(203).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(193, 0) / Parameter_array_GC1031_R3(193, 5)) 'M_DG_SP_EnablePort(6)
            frmMain.DataSet_string.Tables(0).Rows(204).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(194, 0) / Parameter_array_GC1031_R3(194, 5)) 'M_DG_SP_EnablePort(7)
            frmMain.DataSet_string.Tables(0).Rows(205).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(195, 0) / Parameter_array_GC1031_R3(195, 5)) 'M_DG_SP_EnablePort(8)
            frmMain.DataSet_string.Tables(0).Rows(206).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(196, 0) / Parameter_array_GC1031_R3(196, 5)) 'M_DG_SP_EnablePort(9)
            frmMain.DataSet_string.Tables(0).Rows(207).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(197, 0) / Parameter_array_GC1031_R3(197, 5)) 'M_DG_SP_EnablePort(10)
            frmMain.DataSet_string.Tables(0).Rows(208).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(198, 0) / Parameter_array_GC1031_R3(198, 5)) 'M_DG_SP_EnablePort(11)
            ' Start-port enables continue the same pattern in rows 209–214 (parameters 199–204).
            frmMain.DataSet_string.Tables(0).Rows(209).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(199, 0) / Parameter_array_GC1031_R3(199, 5)) 'M_DG_SP_EnableStartPort(0)
            frmMain.DataSet_string.Tables(0).Rows(210).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(200, 0) / Parameter_array_GC1031_R3(200, 5)) 'M_DG_SP_EnableStartPort(1)
            frmMain.DataSet_string.Tables(0).Rows(211).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(201, 0) / Parameter_array_GC1031_R3(201, 5)) 'M_DG_SP_EnableStartPort(2)
            frmMain.DataSet_string.Tables(0).Rows(212).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(202, 0) / Parameter_array_GC1031_R3(202, 5)) 'M_DG_SP_EnableStartPort(3)
            frmMain.DataSet_string.Tables(0).Rows(213).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(203, 0) / Parameter_array_GC1031_R3(203, 5)) 'M_DG_SP_EnableStartPort(4)
            frmMain.DataSet_string.Tables(0).Rows(214).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(204, 0) / Parameter_array_GC1031_R3(204, 5)) 'M_DG_SP_EnableStartPort(5)
            ' List 168 is used here and for every M_CHR_Active row below.
            frmMain.DataSet_string.Tables(0).Rows(215).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(205, 0), 168) 'Play Audio(ActivateWhenInternalSwitchClosed)
            ' Lists 172 and 195 follow. List 195 is used again for row 256.
            frmMain.DataSet_string.Tables(0).Rows(216).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(206, 0), 172) 'Audio alarm Source (Group of 2)
            frmMain.DataSet_string.Tables(0).Rows(217).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(207, 0), 195) 'Audio alarm Source (Group of 3)
            ' Scaled and stored as a Double, unlike the next row.
            frmMain.DataSet_string.Tables(0).Rows(218).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(208, 0) / Parameter_array_GC1031_R3(208, 5)) 'M_CT_raw(0)
            ' This quotient is stored as a string rather than a Double. Raw 15 with divisor 10
            ' becomes the text "1.5", formatted with the current culture's decimal separator.
            frmMain.DataSet_string.Tables(0).Rows(219).Item(3) = Convert.ToString(Parameter_array_GC1031_R3(209, 0) / Parameter_array_GC1031_R3(209, 5)) 'M_CT_raw(1)
            ' List 151 again, for M_RRM(1).
            frmMain.DataSet_string.Tables(0).Rows(220).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(210, 0), 151) 'M_RRM(1)
            frmMain.DataSet_string.Tables(0).Rows(221).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(211, 0), 157) 'M_BD(8)
            frmMain.DataSet_string.Tables(0).Rows(222).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(212, 0), 151) 'M_RRM(6)
            ' Scaled as a Double, while its pair in row 224 is stored as a string.
            frmMain.DataSet_string.Tables(0).Rows(223).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(213, 0) / Parameter_array_GC1031_R3(213, 5)) 'M_DMC_FRQ_RPM_R1(0)
            ' String form of the quotient, the same way as row 219. A divisor of 1 gives the raw
            ' integer as text, such as "1500".
            frmMain.DataSet_string.Tables(0).Rows(224).Item(3) = Convert.ToString(Parameter_array_GC1031_R3(214, 0) / Parameter_array_GC1031_R3(214, 5)) 'M_DMC_FRQ_RPM_R1(1)
            ' The CHR rows come in eight pairs in rows 225–240 (parameters 215–230): an active
            ' flag from list 168, then a scaled value.
            frmMain.DataSet_string.Tables(0).Rows(225).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(215, 0), 168) 'M_CHR_Active(0)
            frmMain.DataSet_string.Tables(0).Rows(226).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(216, 0) / Parameter_array_GC1031_R3(216, 5)) 'M_CHR_RLC(0)
            frmMain.DataSet_string.Tables(0).Rows(227).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(217, 0), 168) 'M_CHR_Active(1)
            frmMain.DataSet_string.Tables(0).Rows(228).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(218, 0) / Parameter_array_GC1031_R3(218, 5)) 'M_CHR_RLC(1)
            frmMain.DataSet_string.Tables(0).Rows(229).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(219, 0), 168) 'M_CHR_Active(2)
            frmMain.DataSet_string.Tables(0).Rows(230).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(220, 0) / Parameter_array_GC1031_R3(220, 5)) 'M_CHR_RLC(2)
            frmMain.DataSet_string.Tables(0).Rows(231).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(221, 0), 168) 'M_CHR_Active(3)
            frmMain.DataSet_string.Tables(0).Rows(232).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(222, 0) / Parameter_array_GC1031_R3(222, 5)) 'M_CHR_RLC(3)
            frmMain.DataSet_string.Tables(0).Rows(233).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(223, 0), 168) 'M_CHR_Active(4)
            frmMain.DataSet_string.Tables(0).Rows(234).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(224, 0) / Parameter_array_GC1031_R3(224, 5)) 'M_CHR_RLC(4)
            frmMain.DataSet_string.Tables(0).Rows(235).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(225, 0), 168) 'M_CHR_Active(5)
            frmMain.DataSet_string.Tables(0).Rows(236).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(226, 0) / Parameter_array_GC1031_R3(226, 5)) 'M_CHR_RLC(5)
            frmMain.DataSet_string.Tables(0).Rows(237).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(227, 0), 168) 'M_CHR_Active(6)
            frmMain.DataSet_string.Tables(0).Rows(238).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(228, 0) / Parameter_array_GC1031_R3(228, 5)) 'M_CHR_RLC(6)
            frmMain.DataSet_string.Tables(0).Rows(239).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(229, 0), 168) 'M_CHR_Active(7)
            ' The last CHR pair ends at row 240. Parameters 231–234 then fill rows 241–244, with
            ' row 242 written a few lines later.
            frmMain.DataSet_string.Tables(0).Rows(240).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(230, 0) / Parameter_array_GC1031_R3(230, 5)) 'M_CHR_RLC(7)
            ' Scaled repetition count. A divisor of 1 leaves it a whole number.
            frmMain.DataSet_string.Tables(0).Rows(241).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(231, 0) / Parameter_array_GC1031_R3(231, 5)) 'M_CHR_Repetition_Times
            ' Rows 243 and 244 are written before row 242. Each line targets a different cell and
            ' none of them reads another, so the order has no effect.
            frmMain.DataSet_string.Tables(0).Rows(243).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(233, 0) / Parameter_array_GC1031_R3(233, 5)) 'M_CHR_Deadtime_RLC
            frmMain.DataSet_string.Tables(0).Rows(244).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(234, 0) / Parameter_array_GC1031_R3(234, 5)) 'M_CHR_DeadTime_MainCircuitBreakers
            ' Row 242 is filled here from parameter 232 and list 157, completing rows 241–244.
            frmMain.DataSet_string.Tables(0).Rows(242).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(232, 0), 157) 'M_CHR_printReset
            ' List 169 is used only for this row.
            frmMain.DataSet_string.Tables(0).Rows(245).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(235, 0), 169) 'LM_Enable
            ' Scaled priority number. Raw 3 with divisor 1 gives 3.0.
            frmMain.DataSet_string.Tables(0).Rows(246).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(236, 0) / Parameter_array_GC1031_R3(236, 5)) 'Priority number 
            ' Rows 248 and 249 are written before row 247, which follows on the next lines. As
            ' above, the order does not matter.
            frmMain.DataSet_string.Tables(0).Rows(248).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(238, 0) / Parameter_array_GC1031_R3(238, 5)) 'Time to shut down
            frmMain.DataSet_string.Tables(0).Rows(249).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(239, 0) / Parameter_array_GC1031_R3(239, 5)) 'Dead Time Sensor
            ' Row 247, for parameter 237, takes its text from list 157.
            frmMain.DataSet_string.Tables(0).Rows(247).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(237, 0), 157) 'Load management: Sensor fail
            frmMain.DataSet_string.Tables(0).Rows(250).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(240, 0), 157) 'DM Mode commands
            ' The second shutdown time (parameter 241) is scaled by its own divisor, independently
            ' of row 248.
            frmMain.DataSet_string.Tables(0).Rows(251).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(241, 0) / Parameter_array_GC1031_R3(241, 5)) 'Time to shut down
            frmMain.DataSet_string.Tables(0).Rows(252).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(242, 0) / Parameter_array_GC1031_R3(242, 5)) 'Pulse length
            ' From here the rows alternate between list 151 flags and scaled values, with the row
            ' index still equal to the parameter index plus 10.
            frmMain.DataSet_string.Tables(0).Rows(253).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(243, 0), 151) 'PowerManagement_GovernorDroop_EP(1)
            frmMain.DataSet_string.Tables(0).Rows(254).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(244, 0) / Parameter_array_GC1031_R3(244, 5)) 'PowerManagement_GovernorDroop_EP(0)
            frmMain.DataSet_string.Tables(0).Rows(255).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(245, 0), 151) 'PowerManagement_SlavePowerRegulator(2)
            ' List 195, the same list as the audio alarm row 217.
            frmMain.DataSet_string.Tables(0).Rows(256).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(246, 0), 195) 'M_DG_HEF_Hysteresis
            frmMain.DataSet_string.Tables(0).Rows(257).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(247, 0), 151) 'M_PF_IN(4)
            ' List 156 is used only here.
            frmMain.DataSet_string.Tables(0).Rows(258).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(248, 0), 156) 'M_PF_REG_IN(4,2)                                                        
            frmMain.DataSet_string.Tables(0).Rows(259).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(249, 0), 151) 'M_PF_IN(4)                                                       
            ' Scaled minimum. Raw 80 with divisor 100 gives 0.8.
            frmMain.DataSet_string.Tables(0).Rows(260).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(250, 0) / Parameter_array_GC1031_R3(250, 5)) 'M_PF_MIN(0)
            frmMain.DataSet_string.Tables(0).Rows(261).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(251, 0) / Parameter_array_GC1031_R3(251, 5)) 'M_PF_MIN_SYNC(0)
            frmMain.DataSet_string.Tables(0).Rows(262).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(252, 0), 151) 'M_PQ_IN(3)
            frmMain.DataSet_string.Tables(0).Rows(263).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(253, 0) / Parameter_array_GC1031_R3(253, 5)) 'M_PQ_MAX_LOAD(3,0)
            ' Row 264 ends this run. A blank line separates it from the M_UV rows.
            frmMain.DataSet_string.Tables(0).Rows(264).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(254, 0) / Parameter_array_GC1031_R3(254, 5)) 'M_PQ_MAX_SYNC(3,0)

            ' Row 265 (parameter 255) comes from list 151, like the other "IN" rows.
            frmMain.DataSet_string.Tables(0).Rows(265).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(255, 0), 151) 'M_UV_IN(0)
            ' Scaled maximum load. Raw 900 with divisor 10 gives 90.0.
            frmMain.DataSet_string.Tables(0).Rows(266).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(256, 0) / Parameter_array_GC1031_R3(256, 5)) 'M_UV_MAX_LOAD(0)
            frmMain.DataSet_string.Tables(0).Rows(267).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(257, 0) / Parameter_array_GC1031_R3(257, 5)) 'M_UV_MAX_SYNC(0)
            ' The M_PI rows use three forms: list 151 flags, scaled gains, and a raw switch value.
            frmMain.DataSet_string.Tables(0).Rows(268).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(258, 0), 151) 'M_PI_IN(0)
            frmMain.DataSet_string.Tables(0).Rows(269).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(259, 0) / Parameter_array_GC1031_R3(259, 5)) 'M_PI_INT_GAIN(0)
            frmMain.DataSet_string.Tables(0).Rows(270).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(260, 0) / Parameter_array_GC1031_R3(260, 5)) 'M_PI_PROP_GAIN(0)
            ' Stored as the string of the raw value, with no divisor applied, so raw 3 becomes
            ' "3". Row 279 handles its counterpart as a scaled Double instead.
            frmMain.DataSet_string.Tables(0).Rows(271).Item(3) = Convert.ToString(Parameter_array_GC1031_R3(261, 0)) 'M_PI_SW(0)
            frmMain.DataSet_string.Tables(0).Rows(272).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(262, 0), 151) 'M_PI_IN(1)
            ' Scaled integral gain for the second controller entry. Raw 25 with divisor 100 gives
            ' 0.25.
            frmMain.DataSet_string.Tables(0).Rows(273).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(263, 0) / Parameter_array_GC1031_R3(263, 5)) 'M_PI_INT_GAIN(1)
            ' Rows 274–276 all use list 151 for parameters 264–266.
            frmMain.DataSet_string.Tables(0).Rows(274).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(264, 0), 151) 'M_PI_IN(4)
            frmMain.DataSet_string.Tables(0).Rows(275).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(265, 0), 151) 'M_PI_IN(5)
            frmMain.DataSet_string.Tables(0).Rows(276).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(266, 0), 151) 'M_PI_IN(6)
            frmMain.DataSet_string.Tables(0).Rows(277).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(267, 0) / Parameter_array_GC1031_R3(267, 5)) 'M_PI_INT_GAIN(4)
            ' Proportional gain scaled like the integral gain in row 277.
            frmMain.DataSet_string.Tables(0).Rows(278).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(268, 0) / Parameter_array_GC1031_R3(268, 5)) 'M_PI_PROP_GAIN(4)

            ' Unlike row 271, this switch value is divided by column 5 and stored as a Double.
            frmMain.DataSet_string.Tables(0).Rows(279).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(269, 0) / Parameter_array_GC1031_R3(269, 5)) 'M_PI_SW(4)                        
            ' List 177 is used only here.
            frmMain.DataSet_string.Tables(0).Rows(280).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(270, 0), 177) 'M_PT_Reg1                      
            frmMain.DataSet_string.Tables(0).Rows(281).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(271, 0) / Parameter_array_GC1031_R3(271, 5)) 'M_PT_Reg1_Min
            ' Text from list 151 between two scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(282).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(272, 0), 151) 'M_PT_Reg1_Min(0)            
            frmMain.DataSet_string.Tables(0).Rows(283).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(273, 0) / Parameter_array_GC1031_R3(273, 5)) 'M_PT_Reg1_Min(1)
            frmMain.DataSet_string.Tables(0).Rows(284).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(274, 0) / Parameter_array_GC1031_R3(274, 5)) 'M_PT_Reg1_Max(0)
            frmMain.DataSet_string.Tables(0).Rows(285).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(275, 0) / Parameter_array_GC1031_R3(275, 5)) 'M_PT_Reg1_Max(1)
            ' The "active" rows here are scaled numbers, not lookup text, so they appear as
            ' quotients.
            frmMain.DataSet_string.Tables(0).Rows(286).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(276, 0) / Parameter_array_GC1031_R3(276, 5)) 'M_PT_Reg1_Min_Active
            frmMain.DataSet_string.Tables(0).Rows(287).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(277, 0) / Parameter_array_GC1031_R3(277, 5)) 'M_PT_Reg1_Max_Active
            ' List 157 for the mode text.
            frmMain.DataSet_string.Tables(0).Rows(288).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(278, 0), 157) 'M_PT_Mode
            frmMain.DataSet_string.Tables(0).Rows(289).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(279, 0) / Parameter_array_GC1031_R3(279, 5)) 'M_PT_Real_Pactive_Meter
            frmMain.DataSet_string.Tables(0).Rows(290).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(280, 0) / Parameter_array_GC1031_R3(280, 5)) 'M_PT_Real_Pactive
            ' List 157 again, for M_ESKOSlave.
            frmMain.DataSet_string.Tables(0).Rows(291).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(281, 0), 157) 'M_ESKOSlave
            frmMain.DataSet_string.Tables(0).Rows(292).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(282, 0) / Parameter_array_GC1031_R3(282, 5)) 'M_ESKO_HEF_ScalingPower
            frmMain.DataSet_string.Tables(0).Rows(293).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(283, 0) / Parameter_array_GC1031_R3(283, 5)) 'M_ESKO_LPC_ResumePower
            ' List 165 is used only for this row. The surrounding ESKO rows are all scaled
            ' numbers.
            frmMain.DataSet_string.Tables(0).Rows(294).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(284, 0), 165) 'M_ESKO_Force_Threshold_Percentage_Enable
            frmMain.DataSet_string.Tables(0).Rows(295).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(285, 0) / Parameter_array_GC1031_R3(285, 5)) 'M_ESKO_LPC_2ndSlopeResumePower
            frmMain.DataSet_string.Tables(0).Rows(296).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(286, 0) / Parameter_array_GC1031_R3(286, 5)) 'M_ESKO_RPC_MinimumPower
            frmMain.DataSet_string.Tables(0).Rows(297).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(287, 0) / Parameter_array_GC1031_R3(287, 5)) 'M_ESKO_RPC_ResumePower
            ' Row 298 ends the ESKO run (parameter 288).
            frmMain.DataSet_string.Tables(0).Rows(298).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(288, 0) / Parameter_array_GC1031_R3(288, 5)) 'M_ESKO_RPC_2ndSlopeResumePower

            ' The Modbus rows start with list 201. Most values after it are written raw with no
            ' divisor.
            frmMain.DataSet_string.Tables(0).Rows(299).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(289, 0), 201) 'M_ModBusAnalog(1,0)
            ' Raw and unscaled. A stored 40001 is written as 40001.0.
            frmMain.DataSet_string.Tables(0).Rows(300).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(290, 0)) 'M_ModBusAnalog(1,1)
            ' List 171 for the second analog entry.
            frmMain.DataSet_string.Tables(0).Rows(301).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(291, 0), 171) 'M_ModBusAnalog(2,0)
            frmMain.DataSet_string.Tables(0).Rows(302).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(292, 0)) 'M_ModBusAnalog(2,1)
            frmMain.DataSet_string.Tables(0).Rows(303).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(293, 0)) 'M_ModBusAnalog(2,2)
            frmMain.DataSet_string.Tables(0).Rows(304).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(294, 0)) 'M_ModBusAnalog(3,0)
            frmMain.DataSet_string.Tables(0).Rows(305).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(295, 0)) 'M_ModBusAnalog(3,1)
            ' The analog factors are raw too: column 5 is not read for parameters 290–300.
            frmMain.DataSet_string.Tables(0).Rows(306).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(296, 0)) 'M_ModBusAnalogFactor(0,0)
            frmMain.DataSet_string.Tables(0).Rows(307).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(297, 0)) 'M_ModBusAnalogFactor(0,1)
            ' List 202 is used only here.
            frmMain.DataSet_string.Tables(0).Rows(308).Item(3) = GetStringFromInteger(Parameter_array_GC1031_R3(298, 0), 202) 'M_ModBusDigital(1)
            frmMain.DataSet_string.Tables(0).Rows(309).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(299, 0)) 'M_ModBusDigital(2)
            frmMain.DataSet_string.Tables(0).Rows(310).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(300, 0)) 'M_ModBusDigital(3)
            ' The digital factors (parameters 301–307) are divided by column 5, unlike the analog
            ' factors above.
            frmMain.DataSet_string.Tables(0).Rows(311).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(301, 0) / Parameter_array_GC1031_R3(301, 5)) 'M_ModBusDigitalFactor(0)
            frmMain.DataSet_string.Tables(0).Rows(312).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(302, 0) / Parameter_array_GC1031_R3(302, 5)) 'M_ModBusDigitalFactor(1)
            frmMain.DataSet_string.Tables(0).Rows(313).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(303, 0) / Parameter_array_GC1031_R3(303, 5)) 'M_ModBusDigitalFactor(2)
            frmMain.DataSet_string.Tables(0).Rows(314).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(304, 0) / Parameter_array_GC1031_R3(304, 5)) 'M_ModBusDigitalFactor(3)
            frmMain.DataSet_string.Tables(0).Rows(315).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(305, 0) / Parameter_array_GC1031_R3(305, 5)) 'M_ModBusDigitalFactor(4)
            frmMain.DataSet_string.Tables(0).Rows(316).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(306, 0) / Parameter_array_GC1031_R3(306, 5)) 'M_ModBusDigitalFactor(5)
            frmMain.DataSet_string.Tables(0).Rows(317).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(307, 0) / Parameter_array_GC1031_R3(307, 5)) 'M_ModBusDigitalFactor(6)
            ' Row 318 (parameter 308, raw) is the highest index used. The table therefore needs at
            ' least 319 rows, and the parameter array at least 309 rows and 6 columns; otherwise
            ' an index exception ends the fill with False.
            frmMain.DataSet_string.Tables(0).Rows(318).Item(3) = Convert.ToDouble(Parameter_array_GC1031_R3(308, 0)) 'M_ModBusDigital(4)

            '************************************************************************************
            'Copy array of strings into datatable 
            '***********************************************************************************

            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Aux_Inputs_Strings(0)
            ' These rows were skipped by every pass above and are filled here with plain strings,
            ' with no lookup or scaling. The mapping is irregular: elements 0–4 go to the first
            ' five pressure groups, 5 to the pf group, 6 to the sixth pressure group, 7 to angle,
            ' 8 to loads and 9 to row 0.
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Aux_Inputs_Strings(1)
            ' Element 2 fills row 40, the second row of the third pressure group.
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Aux_Inputs_Strings(4)
            ' Element 5 belongs to the pf group (row 123). The sixth pressure group's skipped row
            ' 59 takes element 6 on the next line.
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Aux_Inputs_Strings(6)
            ' Element 7 fills row 87, inside the angle group.
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Aux_Inputs_Strings(7)
            ' Element 8 fills row 155, inside the loads group.
            frmMain.DataSet_string.Tables(0).Rows(155).Item(3) = Aux_Inputs_Strings(8)
            ' This is the only write to row 0. The array must hold at least 10 entries, or this
            ' line throws and the grid is not bound.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(9)

            '************************************************************************************
            'Update the datagrid
            '************************************************************************************

            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception

            ' Any exception from any line above ends here. No message is shown or kept, and the
            ' grid binding is skipped, so DataGridView1 keeps its previous source while the table
            ' may be partly updated.
            Return False 'Error in prepare datatable

        End Try

        ' Reached only after every row above has been written and the grid is bound to
        ' DataSet_string.Tables(0).
        Return True 'End with no problem

    End Function
End Module
