Imports ATS.AdvancedTechniqueSolution.CSharpClasses.CircutBraker.Visuals.V1F
Imports ATS.AdvancedTechniqueSolution.CSharpClasses
Imports ATS.AdvancedTechniqueSolution.CSharpClasses.CircutBraker
Imports ATS.AdvancedTechniqueSolution.CSharpClasses.SpecialFunctions
Imports ATS.AdvancedTechniqueSolution.CSharpClasses.CircutBraker.Visuals.V1D
Imports ATS.AdvancedTechniqueSolution.CSharpClasses.Protections
Imports ATS.AdvancedTechniqueSolution.CSharpClasses.CircutBraker.Visuals.V2
Imports ATS.AdvancedTechniqueSolution.CSharpClasses.Protections.V2
Imports ATS.AdvancedTechniqueSolution.CSharpClasses.CircutBraker.Visuals.V1F.Protections
Partial Module M_GC1211_R6
    ' Characters of the engine serial number are written into this text one by one.
    Dim tempEngineString As String = "ABCDEFGHIJ12"
    ' The ten digits of each phone number are written into these texts one by one.
    Dim tempPhone1String As String = "0000000000"
    Dim tempPhone2String As String = "0000000000"
    Dim tempPhone3String As String = "0000000000"
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend DigitalInputSources_GC1211R6() As String = {"Not Used", "User Configured"}
    Friend DigitalOutputSources_GC1211R6() As String = {"Disable"}
    Friend EventLogArray_GC1211R6() As String = {"No Alarm"}


    ''' <summary>
    ''' Fixed count for this controller model and firmware revision; being Private, only the Partial
    ''' Module M_GC1211_R6 parts can read it.
    ''' </summary>
    Private Const NumberOfAuxiliaryStings = 10

End Module
