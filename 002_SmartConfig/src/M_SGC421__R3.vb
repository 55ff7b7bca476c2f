''' <summary>
''' Fixed auxiliary string count, visible only within this assembly.
''' </summary>
Module M_SGC421__R3

    'Auxiliary strings
    Friend Const NumberOfAuxiliaryStings As Integer = 21

End Module
