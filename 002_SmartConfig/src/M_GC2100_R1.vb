Partial Module M_GC2100_R1
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend Event_descrition_2_0() As String = {"No Alarm"}


    ''' <summary>
    ''' The number of auxiliary alarms
    ''' </summary>
    ''' <remarks>R1 add aux 8 until aux 20 and mains</remarks>
    Friend Const NumberOfAuxiliaryStings As Integer = 21

End Module
