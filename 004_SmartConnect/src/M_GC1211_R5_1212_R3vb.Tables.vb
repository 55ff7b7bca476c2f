Partial Module M_GC1211_R5_1212_R3vb

    Public ParameterArray_GC1211_R5_GC1212_R3(ID_CALIB_DATA_GC1212_GC1211.ID_CALIB_PARAM_LAST - 1, myDefinitions.ID_CALIB_COLUMNS.ID_CALIB_COL_LAST - 1) As Integer
    Friend EventArray_GC1121_R5_GC1212_R3() As String = {""}
End Module
