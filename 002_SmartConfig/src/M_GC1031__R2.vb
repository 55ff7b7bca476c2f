Option Strict Off
Option Explicit On


Partial Module M_GC1031__R2
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_1031_R2() As String = {"No Alarm"}


    '******************************************************
    'Data type definition
    '******************************************************

    Friend Const NumberOfAuxiliaryStings1X As Integer = 10


End Module
