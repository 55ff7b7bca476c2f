Partial Module M_GC1100_R3

    Public Parameter_array_1_83(,) As Integer

    ''' <summary>
    ''' Any exception returns False, but rows written before it stay changed, as nothing is rolled
    ''' back.
    ''' </summary>
    Public Function UpdateDataTablesForVals_1_83() As Boolean
        Try
            ' These name rows are the ones the value loops below skip, so the two sets must stay
            ' in step.
            frmMain.DataSet_string.Tables(0).Rows(29)(3) = Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(35)(3) = Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(41)(3) = Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(47)(3) = Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(53)(3) = Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(127)(3) = Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(60)(3) = Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(92)(3) = Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(0)(3) = Aux_Inputs_Strings(8)
            ' Row 1 is always 1 and is not read from the parameter array.
            frmMain.DataSet_string.Tables(0).Rows(1)(3) = 1
            For I = 0 To 10
                ' Column 0 is the raw value and column 5 its scale. VB's / gives a Double, so 1234
                ' / 10 shows 123.4. A zero scale gives Infinity or NaN, not an exception.
                frmMain.DataSet_string.Tables(0).Rows(2 + I)(3) = Parameter_array_1_83(1 + I, 0) / Parameter_array_1_83(1 + I, 5)
            Next
            For I = 0 To 11
                frmMain.DataSet_string.Tables(0).Rows(13 + I)(3) = Parameter_array_1_83(12 + I, 0) / Parameter_array_1_83(12 + I, 5)
            Next
            frmMain.DataSet_string.Tables(0).Rows(28)(3) = Parameter_array_1_83(27, 0) / Parameter_array_1_83(27, 5)
            For I = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(30 + I)(3) = Parameter_array_1_83(28 + I, 0) / Parameter_array_1_83(28 + I, 5)
            Next
            For I = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(36 + I)(3) = Parameter_array_1_83(33 + I, 0) / Parameter_array_1_83(33 + I, 5)
            Next
            For I = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(42 + I)(3) = Parameter_array_1_83(38 + I, 0) / Parameter_array_1_83(38 + I, 5)
            Next
            For I = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(48 + I)(3) = Parameter_array_1_83(43 + I, 0) / Parameter_array_1_83(43 + I, 5)
            Next
            For I = 0 To 5
                frmMain.DataSet_string.Tables(0).Rows(54 + I)(3) = Parameter_array_1_83(48 + I, 0) / Parameter_array_1_83(48 + I, 5)
            Next
            For I = 0 To 30
                frmMain.DataSet_string.Tables(0).Rows(61 + I)(3) = Parameter_array_1_83(54 + I, 0) / Parameter_array_1_83(54 + I, 5)
            Next
            For I = 0 To 33
                frmMain.DataSet_string.Tables(0).Rows(93 + I)(3) = Parameter_array_1_83(85 + I, 0) / Parameter_array_1_83(85 + I, 5)
            Next
            ' Reads parameter rows up to 295 and writes table rows up to 304. Anything smaller
            ' throws, and the function returns False.
            For I = 0 To 176
                frmMain.DataSet_string.Tables(0).Rows(128 + I)(3) = Parameter_array_1_83(119 + I, 0) / Parameter_array_1_83(119 + I, 5)
            Next
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

End Module
