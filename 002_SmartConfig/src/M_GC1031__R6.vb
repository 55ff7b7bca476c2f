Partial Module M_GC1031__R6
    ''' <summary>
    ''' Product feature flags of ProductProperties: 0 absent, 1 present.
    ''' </summary>
    Friend Enum MaybeBoolean
        [False] = 0
        [True] = 1
    End Enum

    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend DigitalInputSources_GC1031_R6() As String
    Friend DigitalOutputSources_GC1031_R6() As String
    Friend EventLogArray_1031_R6() As String

    ''' <summary>
    ''' Auxiliary text entries per controller; changing this affects every user.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10
End Module
