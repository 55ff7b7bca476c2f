Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic


Imports System.Data.SqlClient
Imports System.IO
Module M_GC1213_R1
    ' Characters of the engine serial number are written into this text one by one.
    Dim tempEngineString As String = "ABCDEFGHIJ12"
    ' The ten digits of each phone number are written into these texts one by one.
    Dim tempPhone1String As String = "0000000000"
    Dim tempPhone2String As String = "0000000000"
    Dim tempPhone3String As String = "0000000000"



#Region "Product Properties"

    'GC1213_R1 Product Properties
    Friend EventLogArray_GC1213_R1() As String = {"No Alarm"}
    ''' <summary>
    ''' Every name is stored as a plain string, so renaming a routine is not caught at compile time
    ''' and these values must be changed by hand to match.
    ''' </summary>
    Private Function SetProductFunctionNames()
        ' parameter file
        frmMain.ProductProperties.FileName = "ParameterSet_GC1213_R1"

        'initialise
        frmMain.ProductProperties.FinalizeConfiguration = "FinaliseConfiguration_GC1213R1"
        frmMain.ProductProperties.PrepareDatatable = "PrepareDataTable_GC1213R1"
        frmMain.ProductProperties.InitializeDatatable = "InitialiseDataTable_GC1213R1()"
        frmMain.ProductProperties.InitializeControlsFromFile = "InitialiseControlsFromFile_GC1213R1()"

        'xml initialise
        frmMain.ProductProperties.FinalizeXMLConfiguration = "FinaliseXmlConfig_GC1231_R1()"
        frmMain.ProductProperties.InitializeXMLDatatable = "InitXmlDataTable_GC1231_R1()"
        frmMain.ProductProperties.InitializeControlsFromXMLFile = "InitControlsFromXML_GC1231_R1()"


        'event log array name
        frmMain.ProductProperties.EventLogArrayName = "EventLogArray_GC1213_R1"

        'class name
        frmMain.ProductProperties.ClassName = "GC1213_R1"

        ' Always returns True, whether or not the named routines exist.
        Return True
    End Function

#End Region


End Module
