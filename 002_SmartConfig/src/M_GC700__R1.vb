Imports System.Drawing.Imaging
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports AccessDB
Imports Microsoft.Win32

Partial Module M_GC700__R1
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend EventLogArray_GC700_R1() As String

    ''' <summary>
    ''' Fixed count of auxiliary text strings, visible across this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10
End Module
