' Finishes the XML configuration step by handing off to the finalise routine that belongs to the
' currently selected parameter set. The selector comes from the shared frmMain.Parameter_set
' value, so it must be set before this runs. Each branch calls one model-specific module and
' returns that module's Boolean unchanged. No XML work happens here, and a selector that matches
' no branch yields False. Supporting another model means adding one Case line that points at its
' module.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO.Compression
Imports System.Net.Mail
Imports System.Net.NetworkInformation
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Security.Permissions
Imports System.Security
Imports System.Security.Cryptography

Partial Public Class MyFunctions

    ''' <summary>
    ''' Returns True only when the chosen module's finalise function returns True. A failed finalise
    ''' and an unrecognised parameter set both come back as False, so callers cannot tell them apart
    ''' from this result alone.
    ''' </summary>
    Friend Shared Function SetXmlFinalizeConfigurations() As Boolean
        ' Starts as False because the Select has no Case Else, so an unmatched selector falls
        ' through and reports failure rather than success.
        Dim retBool As Boolean = False

        ' Only the first matching Case runs, so each selector string reaches exactly one module.
        ' For example, "GC2111_R4" calls only the GC2111 R4 finaliser and skips every later
        ' branch.
        Select Case frmMain.Parameter_set
            Case "GC500_R2" : retBool = M_GC500__R2.FinaliseXmlConfig_GC500_R2()
            Case "GC500_R3" : retBool = M_GC500__R3.FinaliseXmlConfig_GC500_R3()

            Case "EG1299_R2" : retBool = M_EG1299__R2.FinaliseXmlConfig_EG1299_R2()

            ' Some selectors are bare digit strings rather than model names. They still compare as
            ' strings, so "124" must match the stored value character for character, and no
            ' numeric conversion takes place.
            Case "124" : retBool = M_1200_R4.FinaliseXmlConfig_1_24()
            Case "184" : retBool = M_1100_R4.FinaliseXmlConfig_1_84()

            Case "20" : retBool = M_GC2100_R1.FinaliseXmlConfig_2_0()
            Case "23" : retBool = M_GC2112__R1.FinaliseXmlConfig_2_3()

            Case "GC2111_R2" : retBool = M_GC2111__R2.FinaliseXmlConfig_GC2111_R2()
            Case "GC2111_R3" : retBool = M_GC2111__R3.FinaliseXmlConfig_GC2111_R3()
            Case "GC2111_R4" : retBool = M_GC2111__R4.FinaliseXmlConfig_GC2111_R4()
            Case "GC2111_R5" : retBool = M_GC2111__R5.FinaliseXmlConfig_GC2111_R5()
            Case "GC2111_R6" : retBool = M_GC2111__R6.FinaliseXmlConfig_GC2111_R6()
            Case "GC2113_R1" : retBool = M_GC2113__R1.FinaliseXmlConfig_GC2113_R1()
            Case "GC2112_R40" : retBool = M_GC2112__R40.FinaliseXmlConfig_GC2112_R40()
            Case "GC2X_R1" : retBool = M_GC2X__R1.FinaliseXmlConfig_GC2X_R1()

            Case "GC1X_R1" : retBool = M_GC1X_R1.FinaliseXmlConfig_GC1X_R1()

            Case "GC1100_R6" : retBool = M_GC1100_R6.FinaliseXmlConfig_GC1100_R6()
            Case "GC1200_R6" : retBool = M_GC1200_R6.FinaliseXmlConfig_GC1200_R6()
            Case "GC600_R1" : retBool = M_GC600__R1.FinaliseXmlConfig_GC600_R1()

            Case "GC1031_R1" : retBool = M_GC1031__R1.FinaliseXmlConfig_GC1031_R1()
            Case "GC1031_R2" : retBool = M_GC1031__R2.FinaliseXmlConfig_GC1031_R2()
            Case "GC1031_R3" : retBool = M_GC1031__R3.FinaliseXmlConfig_GC1031_R3()
            Case "GC1031_R4" : retBool = M_GC1031__R4.FinaliseXmlConfig_GC1031_R4()
            Case "GC1031_R5" : retBool = M_GC1031__R5.FinaliseXmlConfig_GC1031_R5()
            Case "GC1031_R6" : retBool = M_GC1031__R6.FinaliseXmlConfig_GC1031_R6()
            Case "GC1031_R7" : retBool = M_GC1031__R7.FinaliseXmlConfig_GC1031_R7()
            Case "GC2X_R2" : retBool = M_GC2X__R2.FinaliseXmlConfig_GC2X_R2()
            Case "GC2X_R3" : retBool = M_GC2X__R3.FinaliseXmlConfig_GC2X_R3()
            Case "GC2X_R4" : retBool = M_GC2X__R4.FinaliseXmlConfig_GC2X_R4()

            Case "GC700_R1" : retBool = M_GC700__R1.FinaliseXmlConfig_GC700_R1()
            Case "GC701_R1" : retBool = M_GC701__R1.FinaliseXmlConfig_GC701_R1()

            ' This branch uses the digit-string selector "88" to reach the GC711 R1 module, while
            ' the "GC711_R2" branch further down uses the named form.
            Case "88" : retBool = M_GC711_R1.FinaliseXmlConfig_GC711_R1()

            Case "GC711_R2" : retBool = M_GC711_R2.FinaliseXmlConfig_GC711_R2()

            Case "GC611_R2" : retBool = M_GC611_R2.FinaliseXmlConfig_GC611_R2()

            Case "GC811_R1" : retBool = M_GC811__R1.FinaliseXmlConfig_GC811_R1()

            Case "GC1213_R1" : retBool = M_GC1213_R1.FinaliseXmlConfig_GC1231_R1()
            Case "GC1203_R3" : retBool = M_GC1203__R3.FinaliseXmlConfig_GC1203_R3()
            Case "GC1204_R1" : retBool = M_GC1204__R1.FinaliseXmlConfig_GC1204_R1()

            Case "GC1111_R1" : retBool = M_GC1111_R1.FinaliseXmlConfig_GC1111R1()
            Case "GC1111_R2" : retBool = M_GC1111_R2.FinaliseXmlConfig_GC1111R2()


            Case "GC1211_R6" : retBool = M_GC1211_R6.FinaliseXmlConfig_GC1211R6()
            Case "GC1211_R7" : retBool = M_GC1211__R7.FinaliseXmlConfig_GC1211R7()
            Case "GC1211_R8" : retBool = M_GC1211__R8.FinaliseXmlConfig_GC1211R8()

            Case "SGC110_R2" : retBool = M_SGC110__R2.FinaliseXmlConfig_SGC110_R2()
            Case "SGC110_R3" : retBool = M_SGC110__R3.FinaliseXmlConfig_SGC110_R3()

            Case "SGC120_R2" : retBool = M_SGC120_R2.FinaliseXmlConfig_SGC120_R2()
            Case "SGC120_R3" : retBool = M_SGC120_R3.FinaliseXmlConfig_SGC120_R3()

            Case "SGC421_R2" : retBool = M_SGC421__R2.FinaliseXmlConfig_SGC421_R2()
            Case "SGC421_R3" : retBool = M_SGC421__R3.FinaliseXmlConfig_SGC421_R3()


        End Select

        ' Passes the branch result straight back to the caller, with nothing retried, logged or
        ' combined here.
        Return retBool
    End Function


End Class
