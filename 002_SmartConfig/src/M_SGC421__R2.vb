Option Explicit On
Option Strict On
Option Infer Off

Partial Module M_SGC421__R2
    Dim NightModeStartHour As Integer = 0
    Dim NightModeStartMin As Integer = 0
    Dim NightModeStartTime As Integer = 0
    ' Source and event texts of this model: the same list as its sibling revision.
    Friend DigitalInputSources_SGC4XX_R2() As String = CType(M_SGC421__R3.DigitalInputSources_SGC4XX_R3.Clone(), String())
    Friend DigitalOutputSources_SGC4XX_R2() As String = CType(M_SGC421__R3.DigitalOutputSources_SGC4XX_R3.Clone(), String())
    Friend EventLogArray_SGC4XX_R2() As String = CType(M_SGC421__R3.EventLogArray_SGC4XX_R3.Clone(), String())


#Region "Constants"

    ''' <summary>
    ''' Fixed count of 21, inlined as a compile-time constant wherever it's used.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 21

#End Region

End Module
