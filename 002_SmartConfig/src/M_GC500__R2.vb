Imports ATS
Imports ATS.CommInput
Imports ATS.CommOutput
Imports ATS.ConversionFunctions
Imports ATS_S


Partial Module M_GC500__R2
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend EventLogArray_GC500_R2() As String




#Region "Generic Constants"

    ''' <summary>
    ''' Fixed count of auxiliary text entries this device model supports.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 9
#End Region

End Module
