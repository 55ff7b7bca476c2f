Option Strict Off
Option Explicit On
Partial Module M_GC701__R1
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend EventLogArray_GC701_R1() As String


    ' Number of Auxiliary String (RS 485, Ethernet)
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10


End Module
