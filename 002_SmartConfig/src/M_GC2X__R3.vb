Imports SmartConfig.F_ParametrizationTreating

Partial Module M_GC2X__R3
    '''<summary>
    '''Number of auxiliary sting 
    '''</summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 21

End Module
