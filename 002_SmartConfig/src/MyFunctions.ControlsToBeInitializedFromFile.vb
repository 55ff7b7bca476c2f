' Loads the settings of the currently selected parameter set into the form's controls by handing
' the work to the matching per-module initialiser. The key is the string in frmMain.Parameter_set,
' and one Select Case maps each known key to exactly one InitialiseControlsFromFile routine. That
' routine's Boolean result is passed straight back to the caller. An unrecognised key and any
' exception both produce False, so callers see one failure value for every way the load can go
' wrong. Parameter_set must already hold the key before this function is called.
Option Strict On
Imports System.Data.SqlClient
Imports System.Math
Imports System.Runtime.InteropServices.Marshal

Partial Public Class MyFunctions


    ''' <summary>
    ''' Returns the result of the initialiser chosen by Parameter_set, or False when no Case matches
    ''' or anything throws. Supporting a new parameter set means adding a Case here that names its
    ''' key and its module's initialiser.
    ''' </summary>
    Friend Shared Function ControlsToBeInitializedFromFile() As Boolean
        Try
            ' Starts at False so that a key with no matching Case falls through the Select and is
            ' returned as a failure without calling any initialiser.
            Dim Status As Boolean = False

            ' Keys are compared as whole strings, so "18", "182", "183" and "184" are four
            ' separate cases and none is treated as a prefix of another. Numeric keys such as "17"
            ' and named keys such as "GC2111_R2" sit side by side, and each is written exactly as
            ' this Select expects.
            Select Case frmMain.Parameter_set
                Case "17"
                    ' Example: with Parameter_set = "17", only this Case runs, and the Boolean
                    ' returned by M_EG1298_R1's initialiser becomes this function's result.
                    Status = M_EG1298_R1.InitialiseControlsFromFile_1_7()
                Case "15"
                    Status = M_EG1299_R1.InitialiseControlsFromFile_1_5()
                Case "EG1299_R2"
                    Status = M_EG1299__R2.InitialiseControlsFromFile_EG1299_R2()
                Case "5"
                    Status = M_GC500__R1.InitialiseControlsFromFile_0_5()
                Case "GC500_R2"
                    Status = M_GC500__R2.InitialiseControlsFromFile_GC500_R2()
                Case "GC500_R3"
                    Status = M_GC500__R3.InitialiseControlsFromFile_GC500_R3()
                Case "18"
                    Status = M_GC1100_R1.InitialiseControlsFromFile_1_8()
                Case "182"
                    Status = M_GC1100__R2.InitialiseControlsFromFile_1_82()
                Case "183"
                    Status = M_GC1100_R3.InitialiseControlsFromFile_1_83()
                Case "184"
                    ' Key "184" calls M_1100_R4, while the other GC1100 keys call modules whose
                    ' names begin with M_GC1100, so the module names here do not follow a single
                    ' pattern.
                    Status = M_1100_R4.InitialiseControlsFromFile_1_84()
                Case "12"
                    Status = M_GC1200_R1.InitialiseControlsFromFile_1_2()
                Case "122"
                    Status = M_GC1200__R2.InitialiseControlsFromFile_1_22()
                Case "123"
                    Status = M_GC1200_R3.InitialiseControlsFromFile_1_23()
                Case "124"
                    Status = M_1200_R4.InitialiseControlsFromFile_1_24()
                Case "20"
                    Status = M_GC2100_R1.InitialiseControlsFromFile_2_0()
                Case "21"
                    Status = M_GC2111_31__R1.InitialiseControlsFromFile_2_1()
                Case "23"
                    Status = M_GC2112__R1.InitialiseControlsFromFile_2_3()
                Case "GC2111_R2"
                    Status = M_GC2111__R2.InitialiseControlsFromFile_GC2111_R2()
                Case "GC2111_R3"
                    Status = M_GC2111__R3.InitialiseControlsFromFile_GC2111_R3()
                Case "GC2111_R4"
                    Status = M_GC2111__R4.InitialiseControlsFromFile_GC2111_R4()
                Case "GC2111_R5"
                    Status = M_GC2111__R5.InitialiseControlsFromFile_GC2111_R5()
                Case "GC2111_R6"
                    Status = M_GC2111__R6.InitialiseControlsFromFile_GC2111_R6()
                Case "GC2113_R1"
                    Status = M_GC2113__R1.InitialiseControlsFromFile_GC2113_R1()
                Case "GC2112_R40"
                    Status = M_GC2112__R40.InitialiseControlsFromFile_GC2112_R40()
                Case "GC2X_R1"
                    Status = M_GC2X__R1.InitialiseControlsFromFile_GC2X_R1()
                Case "GC1X_R1"
                    Status = M_GC1X_R1.InitialiseControlsFromFile_GC1X_R1()
                Case "GC1100_R6"
                    Status = M_GC1100_R6.InitialiseControlsFromFile_GC1100_R6()
                Case "GC1200_R6"
                    Status = M_GC1200_R6.InitialiseControlsFromFile_GC1200_R6()
                Case "GC600_R1"
                    Status = M_GC600__R1.InitialiseControlsFromFile_GC600_R1()
                Case "GC1031_R1"
                    Status = M_GC1031__R1.InitialiseControlsFromFile_GC1031_R1()
                Case "GC1031_R2"
                    Status = M_GC1031__R2.InitialiseControlsFromFile_GC1031_R2()
                Case "GC1031_R3"
                    Status = M_GC1031__R3.InitialiseControlsFromFile_GC1031_R3()
                Case "GC1031_R4"
                    Status = M_GC1031__R4.InitialiseControlsFromFile_GC1031_R4()
                Case "GC1031_R5"
                    Status = M_GC1031__R5.InitialiseControlsFromFile_GC1031_R5()
                Case "GC1031_R6"
                    Status = M_GC1031__R6.InitialiseControlsFromFile_GC1031_R6()
                Case "GC1031_R7"
                    Status = M_GC1031__R7.InitialiseControlsFromFile_GC1031_R7()
                Case "GC2X_R2"
                    Status = M_GC2X__R2.InitialiseControlsFromFile_GC2X_R2()
                Case "GC2X_R3"
                    Status = M_GC2X__R3.InitialiseControlsFromFile_GC2X_R3()
                Case "GC2X_R4"
                    Status = M_GC2X__R4.InitialiseControlsFromFile_GC2X_R4()
                Case "GC700_R1"
                    Status = M_GC700__R1.InitialiseControlsFromFile_GC700_R1()
                Case "GC701_R1"
                    Status = M_GC701__R1.InitialiseControlsFromFile_GC701_R1()
                ' Key "88" is the only path in this function to M_GC711_R1's initialiser. The
                ' related GC711_R2 module is reached through a named key instead.
                Case "88"
                    Status = M_GC711_R1.InitialiseControlsFromFile_GC711_R1()
                Case "GC711_R2"
                    Status = M_GC711_R2.InitialiseControlsFromFile_GC711_R2()
                Case "GC611_R2"
                    Status = M_GC611_R2.InitialiseControlsFromFile_GC611_R2()
                Case "GC811_R1"
                    Status = M_GC811__R1.InitialiseControlsFromFile_GC811_R1()
                Case "GC1213_R1"
                    ' The GC1213 and GC1111 initialisers are named without the underscore before
                    ' R, so the call must use exactly the spelling each module declares.
                    Status = M_GC1213_R1.InitialiseControlsFromFile_GC1213R1()
                Case "GC1203_R3"
                    Status = M_GC1203__R3.InitialiseControlsFromFile_GC1203_R3()
                Case "GC1204_R1"
                    Status = M_GC1204__R1.InitialiseControlsFromFile_GC1204_R1()
                Case "GC1111_R1"
                    Status = M_GC1111_R1.InitialiseControlsFromFile_GC1111R1()
                Case "GC1111_R2"
                    Status = M_GC1111_R2.InitialiseControlsFromFile_GC1111R2()
                Case "GC1211_R6"
                    Status = M_GC1211_R6.InitialiseControlsFromFile_GC1211R6()
                Case "GC1211_R7"
                    Status = M_GC1211__R7.InitialiseControlsFromFile_GC1211R7()
                Case "GC1211_R8"
                    Status = M_GC1211__R8.InitialiseControlsFromFile_GC1211R8()
                Case "SGC110_R2"
                    Status = M_SGC110__R2.InitialiseControlsFromFile_SGC110_R2()
                Case "SGC110_R3"
                    Status = M_SGC110__R3.InitialiseControlsFromFile_SGC110_R3()
                Case "SGC120_R2"
                    Status = M_SGC120_R2.InitialiseControlsFromFile_SGC120_R2()
                Case "SGC120_R3"
                    Status = M_SGC120_R3.InitialiseControlsFromFile_SGC120_R3()
                Case "SGC421_R2"
                    Status = M_SGC421__R2.InitialiseControlsFromFile_SGC421_R2()
                Case "SGC421_R3"
                    Status = M_SGC421__R3.InitialiseControlsFromFile_SGC421_R3()
            End Select

            ' At most one initialiser has run by this point, because Select Case stops at the
            ' first matching Case.
            Return Status
        Catch ex As Exception
            ' Any exception, whether from reading frmMain.Parameter_set or from inside the chosen
            ' initialiser, is swallowed here and reported as False. The caller therefore cannot
            ' tell a thrown error apart from an unknown key or from an initialiser that returned
            ' False itself.
            Return False
        End Try
    End Function

End Class
