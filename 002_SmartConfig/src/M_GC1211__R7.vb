Imports System.Data.SqlClient
Imports System.Xml.Serialization

Imports System.Net.Sockets

Partial Module M_GC1211__R7
    ''' <summary>
    ''' Fixed count of auxiliary text entries for this model.
    ''' </summary>
    Private Const NumberOfAuxiliaryStings As Integer = 10
    ''' <summary>
    ''' Scale code for the 0–5 V sensor input.
    ''' </summary>
    Private Const SCALE_0_5V_SENSOR = 10


End Module
