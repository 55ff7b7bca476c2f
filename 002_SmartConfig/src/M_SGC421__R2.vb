Option Explicit On
Option Strict On
Option Infer Off

Partial Module M_SGC421__R2

#Region "Constants"

    ''' <summary>
    ''' Fixed count of 21, inlined as a compile-time constant wherever it's used.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 21

#End Region

End Module
