' Defines one integer constant shared across the assembly.
Imports System.IO.Ports
Imports System.Reflection

Module M_SGC110__R3

    ''' <summary>
    ''' Friend scope keeps this compile-time value visible only within this assembly.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 10

End Module
