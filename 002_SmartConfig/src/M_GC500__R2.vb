Imports ATS
Imports ATS.CommInput
Imports ATS.CommOutput
Imports ATS.ConversionFunctions
Imports ATS_S


Partial Module M_GC500__R2
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_GC500_R2() As String = {"No Alarm"}




#Region "Generic Constants"

    ''' <summary>
    ''' Fixed count of auxiliary text entries this device model supports.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 9
#End Region

End Module
