Partial Module M_GC1200__R2
    ''' <summary>
    ''' This module reads indices 1 to 286 of the first dimension, taking column 0 as the stored
    ''' value and column 5 as its divisor.
    ''' </summary>
    Public Parameter_array_1_22(,) As Integer  'Key, True/false, value (digital values or index), multiplication factor (resolution)

    ''' <summary>
    ''' Returns True only when every row is written. Any exception shows the message and returns
    ''' False, leaving rows already written in place.
    ''' </summary>
    Public Function UpdateDataTablesForVals_1_22() As Boolean

        Try
            'AMF

            'analogue Inputs
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Aux_Inputs_Strings(5) 'linear sensor


            'digital Inputs
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Aux_Inputs_Strings(7)

            'AOP
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(8)
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = 1

            For i = 0 To 9
                ' "/" on two Integers gives a Double, so a stored 2305 with factor 10 shows as
                ' 230.5. A zero factor gives Infinity or NaN, not an exception.
                frmMain.DataSet_string.Tables(0).Rows(2 + i).Item(3) = Convert.ToDouble(Parameter_array_1_22(1 + i, 0) / Parameter_array_1_22(1 + i, 5))
            Next
            For i = 0 To 11
                frmMain.DataSet_string.Tables(0).Rows(12 + i).Item(3) = Convert.ToDouble(Parameter_array_1_22(11 + i, 0) / Parameter_array_1_22(11 + i, 5))
            Next

            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = Convert.ToDouble(Parameter_array_1_22(23, 0) / Parameter_array_1_22(23, 5))

            For i = 0 To 4
                ' Row 25 holds an input name, so from here the parameter index runs two behind the
                ' row index. Each later name row adds one more.
                frmMain.DataSet_string.Tables(0).Rows(26 + i).Item(3) = Convert.ToDouble(Parameter_array_1_22(24 + i, 0) / Parameter_array_1_22(24 + i, 5))
            Next
            For i = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(32 + i).Item(3) = Convert.ToDouble(Parameter_array_1_22(29 + i, 0) / Parameter_array_1_22(29 + i, 5))
            Next
            For i = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(38 + i).Item(3) = Convert.ToDouble(Parameter_array_1_22(34 + i, 0) / Parameter_array_1_22(34 + i, 5))
            Next
            For i = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(44 + i).Item(3) = Convert.ToDouble(Parameter_array_1_22(39 + i, 0) / Parameter_array_1_22(39 + i, 5))
            Next
            For i = 0 To 5
                frmMain.DataSet_string.Tables(0).Rows(50 + i).Item(3) = Convert.ToDouble(Parameter_array_1_22(44 + i, 0) / Parameter_array_1_22(44 + i, 5))
            Next
            For i = 0 To 28
                frmMain.DataSet_string.Tables(0).Rows(57 + i).Item(3) = Convert.ToDouble(Parameter_array_1_22(50 + i, 0) / Parameter_array_1_22(50 + i, 5))
            Next
            For i = 0 To 32
                frmMain.DataSet_string.Tables(0).Rows(87 + i).Item(3) = Convert.ToDouble(Parameter_array_1_22(79 + i, 0) / Parameter_array_1_22(79 + i, 5))
            Next
            ' Rows 121 to 295 take parameters 112 to 286. A shorter table or array throws and
            ' lands in the Catch.
            For i = 0 To 174
                frmMain.DataSet_string.Tables(0).Rows(121 + i).Item(3) = Convert.ToDouble(Parameter_array_1_22(112 + i, 0) / Parameter_array_1_22(112 + i, 5))
            Next

        Catch ex As Exception
            MsgBox("Some files are corrupted. Please reinstall the software.")
            UpdateDataTablesForVals_1_22 = False
            Exit Function
        End Try

        UpdateDataTablesForVals_1_22 = True
    End Function

End Module
