' Fills column 3 of the first table in frmMain.DataSet_string from Parameter_array_1_5, then binds
' that table to the grid on frmFinalise. Each value comes from column 0 of an array row. A text
' row passes that value through GetStringFromInteger, and a numeric row divides it by column 5 of
' the same array row. A 12-character identifier is built from array rows 109 to 120, and six table
' rows are filled last from Aux_Inputs_Strings. The table needs at least 116 rows and the array at
' least 121 rows with a column 5, or an exception ends the method with a message box and a False
' result.
Imports Microsoft.Win32
Imports System.Management
Imports System.Security.Cryptography
Imports System.IO.Ports


Partial Public Class MyFunctions

    ''' <summary>
    ''' Returns True only when every cell assignment and the grid binding succeed. The whole body
    ''' shares one Try, so the first exception skips every assignment after it.
    ''' </summary>
    Friend Shared Function PrepareDatatable_1_5() As Boolean
        Try
            Dim i As Integer
            Dim AddChar As Char
            ' The loop below overwrites every character of this template, so only its length
            ' matters: Remove and Insert at indices 0 to 11 need at least 12 characters, or they
            ' throw.
            Dim EngineId As String = "ABC123DE4567"

            ' The table is renamed before any cell is written, so a later failure still leaves the
            ' new name in place.
            frmMain.DataSet_string.Tables(0).TableName = "EG 1299"

            '- Building logger
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = GetStringFromInteger(Parameter_array_1_5(0, 0), 22) ' EG_Series
            ' Text rows pass column 0 and a second argument to GetStringFromInteger. That argument
            ' is chosen per field (22 here, 40 and 50 a few rows down), and the result is stored
            ' as the cell value.
            frmMain.DataSet_string.Tables(0).Rows(2).Item(3) = GetStringFromInteger(Parameter_array_1_5(1, 0), 22) ' Logger_Sn

            '- Power section
            frmMain.DataSet_string.Tables(0).Rows(3).Item(3) = Convert.ToDouble(Parameter_array_1_5(2, 0) / Parameter_array_1_5(2, 5)) 'Nominal_pwr_AC_kW
            ' Row 4 goes through the string helper while rows 3 and 5 are scaled numbers. Column 3
            ' therefore holds strings or Doubles depending on the row, and code that reads the
            ' table back must allow for both.
            frmMain.DataSet_string.Tables(0).Rows(4).Item(3) = GetStringFromInteger(Parameter_array_1_5(3, 0), 22) ' nominal_U_DC_V
            ' Scaled rows divide column 0 by column 5 of the same array row. VB's / does not
            ' truncate, so a stored 1234 with a divisor of 100 gives 12.34 rather than 12.
            frmMain.DataSet_string.Tables(0).Rows(5).Item(3) = Convert.ToDouble(Parameter_array_1_5(4, 0) / Parameter_array_1_5(4, 5)) 'nominal_I_DC_A
            frmMain.DataSet_string.Tables(0).Rows(6).Item(3) = GetStringFromInteger(Parameter_array_1_5(5, 0), 40) ' Module_vendor
            frmMain.DataSet_string.Tables(0).Rows(7).Item(3) = GetStringFromInteger(Parameter_array_1_5(6, 0), 50) ' Module_Model


            '- PC AppId
            For i = 0 To 11
                ' Each pass reads one character code from array rows 109 to 120. If Convert.ToChar
                ' cannot turn a value into a Char, it throws, and the Catch ends the whole method.
                AddChar = Convert.ToChar(Parameter_array_1_5(109 + i, 0))
                ' Removing and then inserting at the same index replaces exactly one character and
                ' keeps the length at 12. For example, a code of 65 at i = 0 makes the first
                ' character "A".
                EngineId = EngineId.Remove(i, 1)
                EngineId = EngineId.Insert(i, AddChar)
            Next
            ' Rows 1 to 7 take array rows 0 to 6 (table row = array row + 1). Row 8 is the one row
            ' in this range that is built from several array entries instead of one.
            frmMain.DataSet_string.Tables(0).Rows(8).Item(3) = EngineId

            ' - Measuring systems params
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = GetStringFromInteger(Parameter_array_1_5(7, 0), 5) ' LME_value_fromLastCal
            ' The measuring parameters form five groups of six table rows each: 9 to 14, 15 to 20,
            ' 21 to 26, 27 to 32 and 33 to 38. Each group takes five consecutive array rows: a
            ' helper string with argument 5, then helper strings with arguments 29, 23 and 6, then
            ' a scaled number. The second table row of each group (10, 16, 22, 28, 34) is skipped
            ' here and filled from Aux_Inputs_Strings at the end.
            frmMain.DataSet_string.Tables(0).Rows(11).Item(3) = GetStringFromInteger(Parameter_array_1_5(8, 0), 29) ' LME_LastCal_DateTime
            frmMain.DataSet_string.Tables(0).Rows(12).Item(3) = GetStringFromInteger(Parameter_array_1_5(9, 0), 23) ' LME_LastCal_Site
            frmMain.DataSet_string.Tables(0).Rows(13).Item(3) = GetStringFromInteger(Parameter_array_1_5(10, 0), 6) ' LME_LastCal_Operator
            frmMain.DataSet_string.Tables(0).Rows(14).Item(3) = Convert.ToDouble(Parameter_array_1_5(11, 0) / Parameter_array_1_5(11, 5)) ' OE_Value_fromLastCal
            ' Second group: array rows 12 to 16 go to table rows 15 and 17 to 20, and row 16 is
            ' left for the auxiliary strings.
            frmMain.DataSet_string.Tables(0).Rows(15).Item(3) = GetStringFromInteger(Parameter_array_1_5(12, 0), 5)
            frmMain.DataSet_string.Tables(0).Rows(17).Item(3) = GetStringFromInteger(Parameter_array_1_5(13, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(18).Item(3) = GetStringFromInteger(Parameter_array_1_5(14, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(19).Item(3) = GetStringFromInteger(Parameter_array_1_5(15, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = Convert.ToDouble(Parameter_array_1_5(16, 0) / Parameter_array_1_5(16, 5))
            ' Third group: array rows 17 to 21 go to table rows 21 and 23 to 26, and row 22 is
            ' left open.
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = GetStringFromInteger(Parameter_array_1_5(17, 0), 5)
            frmMain.DataSet_string.Tables(0).Rows(23).Item(3) = GetStringFromInteger(Parameter_array_1_5(18, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = GetStringFromInteger(Parameter_array_1_5(19, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = GetStringFromInteger(Parameter_array_1_5(20, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(26).Item(3) = Convert.ToDouble(Parameter_array_1_5(21, 0) / Parameter_array_1_5(21, 5))
            ' Fourth group: array rows 22 to 26 go to table rows 27 and 29 to 32, and row 28 is
            ' left open.
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = GetStringFromInteger(Parameter_array_1_5(22, 0), 5)
            frmMain.DataSet_string.Tables(0).Rows(29).Item(3) = GetStringFromInteger(Parameter_array_1_5(23, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(30).Item(3) = GetStringFromInteger(Parameter_array_1_5(24, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = GetStringFromInteger(Parameter_array_1_5(25, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(32).Item(3) = Convert.ToDouble(Parameter_array_1_5(26, 0) / Parameter_array_1_5(26, 5))
            ' Fifth group: array rows 27 to 31 go to table rows 33 and 35 to 38, and row 34 is
            ' left open.
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = GetStringFromInteger(Parameter_array_1_5(27, 0), 5)
            frmMain.DataSet_string.Tables(0).Rows(35).Item(3) = GetStringFromInteger(Parameter_array_1_5(28, 0), 29)
            frmMain.DataSet_string.Tables(0).Rows(36).Item(3) = GetStringFromInteger(Parameter_array_1_5(29, 0), 23)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = GetStringFromInteger(Parameter_array_1_5(30, 0), 6)
            frmMain.DataSet_string.Tables(0).Rows(38).Item(3) = Convert.ToDouble(Parameter_array_1_5(31, 0) / Parameter_array_1_5(31, 5))
            ' From this row through row 115, table row always equals array row plus 7 (32 goes to
            ' 39, 108 goes to 115), which is a quick check when adding or moving a field. Rows 39
            ' to 50 form six pairs whose helper arguments alternate between 18 and 30.
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = GetStringFromInteger(Parameter_array_1_5(32, 0), 18) ' Cal1
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = GetStringFromInteger(Parameter_array_1_5(33, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(41).Item(3) = GetStringFromInteger(Parameter_array_1_5(34, 0), 18)
            frmMain.DataSet_string.Tables(0).Rows(42).Item(3) = GetStringFromInteger(Parameter_array_1_5(35, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = GetStringFromInteger(Parameter_array_1_5(36, 0), 18)
            frmMain.DataSet_string.Tables(0).Rows(44).Item(3) = GetStringFromInteger(Parameter_array_1_5(37, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = GetStringFromInteger(Parameter_array_1_5(38, 0), 18)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = GetStringFromInteger(Parameter_array_1_5(39, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = GetStringFromInteger(Parameter_array_1_5(40, 0), 18)
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = GetStringFromInteger(Parameter_array_1_5(41, 0), 30)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = GetStringFromInteger(Parameter_array_1_5(42, 0), 18)
            frmMain.DataSet_string.Tables(0).Rows(50).Item(3) = GetStringFromInteger(Parameter_array_1_5(43, 0), 30)

            '- LED Base correctors
            frmMain.DataSet_string.Tables(0).Rows(51).Item(3) = Convert.ToDouble(Parameter_array_1_5(44, 0) / Parameter_array_1_5(44, 5))
            ' Rows 51 to 56 all use the divisor from column 5 of their own array row, so each
            ' corrector can carry its own scale.
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = Convert.ToDouble(Parameter_array_1_5(45, 0) / Parameter_array_1_5(45, 5))
            frmMain.DataSet_string.Tables(0).Rows(53).Item(3) = Convert.ToDouble(Parameter_array_1_5(46, 0) / Parameter_array_1_5(46, 5))
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = Convert.ToDouble(Parameter_array_1_5(47, 0) / Parameter_array_1_5(47, 5))
            frmMain.DataSet_string.Tables(0).Rows(55).Item(3) = Convert.ToDouble(Parameter_array_1_5(48, 0) / Parameter_array_1_5(48, 5))
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Convert.ToDouble(Parameter_array_1_5(49, 0) / Parameter_array_1_5(49, 5))
            ' Row 57 is derived differently: the stored value plus one, doubled, and written as
            ' text. A stored 3 gives "8", and a stored 0 gives "2".
            frmMain.DataSet_string.Tables(0).Rows(57).Item(3) = Convert.ToString((Parameter_array_1_5(50, 0) + 1) * 2)

            '- Aux channels 
            frmMain.DataSet_string.Tables(0).Rows(58).Item(3) = GetStringFromInteger(Parameter_array_1_5(51, 0), 47) ' Name_Ch_8
            ' The auxiliary channel rows mix helper strings, scaled numbers and unscaled numbers
            ' with no fixed stride, so check each row's conversion on its own line when editing
            ' this block.
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = Convert.ToDouble(Parameter_array_1_5(52, 0) / Parameter_array_1_5(52, 5))
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = Convert.ToDouble(Parameter_array_1_5(53, 0) / Parameter_array_1_5(53, 5))
            ' This row divides by a fixed 10 instead of column 5, so a stored 255 gives 25.5
            ' whatever the array's own divisor is.
            frmMain.DataSet_string.Tables(0).Rows(61).Item(3) = Convert.ToDouble(Parameter_array_1_5(54, 0) / 10)
            frmMain.DataSet_string.Tables(0).Rows(62).Item(3) = GetStringFromInteger(Parameter_array_1_5(55, 0), 38) ' Name_Ch_9
            frmMain.DataSet_string.Tables(0).Rows(63).Item(3) = Convert.ToDouble(Parameter_array_1_5(56, 0) / Parameter_array_1_5(56, 5))
            frmMain.DataSet_string.Tables(0).Rows(64).Item(3) = GetStringFromInteger(Parameter_array_1_5(57, 0), 23) ' Name_Ch_10
            frmMain.DataSet_string.Tables(0).Rows(65).Item(3) = Convert.ToDouble(Parameter_array_1_5(58, 0) / Parameter_array_1_5(58, 5))
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = Convert.ToDouble(Parameter_array_1_5(59, 0) / Parameter_array_1_5(59, 5))
            frmMain.DataSet_string.Tables(0).Rows(67).Item(3) = GetStringFromInteger(Parameter_array_1_5(60, 0), 23) ' Name_Ch_11
            frmMain.DataSet_string.Tables(0).Rows(68).Item(3) = Convert.ToDouble(Parameter_array_1_5(61, 0) / Parameter_array_1_5(61, 5))
            frmMain.DataSet_string.Tables(0).Rows(69).Item(3) = Convert.ToDouble(Parameter_array_1_5(62, 0) / Parameter_array_1_5(62, 5))
            ' Rows 70, 74 and 75 take column 0 unscaled and convert it straight to a Double.
            frmMain.DataSet_string.Tables(0).Rows(70).Item(3) = Convert.ToDouble(Parameter_array_1_5(63, 0))
            frmMain.DataSet_string.Tables(0).Rows(71).Item(3) = GetStringFromInteger(Parameter_array_1_5(64, 0), 34) ' Name_U_DC
            ' The helper arguments for the U_DC name, units and description (34, 43, 49) differ
            ' from each other, so they are not interchangeable when rows are reordered.
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = GetStringFromInteger(Parameter_array_1_5(65, 0), 43) ' Units_U_DC
            frmMain.DataSet_string.Tables(0).Rows(73).Item(3) = GetStringFromInteger(Parameter_array_1_5(66, 0), 49) ' Description_U_DC
            frmMain.DataSet_string.Tables(0).Rows(74).Item(3) = Convert.ToDouble(Parameter_array_1_5(67, 0))
            frmMain.DataSet_string.Tables(0).Rows(75).Item(3) = Convert.ToDouble(Parameter_array_1_5(68, 0))

            '- PV modules temperature
            frmMain.DataSet_string.Tables(0).Rows(76).Item(3) = GetStringFromInteger(Parameter_array_1_5(69, 0), 22) ' temp_module_vendor
            ' From row 77 through row 115, every cell is column 0 divided by column 5 for array
            ' rows 70 through 108, which is 39 consecutive scaled rows.
            frmMain.DataSet_string.Tables(0).Rows(77).Item(3) = Convert.ToDouble(Parameter_array_1_5(70, 0) / Parameter_array_1_5(70, 5))
            frmMain.DataSet_string.Tables(0).Rows(78).Item(3) = Convert.ToDouble(Parameter_array_1_5(71, 0) / Parameter_array_1_5(71, 5))
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = Convert.ToDouble(Parameter_array_1_5(72, 0) / Parameter_array_1_5(72, 5))
            frmMain.DataSet_string.Tables(0).Rows(80).Item(3) = Convert.ToDouble(Parameter_array_1_5(73, 0) / Parameter_array_1_5(73, 5))
            frmMain.DataSet_string.Tables(0).Rows(81).Item(3) = Convert.ToDouble(Parameter_array_1_5(74, 0) / Parameter_array_1_5(74, 5))
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = Convert.ToDouble(Parameter_array_1_5(75, 0) / Parameter_array_1_5(75, 5))
            frmMain.DataSet_string.Tables(0).Rows(83).Item(3) = Convert.ToDouble(Parameter_array_1_5(76, 0) / Parameter_array_1_5(76, 5))
            frmMain.DataSet_string.Tables(0).Rows(84).Item(3) = Convert.ToDouble(Parameter_array_1_5(77, 0) / Parameter_array_1_5(77, 5))
            frmMain.DataSet_string.Tables(0).Rows(85).Item(3) = Convert.ToDouble(Parameter_array_1_5(78, 0) / Parameter_array_1_5(78, 5))
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Convert.ToDouble(Parameter_array_1_5(79, 0) / Parameter_array_1_5(79, 5))
            frmMain.DataSet_string.Tables(0).Rows(87).Item(3) = Convert.ToDouble(Parameter_array_1_5(80, 0) / Parameter_array_1_5(80, 5))
            frmMain.DataSet_string.Tables(0).Rows(88).Item(3) = Convert.ToDouble(Parameter_array_1_5(81, 0) / Parameter_array_1_5(81, 5))
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = Convert.ToDouble(Parameter_array_1_5(82, 0) / Parameter_array_1_5(82, 5))
            frmMain.DataSet_string.Tables(0).Rows(90).Item(3) = Convert.ToDouble(Parameter_array_1_5(83, 0) / Parameter_array_1_5(83, 5))
            frmMain.DataSet_string.Tables(0).Rows(91).Item(3) = Convert.ToDouble(Parameter_array_1_5(84, 0) / Parameter_array_1_5(84, 5))
            frmMain.DataSet_string.Tables(0).Rows(92).Item(3) = Convert.ToDouble(Parameter_array_1_5(85, 0) / Parameter_array_1_5(85, 5))
            frmMain.DataSet_string.Tables(0).Rows(93).Item(3) = Convert.ToDouble(Parameter_array_1_5(86, 0) / Parameter_array_1_5(86, 5))
            frmMain.DataSet_string.Tables(0).Rows(94).Item(3) = Convert.ToDouble(Parameter_array_1_5(87, 0) / Parameter_array_1_5(87, 5))
            frmMain.DataSet_string.Tables(0).Rows(95).Item(3) = Convert.ToDouble(Parameter_array_1_5(88, 0) / Parameter_array_1_5(88, 5))
            frmMain.DataSet_string.Tables(0).Rows(96).Item(3) = Convert.ToDouble(Parameter_array_1_5(89, 0) / Parameter_array_1_5(89, 5))
            frmMain.DataSet_string.Tables(0).Rows(97).Item(3) = Convert.ToDouble(Parameter_array_1_5(90, 0) / Parameter_array_1_5(90, 5))
            frmMain.DataSet_string.Tables(0).Rows(98).Item(3) = Convert.ToDouble(Parameter_array_1_5(91, 0) / Parameter_array_1_5(91, 5))
            frmMain.DataSet_string.Tables(0).Rows(99).Item(3) = Convert.ToDouble(Parameter_array_1_5(92, 0) / Parameter_array_1_5(92, 5))
            frmMain.DataSet_string.Tables(0).Rows(100).Item(3) = Convert.ToDouble(Parameter_array_1_5(93, 0) / Parameter_array_1_5(93, 5))
            frmMain.DataSet_string.Tables(0).Rows(101).Item(3) = Convert.ToDouble(Parameter_array_1_5(94, 0) / Parameter_array_1_5(94, 5))
            frmMain.DataSet_string.Tables(0).Rows(102).Item(3) = Convert.ToDouble(Parameter_array_1_5(95, 0) / Parameter_array_1_5(95, 5))
            frmMain.DataSet_string.Tables(0).Rows(103).Item(3) = Convert.ToDouble(Parameter_array_1_5(96, 0) / Parameter_array_1_5(96, 5))
            frmMain.DataSet_string.Tables(0).Rows(104).Item(3) = Convert.ToDouble(Parameter_array_1_5(97, 0) / Parameter_array_1_5(97, 5))
            frmMain.DataSet_string.Tables(0).Rows(105).Item(3) = Convert.ToDouble(Parameter_array_1_5(98, 0) / Parameter_array_1_5(98, 5))
            frmMain.DataSet_string.Tables(0).Rows(106).Item(3) = Convert.ToDouble(Parameter_array_1_5(99, 0) / Parameter_array_1_5(99, 5))
            frmMain.DataSet_string.Tables(0).Rows(107).Item(3) = Convert.ToDouble(Parameter_array_1_5(100, 0) / Parameter_array_1_5(100, 5))
            frmMain.DataSet_string.Tables(0).Rows(108).Item(3) = Convert.ToDouble(Parameter_array_1_5(101, 0) / Parameter_array_1_5(101, 5))
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = Convert.ToDouble(Parameter_array_1_5(102, 0) / Parameter_array_1_5(102, 5))
            frmMain.DataSet_string.Tables(0).Rows(110).Item(3) = Convert.ToDouble(Parameter_array_1_5(103, 0) / Parameter_array_1_5(103, 5))
            frmMain.DataSet_string.Tables(0).Rows(111).Item(3) = Convert.ToDouble(Parameter_array_1_5(104, 0) / Parameter_array_1_5(104, 5))
            frmMain.DataSet_string.Tables(0).Rows(112).Item(3) = Convert.ToDouble(Parameter_array_1_5(105, 0) / Parameter_array_1_5(105, 5))
            frmMain.DataSet_string.Tables(0).Rows(113).Item(3) = Convert.ToDouble(Parameter_array_1_5(106, 0) / Parameter_array_1_5(106, 5))
            frmMain.DataSet_string.Tables(0).Rows(114).Item(3) = Convert.ToDouble(Parameter_array_1_5(107, 0) / Parameter_array_1_5(107, 5))
            ' This is the last array-driven row. Array row 108 is the highest scaled entry, just
            ' below the identifier codes that start at array row 109.
            frmMain.DataSet_string.Tables(0).Rows(115).Item(3) = Convert.ToDouble(Parameter_array_1_5(108, 0) / Parameter_array_1_5(108, 5))

            '--------------------------------------Auxiliary inputs parameters--------------------------------------
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = Aux_Inputs_Strings(0)    '    P_AC
            ' The auxiliary strings fill the rows left open in the measuring groups: index 0 goes
            ' to row 10, and each following index moves six rows down, up to index 4 at row 34.
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = Aux_Inputs_Strings(1)   '    U_DC
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = Aux_Inputs_Strings(2)    ' I_DC
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = Aux_Inputs_Strings(3)   '    T_Module
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = Aux_Inputs_Strings(4)   '   T_Amb
            ' Row 0 is filled last, from index 5, and no earlier step in the method touches it.
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(5)         '  AppID

            ' The binding runs only after every cell has been set, so the grid receives the
            ' finished table. Any earlier exception skips this line and leaves frmFinalise's grid
            ' source as it was.
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)

        Catch ex As Exception
            ' Every exception type ends up here, including an index out of range from a short
            ' table or array and a failed conversion, and all of them show the same fixed message.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            ' The caller sees only False, because the exception object is not passed on or
            ' recorded.
            Return False
        End Try
        ' This is reached only after success. A failure shows the message box and returns
        ' False. Rows written before the failure keep their new
        ' values.
        Return True

    End Function

End Class
