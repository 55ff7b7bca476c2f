Option Explicit On




Imports Microsoft.Win32




Partial Module M_GC1100_R1
    ''' <summary>
    ''' Column 0 holds the stored raw value and column 5 its scale factor. Array rows 1 to 285 are
    ''' read, so the first dimension must reach at least 285.
    ''' </summary>
    Friend Parameter_array_1_8(,) As Integer

    ''' <summary>
    ''' Any exception, such as an unfilled array or a missing table row, is caught and False is
    ''' returned. Rows written before the failure keep their new values.
    ''' </summary>
    Friend Function UpdateDataTablesForVals_1_8() As Boolean
        Try

            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = myDefinitions.Aux_Inputs_Strings(0)


            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = myDefinitions.Aux_Inputs_Strings(1)

            frmMain.DataSet_string.Tables(0).Rows(40).Item(3) = myDefinitions.Aux_Inputs_Strings(2)


            frmMain.DataSet_string.Tables(0).Rows(46).Item(3) = myDefinitions.Aux_Inputs_Strings(3)

            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = myDefinitions.Aux_Inputs_Strings(4)

            ' Aux name 5 goes into row 123, after the block that ends at row 122, so it is out of
            ' order with the other names.
            frmMain.DataSet_string.Tables(0).Rows(123).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(59).Item(3) = myDefinitions.Aux_Inputs_Strings(6)

            frmMain.DataSet_string.Tables(0).Rows(89).Item(3) = myDefinitions.Aux_Inputs_Strings(7)


            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)


            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = 1

            ' Array rows run without gaps from 1 to 285. Table rows skip the rows that hold aux
            ' names, and rows 12 to 14.
            For i = 0 To 9

                ' The "/" operator gives a Double, so a raw value of 2300 with scale 10 shows as
                ' 230. A zero scale gives Infinity or NaN rather than an exception.
                frmMain.DataSet_string.Tables(0).Rows(i + 2).Item(3) = (Parameter_array_1_8(i + 1, 0) / Parameter_array_1_8(i + 1, 5))


            Next


            For i = 0 To 11

                frmMain.DataSet_string.Tables(0).Rows(i + 15).Item(3) = Parameter_array_1_8(i + 11, 0) / Parameter_array_1_8(i + 11, 5)


            Next

            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = (Parameter_array_1_8(23, 0) / Parameter_array_1_8(23, 5))

            '---defined as	Real
            For i = 0 To 4

                frmMain.DataSet_string.Tables(0).Rows(i + 29).Item(3) = (Parameter_array_1_8(i + 24, 0) / Parameter_array_1_8(i + 24, 5))


            Next

            '---defined as	Real
            For i = 0 To 4

                frmMain.DataSet_string.Tables(0).Rows(i + 35).Item(3) = (Parameter_array_1_8(i + 29, 0) / Parameter_array_1_8(i + 29, 5))

            Next

            '---defined as	Real
            For i = 0 To 4


                frmMain.DataSet_string.Tables(0).Rows(i + 41).Item(3) = (Parameter_array_1_8(i + 34, 0) / Parameter_array_1_8(i + 34, 5))



            Next

            '---defined as	Real
            For i = 0 To 4


                frmMain.DataSet_string.Tables(0).Rows(i + 47).Item(3) = (Parameter_array_1_8(i + 39, 0) / Parameter_array_1_8(i + 39, 5))

            Next

            '---defined as	Real
            For i = 0 To 5
                frmMain.DataSet_string.Tables(0).Rows(i + 53).Item(3) = (Parameter_array_1_8(i + 44, 0) / Parameter_array_1_8(i + 44, 5))

            Next

            For i = 0 To 28
                frmMain.DataSet_string.Tables(0).Rows(i + 60).Item(3) = (Parameter_array_1_8(i + 50, 0) / Parameter_array_1_8(i + 50, 5))
            Next

            For i = 0 To 32
                frmMain.DataSet_string.Tables(0).Rows(i + 90).Item(3) = (Parameter_array_1_8(i + 79, 0) / Parameter_array_1_8(i + 79, 5))
            Next

            For i = 0 To 173
                frmMain.DataSet_string.Tables(0).Rows(i + 124).Item(3) = (Parameter_array_1_8(i + 112, 0) / Parameter_array_1_8(i + 112, 5))
            Next

        Catch ex As Exception
            MsgBox("Some files are corrupted. Please reinstall the software.")
            Return False
        End Try
        Return True

    End Function


End Module
