Partial Module M_GC1100_R6


#Region "Constants"


    ''' <summary>
    ''' Fixed count of auxiliary text entries in one configuration block.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10

#End Region


End Module
