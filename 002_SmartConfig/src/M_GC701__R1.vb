Option Strict Off
Option Explicit On
Partial Module M_GC701__R1

    ' Number of Auxiliary String (RS 485, Ethernet)
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10


End Module
