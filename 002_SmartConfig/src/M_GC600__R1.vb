Partial Module M_GC600__R1
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend EventLogArray_GC600_R1() As String


    ''' <summary>
    ''' Callers compile this value in, so rebuild them after changing it.
    ''' </summary>
    Public Const NumberOfAuxiliaryStings As Integer = 10

End Module
