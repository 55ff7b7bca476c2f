Partial Module M_GC2111__R6
    '-------------------------------------------------------------------------
    ' GLOBAL CONSTANTS
    '-------------------------------------------------------------------------
    Friend Const NumberOfAuxiliaryStings = 18

End Module
