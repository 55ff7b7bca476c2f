Partial Module M_GC1031__R6
    ''' <summary>
    ''' Product feature flags of ProductProperties: 0 absent, 1 present.
    ''' </summary>
    Friend Enum MaybeBoolean
        [False] = 0
        [True] = 1
    End Enum

    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend DigitalInputSources_GC1031_R6() As String = CType(M_GC1031__R5.DigitalInputSources_GC1031_R5.Clone(), String())
    Friend DigitalOutputSources_GC1031_R6() As String = {"Disable"}
    Friend EventLogArray_1031_R6() As String = {"No Alarm"}

    ''' <summary>
    ''' Auxiliary text entries per controller; changing this affects every user.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10
End Module
