Option Explicit On
Imports System.Math
Imports ATS

Partial Module M_GC1211__R8

    ''' <summary>
    ''' Fixed count of auxiliary text entries for this controller model.
    ''' </summary>
    Private Const NumberOfAuxiliaryStings As Integer = 10


    ''' <summary>
    ''' Code for the 0–5 V sensor scale, not a count.
    ''' </summary>
    Private Const SCALE_0_5V_SENSOR As Integer = 10

End Module
