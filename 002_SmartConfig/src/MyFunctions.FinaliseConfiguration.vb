' Applies final settings, builds the data table and, on success, shows its first table in the
' finalise form's grid with every column unsortable.
Imports System.Management
Imports System.Security.Cryptography
Imports System.Data.OleDb

Partial Public Class MyFunctions


#Region "Finalise Configuration"

    Friend Shared Function FinaliseConfiguration() As Boolean

        Dim lReturnValue As Boolean = False
        lReturnValue = SetFinalizeConfigurations()
        ' Overwrites the earlier result, so the return value reports only table generation.
        lReturnValue = GenerateDataTable(False, "")
        If lReturnValue Then
            frmFinalise.DataGridView1.DataSource = frmMain.DataSet_string.Tables(0)
            For Each column As DataGridViewColumn In frmFinalise.DataGridView1.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End If

        Return lReturnValue
    End Function

#End Region


End Class
