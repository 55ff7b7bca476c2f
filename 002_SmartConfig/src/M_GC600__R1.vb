Partial Module M_GC600__R1
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_GC600_R1() As String = {"No Alarm"}


    ''' <summary>
    ''' Callers compile this value in, so rebuild them after changing it.
    ''' </summary>
    Public Const NumberOfAuxiliaryStings As Integer = 10

End Module
