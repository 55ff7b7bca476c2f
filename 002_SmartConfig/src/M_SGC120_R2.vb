Imports ATS
Imports System.Reflection

Partial Module M_SGC120_R2
    ''' <summary>
    ''' Fixed count of auxiliary text entries; visible only within this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X = 10


End Module 'M_SGC120_R2
