''' <summary>
''' Fixed auxiliary string count, visible only within this assembly.
''' </summary>
Module M_SGC421__R3
    ''' <summary>
    ''' Values of ProductProperties.GoverningMode: 0 no governing, 2 Econoseek (as the sibling
    ''' revisions test them).
    ''' </summary>
    Friend Enum eGOVERNING
        eGov_None = 0
        eGov_ECONOSEEK = 2
    End Enum


    'Auxiliary strings
    Friend Const NumberOfAuxiliaryStings As Integer = 21

End Module
