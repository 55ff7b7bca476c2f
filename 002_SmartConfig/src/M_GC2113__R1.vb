''' <summary>
''' Defines one compile-time constant, NumberOfAuxiliaryStings, shared across the assembly.
''' </summary>
Module M_GC2113__R1

    Friend Const NumberOfAuxiliaryStings As Integer = 18
End Module
