Imports System.Drawing.Imaging
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports AccessDB
Imports Microsoft.Win32

Partial Module M_GC700__R1
    ''' <summary>
    ''' Fixed count of auxiliary text strings, visible across this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10
End Module
