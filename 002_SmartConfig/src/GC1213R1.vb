' Holds a two-dimensional integer parameter table and string arrays of input sources, output
' sources and event log entries.
Option Strict Off
Imports System.Drawing.Text

Partial Public Class GC1213R1
    Const NumberOfAuxiliaryStings As Integer = 10

    Dim tempEngineString, tempPhone1String, tempPhone2String, tempPhone3String As String
    ''' <summary>
    ''' Declared without bounds, so this array and the ones below stay Nothing until sized.
    ''' </summary>
    Friend ParameterArrayGC1213_R1(,) As Integer

    Public DigitalOutputSources_GC1213_R1() As String
    Friend EventLogArray_GC1213_R1() As String
    Friend DigitalInputSources_GC1213_R1() As String

End Class
