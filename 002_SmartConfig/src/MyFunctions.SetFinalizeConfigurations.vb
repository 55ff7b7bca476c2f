' Finishing step for the configuration flow: one shared function reads the parameter set chosen on
' the main screen and passes control to the finalise routine of the matching device module. It
' does no configuration work of its own and holds no state. It reports back only the Boolean that
' routine returns. A key it does not know gives False.
Partial Public Class MyFunctions

#Region "Generic setup/config function calls"


    ''' <summary>
    ''' Returns True only when a routine was found and that routine itself returned True. Callers
    ''' should already have stored frmMain.Parameter_set; the function only reads it and has no
    ''' arguments of its own.
    ''' </summary>
    Friend Shared Function SetFinalizeConfigurations() As Boolean
        ' Runs the finalise routine that belongs to the selected parameter set

        Dim result As Boolean = False

        ' Each key is matched as a whole string, so "12" selects FinaliseConfiguration_1_2 and
        ' never the "122" routine. All keys below appear once; if a key were listed twice, only
        ' its first Case would ever run.
        Select Case frmMain.Parameter_set
            ' Numeric keys do not spell out the routine they select. For example, "17" runs
            ' FinaliseConfiguration_1_7, "15" runs _1_5 and "5" runs _0_5. Keep each key equal to
            ' the value the main screen stores.
            Case "17"
                result = M_EG1298_R1.FinaliseConfiguration_1_7()
            Case "15"
                result = M_EG1299_R1.FinaliseConfiguration_1_5()
            Case "5"
                result = M_GC500__R1.FinaliseConfiguration_0_5()
            ' Text keys mostly repeat the module and revision in the routine name, so "GC500_R2"
            ' calls FinaliseConfiguration_GC500_R2.
            Case "GC500_R2"
                result = M_GC500__R2.FinaliseConfiguration_GC500_R2()
            Case "GC500_R3"
                result = M_GC500__R3.FinaliseConfiguration_GC500_R3()
            Case "EG1299_R2"
                result = M_EG1299__R2.FinaliseConfiguration_EG1299_R2()
            Case "18"
                result = M_GC1100_R1.FinaliseConfiguration_1_8()
            Case "182"
                result = M_GC1100__R2.FinaliseConfiguration_1_82()
            Case "183"
                result = M_GC1100_R3.FinaliseConfiguration_1_83()
            Case "184"
                result = M_1100_R4.FinaliseConfiguration_1_84()
            Case "12"
                result = M_GC1200_R1.FinaliseConfiguration_1_2()
            Case "122"
                result = M_GC1200__R2.FinaliseConfiguration_1_22()
            Case "123"
                result = M_GC1200_R3.FinaliseConfiguration_1_23()
            Case "124"
                result = M_1200_R4.FinaliseConfiguration_1_24()
            Case "20"
                result = M_GC2100_R1.FinaliseConfiguration_2_0()
            Case "21"
                result = M_GC2111_31__R1.FinaliseConfiguration_2_1()
            Case "23"
                result = M_GC2112__R1.FinaliseConfiguration_2_3()
            Case "GC2111_R2"
                result = M_GC2111__R2.FinaliseConfiguration_GC2111_R2()
            Case "GC2111_R3"
                result = M_GC2111__R3.FinaliseConfiguration_GC2111_R3()
            Case "GC2111_R4"
                result = M_GC2111__R4.FinaliseConfiguration_GC2111_R4()
            Case "GC2111_R5"
                result = M_GC2111__R5.FinaliseConfiguration_GC2111_R5()
            Case "GC2111_R6"
                result = M_GC2111__R6.FinaliseConfiguration_GC2111_R6()
            Case "GC2113_R1"
                result = M_GC2113__R1.FinaliseConfiguration_GC2113_R1()
            Case "GC2112_R40"
                result = M_GC2112__R40.FinaliseConfiguration_GC2112_R40()
            Case "GC2X_R1"
                result = M_GC2X__R1.FinaliseConfiguration_GC2X_R1()
            Case "GC1X_R1"
                result = M_GC1X_R1.FinaliseConfiguration_GC1X_R1()
            Case "GC1100_R6"
                result = M_GC1100_R6.FinaliseConfiguration_GC1100_R6()
            Case "GC1200_R6"
                result = M_GC1200_R6.FinaliseConfiguration_GC1200_R6()
            Case "GC600_R1"
                result = M_GC600__R1.FinaliseConfiguration_GC600_R1()
            Case "GC1031_R1"
                result = M_GC1031__R1.FinaliseConfiguration_GC1031_R1()
            Case "GC1031_R2"
                result = M_GC1031__R2.FinaliseConfiguration_GC1031_R2()
            Case "GC1031_R3"
                result = M_GC1031__R3.FinaliseConfiguration_GC1031_R3()
            Case "GC1031_R4"
                result = M_GC1031__R4.FinaliseConfiguration_GC1031_R4()
            Case "GC1031_R5"
                result = M_GC1031__R5.FinaliseConfiguration_GC1031_R5()
            Case "GC1031_R6"
                result = M_GC1031__R6.FinaliseConfiguration_GC1031_R6()
            Case "GC1031_R7"
                result = M_GC1031__R7.FinaliseConfiguration_GC1031_R7()
            Case "GC2X_R2"
                result = M_GC2X__R2.FinaliseConfiguration_GC2X_R2()
            Case "GC2X_R3"
                result = M_GC2X__R3.FinaliseConfiguration_GC2X_R3()
            Case "GC2X_R4"
                result = M_GC2X__R4.FinaliseConfiguration_GC2X_R4()
            Case "GC700_R1"
                result = M_GC700__R1.FinaliseConfiguration_GC700_R1()
            Case "GC701_R1"
                result = M_GC701__R1.FinaliseConfiguration_GC701_R1()
            ' This numeric key does not follow the digit pattern noted above: "88" runs
            ' FinaliseConfiguration_GC711_R1, while the next revision of the same module uses the
            ' text key "GC711_R2".
            Case "88"
                result = M_GC711_R1.FinaliseConfiguration_GC711_R1()
            Case "GC711_R2"
                result = M_GC711_R2.FinaliseConfiguration_GC711_R2()
            Case "GC611_R2"
                result = M_GC611_R2.FinaliseConfiguration_GC611_R2()
            Case "GC811_R1"
                result = M_GC811__R1.FinaliseConfiguration_GC811_R1()
            ' Here the routine name drops the underscore that the key has ("GC1213_R1" calls
            ' FinaliseConfiguration_GC1213R1), so a routine name cannot be built from its key; the
            ' same holds for the GC1111 and GC1211 cases.
            Case "GC1213_R1"
                result = M_GC1213_R1.FinaliseConfiguration_GC1213R1()
            Case "GC1203_R3"
                result = M_GC1203__R3.FinaliseConfiguration_GC1203_R3()
            Case "GC1204_R1"
                result = M_GC1204__R1.FinaliseConfiguration_GC1204_R1()
            Case "GC1111_R1"
                result = M_GC1111_R1.FinaliseConfiguration_GC1111R1()
            Case "GC1111_R2"
                result = M_GC1111_R2.FinaliseConfiguration_GC1111R2()
            Case "GC1211_R6"
                result = M_GC1211_R6.FinaliseConfiguration_GC1211R6()
            Case "GC1211_R7"
                result = M_GC1211__R7.FinaliseConfiguration_GC1211R7()
            Case "GC1211_R8"
                result = M_GC1211__R8.FinaliseConfiguration_GC1211R8()
            Case "SGC110_R2"
                result = M_SGC110__R2.FinaliseConfiguration_SGC110_R2()
            Case "SGC110_R3"
                result = M_SGC110__R3.FinaliseConfiguration_SGC110_R3()
            Case "SGC120_R2"
                result = M_SGC120_R2.FinaliseConfiguration_SGC120_R2()
            Case "SGC120_R3"
                result = M_SGC120_R3.FinaliseConfiguration_SGC120_R3()
            Case "SGC421_R2"
                result = M_SGC421__R2.FinaliseConfiguration_SGC421_R2()
            Case "SGC421_R3"
                result = M_SGC421__R3.FinaliseConfiguration_SGC421_R3()


            ' An unknown key returns False without calling any routine, so a caller cannot tell an
            ' unmatched parameter set from a finalise routine that returned False.
            Case Else
                Return False
        End Select

        ' No Try block surrounds the calls, so an exception thrown inside a finalise routine
        ' reaches the caller instead of turning into False.
        Return result
    End Function

#End Region


End Class
