Partial Module M_GC500__R3
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_GC500_R3() As String = {"No Alarm"}

    ''' <summary>
    ''' Fixed count of auxiliary strings this controller model supports.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 9
End Module
