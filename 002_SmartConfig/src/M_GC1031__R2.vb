Option Strict Off
Option Explicit On


Partial Module M_GC1031__R2

    '******************************************************
    'Data type definition
    '******************************************************

    Friend Const NumberOfAuxiliaryStings1X As Integer = 10


End Module
