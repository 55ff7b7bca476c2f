Partial Module M_GC2100_R1
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend Event_descrition_2_0() As String


    ''' <summary>
    ''' The number of auxiliary alarms
    ''' </summary>
    ''' <remarks>R1 add aux 8 until aux 20 and mains</remarks>
    Friend Const NumberOfAuxiliaryStings As Integer = 21

End Module
