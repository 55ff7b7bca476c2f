Partial Module M_GC1X_R1
    ''' <summary>
    ''' Set True once M_SGC120_R3 has copied its limits table, as quatatraFlag is for this model.
    ''' </summary>
    Public mantracFlag As Boolean

    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_1X_R1() As String = {"No Alarm"}


#Region "Constants"

    ''' <summary>
    ''' Auxiliary text entry count for this controller model, visible assembly-wide.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10

#End Region 'Constants

#Region "Declarations"


#End Region 'Declarations
End Module
