' Declares two public shared fields on the partial MyFunctions class.
Imports System.Management
Imports System.IO.Ports
Imports System.Data
Imports System.Net.Mail

Partial Public Class MyFunctions

    Public Shared DiffvaluefromBTforMK As String
    ''' <summary>
    ''' Starts as one empty table, shared by every user of the class.
    ''' </summary>
    Public Shared DataTable_Secondary As DataTable = New DataTable

End Class
