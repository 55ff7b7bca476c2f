Imports System.Deployment.Application
Imports System.Windows.Forms
Imports SmartConfig.Scripts
Imports SmartConfig.My.Resources

Partial Module M_GC1031__R7
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend DigitalInputSources_GC1031_R7() As String = CType(M_GC1031__R5.DigitalInputSources_GC1031_R5.Clone(), String())
    Friend DigitalOutputSources_GC1031_R7() As String = {"Disable"}
    Friend EventLogArray_1031_R7() As String = {"No Alarm"}


    ''' <summary>
    ''' Value is inlined wherever used; Friend limits its users to this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings1X = 10
 
End Module
