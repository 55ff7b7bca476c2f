Partial Friend Module M_GC2112__R40

    ''' <summary>
    ''' Fixed count of auxiliary text entries shared across the tool.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 18

End Module
