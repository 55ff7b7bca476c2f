' Rebuilds the main form's shared file-saving DataSet so that it holds a fresh table with four
' columns: Menu, SubMenu, Parameter and Value. It then passes control to one model-specific
' initialisation routine, chosen by the main form's current Parameter_set string. The table is
' rebuilt before that routine is called, so the routine always starts from an empty table with
' these columns. The routine's Boolean result becomes this function's result, and a parameter set
' that is not listed yields False.
Imports System.Data.DataTableExtensions
Imports System.Data.SqlClient
Imports System.IO
Imports System.Math
Imports System.Threading.Thread
Imports System.Security.Cryptography


Partial Public Class MyFunctions

#Region "Functions for CP file saving Module"
    Friend Shared Function InitialiseFileSavingDataTable() As Boolean
        ' Stays False unless a matched Case assigns it, so an unrecognised parameter set reports
        ' failure while still leaving the new empty table in place.
        Dim Return_Value As Boolean = False

        'Remove existing table from dataset
        If (frmMain.FileSavingDataSet.Tables.Count > 0) Then
            ' Clearing the previous table before adding a new one means repeated calls start from
            ' an empty table rather than piling rows onto the old one, since everything below
            ' addresses the table as Tables(0).
            frmMain.FileSavingDataSet.Tables.RemoveAt(0)
        End If
        'Add table
        frmMain.FileSavingDataSet.Tables.Add()
        'Add columns to a file saving datatable
        frmMain.FileSavingDataSet.Tables(0).Columns.Add("Menu")
        ' Columns added by name alone default to the String type, so every saved value is held as
        ' text in the order Menu, SubMenu, Parameter, Value.
        frmMain.FileSavingDataSet.Tables(0).Columns.Add("SubMenu")
        frmMain.FileSavingDataSet.Tables(0).Columns.Add("Parameter")
        frmMain.FileSavingDataSet.Tables(0).Columns.Add("Value")
        ' Matching is by exact string against Parameter_set, and each Case calls exactly one init
        ' routine. The keys mix model-style names such as "GC500_R2" with bare numeric strings
        ' such as "124", "20" and "88", so a key must be copied exactly as the main form sets it.
        Select Case (My.Forms.frmMain.Parameter_set)

            Case "GC500_R2"
                Return_Value = M_GC500__R2.InitXmlDataTable_GC500_R2()
            Case "GC500_R3"
                Return_Value = M_GC500__R3.InitXmlDataTable_GC500_R3()
            Case "EG1299_R2"
                Return_Value = M_EG1299__R2.InitXmlDataTable_EG1299_R2()
            Case "124"
                ' The numeric keys "124" and "184" select different model modules, so their
                ' routines are not interchangeable even though the keys look alike.
                Return_Value = M_1200_R4.InitXmlDataTable_1_24()
            Case "184"
                Return_Value = M_1100_R4.InitXmlDataTable_1_84()
            Case "20"
                Return_Value = M_GC2100_R1.InitXmlDataTable_2_0()
            Case "23"
                Return_Value = M_GC2112__R1.InitXmlDataTable_2_3()
            Case "GC2111_R2"
                Return_Value = M_GC2111__R2.InitXmlDataTable_GC2111_R2()
            Case "GC2111_R3"
                Return_Value = M_GC2111__R3.InitXmlDataTable_GC2111_R3()
            Case "GC2111_R4"
                Return_Value = M_GC2111__R4.InitXmlDataTable_GC2111_R4()
            Case "GC2111_R5"
                Return_Value = M_GC2111__R5.InitXmlDataTable_GC2111_R5()
            Case "GC2111_R6"
                Return_Value = M_GC2111__R6.InitXmlDataTable_GC2111_R6()
            Case "GC2113_R1"
                Return_Value = M_GC2113__R1.InitXmlDataTable_GC2113_R1()
            Case "GC2112_R40"
                Return_Value = M_GC2112__R40.InitXmlDataTable_GC2112_R40()
            Case "GC2X_R1"
                Return_Value = M_GC2X__R1.InitXmlDataTable_GC2X_R1()
            Case "GC1X_R1"
                Return_Value = M_GC1X_R1.InitXmlDataTable_GC1X_R1()
            Case "GC1100_R6"
                Return_Value = M_GC1100_R6.InitXmlDataTable_GC1100_R6()
            Case "GC1200_R6"
                Return_Value = M_GC1200_R6.InitXmlDataTable_GC1200_R6()
            Case "GC600_R1"
                Return_Value = M_GC600__R1.InitXmlDataTable_GC600_R1()
            Case "GC1031_R1"
                Return_Value = M_GC1031__R1.InitXmlDataTable_GC1031_R1()
            Case "GC1031_R2"
                Return_Value = M_GC1031__R2.InitXmlDataTable_GC1031_R2()
            Case "GC1031_R3"
                Return_Value = M_GC1031__R3.InitXmlDataTable_GC1031_R3()
            Case "GC1031_R4"
                Return_Value = M_GC1031__R4.InitXmlDataTable_GC1031_R4()
            Case "GC1031_R5"
                Return_Value = M_GC1031__R5.InitXmlDataTable_GC1031_R5()
            Case "GC1031_R6"
                Return_Value = M_GC1031__R6.InitXmlDataTable_GC1031_R6()
            Case "GC1031_R7"
                Return_Value = M_GC1031__R7.InitXmlDataTable_GC1031_R7()
            Case "GC2X_R2"
                Return_Value = M_GC2X__R2.InitXmlDataTable_GC2X_R2()
            Case "GC2X_R3"
                Return_Value = M_GC2X__R3.InitXmlDataTable_GC2X_R3()
            Case "GC2X_R4"
                Return_Value = M_GC2X__R4.InitXmlDataTable_GC2X_R4()
            Case "GC700_R1"
                Return_Value = M_GC700__R1.InitXmlDataTable_GC700_R1()
            Case "GC701_R1"
                Return_Value = M_GC701__R1.InitXmlDataTable_GC701_R1()
            ' Key "88" routes to the GC711_R1 routine, while the next revision uses the named key
            ' "GC711_R2". Adding a revision therefore needs its own Case with whichever key the
            ' main form actually produces.
            Case "88"
                Return_Value = M_GC711_R1.InitXmlDataTable_GC711_R1()
            Case "GC711_R2"
                Return_Value = M_GC711_R2.InitXmlDataTable_GC711_R2()
            Case "GC611_R2"
                Return_Value = M_GC611_R2.InitXmlDataTable_GC611_R2()
            Case "GC811_R1"
                Return_Value = M_GC811__R1.InitXmlDataTable_GC811_R1()
            Case "GC1213_R1"
                Return_Value = M_GC1213_R1.InitXmlDataTable_GC1231_R1()
            Case "GC1203_R3"
                Return_Value = M_GC1203__R3.InitXmlDataTable_GC1203_R3()

            Case "GC1204_R1"
                Return_Value = M_GC1204__R1.InitXmlDataTable_GC1204_R1()

            Case "GC1111_R1"
                Return_Value = M_GC1111_R1.InitXmlDataTable_GC1111R1()

            Case "GC1111_R2"
                Return_Value = M_GC1111_R2.InitXmlDataTable_GC1111R2()

            Case "GC1211_R6"
                Return_Value = M_GC1211_R6.InitXmlDataTable_GC1211R6()

            Case "GC1211_R7"
                Return_Value = M_GC1211__R7.InitXmlDataTable_GC1211R7()

            Case "GC1211_R8"
                Return_Value = M_GC1211__R8.InitXmlDataTable_GC1211R8()

            ' The SGC sets follow the same pattern as the GC sets, with one module per model and
            ' revision.
            Case "SGC110_R2"
                Return_Value = M_SGC110__R2.InitXmlDataTable_SGC110_R2()
            Case "SGC110_R3"
                Return_Value = M_SGC110__R3.InitXmlDataTable_SGC110_R3()
            Case "SGC120_R2"
                Return_Value = M_SGC120_R2.InitXmlDataTable_SGC120_R2()
            Case "SGC120_R3"
                Return_Value = M_SGC120_R3.InitXmlDataTable_SGC120_R3()
            Case "SGC421_R2"
                Return_Value = M_SGC421__R2.InitXmlDataTable_SGC421_R2()
            Case "SGC421_R3"
                Return_Value = M_SGC421__R3.InitXmlDataTable_SGC421_R3()


            ' Unmatched sets fall through here, so Return_Value keeps its initial False.
            Case Else
                'Do Nothing
        End Select

        ' The result reflects only the selected model routine's outcome, because the table and
        ' column setup above has no failure path that changes it.
        Return Return_Value

    End Function

#End Region

End Class
