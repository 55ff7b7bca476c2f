Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Module M_GC1200_R6
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend DigitalInputSources_1200_R6() As String = CType(M_GC1X_R1.DigitalInputSources_1X_R1.Clone(), String())
    Friend EventLogArray_1200_R6() As String = {"No Alarm"}



    ''' <summary>
    ''' Fixed at 12 for this model; Private limits use to M_GC1200_R6 partial files.
    ''' </summary>
    Private Const NumberOfAuxiliaryStings1X As Integer = 12

End Module
