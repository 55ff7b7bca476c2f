Partial Friend Module M_GC2112__R40
    Dim NightModeStartHour As Integer = 0
    Dim NightModeStartMin As Integer = 0
    Dim NightModeStartTime As Integer = 0
    ' Source and event texts of this model: the same list as its sibling revision.
    Friend DigitalInputSources_GC2112_R40() As String = CType(M_GC2111__R5.DigitalInputSources_GC2111_R5.Clone(), String())
    Friend DigitalOutputSources_GC2112_R40() As String = CType(M_GC2111__R5.DigitalOutputSources_GC2111_R5.Clone(), String())
    Friend EventLogArray_GC2112_R40() As String = CType(M_GC2111__R5.EventLogArray_GC2111_R5.Clone(), String())


    ''' <summary>
    ''' Fixed count of auxiliary text entries shared across the tool.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 18

End Module
