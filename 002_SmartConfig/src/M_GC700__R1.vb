Imports System.Drawing.Imaging
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports AccessDB
Imports Microsoft.Win32

Partial Module M_GC700__R1
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend EventLogArray_GC700_R1() As String = {"No Alarm"}

    ''' <summary>
    ''' Fixed count of auxiliary text strings, visible across this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X As Integer = 10
End Module
