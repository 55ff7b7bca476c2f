Partial Module M_GC500__R3
    ''' <summary>
    ''' Fixed count of auxiliary strings this controller model supports.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 9
End Module
