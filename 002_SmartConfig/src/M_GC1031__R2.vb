Option Strict Off
Option Explicit On


Partial Module M_GC1031__R2
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend EventLogArray_1031_R2() As String


    '******************************************************
    'Data type definition
    '******************************************************

    Friend Const NumberOfAuxiliaryStings1X As Integer = 10


End Module
