' Maps four integer identification codes to a product label and a parameter-set key, and writes
' both into the shared fields frmMain.Product_ID and frmMain.Device_Parameter_set instead of
' returning them. RecBlock2 and RecBlock3 together pick a model family through one long ElseIf
' chain. RecBlock42 or RecBlock43 then picks a hardware revision inside that family. Callers must
' call AuthenticateDevice first and then read the two frmMain fields, because the Boolean result
' is True on every path and does not say whether a model was recognised. Pairs that match no
' family fall through to a label built arithmetically from the first two codes, with the parameter
' set already held in frmMain.Parameter_set.
Imports System.IO.Ports
Imports Microsoft.Win32
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports iTextSharp.text.html
Imports System.Drawing.Imaging

Partial Public Class MyFunctions

    ''' <summary>
    ''' Each parameter is compared only by value, and nothing checks its range, so negative or
    ''' out-of-byte codes miss every family test and reach the final Else. When a family matches but
    ''' none of its revision branches does, neither frmMain field is written, and whatever was
    ''' stored there before stays in place. Several families load another model's parameter-set key;
    ''' for example, GC2112 revisions 3 to 6 load GC2111_R3 to GC2111_R6. The key therefore cannot
    ''' always be worked out from the label.
    ''' </summary>
    Friend Shared Function AuthenticateDevice(ByVal RecBlock2 As Integer, ByVal RecBlock3 As Integer, ByVal RecBlock42 As Integer, ByVal RecBlock43 As Integer) As Boolean
        ' RecBlock3.ToString gives a decimal string, which Visual Basic converts back to a number
        ' before comparing it with the hex literal, so the test is numeric. For example, RecBlock3
        ' = 98 gives "98", which equals &H62 and selects the next branch. Branches are tried from
        ' top to bottom and the first matching pair wins, so reordering branches that share a pair
        ' changes which one runs.
        If RecBlock2 = 12 And RecBlock3.ToString = &H5B Then
            ' This family has no revision test, so any RecBlock42 or RecBlock43 value produces the
            ' R1.0 label with the EG1299_R2 set.
            frmMain.Product_ID = "EG1291 (R1.0)"
            frmMain.Device_Parameter_set = "EG1299_R2"


        ElseIf RecBlock2 = 12 And RecBlock3.ToString = &H62 Then
            ' RecBlock42 values 0 and 1 both count as revision 1, and any value other than 0, 1 or
            ' 2 leaves both fields unchanged. Numeric-string keys such as "17" sit beside named
            ' keys such as "EG1299_R2", so code that reads Device_Parameter_set has to accept both
            ' forms.
            If RecBlock42 = 1 Or RecBlock42 = 0 Then
                frmMain.Product_ID = "EG1298 (R1.0)"
                frmMain.Device_Parameter_set = "17"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "EG1298 (R2.0)"
                frmMain.Device_Parameter_set = "EG1299_R2"
            End If
        ElseIf RecBlock2 = 12 And RecBlock3.ToString = &H63 Then
            If RecBlock42 = 1 Or RecBlock42 = 0 Then
                frmMain.Product_ID = "EG1299 (R1.0)"
                frmMain.Device_Parameter_set = "15"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "EG1299 (R2.0)"
                frmMain.Device_Parameter_set = "EG1299_R2"
            End If
        ElseIf RecBlock2 = 21 And RecBlock3.ToString = &H0 Then
            ' GC2100 checks RecBlock43 for revision 1 but RecBlock42 for revision 3, and revision
            ' 2 accepts either code. Order matters here: with RecBlock42 = 2 and RecBlock43 = 1,
            ' the first test wins and the result is R1.0, not R2.0.
            If RecBlock43 = 0 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC2100 (R1.0)"
                frmMain.Device_Parameter_set = "20"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then
                frmMain.Product_ID = "GC2100 (R2.0)"
                frmMain.Device_Parameter_set = "GC2X_R1"
            ElseIf RecBlock42 = 3 Then
                frmMain.Product_ID = "GC2100 (R3.0)"
                frmMain.Device_Parameter_set = "GC2X_R2"
            End If
        ElseIf RecBlock2 = 21 And RecBlock3.ToString = &HB Then
            ' GC2111 takes revision 1 from RecBlock43, while revisions 2 to 6 and 40 come from
            ' RecBlock42 alone. RecBlock42 = 40 loads GC2112_R40, the same key that the GC2112 R40
            ' branch loads.
            If RecBlock43 = 0 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC2111 (R1.0)"
                frmMain.Device_Parameter_set = "21"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "GC2111 (R2.0)"
                frmMain.Device_Parameter_set = "GC2111_R2"
            ElseIf RecBlock42 = 3 Then
                frmMain.Product_ID = "GC2111 (R3.0)"
                frmMain.Device_Parameter_set = "GC2111_R3"
            ElseIf RecBlock42 = 4 Then
                frmMain.Product_ID = "GC2111 (R4.0)"
                frmMain.Device_Parameter_set = "GC2111_R4"
            ElseIf RecBlock42 = 5 Then
                frmMain.Product_ID = "GC2111 (R5.0)"
                frmMain.Device_Parameter_set = "GC2111_R5"
            ElseIf RecBlock42 = 6 Then
                frmMain.Product_ID = "GC2111 (R6.0)"
                frmMain.Device_Parameter_set = "GC2111_R6"
            ElseIf RecBlock42 = 40 Then
                frmMain.Product_ID = "GC2111 (R40.0)"
                frmMain.Device_Parameter_set = "GC2112_R40"
            End If

        ElseIf RecBlock2 = 21 And RecBlock3.ToString = &HC Then
            ' GC2112 has no revision-2 branch. RecBlock42 = 2 with RecBlock43 outside 0 and 1
            ' therefore leaves both fields unchanged.
            If RecBlock43 = 0 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC2112 (R1.0)"
                frmMain.Device_Parameter_set = "23"
            ElseIf RecBlock42 = 3 Then

                frmMain.Product_ID = "GC2112 (R3.0)"
                frmMain.Device_Parameter_set = "GC2111_R3"
            ElseIf RecBlock42 = 4 Then

                frmMain.Product_ID = "GC2112 (R4.0)"
                frmMain.Device_Parameter_set = "GC2111_R4"
            ElseIf RecBlock42 = 5 Then
                frmMain.Product_ID = "GC2112 (R5.0)"
                frmMain.Device_Parameter_set = "GC2111_R5"
            ElseIf RecBlock42 = 6 Then
                frmMain.Product_ID = "GC2112 (R6.0)"
                frmMain.Device_Parameter_set = "GC2111_R6"
            ElseIf RecBlock42 = 40 Then
                frmMain.Product_ID = "GC2112 (R40.0)"
                frmMain.Device_Parameter_set = "GC2112_R40"
            End If





        ElseIf RecBlock2 = 21 And RecBlock3.ToString = &HD Then
            ' Only revision 1 is recognised, through RecBlock43; every other value leaves the
            ' fields untouched.
            If RecBlock43 = 0 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC2113 (R1.0)"
                frmMain.Device_Parameter_set = "GC2113_R1"
            End If
        ElseIf RecBlock2 = 22 And RecBlock3.ToString = &H0 Then
            ' The GC2200, GC2300, GC2400, GC2500 and GC2600 families all share the GC2X_R1 and
            ' GC2X_R2 sets, chosen by RecBlock42 alone.
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC2200 (R1.0)"
                frmMain.Device_Parameter_set = "GC2X_R1"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "GC2200 (R2.0)"
                frmMain.Device_Parameter_set = "GC2X_R2"
            End If
        ElseIf RecBlock2 = 23 And RecBlock3.ToString = &H0 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC2300 (R1.0)"
                frmMain.Device_Parameter_set = "GC2X_R1"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "GC2300 (R2.0)"
                frmMain.Device_Parameter_set = "GC2X_R2"
            End If
        ElseIf RecBlock2 = 23 And RecBlock3.ToString = &H63 Then
            ' GC2399 revision 1 loads GC2X_R2, not the GC2X_R1 set that revision 1 of the
            ' neighbouring families uses.
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC2399 (R1.0)"
                frmMain.Device_Parameter_set = "GC2X_R2"
            End If
        ElseIf RecBlock2 = 24 And RecBlock3.ToString = &H0 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC2400 (R1.0)"
                frmMain.Device_Parameter_set = "GC2X_R1"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "GC2400 (R2.0)"
                frmMain.Device_Parameter_set = "GC2X_R2"
            End If
        ElseIf RecBlock2 = 25 And RecBlock3.ToString = &H0 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC2500 (R1.0)"
                frmMain.Device_Parameter_set = "GC2X_R1"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "GC2500 (R2.0)"
                frmMain.Device_Parameter_set = "GC2X_R2"
            End If
        ElseIf RecBlock2 = 25 And RecBlock3.ToString = &H63 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC2599 (R1.0)"
                frmMain.Device_Parameter_set = "GC2X_R1"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "GC2599 (R2.0)"
                frmMain.Device_Parameter_set = "GC2X_R2"
            ElseIf RecBlock42 = 3 Then
                ' Among the GC2x families, only GC2599 has a third revision, and it loads GC2X_R3.
                frmMain.Product_ID = "GC2599 (R3.0)"
                frmMain.Device_Parameter_set = "GC2X_R3"
            End If
        ElseIf RecBlock2 = 26 And RecBlock3.ToString = &H0 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC2600 (R1.0)"
                frmMain.Device_Parameter_set = "GC2X_R1"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "GC2600 (R2.0)"
                frmMain.Device_Parameter_set = "GC2X_R2"
            End If
        ElseIf RecBlock2 = 26 And RecBlock3.ToString = &H63 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC2699 (R1.0)"
                frmMain.Device_Parameter_set = "GC2X_R1"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "GC2699 (R2.0)"
                frmMain.Device_Parameter_set = "GC2X_R2"
            End If

        ElseIf RecBlock2 = 5 And RecBlock3.ToString = &H0 Then
            ' GC500 follows the GC2100 pattern: revision 1 is read from RecBlock43, and revision 2
            ' from either code, checked after revision 1.
            If RecBlock43 = 0 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC500 (R1.0)"
                frmMain.Device_Parameter_set = "5"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then
                frmMain.Product_ID = "GC500 (R2.0)"
                frmMain.Device_Parameter_set = "GC500_R2"
            End If
        ElseIf RecBlock2 = 6 And RecBlock3.ToString = &H0 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC600 (R1.0)"
                frmMain.Device_Parameter_set = "GC600_R1"
            End If

        ElseIf RecBlock2 = 7 And RecBlock3.ToString = &H0 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC700 (R1.0)"
                frmMain.Device_Parameter_set = "GC700_R1"
            End If
        ElseIf RecBlock2 = 7 And RecBlock3.ToString = &H1 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC701 (R1.0)"
                frmMain.Device_Parameter_set = "GC701_R1"
            End If
        ElseIf RecBlock2 = 7 And RecBlock3.ToString = &HB Then
            ' GC711 reads RecBlock43 for both revisions, and RecBlock42 plays no part.
            If RecBlock43 = 0 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC711 (R1.0)"
                frmMain.Device_Parameter_set = "88"
            ElseIf RecBlock43 = 2 Then
                frmMain.Product_ID = "GC711 (R2.0)"
                frmMain.Device_Parameter_set = "GC711_R2"
            End If
        ElseIf RecBlock2 = 6 And RecBlock3.ToString = &HB Then
            ' GC611 is recognised only when RecBlock43 = 2; any other value leaves both fields
            ' unchanged.
            If RecBlock43 = 2 Then
                frmMain.Product_ID = "GC611 (R2.0)"
                frmMain.Device_Parameter_set = "GC611_R2"
            End If
        ElseIf RecBlock2 = 8 And RecBlock3.ToString = &H0 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC800 (R1.0)"
                frmMain.Device_Parameter_set = "GC1X_R1"
            End If
        ElseIf RecBlock2 = 8 And RecBlock3.ToString = &HB Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC811 (R1.0)"
                frmMain.Device_Parameter_set = "GC811_R1"
            End If
        ElseIf RecBlock2 = 9 And RecBlock3.ToString = &H0 Then
            If RecBlock42 = 0 Or RecBlock42 = 1 Then
                frmMain.Product_ID = "GC900 (R1.0)"
                frmMain.Device_Parameter_set = "GC1X_R1"
            End If
        ElseIf RecBlock2 = 11 And RecBlock3.ToString = &H0 Then
            ' For GC1100 and GC1200, revision 1 accepts 255 as well as 0 in RecBlock42, but not 1.
            ' So RecBlock42 = 1 with RecBlock43 not equal to 5 matches nothing. Revisions 2 to 4
            ' map to the numeric keys "182" to "184".
            If RecBlock42 = 255 Or RecBlock42 = 0 Then
                frmMain.Product_ID = "GC1100 (R1.0)"
                frmMain.Device_Parameter_set = "18"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "GC1100 (R2.0)"
                frmMain.Device_Parameter_set = "182"
            ElseIf RecBlock42 = 3 Then
                frmMain.Product_ID = "GC1100 (R3.0)"
                frmMain.Device_Parameter_set = "183"
            ElseIf RecBlock42 = 4 Then
                frmMain.Product_ID = "GC1100 (R4.0)"
                frmMain.Device_Parameter_set = "184"
            ElseIf RecBlock42 = 5 Or RecBlock43 = 5 Then
                frmMain.Product_ID = "GC1100 (R5.0)"
                frmMain.Device_Parameter_set = "GC1X_R1"
            End If
        ElseIf RecBlock2 = 12 And RecBlock3.ToString = &H0 Then
            If RecBlock42 = 255 Or RecBlock42 = 0 Then
                frmMain.Product_ID = "GC1200 (R1.0)"
                frmMain.Device_Parameter_set = "12"
            ElseIf RecBlock42 = 2 Then
                frmMain.Product_ID = "GC1200 (R2.0)"
                frmMain.Device_Parameter_set = "122"
            ElseIf RecBlock42 = 3 Then
                frmMain.Product_ID = "GC1200 (R3.0)"
                frmMain.Device_Parameter_set = "123"
            ElseIf RecBlock42 = 4 Then
                frmMain.Product_ID = "GC1200 (R4.0)"
                frmMain.Device_Parameter_set = "124"
            ElseIf RecBlock42 = 5 Or RecBlock43 = 5 Then
                frmMain.Product_ID = "GC1200 (R5.0)"
                frmMain.Device_Parameter_set = "GC1X_R1"
            End If

            'GC1200_R6
        ElseIf RecBlock2 = 4 And RecBlock3.ToString = &HB0 Then
            ' The label here does not follow the family numbering. The Else branch would build 100
            ' * 4 + 176 and produce "GC576 (R1.0)" for this pair, so the explicit branch is what
            ' yields GC1200.
            If RecBlock42 = 6 Or RecBlock43 = 6 Then
                frmMain.Product_ID = "GC1200 (R6.0)"
                frmMain.Device_Parameter_set = "GC1200_R6"
            End If
            'GC600 R1
        ElseIf RecBlock2 = 2 And RecBlock3.ToString = &H58 Then
            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC600 (R1.0)"
                frmMain.Device_Parameter_set = "GC600_R1"
            End If
        ElseIf RecBlock2 = 10 And RecBlock3.ToString = &H1F Then
            ' From here on, most revision tests accept the number in either code. RecBlock42 is
            ' part of every test in order, so with RecBlock42 = 3 and RecBlock43 = 1 the R1.0
            ' branch wins because it is tested first.
            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC1031 (R1.0)"
                frmMain.Device_Parameter_set = "GC1031_R1"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then
                frmMain.Product_ID = "GC1031 (R2.0)"
                frmMain.Device_Parameter_set = "GC1031_R2"
            ElseIf RecBlock42 = 3 Or RecBlock43 = 3 Then
                frmMain.Product_ID = "GC1031 (R3.0)"
                frmMain.Device_Parameter_set = "GC1031_R3"
            ElseIf RecBlock42 = 4 Or RecBlock43 = 4 Then
                frmMain.Product_ID = "GC1031 (R4.0)"
                frmMain.Device_Parameter_set = "GC1031_R4"
            ElseIf RecBlock42 = 5 Or RecBlock43 = 5 Then
                frmMain.Product_ID = "GC1031 (R5.0)"
                frmMain.Device_Parameter_set = "GC1031_R5"
            End If
        ElseIf RecBlock2 = 11 And RecBlock3.ToString = &HB Then
            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC1111 (R1.0)"
                frmMain.Device_Parameter_set = "GC1111_R1"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then
                frmMain.Product_ID = "GC1111 (R2.0)"
                frmMain.Device_Parameter_set = "GC1111_R2"
            End If
        ElseIf RecBlock2 = 11 And RecBlock3.ToString = &HC Then
            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC1112 (R1.0)"
                frmMain.Device_Parameter_set = "GC1111_R2"
            End If
        ElseIf RecBlock2 = 12 And RecBlock3.ToString = &HB Then

            ' These are separate If blocks rather than ElseIf, so every test runs and the last
            ' match overwrites the earlier ones. For example, RecBlock42 = 6 with RecBlock43 = 8
            ' ends as GC1211 (R8.0).
            If RecBlock42 = 6 Or RecBlock43 = 6 Then
                frmMain.Product_ID = "GC1211 (R6.0)"
                frmMain.Device_Parameter_set = "GC1211_R6"
            End If
            If RecBlock42 = 7 Or RecBlock43 = 7 Then
                frmMain.Product_ID = "GC1211 (R7.0)"
                frmMain.Device_Parameter_set = "GC1211_R7"
            End If
            If RecBlock42 = 8 Or RecBlock43 = 8 Then
                frmMain.Product_ID = "GC1211 (R8.0)"
                frmMain.Device_Parameter_set = "GC1211_R8"
            End If

        ElseIf RecBlock2 = 12 And RecBlock3.ToString = &HC Then

            ' The same last-match-wins rule applies here. GC1212 revisions 4 and 5 load GC1211_R6
            ' and GC1211_R7, which are offset from their own revision numbers.
            If RecBlock42 = 4 Or RecBlock43 = 4 Then
                frmMain.Product_ID = "GC1212 (R4.0)"
                frmMain.Device_Parameter_set = "GC1211_R6"
            End If
            If RecBlock42 = 5 Or RecBlock43 = 5 Then
                frmMain.Product_ID = "GC1212 (R5.0)"
                frmMain.Device_Parameter_set = "GC1211_R7"
            End If



        ElseIf RecBlock2 = 12 And RecBlock3.ToString = &HD Then
            ' GC1213 keeps its own key only for revision 1. Revisions 2 and 3 reuse GC1211_R6 and
            ' GC1211_R7.
            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "GC1213 (R1.0)"
                frmMain.Device_Parameter_set = "GC1213_R1"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then
                frmMain.Product_ID = "GC1213 (R2.0)"
                frmMain.Device_Parameter_set = "GC1211_R6"
            ElseIf RecBlock42 = 3 Or RecBlock43 = 3 Then
                frmMain.Product_ID = "GC1213 (R3.0)"
                frmMain.Device_Parameter_set = "GC1211_R7"
            End If
        ElseIf RecBlock2 = 12 And RecBlock3.ToString = &H3 Then
            If RecBlock42 = 3 Or RecBlock43 = 3 Then

                frmMain.Product_ID = "GC1203 (R3.0)"
                frmMain.Device_Parameter_set = "GC1203_R3"
            End If

        ElseIf RecBlock2 = 12 And RecBlock3.ToString = &H4 Then
            If RecBlock42 = 1 Or RecBlock43 = 1 Then

                frmMain.Product_ID = "GC1204 (R1.0)"
                frmMain.Device_Parameter_set = "GC1204_R1"
            End If

        ElseIf RecBlock2 = 4 And RecBlock3.ToString = &H7 Then
            ' GC1031 revisions 6 and 7 come from the pair (4, &H7), not from (10, &H1F), so the
            ' same model label can be produced by two different code pairs.
            If RecBlock42 = 6 Or RecBlock43 = 6 Then

                frmMain.Product_ID = "GC1031 (R6.0)"
                frmMain.Device_Parameter_set = "GC1031_R6"


            ElseIf RecBlock42 = 7 Or RecBlock43 = 7 Then
                frmMain.Product_ID = "GC1031 (R7.0)"
                frmMain.Device_Parameter_set = "GC1031_R7"
            End If
        ElseIf RecBlock2 = 1 And RecBlock3.ToString = &HF4 Then


            ' GC500 revision 3 likewise comes from its own pair, separate from the (5, &H0) GC500
            ' branch above.
            If RecBlock42 = 3 Or RecBlock43 = 3 Then
                frmMain.Product_ID = "GC500 (R3.0)"
                frmMain.Device_Parameter_set = "GC500_R3"
            End If

            'GC1100 R6 ADDEd
        ElseIf RecBlock2 = 4 And RecBlock3.ToString = &H4C Then
            ' The GC1100_R6 key selected here is also the set that SGC120 revision 1 loads further
            ' down.
            If RecBlock42 = 6 Or RecBlock43 = 6 Then
                frmMain.Product_ID = "GC1100 (R6.0)"
                frmMain.Device_Parameter_set = "GC1100_R6"
            End If
        ElseIf RecBlock2 = 4 And RecBlock3.ToString = &HB0 Then

            If RecBlock42 = 6 Or RecBlock43 = 6 Then
                frmMain.Product_ID = "GC1200 (R6.0)"
                frmMain.Device_Parameter_set = "GC1200_R6"
            End If
            'GC2100_R5 ADDED
        ElseIf RecBlock2 = 8 And RecBlock3.ToString = &H34 Then
            ' GC2100 revision 5 is identified by (8, &H34) and shares GC2X_R4 with revision 1 of
            ' SGC420 and SGC421.
            If RecBlock42 = 5 Or RecBlock43 = 5 Then
                frmMain.Product_ID = "GC2100 (R5.0)"
                frmMain.Device_Parameter_set = "GC2X_R4"
            End If
        ElseIf RecBlock2 = 0 And RecBlock3.ToString = &H6E Then
            ' SGC110 revision 1 loads the GC500_R3 set, and only revisions 2 and 3 have SGC110
            ' keys.
            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "SGC110 (R1.0)"
                frmMain.Device_Parameter_set = "GC500_R3"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then
                frmMain.Product_ID = "SGC110 (R2.0)"
                frmMain.Device_Parameter_set = "SGC110_R2"
            ElseIf RecBlock42 = 3 Or RecBlock43 = 3 Then
                frmMain.Product_ID = "SGC110 (R3.0)"
                frmMain.Device_Parameter_set = "SGC110_R3"
            End If
        ElseIf RecBlock2 = 0 And RecBlock3.ToString = &H78 Then
            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                ' SGC120 and SGC121 revision 1 load the GC1100_R6 and GC1200_R6 sets respectively.
                ' Their revisions 2 and 3 share the SGC120_R2 and SGC120_R3 keys.
                frmMain.Product_ID = "SGC120 (R1.0)"
                frmMain.Device_Parameter_set = "GC1100_R6"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then
                frmMain.Product_ID = "SGC120 (R2.0)"
                frmMain.Device_Parameter_set = "SGC120_R2"
            ElseIf RecBlock42 = 3 Or RecBlock43 = 3 Then
                frmMain.Product_ID = "SGC120 (R3.0)"
                frmMain.Device_Parameter_set = "SGC120_R3"
            End If
        ElseIf RecBlock2 = 0 And RecBlock3.ToString = &H79 Then
            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "SGC121 (R1.0)"
                frmMain.Device_Parameter_set = "GC1200_R6"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then
                frmMain.Product_ID = "SGC121 (R2.0)"
                frmMain.Device_Parameter_set = "SGC120_R2"
            ElseIf RecBlock42 = 3 Or RecBlock43 = 3 Then
                frmMain.Product_ID = "SGC121 (R3.0)"
                frmMain.Device_Parameter_set = "SGC120_R3"
            End If
        ElseIf RecBlock2 = 1 And RecBlock3.ToString = &H9A Then
            ' SGC410 has no keys of its own: revision 1 loads SGC421_R2, and revisions 2 and 3
            ' both load SGC421_R3.
            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "SGC410 (R1.0)"
                frmMain.Device_Parameter_set = "SGC421_R2"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then
                frmMain.Product_ID = "SGC410 (R2.0)"
                frmMain.Device_Parameter_set = "SGC421_R3"
            ElseIf RecBlock42 = 3 Or RecBlock43 = 3 Then
                frmMain.Product_ID = "SGC410 (R3.0)"
                frmMain.Device_Parameter_set = "SGC421_R3"
            End If

        ElseIf RecBlock2 = 1 And RecBlock3.ToString = &HA4 Then

            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "SGC420 (R1.0)"
                frmMain.Device_Parameter_set = "GC2X_R4"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then

                frmMain.Product_ID = "SGC420 (R2.0)"

                frmMain.Device_Parameter_set = "SGC421_R2"
            ElseIf RecBlock42 = 3 Or RecBlock43 = 3 Then

                frmMain.Product_ID = "SGC420 (R3.0)"

                frmMain.Device_Parameter_set = "SGC421_R3"

            End If
        ElseIf RecBlock2 = 1 And RecBlock3.ToString = &HA5 Then

            If RecBlock42 = 1 Or RecBlock43 = 1 Then
                frmMain.Product_ID = "SGC421 (R1.0)"
                frmMain.Device_Parameter_set = "GC2X_R4"
            ElseIf RecBlock42 = 2 Or RecBlock43 = 2 Then
                frmMain.Product_ID = "SGC421 (R2.0)"
                frmMain.Device_Parameter_set = "SGC421_R2"
            ElseIf RecBlock42 = 3 Or RecBlock43 = 3 Then
                frmMain.Product_ID = "SGC421 (R3.0)"
                frmMain.Device_Parameter_set = "SGC421_R3"
            End If

        Else
            ' The operators * and + bind more tightly than &, so the number is computed before
            ' concatenation. For example, RecBlock2 = 3 and RecBlock3 = 5 give "GC305 (R1.0)".
            ' RecBlock42 and RecBlock43 are ignored here, and the label always says R1.0.
            frmMain.Product_ID = "GC" & (100 * RecBlock2) + RecBlock3 & " (R1.0)"
            ' This copies whatever frmMain.Parameter_set holds at call time, so the result for an
            ' unknown pair depends on that field having been set earlier.
            frmMain.Device_Parameter_set = frmMain.Parameter_set
        End If

        ' True is returned on every path, including the fallback and the cases where no revision
        ' matched, so success has to be judged from the frmMain fields.
        Return True

    End Function

End Class
