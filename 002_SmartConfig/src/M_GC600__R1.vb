Partial Module M_GC600__R1

    ''' <summary>
    ''' Callers compile this value in, so rebuild them after changing it.
    ''' </summary>
    Public Const NumberOfAuxiliaryStings As Integer = 10

End Module
