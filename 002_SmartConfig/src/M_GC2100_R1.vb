Partial Module M_GC2100_R1

    ''' <summary>
    ''' The number of auxiliary alarms
    ''' </summary>
    ''' <remarks>R1 add aux 8 until aux 20 and mains</remarks>
    Friend Const NumberOfAuxiliaryStings As Integer = 21

End Module
