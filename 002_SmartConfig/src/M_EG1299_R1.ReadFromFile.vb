' Converts the text cells of the first table of frmMain.DataSet_string into numeric parameters and
' builds six centred 20-character input labels. Control runs straight through. Four label cells
' are rewritten first, then each row's column-3 text is parsed or scaled into column 0 of
' Parameter_array_1_5 by a fixed row-to-index map, and the engine identifier is stored as
' character codes. Column 0 is then mirrored into column 1, and the labels are built last. The
' table and both module arrays are shared state, so the table must be loaded and the column-5
' factors set before the call, and Option Strict Off lets the later cell-times-factor products run
' by late binding.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module M_EG1299_R1
    'EG1299_R1
    ''' <summary>
    ''' Fills column 0 of Parameter_array_1_5 from column 3 of the first table, then copies it to
    ''' column 1. Column 5 is read as each parameter's scale factor and must already be set. It
    ''' returns True whenever it finishes, and a bad cell throws instead of returning False.
    ''' </summary>
    Function ReadFromFile_1_5() As Boolean
        Dim engineId As String = "ABC123DE4567"
        Dim inputName As String
        Dim Start_pos As Integer

        ' Rewrites four known labels in the table itself, before anything is read, so the names
        ' taken later from rows 0, 10, 16, 22, 28 and 34 already carry the replacement text;
        ' Equals is an exact, case-sensitive match.
        For Each row In frmMain.DataSet_string.Tables(0).Rows
            If row(3).Equals("Energise to stop") Then
                row(3) = ("Stop solenoid")
            End If
            If row(3).Equals("ANLG_IN LOP") Then
                row(3) = ("Lube Oil Pressure")
            End If
            If row(3).Equals("ANLG_IN Eng_Temp") Then
                row(3) = ("Engine Temperature Sensor")
            End If
            If row(3).Equals("ANLG_IN Fuel_Level") Then
                row(3) = ("Fuel Level Sensor")
            End If
        Next

        ' Indices 0 to 6 come from rows 1 to 7, written as row minus 1; the second argument to
        ' GetIntegerFromString is a fixed number that differs per parameter.
        Parameter_array_1_5(1 - 1, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(1)(3)), 151) 'gen freq
        Parameter_array_1_5(2 - 1, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(2)(3)), 151) 'mains freq

        ' The cell text is parsed as a Double and multiplied by the column-5 factor;
        ' Convert.ToUInt16 rounds half to even and throws OverflowException outside 0 to 65535, so
        ' 230.5 with factor 10 gives 2305.
        Parameter_array_1_5(3 - 1, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(3)(3)) * Parameter_array_1_5(3 - 1, 5)) 'gen v1
        Parameter_array_1_5(4 - 1, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(4)(3)), 151) 'mains v1
        Parameter_array_1_5(5 - 1, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(5)(3)) * Parameter_array_1_5(5 - 1, 5)) 'bus v1
        Parameter_array_1_5(6 - 1, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(6)(3)), 184) 'potential trans
        Parameter_array_1_5(7 - 1, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(7)(3)), 198) 'gen current trans

        ' Five blocks of six rows: block i reads row 9+6i and rows 11+6i to 14+6i into indices
        ' 7+5i to 11+5i, so i = 4 fills indices 27 to 31 from rows 33 and 35 to 38; row 10+6i is
        ' skipped because it holds the block's name, used for the labels below.
        For i = 0 To 4
            Parameter_array_1_5(7 + 5 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(9 + 6 * i)(3)), 5) 'protection
            Parameter_array_1_5(8 + 5 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(11 + 6 * i)(3)), 166) 'protection
            Parameter_array_1_5(9 + 5 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(12 + 6 * i)(3)), 153) 'protection
            Parameter_array_1_5(10 + 5 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(13 + 6 * i)(3)), 55)  'protection
            ' The cell is multiplied by late binding, its text converted to Double, and CInt
            ' rounds half to even, so 2.5 with factor 1 becomes 2; text that is not numeric throws
            ' InvalidCastException.
            Parameter_array_1_5(11 + 5 * i, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(14 + 6 * i)(3) * Parameter_array_1_5(11 + 5 * i, 5))
            'protection
        Next

        ' Six pairs: rows 39+2i and 40+2i go to indices 32+2i and 33+2i, covering rows 39 to 50
        ' and indices 32 to 43.
        For i = 0 To 5
            Parameter_array_1_5(32 + 2 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(39 + 2 * i)(3)), 96)
            Parameter_array_1_5(33 + 2 * i, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(40 + 2 * i)(3)), 167)
            'digital outputs group 1
            'digital outputs group 2
        Next

        ' From index 32 onward each index n reads row n+7, because rows 0, 8, 10, 16, 22, 28 and
        ' 34 hold text used elsewhere.
        Parameter_array_1_5(44, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(51)(3) * Parameter_array_1_5(44, 5))
        Parameter_array_1_5(45, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(52)(3) * Parameter_array_1_5(45, 5))
        Parameter_array_1_5(46, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(53)(3) * Parameter_array_1_5(46, 5))
        Parameter_array_1_5(47, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(54)(3) * Parameter_array_1_5(47, 5))
        Parameter_array_1_5(48, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(55)(3) * Parameter_array_1_5(48, 5))
        Parameter_array_1_5(49, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(56)(3) * Parameter_array_1_5(49, 5))
        ' Halves the cell and subtracts one with no column-5 factor: 8 gives 3, while 7 gives 2.5,
        ' which CInt rounds to 2.
        Parameter_array_1_5(50, 0) = CInt((frmMain.DataSet_string.Tables(0).Rows(57)(3) / 2) - 1)
        Parameter_array_1_5(51, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(58)(3)), 194)
        Parameter_array_1_5(52, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(59)(3) * Parameter_array_1_5(52, 5))

        ' Index 53 is set to 0 and row 60 is never read, which keeps the offset of 7 between index
        ' and row for the rest.
        Parameter_array_1_5(53, 0) = 0 'not used
        Parameter_array_1_5(54, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(61)(3) * Parameter_array_1_5(54, 5))
        Parameter_array_1_5(55, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(62)(3)), 175)
        Parameter_array_1_5(56, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(63)(3) * Parameter_array_1_5(56, 5))
        Parameter_array_1_5(57, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(64)(3)), 153)
        Parameter_array_1_5(58, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(65)(3) * Parameter_array_1_5(58, 5))
        Parameter_array_1_5(59, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(66)(3) * Parameter_array_1_5(59, 5))
        Parameter_array_1_5(60, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(67)(3)), 153)
        Parameter_array_1_5(61, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(68)(3) * Parameter_array_1_5(61, 5))
        Parameter_array_1_5(62, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(69)(3) * Parameter_array_1_5(62, 5))
        ' Converted directly, with no column-5 factor applied.
        Parameter_array_1_5(63, 0) = CInt(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(70)(3))) '10 mA
        Parameter_array_1_5(64, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(71)(3)), 171)
        Parameter_array_1_5(65, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(72)(3)), 188)
        Parameter_array_1_5(66, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(73)(3)), 202)
        Parameter_array_1_5(67, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(74)(3) * Parameter_array_1_5(67, 5))
        Parameter_array_1_5(68, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(75)(3) * Parameter_array_1_5(68, 5))
        Parameter_array_1_5(69, 0) = GetIntegerFromString(CStr(frmMain.DataSet_string.Tables(0).Rows(76)(3)), 151)
        Parameter_array_1_5(70, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(77)(3) * Parameter_array_1_5(70, 5))
        Parameter_array_1_5(71, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(78)(3) * Parameter_array_1_5(71, 5))
        Parameter_array_1_5(72, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(79)(3) * Parameter_array_1_5(72, 5))
        Parameter_array_1_5(73, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(80)(3) * Parameter_array_1_5(73, 5))
        Parameter_array_1_5(74, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(81)(3) * Parameter_array_1_5(74, 5))
        Parameter_array_1_5(75, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(82)(3) * Parameter_array_1_5(75, 5))
        Parameter_array_1_5(76, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(83)(3) * Parameter_array_1_5(76, 5))
        Parameter_array_1_5(77, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(84)(3) * Parameter_array_1_5(77, 5))
        Parameter_array_1_5(78, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(85)(3) * Parameter_array_1_5(78, 5))
        Parameter_array_1_5(79, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(86)(3) * Parameter_array_1_5(79, 5))

        ' Eleven pairs fill indices 80 to 101 from rows 87 to 108, each scaled and range-checked
        ' by Convert.ToUInt16 like the voltages above.
        For i = 0 To 10
            Parameter_array_1_5(80 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(87 + 2 * i)(3)) * Parameter_array_1_5(80 + 2 * i, 5))
            Parameter_array_1_5(81 + 2 * i, 0) = Convert.ToUInt16(Convert.ToDouble(frmMain.DataSet_string.Tables(0).Rows(88 + 2 * i)(3)) * Parameter_array_1_5(81 + 2 * i, 5))
        Next

        Parameter_array_1_5(102, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(109)(3) * Parameter_array_1_5(102, 5))
        Parameter_array_1_5(103, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(110)(3) * Parameter_array_1_5(103, 5))
        Parameter_array_1_5(104, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(111)(3) * Parameter_array_1_5(104, 5))
        Parameter_array_1_5(105, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(112)(3) * Parameter_array_1_5(105, 5))
        Parameter_array_1_5(106, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(113)(3) * Parameter_array_1_5(106, 5))
        Parameter_array_1_5(107, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(114)(3) * Parameter_array_1_5(107, 5))
        Parameter_array_1_5(108, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(115)(3) * Parameter_array_1_5(108, 5))
        Parameter_array_1_5(109, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(116)(3) * Parameter_array_1_5(109, 5))
        Parameter_array_1_5(110, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(117)(3) * Parameter_array_1_5(110, 5))
        Parameter_array_1_5(111, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(118)(3) * Parameter_array_1_5(111, 5))
        Parameter_array_1_5(112, 0) = CInt(frmMain.DataSet_string.Tables(0).Rows(119)(3) * Parameter_array_1_5(112, 5))

        ' The initial value of engineId is always replaced here; row 8 must hold at least 12
        ' characters, because ElementAt throws ArgumentOutOfRangeException on a shorter string,
        ' and characters past the twelfth are ignored.
        engineId = frmMain.DataSet_string.Tables(0).Rows(8)(3).ToString

        For i = 0 To 11
            ' Each character is stored as its UTF-16 code from AscW in indices 113 to 124, so "A"
            ' stores 65.
            Parameter_array_1_5(113 + i, 0) = AscW(engineId.ElementAt(i))
        Next

        ' Copies all 125 values, indices 0 to 124, from column 0 into column 1 only after every
        ' index has been written, so both columns match on return.
        For i = 0 To 124
            Parameter_array_1_5(i, 1) = Parameter_array_1_5(i, 0)
        Next

        ' Resets each of the six labels to 20 spaces so the Remove and Insert below work on a
        ' known width.
        For i = 0 To 5
            Aux_Inputs_Strings(i) = "                    "
        Next

        inputName = frmMain.DataSet_string.Tables(0).Rows(10)(3).ToString
        ' Length / 2 is a Double assigned to an Integer, so it rounds half to even: a 17-character
        ' name gives 8, so it starts at 2 and ends at 19, centred in the 20-space field.
        Start_pos = inputName.Length / 2
        Start_pos = 10 - Start_pos
        ' Remove takes out as many spaces as the name is long before Insert puts the name back,
        ' keeping the width at 20; a name longer than 20 characters makes Remove throw
        ' ArgumentOutOfRangeException, and an empty name leaves 20 spaces.
        Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Start_pos, inputName.Length)
        Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Start_pos, inputName)

        inputName = frmMain.DataSet_string.Tables(0).Rows(16)(3).ToString
        Start_pos = inputName.Length / 2
        Start_pos = 10 - Start_pos
        Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Start_pos, inputName.Length)
        Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Start_pos, inputName)

        inputName = frmMain.DataSet_string.Tables(0).Rows(22)(3).ToString
        Start_pos = inputName.Length / 2
        Start_pos = 10 - Start_pos
        Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Start_pos, inputName.Length)
        Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Start_pos, inputName)

        inputName = frmMain.DataSet_string.Tables(0).Rows(28)(3).ToString
        Start_pos = inputName.Length / 2
        Start_pos = 10 - Start_pos
        Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Start_pos, inputName.Length)
        Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Start_pos, inputName)

        inputName = frmMain.DataSet_string.Tables(0).Rows(34)(3).ToString
        Start_pos = inputName.Length / 2
        Start_pos = 10 - Start_pos
        Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Start_pos, inputName.Length)
        Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Start_pos, inputName)

        ' The sixth label comes from row 0, the first row of the table, rather than from one of
        ' the five blocks.
        inputName = frmMain.DataSet_string.Tables(0).Rows(0)(3).ToString
        Start_pos = inputName.Length / 2
        Start_pos = 10 - Start_pos
        Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Start_pos, inputName.Length)
        Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Start_pos, inputName)


        Return True

    End Function

End Module
