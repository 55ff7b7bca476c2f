' Rebuilds the working table in the main form's shared DataSet for whichever parameter set is
' currently selected. Any existing first table is removed, a new table is added with the four text
' columns Menu, SubMenu, Parameter and Value, and control then passes to the one set-specific
' initialiser that matches frmMain.Parameter_set. The Boolean from that initialiser is returned
' unchanged, so frmMain.Parameter_set must already hold the wanted key before this is called.
Imports System.Security.Cryptography

Partial Public Class MyFunctions

    '*******************************************************************
    '* DATATABLE 
    '*******************************************************************
    Friend Shared Function InitialiseDataTable() As Boolean
        ' The result starts as False and changes only when a Case matches, so an unknown parameter
        ' set key is reported as a failure to the caller.
        Dim MyReturnValue As Boolean = False

        ' Dropping the previous table stops rows from an earlier parameter set from being mixed
        ' with the new set's rows; on the first call the DataSet is empty and nothing is removed.
        If (frmMain.DataSet_string.Tables.Count > 0) Then
            frmMain.DataSet_string.Tables.RemoveAt(0)
        End If

        ' Tables.Add() with no arguments creates a table with a default name, so later code
        ' reaches it by index through Tables(0) rather than by name.
        frmMain.DataSet_string.Tables.Add()

        ' Columns.Add with only a name creates String columns, so every cell, including Value, is
        ' stored as text. The layout is built here, before any initialiser runs, so each per-set
        ' routine works against the same four columns.
        frmMain.DataSet_string.Tables(0).Columns.Add("Menu")
        frmMain.DataSet_string.Tables(0).Columns.Add("SubMenu")
        frmMain.DataSet_string.Tables(0).Columns.Add("Parameter")
        frmMain.DataSet_string.Tables(0).Columns.Add("Value")


        ' Chiamo il Datatable dedicato alla Parameter_Set di riferimento
        Select Case frmMain.Parameter_set

            ' Keys are matched as whole strings. Some are short numeric codes and others are
            ' descriptive names, and both styles are checked in the same Select. For example, a
            ' Parameter_set of "183" selects M_GC1100_R3.InitialiseDataTable_1_83, while
            ' "GC1100_R6" selects M_GC1100_R6.InitialiseDataTable_GC1100_R6.
            Case Is = "17"
                MyReturnValue = M_EG1298_R1.InitialiseDataTable_1_7
            Case Is = "15"
                MyReturnValue = M_EG1299_R1.InitialiseDataTable_1_5
            Case Is = "EG1299_R2"
                MyReturnValue = M_EG1299__R2.InitialiseDataTable_EG1299_R2()

            ' The key is "5", not "05", so it only matches when Parameter_set holds exactly that
            ' single character.
            Case Is = "5"
                MyReturnValue = M_GC500__R1.InitialiseDataTable_0_5()
            Case Is = "GC500_R2"
                MyReturnValue = M_GC500__R2.InitialiseDataTable_GC500_R2()
            Case Is = "GC500_R3"
                MyReturnValue = M_GC500__R3.InitialiseDataTable_GC500_R3()

            Case Is = "18"
                MyReturnValue = M_GC1100_R1.InitialiseDataTable_1_8
            Case Is = "182"
                MyReturnValue = M_GC1100__R2.InitialiseDataTable_1_82
            Case Is = "183"
                MyReturnValue = M_GC1100_R3.InitialiseDataTable_1_83
            Case Is = "184"
                MyReturnValue = M_1100_R4.InitialiseDataTable_1_84

            Case Is = "12"
                MyReturnValue = M_GC1200_R1.InitialiseDataTable_1_2
            Case Is = "122"
                MyReturnValue = M_GC1200__R2.InitialiseDataTable_1_22
            Case Is = "123"
                MyReturnValue = M_GC1200_R3.InitialiseDataTable_1_23
            Case Is = "124"
                MyReturnValue = M_1200_R4.InitialiseDataTable_1_24

            Case Is = "21"
                MyReturnValue = M_GC2111_31__R1.InitialiseDataTable_2_1
            Case Is = "20"
                MyReturnValue = M_GC2100_R1.InitialiseDataTable_2_0
            Case Is = "23"
                MyReturnValue = M_GC2112__R1.InitialiseDataTable_2_3
            Case Is = "GC2111_R2"
                MyReturnValue = M_GC2111__R2.InitialiseDataTable_GC2111_R2()
            Case Is = "GC2111_R3"
                MyReturnValue = M_GC2111__R3.InitialiseDataTable_GC2111_R3()
            Case Is = "GC2111_R4"
                MyReturnValue = M_GC2111__R4.InitialiseDataTable_GC2111_R4()
            Case Is = "GC2111_R5"
                MyReturnValue = M_GC2111__R5.InitialiseDataTable_GC2111_R5()
            Case Is = "GC2111_R6"
                MyReturnValue = M_GC2111__R6.InitialiseDataTable_GC2111_R6()
            Case Is = "GC2113_R1"
                MyReturnValue = M_GC2113__R1.InitialiseDataTable_GC2113_R1()

            Case Is = "GC2112_R40"
                MyReturnValue = M_GC2112__R40.InitialiseDataTable_GC2112_R40()


            Case Is = "GC2X_R1"
                MyReturnValue = M_GC2X__R1.InitialiseDataTable_GC2X_R1()

            Case Is = "GC1X_R1"
                MyReturnValue = M_GC1X_R1.InitialiseDataTable_GC1X_R1()

            Case Is = "GC1100_R6"
                MyReturnValue = M_GC1100_R6.InitialiseDataTable_GC1100_R6()
            Case Is = "GC1200_R6"
                MyReturnValue = M_GC1200_R6.InitialiseDataTable_GC1200_R6()
            Case Is = "GC600_R1"
                MyReturnValue = M_GC600__R1.InitialiseDataTable_GC600_R1()
            Case Is = "GC1031_R1"
                MyReturnValue = M_GC1031__R1.InitialiseDataTable_GC1031_R1()
            Case Is = "GC1031_R2"
                MyReturnValue = M_GC1031__R2.InitialiseDataTable_GC1031_R2()
            Case Is = "GC1031_R3"
                MyReturnValue = M_GC1031__R3.InitialiseDataTable_GC1031_R3()
            Case Is = "GC1031_R4"
                MyReturnValue = M_GC1031__R4.InitialiseDataTable_GC1031_R4()
            Case Is = "GC1031_R5"
                MyReturnValue = M_GC1031__R5.InitialiseDataTable_GC1031_R5()
            Case Is = "GC1031_R6"
                MyReturnValue = M_GC1031__R6.InitialiseDataTable_GC1031_R6()
            Case Is = "GC1031_R7"
                MyReturnValue = M_GC1031__R7.InitialiseDataTable_GC1031_R7()

            Case Is = "GC2X_R2"
                MyReturnValue = M_GC2X__R2.InitialiseDataTable_GC2X_R2()
            Case Is = "GC2X_R3"
                MyReturnValue = M_GC2X__R3.InitialiseDataTable_GC2X_R3()
            Case Is = "GC2X_R4"
                MyReturnValue = M_GC2X__R4.InitialiseDataTable_GC2X_R4()
            Case Is = "GC700_R1"
                MyReturnValue = M_GC700__R1.InitialiseDataTable_GC700_R1()
            Case Is = "GC701_R1"
                MyReturnValue = M_GC701__R1.InitialiseDataTable_GC701_R1()

            ' The numeric key "88" is routed to the GC711 R1 initialiser, whereas the R2 revision
            ' of the same family is reached through the named key "GC711_R2" further down.
            Case Is = "88"
                MyReturnValue = M_GC711_R1.InitialiseDataTable_GC711_R1()


            Case Is = "GC711_R2"
                MyReturnValue = M_GC711_R2.InitialiseDataTable_GC711_R2()

            Case Is = "GC611_R2"
                MyReturnValue = M_GC611_R2.InitialiseDataTable_GC611_R2()

            Case Is = "GC811_R1"
                MyReturnValue = M_GC811__R1.InitialiseDataTable_GC811_R1()

            Case Is = "GC1213_R1"
                ' Some routine names here drop the underscore before the revision, for example
                ' InitialiseDataTable_GC1213R1, even though the Case key keeps it. Renaming a key
                ' or a routine therefore means editing both sides of the pair.
                MyReturnValue = M_GC1213_R1.InitialiseDataTable_GC1213R1()

            Case Is = "GC1203_R3"
                MyReturnValue = M_GC1203__R3.InitialiseDataTable_GC1203_R3()

            Case Is = "GC1204_R1"
                MyReturnValue = M_GC1204__R1.InitialiseDataTable_GC1204_R1()

            Case Is = "GC1111_R1"
                MyReturnValue = M_GC1111_R1.InitialiseDataTable_GC1111R1()
            Case Is = "GC1111_R2"
                MyReturnValue = M_GC1111_R2.InitialiseDataTable_GC1111R2()

            Case Is = "GC1211_R6"
                MyReturnValue = M_GC1211_R6.InitialiseDataTable_GC1211R6()
            Case Is = "GC1211_R7"
                MyReturnValue = M_GC1211__R7.InitialiseDataTable_GC1211R7()
            Case Is = "GC1211_R8"
                MyReturnValue = M_GC1211__R8.InitialiseDataTable_GC1211R8()


            Case Is = "SGC110_R2"
                MyReturnValue = M_SGC110__R2.InitialiseDataTable_SGC110_R2()
            Case Is = "SGC110_R3"
                MyReturnValue = M_SGC110__R3.InitialiseDataTable_SGC110_R3()
            Case Is = "SGC120_R2"
                MyReturnValue = M_SGC120_R2.InitialiseDataTable_SGC120_R2()
            Case Is = "SGC120_R3"
                MyReturnValue = M_SGC120_R3.InitialiseDataTable_SGC120_R3()

            Case Is = "SGC421_R2"
                MyReturnValue = M_SGC421__R2.InitialiseDataTable_SGC421_R2()
            Case Is = "SGC421_R3"
                MyReturnValue = M_SGC421__R3.InitialiseDataTable_SGC421_R3()


        End Select

        ' With no Case Else, an unmatched key still leaves behind an empty four-column table in
        ' Tables(0), while the method returns False.
        Return MyReturnValue
    End Function

End Class
