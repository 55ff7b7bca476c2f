Partial Module M_GC1031__R1
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_1031_R1() As String = {"No Alarm"}

    ''' <summary>
    ''' Auxiliary input strings on this controller model; Friend limits use to this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10

End Module
