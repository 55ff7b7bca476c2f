Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Module M_GC1200_R6
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend DigitalInputSources_1200_R6() As String
    Friend EventLogArray_1200_R6() As String



    ''' <summary>
    ''' Fixed at 12 for this model; Private limits use to M_GC1200_R6 partial files.
    ''' </summary>
    Private Const NumberOfAuxiliaryStings1X As Integer = 12

End Module
