Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Module M_GC1200_R6


    ''' <summary>
    ''' Fixed at 12 for this model; Private limits use to M_GC1200_R6 partial files.
    ''' </summary>
    Private Const NumberOfAuxiliaryStings1X As Integer = 12

End Module
