Imports System.Deployment.Application
Imports System.Windows.Forms
Imports SmartConfig.Scripts
Imports SmartConfig.My.Resources

Partial Module M_GC1031__R7

    ''' <summary>
    ''' Value is inlined wherever used; Friend limits its users to this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X = 10
 
End Module
