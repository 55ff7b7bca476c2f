' Copies the active parameter set's values and label strings into column 3 of the first table in
' frmMain.DataSet_string, and builds that table's four-column layout. InitialiseDataTable resets
' the table and hands row setup to a routine chosen by frmMain.Parameter_set. The three
' UpdateDataTablesForVals functions then write into fixed row positions, so the table must already
' hold enough rows in the expected order. Each numeric value written is element (k,0) of a
' parameter array divided by element (k,5). The update functions catch every exception and report
' failure by returning False.
Option Strict Off
Option Explicit On

Imports System.Security.Cryptography
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class MyFunctions

#Region "New Parameter Set update"

    ''' <summary>
    ''' Fills the table for set 1.2. Label rows sit between parameter blocks, so the gap between row
    ''' and array index grows by one after each label. Rows 2 to 10 take indices 1 to 9 (gap 1), row
    ''' 20 takes index 16 (gap 4), and rows 120 to 289 take indices 108 to 277 (gap 12). Rows 1, 11,
    ''' 12 and 13 are left unchanged. The table needs at least 290 rows, or the row indexer throws.
    ''' </summary>
    Friend Shared Function UpdateDataTablesForVals_1_2() As Boolean

        Try

            ''''Load auxiliary info for user
            frmMain.DataSet_string.Tables(0).Rows(21).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(27).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(33).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(39).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(45).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(52).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(82).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(119).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)

            ''''Load actual parameters values for User
            For u = 0 To 8
                ' Each value is the parameter's column 0 divided by its column 5. For u = 0, row 2
                ' gets element (1,0) / (1,5), so 2500 and 100 give 25.
                frmMain.DataSet_string.Tables(0).Rows(2 + u).Item(3) = (myDefinitions.Parameter_array_1_2(1 + u, 0) / myDefinitions.Parameter_array_1_2(1 + u, 5))
            Next

            For i = 0 To 5
                ' Rows 11 to 13 are skipped, so index 10 lands on row 14.
                frmMain.DataSet_string.Tables(0).Rows(14 + i).Item(3) = (myDefinitions.Parameter_array_1_2(10 + i, 0) / myDefinitions.Parameter_array_1_2(10 + i, 5))
            Next

            frmMain.DataSet_string.Tables(0).Rows(20).Item(3) = (myDefinitions.Parameter_array_1_2(16, 0) / myDefinitions.Parameter_array_1_2(16, 5))

            For p = 0 To 4
                ' Row 21 holds a label, so this block sits one row further from its indices than
                ' the block before it. Each later block after a label row shifts by one more.
                frmMain.DataSet_string.Tables(0).Rows(22 + p).Item(3) = myDefinitions.Parameter_array_1_2(17 + p, 0) / myDefinitions.Parameter_array_1_2(17 + p, 5)
            Next

            For p = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(28 + p).Item(3) = myDefinitions.Parameter_array_1_2(22 + p, 0) / myDefinitions.Parameter_array_1_2(22 + p, 5)
            Next

            For p = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(34 + p).Item(3) = myDefinitions.Parameter_array_1_2(27 + p, 0) / myDefinitions.Parameter_array_1_2(27 + p, 5)
            Next

            For p = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(40 + p).Item(3) = (myDefinitions.Parameter_array_1_2(32 + p, 0) / myDefinitions.Parameter_array_1_2(32 + p, 5))
            Next

            For i = 0 To 5
                frmMain.DataSet_string.Tables(0).Rows(46 + i).Item(3) = (myDefinitions.Parameter_array_1_2(37 + i, 0) / myDefinitions.Parameter_array_1_2(37 + i, 5))
            Next

            For p = 0 To 28
                ' Writes 29 values, indices 43 to 71, into rows 53 to 81; row 82 is the next
                ' label.
                frmMain.DataSet_string.Tables(0).Rows(53 + p).Item(3) = (myDefinitions.Parameter_array_1_2(43 + p, 0) / myDefinitions.Parameter_array_1_2(43 + p, 5))
            Next

            For p = 0 To 35
                ' Writes 36 values, indices 72 to 107, into rows 83 to 118, just before the label
                ' at row 119.
                frmMain.DataSet_string.Tables(0).Rows(83 + p).Item(3) = (myDefinitions.Parameter_array_1_2(72 + p, 0) / myDefinitions.Parameter_array_1_2(72 + p, 5))
            Next

            For p = 0 To 169
                ' Final block of 170 values, indices 108 to 277, into rows 120 to 289. This is the
                ' highest row the function touches.
                frmMain.DataSet_string.Tables(0).Rows(120 + p).Item(3) = (myDefinitions.Parameter_array_1_2(108 + p, 0) / myDefinitions.Parameter_array_1_2(108 + p, 5))
            Next

            Return True

        Catch ex As Exception

            ' The exception is dropped with no message. Rows written before it keep their new
            ' values, and the caller sees only False.
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Same idea as the 1.2 version, for set 1.4. After an exception it shows a message box and
    ''' returns False. Rows already written keep their values.
    ''' </summary>
    Friend Shared Function UpdateDataTablesForVals14() As Boolean
        'Here, manipulate the Parameter_array_1_4() variable to put in the proper format to the second dataset.
        'Also load the auxiliary info

        Try

            ''''Load auxiliary info for user
            frmMain.DataSet_string.Tables(0).Rows(48).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(54).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(60).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(66).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(72).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(79).Item(3) = myDefinitions.Aux_Inputs_Strings(5)
            frmMain.DataSet_string.Tables(0).Rows(109).Item(3) = myDefinitions.Aux_Inputs_Strings(6)
            frmMain.DataSet_string.Tables(0).Rows(139).Item(3) = myDefinitions.Aux_Inputs_Strings(7)
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(8)

            ''''Load actual parameter values for User
            For u = 0 To 12
                ' Rows 1 to 13 take indices 0 to 12. Rows 14 to 46 and indices 13 to 42 are not
                ' written here, so the next value is index 43 at row 47.
                frmMain.DataSet_string.Tables(0).Rows(1 + u).Item(3) = myDefinitions.Parameter_array_1_4(0 + u, 0) / myDefinitions.Parameter_array_1_4(0 + u, 5)
            Next
            frmMain.DataSet_string.Tables(0).Rows(47).Item(3) = myDefinitions.Parameter_array_1_4(43, 0) / myDefinitions.Parameter_array_1_4(43, 5)
            For u = 0 To 4
                ' From here the gap between row and index is 5 (row 49 gets index 44), and it
                ' grows by one after each label row.
                frmMain.DataSet_string.Tables(0).Rows(49 + u).Item(3) = myDefinitions.Parameter_array_1_4(44 + u, 0) / myDefinitions.Parameter_array_1_4(44 + u, 5)
            Next
            For u = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(55 + u).Item(3) = myDefinitions.Parameter_array_1_4(49 + u, 0) / myDefinitions.Parameter_array_1_4(49 + u, 5)
            Next
            For u = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(61 + u).Item(3) = myDefinitions.Parameter_array_1_4(54 + u, 0) / myDefinitions.Parameter_array_1_4(54 + u, 5)
            Next
            For u = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(67 + u).Item(3) = myDefinitions.Parameter_array_1_4(59 + u, 0) / myDefinitions.Parameter_array_1_4(59 + u, 5)
            Next
            For u = 0 To 5
                frmMain.DataSet_string.Tables(0).Rows(73 + u).Item(3) = myDefinitions.Parameter_array_1_4(64 + u, 0) / myDefinitions.Parameter_array_1_4(64 + u, 5)
            Next
            For u = 0 To 28
                ' Writes 29 values, indices 70 to 98, into rows 80 to 108; the label at row 109
                ' follows.
                frmMain.DataSet_string.Tables(0).Rows(80 + u).Item(3) = myDefinitions.Parameter_array_1_4(70 + u, 0) / myDefinitions.Parameter_array_1_4(70 + u, 5)
            Next
            For u = 0 To 28
                frmMain.DataSet_string.Tables(0).Rows(110 + u).Item(3) = myDefinitions.Parameter_array_1_4(99 + u, 0) / myDefinitions.Parameter_array_1_4(99 + u, 5)
            Next
            For u = 0 To 128
                ' Last block of 129 values, indices 128 to 256, into rows 140 to 268, so the table
                ' needs at least 269 rows.
                frmMain.DataSet_string.Tables(0).Rows(140 + u).Item(3) = myDefinitions.Parameter_array_1_4(128 + u, 0) / myDefinitions.Parameter_array_1_4(128 + u, 5)
            Next

        Catch ex As Exception
            ' Any failure ends here with this message, including a row number past the end of the
            ' table.
            MsgBox("Some files are corrupted. Please reinstall the software.")
            Return False
        End Try

        ' Reached only when every write above succeeded.
        Return True
    End Function

    ''' <summary>
    ''' Set 1.5 uses only six label strings, and index 5 goes to row 0. Like the 1.4 version, it
    ''' returns False after a failure.
    ''' </summary>
    Friend Shared Function UpdateDataTablesForVals15() As Boolean
        'Here, manipulate the Parameter_array_1_5() variable to put in the proper format to the second dataset.
        'Also load the auxiliary info

        Try

            ''''Load auxiliary info for user
            frmMain.DataSet_string.Tables(0).Rows(10).Item(3) = myDefinitions.Aux_Inputs_Strings(0)
            frmMain.DataSet_string.Tables(0).Rows(16).Item(3) = myDefinitions.Aux_Inputs_Strings(1)
            frmMain.DataSet_string.Tables(0).Rows(22).Item(3) = myDefinitions.Aux_Inputs_Strings(2)
            frmMain.DataSet_string.Tables(0).Rows(28).Item(3) = myDefinitions.Aux_Inputs_Strings(3)
            frmMain.DataSet_string.Tables(0).Rows(34).Item(3) = myDefinitions.Aux_Inputs_Strings(4)
            frmMain.DataSet_string.Tables(0).Rows(0).Item(3) = myDefinitions.Aux_Inputs_Strings(5)

            ''''Load actual parameters values for User
            For u = 0 To 6
                ' Rows 1 to 7 take indices 0 to 6. Row 8 is left unchanged, and index 7 goes to
                ' row 9.
                frmMain.DataSet_string.Tables(0).Rows(1 + u).Item(3) = myDefinitions.Parameter_array_1_5(0 + u, 0) / myDefinitions.Parameter_array_1_5(0 + u, 5)
            Next
            frmMain.DataSet_string.Tables(0).Rows(9).Item(3) = myDefinitions.Parameter_array_1_5(7, 0) / myDefinitions.Parameter_array_1_5(7, 5)
            For u = 0 To 4
                ' Row 10 is a label, so index 8 lands on row 11 (gap 3). Each later block after a
                ' label row shifts by one more.
                frmMain.DataSet_string.Tables(0).Rows(11 + u).Item(3) = myDefinitions.Parameter_array_1_5(8 + u, 0) / myDefinitions.Parameter_array_1_5(8 + u, 5)
            Next
            For u = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(17 + u).Item(3) = myDefinitions.Parameter_array_1_5(13 + u, 0) / myDefinitions.Parameter_array_1_5(13 + u, 5)
            Next
            For u = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(23 + u).Item(3) = myDefinitions.Parameter_array_1_5(18 + u, 0) / myDefinitions.Parameter_array_1_5(18 + u, 5)
            Next
            For u = 0 To 4
                frmMain.DataSet_string.Tables(0).Rows(29 + u).Item(3) = myDefinitions.Parameter_array_1_5(23 + u, 0) / myDefinitions.Parameter_array_1_5(23 + u, 5)
            Next
            ' Writes 81 values, indices 28 to 108, into rows 35 to 115, so the table needs at
            ' least 116 rows.
            For u = 0 To 80
                frmMain.DataSet_string.Tables(0).Rows(35 + u).Item(3) = myDefinitions.Parameter_array_1_5(28 + u, 0) / myDefinitions.Parameter_array_1_5(28 + u, 5)
            Next
        Catch ex As Exception
            MsgBox("Some files are corrupted. Please reinstall the software.")
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Resets the shared table to four columns and dispatches row setup by frmMain.Parameter_set.
    ''' For values other than 10, 11, 101, 102, 103, 112 and 113, no set-specific routine runs. It
    ''' returns True in every case.
    ''' </summary>
    Friend Shared Function InitialiseDataTable() As Boolean
        ' Only the table at index 0 is removed; any other tables in the set stay.
        If frmMain.DataSet_string.Tables.Count > 0 Then
            frmMain.DataSet_string.Tables.RemoveAt(0)
        End If

        frmMain.DataSet_string.Tables.Add()

        ' Columns.Add with only a name creates a String column. The numeric quotients that the
        ' update functions put in column 3 ("Value") are therefore held as text.
        frmMain.DataSet_string.Tables(0).Columns.Add("Level 0")
        frmMain.DataSet_string.Tables(0).Columns.Add("Level 1")
        frmMain.DataSet_string.Tables(0).Columns.Add("Level 2")
        frmMain.DataSet_string.Tables(0).Columns.Add("Value")

        ' Sets 10 and 102 share one layout routine, as do sets 11 and 112. Sets 103 and 113 use
        ' routines on other modules.
        If frmMain.Parameter_set = 10 Or frmMain.Parameter_set = 102 Then
            InitialiseDataTable_1_0()
        ElseIf frmMain.Parameter_set = 101 Then
            InitialiseDataTable_1_01()
        ElseIf frmMain.Parameter_set = 103 Then
            M_GC1201_R4_1202_R8_1203_R2.InitialiseDataTable_103()
        ElseIf frmMain.Parameter_set = 11 Or frmMain.Parameter_set = 112 Then
            InitialiseDataTable_1_1()
        ElseIf frmMain.Parameter_set = 113 Then
            M_GC1211_R5_1212_R3vb.InitialiseDataTable_GC1212_GC1211()
        End If

        Return True
    End Function

#End Region


End Class
