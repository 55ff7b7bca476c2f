' Provides one Friend integer constant that code anywhere in this assembly can use.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic


Partial Module M_GC2111__R5
    Friend Const NumberOfAuxiliaryStings As Integer = 18
End Module
