Partial Module M_GC1031__R1
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend EventLogArray_1031_R1() As String

    ''' <summary>
    ''' Auxiliary input strings on this controller model; Friend limits use to this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10

End Module
