Imports SmartConfig.F_ParametrizationTreating

Partial Module M_GC2X__R3
    Dim NightModeStartHour As Integer = 0
    Dim NightModeStartMin As Integer = 0
    Dim NightModeStartTime As Integer = 0
    ' Source and event texts of this model: the same list as its sibling revision.
    Friend DigitalInputSources_2X_R3() As String = CType(M_GC2X__R1.DigitalInputSources_2X_R1.Clone(), String())
    Friend DigitalOutputSources_2X_R3() As String = CType(M_GC2X__R1.DigitalOutputSources_2X_R1.Clone(), String())
    Friend EventLogArray_2X_R3() As String = CType(M_GC2X__R1.EventLogArray_2X_R1.Clone(), String())

    '''<summary>
    '''Number of auxiliary sting 
    '''</summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 21

End Module
