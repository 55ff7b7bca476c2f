Imports System.Math
Imports Microsoft.Win32

Partial Module M_GC1100__R2

    ''' <summary>
    ''' Column 0 holds the stored value and column 5 its divisor. Rows 1 to 286 are read.
    ''' </summary>
    Public Parameter_array_1_82(,) As Integer

    ''' <summary>
    ''' Needs table rows 0 to 295 and nine aux names. Any exception shows the message and returns
    ''' False, and rows already written keep their new values.
    ''' </summary>
    Public Function UpdateDataTablesForVals_1_82() As Boolean
        Try
            ' Names fill the rows the loops skip, so each block's table row runs ahead of its
            ' parameter index by the number of name rows above it.
            frmMain.DataSet_string.Tables(0).Rows(25).Item(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(31).Item(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(37).Item(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(43).Item(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(49).Item(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(120).Item(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(56).Item(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(86).Item(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = Aux_Inputs_Strings(8)

            frmMain.DataSet_string.Tables(0).Rows(1).Item(3) = 1

            For n As Integer = 0 To 9
                ' "/" on two Integers yields a Double, so 1234 with divisor 10 shows 123.4. A zero
                ' divisor gives Infinity or NaN rather than an exception, so the Catch never sees
                ' it.
                frmMain.DataSet_string.Tables(0).Rows(2 + n).Item(3) = CType(Parameter_array_1_82(1 + n, 0) / Parameter_array_1_82(1 + n, 5), Double)
            Next

            For n As Integer = 0 To 11
                frmMain.DataSet_string.Tables(0).Rows(12 + n).Item(3) = CType(Parameter_array_1_82(11 + n, 0) / Parameter_array_1_82(11 + n, 5), Double)
            Next

            frmMain.DataSet_string.Tables(0).Rows(24).Item(3) = CType(Parameter_array_1_82(23, 0) / Parameter_array_1_82(23, 5), Double)

            For n As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(26 + n).Item(3) = CType(Parameter_array_1_82(24 + n, 0) / Parameter_array_1_82(24 + n, 5), Double)
            Next

            For n As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(32 + n).Item(3) = CType(Parameter_array_1_82(29 + n, 0) / Parameter_array_1_82(29 + n, 5), Double)
            Next

            For n As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(38 + n).Item(3) = CType(Parameter_array_1_82(34 + n, 0) / Parameter_array_1_82(34 + n, 5), Double)
            Next

            For n As Integer = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(44 + n).Item(3) = CType(Parameter_array_1_82(39 + n, 0) / Parameter_array_1_82(39 + n, 5), Double)
            Next

            For n As Integer = 0 To 5
                frmMain.DataSet_string.Tables(0).Rows(50 + n).Item(3) = CType(Parameter_array_1_82(44 + n, 0) / Parameter_array_1_82(44 + n, 5), Double)
            Next

            For n As Integer = 0 To 28
                ' Seven name rows lie above this block, so row 57 takes parameter 50.
                frmMain.DataSet_string.Tables(0).Rows(57 + n).Item(3) = CType(Parameter_array_1_82(50 + n, 0) / Parameter_array_1_82(50 + n, 5), Double)
            Next

            For n As Integer = 0 To 32
                frmMain.DataSet_string.Tables(0).Rows(87 + n).Item(3) = CType(Parameter_array_1_82(79 + n, 0) / Parameter_array_1_82(79 + n, 5), Double)
            Next

            For n As Integer = 0 To 174
                frmMain.DataSet_string.Tables(0).Rows(121 + n).Item(3) = CType(Parameter_array_1_82(112 + n, 0) / Parameter_array_1_82(112 + n, 5), Double)
            Next
        Catch ex As Exception
            MsgBox("Some files are corrupted. Please reinstall the software.")
            Return False
        End Try

        Return True
    End Function


End Module
