Partial Module M_GC1100_R6
    ''' <summary>
    ''' Product feature flags of ProductProperties: 0 absent, 1 present.
    ''' </summary>
    Friend Enum EnumFeatureSupport
        No = 0
        Yes = 1
    End Enum

    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend DigitalInputSources_GC1100_R6() As String = CType(M_GC1X_R1.DigitalInputSources_1X_R1.Clone(), String())
    Friend DigitalOutputSources_GC1100_R6() As String = CType(M_GC1X_R1.DigitalOutputSources_1X_R1.Clone(), String())
    Friend EventLogArray_GC1100_R6() As String = {"No Alarm"}



#Region "Constants"


    ''' <summary>
    ''' Fixed count of auxiliary text entries in one configuration block.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10

#End Region


End Module
