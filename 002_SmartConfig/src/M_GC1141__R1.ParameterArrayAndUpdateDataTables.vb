' Fills column 3 of the first table in frmMain.DataSet_string: nine label strings from
' myDefinitions.Aux_Inputs_Strings go to fixed rows, and every other row gets a ratio of two
' columns of Parameter_array_1_9. The array must be filled before UpdateDataTablesForVals_1_9 is
' called, with at least 287 rows and 6 columns, and the table needs at least 296 rows. Any
' shortfall raises an exception, which the function turns into a message box and a False result.
Partial Module M_GC1141__R1
    Public Parameter_array_1_9(,) As Integer

    Public Function UpdateDataTablesForVals_1_9() As Boolean
        Try
            ' The strings are not written in index order: index 5 goes to row 120, index 6 to row
            ' 56 and index 8 to row 0.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)

            ' Parameter rows 1 to 286 are read consecutively, but the table rows skip each string
            ' row. The table row is the parameter row plus 1 at first, and that offset grows by
            ' one past each string row, reaching 9 in the last loop.
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = 1
            For i As Integer = 0 To 9
                ' With Integer operands, / yields a Double, so the fraction is kept: column 0 =
                ' 300 and column 5 = 8 give 37.5. A zero in column 5 gives infinity or NaN, not an
                ' exception.
                frmMain.DataSet_string.Tables(0).Rows(2 + i).Item(3) = (Parameter_array_1_9(1 + i, 0) / Parameter_array_1_9(1 + i, 5))
            Next
            For i As Integer = 0 To 11
                frmMain.DataSet_string.Tables(0).Rows(12 + i).Item(3) = (Parameter_array_1_9(11 + i, 0) / Parameter_array_1_9(11 + i, 5))
            Next
            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = (Parameter_array_1_9(23, 0) / Parameter_array_1_9(23, 5))
            For i As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(26 + i).Item(3) = (Parameter_array_1_9(24 + i, 0) / Parameter_array_1_9(24 + i, 5))
            Next
            For i As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(32 + i).Item(3) = (Parameter_array_1_9(29 + i, 0) / Parameter_array_1_9(29 + i, 5))
            Next
            For i As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(38 + i).Item(3) = (Parameter_array_1_9(34 + i, 0) / Parameter_array_1_9(34 + i, 5))
            Next
            For i As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(44 + i).Item(3) = (Parameter_array_1_9(39 + i, 0) / Parameter_array_1_9(39 + i, 5))
            Next
            For i As Integer = 0 To 5
                frmMain.DataSet_string.Tables(0).Rows(50 + i).Item(3) = (Parameter_array_1_9(44 + i, 0) / Parameter_array_1_9(44 + i, 5))
            Next
            For i As Integer = 0 To 28
                frmMain.DataSet_string.Tables(0).Rows(57 + i).Item(3) = (Parameter_array_1_9(50 + i, 0) / Parameter_array_1_9(50 + i, 5))
            Next
            For i As Integer = 0 To 32
                frmMain.DataSet_string.Tables(0).Rows(87 + i).Item(3) = (Parameter_array_1_9(79 + i, 0) / Parameter_array_1_9(79 + i, 5))
            Next
            For i As Integer = 0 To 174
                frmMain.DataSet_string.Tables(0).Rows(121 + i).Item(3) = (Parameter_array_1_9(112 + i, 0) / Parameter_array_1_9(112 + i, 5))
            Next

        Catch ex As Exception
            MsgBox("Some files are corrupted. Please reinstall the software.")
            ' Rows written before the failure keep their new values, since nothing is rolled back.
            Return False
        End Try

        Return True
    End Function
End Module
