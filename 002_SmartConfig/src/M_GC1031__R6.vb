Partial Module M_GC1031__R6
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend DigitalInputSources_GC1031_R6() As String
    Friend DigitalOutputSources_GC1031_R6() As String
    Friend EventLogArray_1031_R6() As String

    ''' <summary>
    ''' Auxiliary text entries per controller; changing this affects every user.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10
End Module
