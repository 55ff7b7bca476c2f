Option Strict Off
Option Explicit On
Partial Module M_GC701__R1
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_GC701_R1() As String = {"No Alarm"}


    ' Number of Auxiliary String (RS 485, Ethernet)
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10


End Module
