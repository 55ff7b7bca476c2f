Partial Module M_GC1200_R1
    ''' <summary>
    ''' Column 0 holds the stored value and column 5 its scale factor. Rows 1 to 285 are read, so
    ''' the array needs at least 286 rows and 6 columns.
    ''' </summary>
    Friend Parameter_array_1_2(,) As Integer

    ''' <summary>
    ''' Shows a warning and returns False if any step throws. Rows already written keep their new
    ''' values.
    ''' </summary>
    Friend Function UpdateDataTablesForVals_1_2() As Boolean

        Try
            ' get aux parameters (user input values)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)
            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = 1

            For i = 0 To 9
                ' Integer "/" yields a Double, so 2305 with scale 100 shows 23.05. A zero scale
                ' gives Infinity or NaN instead of throwing, so it never reaches the Catch.
                frmMain.DataSet_string.Tables(0).Rows(2 + i).Item(3) = Convert.ToDouble(Parameter_array_1_2(1 + i, 0) / Parameter_array_1_2(1 + i, 5))
            Next

            For i = 0 To 11
                ' Rows 12 to 14 are not written, so the parameter index here is the row minus 4.
                frmMain.DataSet_string.Tables(0).Rows(15 + i).Item(3) = Convert.ToDouble(Parameter_array_1_2(11 + i, 0) / Parameter_array_1_2(11 + i, 5))
            Next

            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = Convert.ToDouble(Parameter_array_1_2(23, 0) / Parameter_array_1_2(23, 5))

            For i = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(29 + i).Item(3) = Convert.ToDouble(Parameter_array_1_2(24 + i, 0) / Parameter_array_1_2(24 + i, 5))
            Next

            For i = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(35 + i).Item(3) = Convert.ToDouble(Parameter_array_1_2(29 + i, 0) / Parameter_array_1_2(29 + i, 5))
            Next

            For i = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(41 + i).Item(3) = Convert.ToDouble(Parameter_array_1_2(34 + i, 0) / Parameter_array_1_2(34 + i, 5))
            Next

            For i = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(47 + i).Item(3) = Convert.ToDouble(Parameter_array_1_2(39 + i, 0) / Parameter_array_1_2(39 + i, 5))
            Next

            For i = 0 To 5
                frmMain.DataSet_string.Tables(0).Rows(53 + i).Item(3) = Convert.ToDouble(Parameter_array_1_2(44 + i, 0) / Parameter_array_1_2(44 + i, 5))
            Next

            For i = 0 To 28
                frmMain.DataSet_string.Tables(0).Rows(60 + i).Item(3) = Convert.ToDouble(Parameter_array_1_2(50 + i, 0) / Parameter_array_1_2(50 + i, 5))
            Next

            For i = 0 To 32
                frmMain.DataSet_string.Tables(0).Rows(90 + i).Item(3) = Convert.ToDouble(Parameter_array_1_2(79 + i, 0) / Parameter_array_1_2(79 + i, 5))
            Next

            For i = 0 To 173
                ' The last pass writes row 297 from parameter 285. A table with fewer rows throws
                ' and ends in the warning.
                frmMain.DataSet_string.Tables(0).Rows(124 + i).Item(3) = Convert.ToDouble(Parameter_array_1_2(112 + i, 0) / Parameter_array_1_2(112 + i, 5))
            Next

        Catch ex As Exception
            MsgBox("Some files are corrupted. Please reinstall the software.")
            Return False
        End Try

        Return True
    End Function

End Module
