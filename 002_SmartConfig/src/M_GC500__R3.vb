Partial Module M_GC500__R3
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend EventLogArray_GC500_R3() As String

    ''' <summary>
    ''' Fixed count of auxiliary strings this controller model supports.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 9
End Module
