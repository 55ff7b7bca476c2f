' Records, as plain strings on frmMain.ProductProperties, the parameter file name, the names of
' the configuration, data table and control initialisation routines, the event log array name and
' the class name for product GC1213R1.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.IO
Imports SEDEMAC.Tools.Editor
Partial Public Class GC1213R1

#Region "Variables"
#End Region

#Region "Methods"
    Public Sub bd()


    End Sub

    ''' <summary>
    ''' Sets each property unconditionally and returns True; with no declared return type and Option
    ''' Strict Off, the result is an Object.
    ''' </summary>
    Private Function SetProductFunctionNames()
        'File
        frmMain.ProductProperties.FileName = "ParameterSet_GC1213_R1"
        'functions
        frmMain.ProductProperties.FinalizeConfiguration = "FinaliseConfiguration_GC1213R1"
        frmMain.ProductProperties.PrepareDatatable = "PrepareDataTable_GC1213R1"
        ' This value and the next four keep trailing parentheses in the stored string, unlike the
        ' two names above.
        frmMain.ProductProperties.InitializeDatatable = "InitialiseDataTable_GC1213R1()"
        frmMain.ProductProperties.InitializeControlsFromFile = "InitialiseControlsFromFile_GC1213R1()"

        frmMain.ProductProperties.FinalizeXMLConfiguration = "FinaliseXmlConfig_GC1231_R1()"
        frmMain.ProductProperties.InitializeXMLDatatable = "InitXmlDataTable_GC1231_R1()"
        frmMain.ProductProperties.InitializeControlsFromXMLFile = "InitControlsFromXML_GC1231_R1()"

        'EventlogArray
        frmMain.ProductProperties.EventLogArrayName = "EventLogArray_GC1213_R1"

        'Classname
        frmMain.ProductProperties.ClassName = "M_GC1213_R1"
        'result
        Return True
    End Function


#End Region

End Class
