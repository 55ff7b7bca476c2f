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

    ''' <summary>
    ''' Fixed count for this controller model and firmware revision; being Private, only the Partial
    ''' Module M_GC1211_R6 parts can read it.
    ''' </summary>
    Private Const NumberOfAuxiliaryStings = 10

End Module
