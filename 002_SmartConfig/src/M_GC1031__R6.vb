Partial Module M_GC1031__R6
    ''' <summary>
    ''' Auxiliary text entries per controller; changing this affects every user.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10
End Module
