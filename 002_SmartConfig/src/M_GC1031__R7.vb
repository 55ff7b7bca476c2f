Imports System.Deployment.Application
Imports System.Windows.Forms
Imports SmartConfig.Scripts
Imports SmartConfig.My.Resources

Partial Module M_GC1031__R7
    ' Source and event texts of this model: they get no contents here, as in its sibling revisions.
    Friend DigitalInputSources_GC1031_R7() As String
    Friend DigitalOutputSources_GC1031_R7() As String
    Friend EventLogArray_1031_R7() As String


    ''' <summary>
    ''' Value is inlined wherever used; Friend limits its users to this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X = 10
 
End Module
