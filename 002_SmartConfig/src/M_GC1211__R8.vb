Option Explicit On
Imports System.Math
Imports ATS

Partial Module M_GC1211__R8
    ' Default LOP resistive curve (ohm, bar), the R1..R10 / P1..P10 defaults of InitialiseDataTable.
    Dim LOP_Resistive_Default_X() As Integer = {10, 30, 48, 64, 80, 96, 96, 96, 96, 96}
    Dim LOP_Resistive_Default_Y() As Double = {0, 1, 2, 3, 4, 5, 5, 5, 5, 5}

    ' Characters of the engine serial number are written into this text one by one.
    Dim tempEngineString As String = "ABCDEFGHIJ12"
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend DigitalInputSources_GC1211R8() As String = {"Not Used", "User Configured"}
    Friend DigitalOutputSources_GC1211R8() As String = {"Disable"}


    ''' <summary>
    ''' Fixed count of auxiliary text entries for this controller model.
    ''' </summary>
    Private Const NumberOfAuxiliaryStings As Integer = 10


    ''' <summary>
    ''' Code for the 0–5 V sensor scale, not a count.
    ''' </summary>
    Private Const SCALE_0_5V_SENSOR As Integer = 10

End Module
