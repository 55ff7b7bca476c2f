' Declares module-private night mode start values, all zero at first, and a constant of 18.
Imports ATSCore
Imports PRIRIDOR_Smart_Config
Imports System.XML

Partial Module M_GC2111__R3
    Dim NightModeStartHour As Integer = 0
    Dim NightModeStartMin As Integer = 0
    Dim NightModeStartTime As Integer = 0


    Friend Const NumberOfAuxiliaryStings As Integer = 18

End Module
