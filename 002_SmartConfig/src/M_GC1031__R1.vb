Partial Module M_GC1031__R1
    ''' <summary>
    ''' Auxiliary input strings on this controller model; Friend limits use to this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10

End Module
