Partial Module M_GC1X_R1
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend EventLogArray_1X_R1() As String


#Region "Constants"

    ''' <summary>
    ''' Auxiliary text entry count for this controller model, visible assembly-wide.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10

#End Region 'Constants

#Region "Declarations"


#End Region 'Declarations
End Module
