Partial Module M_GC1100_R6
    ''' <summary>
    ''' Product feature flags of ProductProperties: 0 absent, 1 present.
    ''' </summary>
    Friend Enum EnumFeatureSupport
        No = 0
        Yes = 1
    End Enum

    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend DigitalInputSources_GC1100_R6() As String
    Friend DigitalOutputSources_GC1100_R6() As String
    Friend EventLogArray_GC1100_R6() As String



#Region "Constants"


    ''' <summary>
    ''' Fixed count of auxiliary text entries in one configuration block.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10

#End Region


End Module
