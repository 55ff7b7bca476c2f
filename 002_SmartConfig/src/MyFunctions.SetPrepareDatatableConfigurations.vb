Imports System.Media
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Partial Public Class MyFunctions

    '----------------------------------------------------------
    ' MODULE TO PREPARE THE DATATABLE OF DIFFERENT VERSIONS
    '----------------------------------------------------------

    Friend Shared Function SetPrepareDatatableConfigurations() As Boolean
        ' Starts False so that a key with no matching Case returns failure without building any
        ' table.
        Dim state As Boolean = False

        ' Keys are matched as whole strings, so "18", "182", "183" and "184" never overlap. Older
        ' revisions use bare numeric keys and newer ones use MODEL_Rn names. Both forms must stay
        ' exactly as the value in frmMain.Parameter_set is written.
        Select Case frmMain.Parameter_set
            ' Each key calls exactly one builder and passes its Boolean straight through.
            Case "17"
                ' The numeric keys are not the model number: "17" selects the EG1298 builder while
                ' "15" below selects EG1299, so a key has to be looked up here rather than worked
                ' out from the model name.
                state = M_EG1298_R1.PrepareDatatable_1_7()
            Case "15"
                state = M_EG1299_R1.PrepareDatatable_1_5()
            Case "EG1299_R2"
                ' EG1299 switches to the named form from revision 2, so its keys are "15" for R1
                ' and "EG1299_R2" for R2.
                state = M_EG1299__R2.PrepareDatatable_EG1299_R2()
            Case "5"
                ' GC500 follows the same split: revision 1 is the bare key "5", and revisions 2
                ' and 3 use the named keys that follow.
                state = M_GC500__R1.PrepareDatatable_0_5()
            Case "GC500_R2"
                state = M_GC500__R2.PrepareDatatable_GC500_R2()
            Case "GC500_R3"
                state = M_GC500__R3.PrepareDatatable_GC500_R3()
            Case "18"
                ' GC1100 revisions 1 to 4 use "18" for R1 and "18" plus the revision digit for the
                ' rest, so "183" selects revision 3; its revision 6 is reached only through
                ' "GC1100_R6" further down.
                state = M_GC1100_R1.PrepareDatatable_1_8()
            Case "182"
                state = M_GC1100__R2.PrepareDatatable_1_82()
            Case "183"
                state = M_GC1100_R3.PrepareDatatable_1_83()
            Case "184"
                state = M_1100_R4.PrepareDatatable_1_84()
            Case "12"
                ' GC1200 repeats that scheme on "12": "122", "123" and "124" are revisions 2 to 4,
                ' and "GC1200_R6" is keyed separately below.
                state = M_GC1200_R1.PrepareDatatable_1_2()
            Case "122"
                state = M_GC1200__R2.PrepareDatatable_1_22()
            Case "123"
                state = M_GC1200_R3.PrepareDatatable_1_23()
            Case "124"
                state = M_1200_R4.PrepareDatatable_1_24()
            Case "21"
                ' "21" reaches a GC2111_31 builder and "23" a GC2112 builder, while later GC2111
                ' revisions and GC2112_R40 sit under named keys, so one model family can be
                ' reached from both key forms.
                state = M_GC2111_31__R1.PrepareDatatable_2_1()
            Case "23"
                state = M_GC2112__R1.PrepareDatatable_2_3()
            Case "GC2111_R2"
                state = M_GC2111__R2.PrepareDatatable_GC2111_R2()
            Case "GC2111_R3"
                state = M_GC2111__R3.PrepareDatatable_GC2111_R3()
            Case "GC2111_R4"
                state = M_GC2111__R4.PrepareDatatable_GC2111_R4()
            Case "GC2111_R5"
                state = M_GC2111__R5.PrepareDatatable_GC2111_R5()
            Case "GC2111_R6"
                state = M_GC2111__R6.PrepareDatatable_GC2111_R6()
            Case "GC2113_R1"
                state = M_GC2113__R1.PrepareDatatable_GC2113_R1()
            Case "GC2112_R40"
                state = M_GC2112__R40.PrepareDatatable_GC2112_R40()
            Case "GC2X_R1"
                state = M_GC2X__R1.PrepareDatatable_GC2X_R1()
            Case "GC1X_R1"
                state = M_GC1X_R1.PrepareDatatable_GC1X_R1()
            Case "GC1100_R6"
                state = M_GC1100_R6.PrepareDatatable_GC1100_R6()
            Case "GC1200_R6"
                state = M_GC1200_R6.PrepareDataTable_GC1200_R6()
            Case "GC600_R1"
                state = M_GC600__R1.PrepareDatatable_GC600_R1()
            Case "GC1031_R1"
                state = M_GC1031__R1.PrepareDatatable_GC1031_R1()
            Case "GC1031_R2"
                state = M_GC1031__R2.PrepareDatatable_GC1031_R2()
            Case "GC1031_R3"
                state = M_GC1031__R3.PrepareDatatable_GC1031_R3()
            Case "GC1031_R4"
                state = M_GC1031__R4.PrepareDatatable_GC1031_R4()
            Case "GC1031_R5"
                state = M_GC1031__R5.PrepareDatatable_GC1031_R5()
            Case "GC1031_R6"
                state = M_GC1031__R6.PrepareDatatable_GC1031_R6()
            Case "GC1031_R7"
                state = M_GC1031__R7.PrepareDatatable_GC1031_R7()
            Case "GC2X_R2"
                state = M_GC2X__R2.PrepareDatatable_GC2X_R2()
            Case "GC2X_R3"
                state = M_GC2X__R3.PrepareDatatable_GC2X_R3()
            Case "GC2X_R4"
                state = M_GC2X__R4.PrepareDatatable_GC2X_R4()
            Case "20"
                ' No key appears twice, so the order of these clauses does not change which
                ' builder runs; a repeated key would leave its later clause unreachable, because
                ' Select Case stops at the first match.
                state = M_GC2100_R1.PrepareDatatable_2_0()
            Case "GC700_R1"
                state = M_GC700__R1.PrepareDatatable_GC700_R1()
            Case "GC701_R1"
                state = M_GC701__R1.PrepareDatatable_GC701_R1()
            Case "88"
                ' "88" is a bare key that shares no digits with the GC711 builder it selects,
                ' while revision 2 of the same model uses "GC711_R2".
                state = M_GC711_R1.PrepareDatatable_GC711_R1()
            Case "GC711_R2"
                state = M_GC711_R2.PrepareDatatable_GC711_R2()
            Case "GC611_R2"
                state = M_GC611_R2.PrepareDatatable_GC611_R2()
            Case "GC811_R1"
                state = M_GC811__R1.PrepareDatatable_GC811_R1()
            Case "GC1213_R1"
                ' The key keeps the underscore in "GC1213_R1" but the method name drops it, and
                ' the GC1111 and GC1211 cases below differ the same way, so key text cannot be
                ' derived from the method name.
                state = M_GC1213_R1.PrepareDataTable_GC1213R1()
            Case "GC1203_R3"
                state = M_GC1203__R3.PrepareDataTable_GC1203_R3()
            Case "GC1204_R1"
                state = M_GC1204__R1.PrepareDataTable_GC1204_R1()
            Case "GC1111_R1"
                state = M_GC1111_R1.PrepareDataTable_GC1111R1()
            Case "GC1111_R2"
                state = M_GC1111_R2.PrepareDataTable_GC1111R2()
            Case "GC1211_R6"
                state = M_GC1211_R6.PrepareDataTable_GC1211R6()
            Case "GC1211_R7"
                state = M_GC1211__R7.PrepareDataTable_GC1211R7()
            Case "GC1211_R8"
                state = M_GC1211__R8.PrepareDataTable_GC1211R8()
            Case "SGC110_R2"
                ' Every SGC key here uses the named form, beginning at R2.
                state = M_SGC110__R2.PrepareDatatable_SGC110_R2()
            Case "SGC110_R3"
                state = M_SGC110__R3.PrepareDatatable_SGC110_R3()
            Case "SGC120_R2"
                state = M_SGC120_R2.PrepareDatatable_SGC120_R2()
            Case "SGC120_R3"
                state = M_SGC120_R3.PrepareDatatable_SGC120_R3()
            Case "SGC421_R2"
                state = M_SGC421__R2.PrepareDatatable_SGC421_R2()
            Case "SGC421_R3"
                ' This is the last listed key, so a value such as "SGC421_R4" falls through to the
                ' empty Case Else and the function returns False.
                state = M_SGC421__R3.PrepareDatatable_SGC421_R3()
            ' Left empty on purpose so state stays False. A new model or revision needs its own
            ' Case here, or it will silently report failure.
            Case Else

        End Select

        ' Returns only the chosen builder's own result. Any exception from a builder is not caught
        ' here and passes to the caller.
        Return state
    End Function

End Class
