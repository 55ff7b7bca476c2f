' Decides whether an XML parameter-set file matches the parameter set currently selected in
' frmMain.Parameter_set. It loads the file named by FileName into an XmlDocument and picks the
' case for that selection. The case looks for one or more element names tied to it, and the answer
' is True when any of them is found. A load failure, parse failure or unknown selection gives
' False. The result depends on frmMain.Parameter_set being set before the call, because the file
' alone decides nothing.
Imports itextsharp.text.pdf
Imports itextsharp.text.xml
Imports System.Xml
Imports System.Xml.XPath
Imports System.Management

Partial Public Class MyFunctions

#Region "Functions"

#Region "Exceptions"

#Region "FTP"


#End Region
#End Region

    ''' <summary>
    ''' Only element names decide the result, not attributes, values or structure. A name counts if
    ''' it appears at any depth, not just as the root. An element nested anywhere inside the file is
    ''' enough to pass.
    ''' </summary>
    Friend Shared Function VerifyFileParameterSet(ByVal FromFile As Boolean, ByVal FileName As String) As Boolean
        ' Ret starts as False, the Boolean default, and is set only to True inside the cases. A
        ' case whose test fails therefore returns False without an explicit assignment.
        Dim Ret As Boolean
        Try
            Dim doc As XmlDocument = New XmlDocument()
            ' With no resolver, Load does not fetch external DTDs or entities that the file refers
            ' to. Only the file's own markup is parsed.
            doc.XmlResolver = Nothing
            ' A missing path, a locked file or malformed XML makes Load throw. Control then jumps
            ' to the Catch below and the method returns False, so no tag checks run.
            doc.Load(FileName)
            ' Each selection string appears in exactly one Case, so the first match is the only
            ' one that runs. The value is compared as a whole string: "GC2111_R2" and "GC2111_R20"
            ' are different selections.
            Select Case frmMain.Parameter_set
                Case Is = "17"
                    ' "_x0020_" is the XmlConvert encoding of a space, so the second name is how
                    ' "EG 1298" looks once a serializer has escaped the space. VB's Or does not
                    ' short-circuit, so both lookups run every time, but the Boolean result is the
                    ' same as with OrElse.
                    If doc.GetElementsByTagName("EG 1298").Count > 0 Or doc.GetElementsByTagName("EG_x0020_1298").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "15"
                    If doc.GetElementsByTagName("EG 1299").Count > 0 Or doc.GetElementsByTagName("EG_x0020_1299").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "EG1299_R2"
                    ' One selection accepts three root names, including the EG1291 and EG1298
                    ' sets. For example, Parameter_set = "EG1299_R2" and a file holding a
                    ' ParameterSet_EG1298_R2 element gives Count = 1, so Ret = True.
                    If doc.GetElementsByTagName("ParameterSet_EG1299_R2").Count > 0 Or doc.GetElementsByTagName("ParameterSet_EG1291_R1").Count > 0 Or doc.GetElementsByTagName("ParameterSet_EG1298_R2").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "5"
                    ' The older numeric selections look for names in the "Parameter_set_v…" form
                    ' with an underscore, not the "ParameterSet_…" form used by the lettered
                    ' selections.
                    If doc.GetElementsByTagName("Parameter_set_v0_5").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC500_R2"
                    If doc.GetElementsByTagName("ParameterSet_GC500_R2").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC500_R3"
                    ' SGC110_R1 files are accepted under GC500_R3. SGC110_R2 and SGC110_R3 have
                    ' their own selections further down.
                    If doc.GetElementsByTagName("ParameterSet_GC500_R3").Count > 0 Or doc.GetElementsByTagName("ParameterSet_SGC110_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "88"
                    ' The selection string "88" is tied to the name Parameter_set_GC711_R1 as
                    ' written here. Changing either side breaks the match.
                    If doc.GetElementsByTagName("Parameter_set_GC711_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC811_R1"
                    If doc.GetElementsByTagName("ParameterSet_GC811_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC711_R2"
                    If doc.GetElementsByTagName("Parameter_set_GC711_R2").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC611_R2"
                    If doc.GetElementsByTagName("Parameter_set_GC611_R2").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC700_R1"
                    If doc.GetElementsByTagName("ParameterSet_GC700_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC701_R1"
                    If doc.GetElementsByTagName("ParameterSet_GC701_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "18"
                    ' Same space-escaping pair as the EG cases: the literal "GC 1100" and its
                    ' serialized "_x0020_" form.
                    If doc.GetElementsByTagName("GC 1100").Count > 0 Or doc.GetElementsByTagName("GC_x0020_1100").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "182"
                    If doc.GetElementsByTagName("Parameter_set_v1_82").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "183"
                    If doc.GetElementsByTagName("Parameter_set_v1_83").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "184"
                    If doc.GetElementsByTagName("Parameter_set_v1_84").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "19"
                    If doc.GetElementsByTagName("Parameter_set_v1_9").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "192"
                    If doc.GetElementsByTagName("Parameter_set_v1_92").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "12"
                    ' Same pattern for "GC 1200": both spellings are tried, and either one is
                    ' enough.
                    If doc.GetElementsByTagName("GC 1200").Count > 0 Or doc.GetElementsByTagName("GC_x0020_1200").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "122"
                    If doc.GetElementsByTagName("Parameter_set_v1_22").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "123"
                    If doc.GetElementsByTagName("Parameter_set_v1_23").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "124"
                    If doc.GetElementsByTagName("Parameter_set_v1_24").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "20"
                    If doc.GetElementsByTagName("Parameter_set_v2_0").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "21"
                    ' GetElementsByTagName compares the whole name, so only an element named
                    ' exactly v2_1 matches. A longer name such as Parameter_set_v2_1 would not.
                    If doc.GetElementsByTagName("v2_1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2111_R2"
                    If doc.GetElementsByTagName("ParameterSet_GC2111_R2").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2111_R3"
                    ' From R3 onward each GC2111 selection also accepts the matching GC2112
                    ' revision. R2 accepts GC2111 only.
                    If doc.GetElementsByTagName("ParameterSet_GC2111_R3").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2112_R3").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2111_R4"
                    If doc.GetElementsByTagName("ParameterSet_GC2111_R4").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2112_R4").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2111_R5"
                    If doc.GetElementsByTagName("ParameterSet_GC2111_R5").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2112_R5").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2111_R6"
                    If doc.GetElementsByTagName("ParameterSet_GC2111_R6").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2112_R6").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2113_R1"
                    If doc.GetElementsByTagName("ParameterSet_GC2113_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2112_R40"
                    ' R40 is its own selection, separate from R4. A file tagged
                    ' ParameterSet_GC2111_R4 does not pass here.
                    If doc.GetElementsByTagName("ParameterSet_GC2112_R40").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2111_R40").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "23"
                    If doc.GetElementsByTagName("Parameter_set_v2_3").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2X_R1"
                    ' A family selection: any one of the eight model names at revision R1 is
                    ' enough. GC2100 is the exception, being checked at R2 under this selection.
                    If doc.GetElementsByTagName("ParameterSet_GC2100_R2").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2200_R1").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2300_R1").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2400_R1").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2500_R1").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2599_R1").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2600_R1").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2699_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1X_R1"
                    ' Some names here also have their own cases (GC500_R2, GC700_R1, GC600_R1). A
                    ' file holding one of them passes both under this family selection and under
                    ' its single-model selection.
                    If doc.GetElementsByTagName("ParameterSet_GC600_R1").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC1100_R5").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC500_R2").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC1200_R5").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC700_R1").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC800_R1").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC900_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1100_R6"
                    ' A GC1100_R6 selection also takes SGC120_R1 files. SGC120_R2 and SGC120_R3
                    ' are handled by their own selections.
                    If doc.GetElementsByTagName("ParameterSet_GC1100_R6").Count > 0 Or doc.GetElementsByTagName("ParameterSet_SGC120_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1200_R6"
                    ' Mirrors the GC1100_R6 case: GC1200_R6 also accepts SGC121_R1.
                    If doc.GetElementsByTagName("ParameterSet_GC1200_R6").Count > 0 Or doc.GetElementsByTagName("ParameterSet_SGC121_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC600_R1"
                    If doc.GetElementsByTagName("ParameterSet_GC600_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1031_R1"
                    ' Each GC1031 revision from R1 to R7 has its own case and accepts only its
                    ' exact revision. An R3 file fails under the R2 selection.
                    If doc.GetElementsByTagName("ParameterSet_GC1031_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1031_R2"
                    If doc.GetElementsByTagName("ParameterSet_GC1031_R2").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1031_R3"
                    If doc.GetElementsByTagName("ParameterSet_GC1031_R3").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1031_R4"
                    If doc.GetElementsByTagName("ParameterSet_GC1031_R4").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1031_R5"
                    If doc.GetElementsByTagName("ParameterSet_GC1031_R5").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1031_R6"
                    If doc.GetElementsByTagName("ParameterSet_GC1031_R6").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1031_R7"
                    If doc.GetElementsByTagName("ParameterSet_GC1031_R7").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2X_R2"
                    ' Revisions differ per model within one selection. Under GC2X_R2, GC2100 must
                    ' be R3 while GC2200 to GC2699 must be R2, and GC2399 appears at R1.
                    If doc.GetElementsByTagName("ParameterSet_GC2100_R3").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2200_R2").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2300_R2").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2400_R2").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2500_R2").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2599_R2").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2600_R2").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2699_R2").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2399_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2X_R3"
                    ' Same shape, one revision higher for each model: GC2100_R4, the others at R3,
                    ' and GC2399 at R2.
                    If doc.GetElementsByTagName("ParameterSet_GC2100_R4").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2200_R3").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2300_R3").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2400_R3").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2500_R3").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2599_R3").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2600_R3").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2699_R3").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC2399_R2").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC2X_R4"
                    ' This selection accepts only four names, and two of them are SGC models
                    ' (SGC420_R1, SGC421_R1).
                    If doc.GetElementsByTagName("ParameterSet_GC2100_R5").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC2200_R4").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_SGC420_R1").Count > 0 Or doc.GetElementsByTagName("ParameterSet_SGC421_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1213_R1"
                    If doc.GetElementsByTagName("ParameterSet_GC1213_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1111_R1"
                    If doc.GetElementsByTagName("ParameterSet_GC1111_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1111_R2"
                    ' GC1111_R2 also accepts GC1112_R1. GC1111_R1 at the case above accepts its
                    ' own name only.
                    If doc.GetElementsByTagName("ParameterSet_GC1111_R2").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC1112_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1211_R6"
                    ' Three related names at different revision numbers are each enough:
                    ' GC1211_R6, GC1212_R4 or GC1213_R2.
                    If doc.GetElementsByTagName("ParameterSet_GC1211_R6").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC1212_R4").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC1213_R2").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1211_R7"
                    ' One step up from the previous case: GC1211_R7, GC1212_R5 or GC1213_R3.
                    ' GC1211_R8 below accepts only its own name.
                    If doc.GetElementsByTagName("ParameterSet_GC1211_R7").Count > 0 Or doc.GetElementsByTagName("ParameterSet_GC1212_R5").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_GC1213_R3").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1211_R8"
                    If doc.GetElementsByTagName("ParameterSet_GC1211_R8").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1203_R3"
                    If doc.GetElementsByTagName("ParameterSet_GC1203_R3").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "GC1204_R1"
                    If doc.GetElementsByTagName("ParameterSet_GC1204_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "SGC110_R2"
                    If doc.GetElementsByTagName("ParameterSet_SGC110_R2").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "SGC110_R3"
                    If doc.GetElementsByTagName("ParameterSet_SGC110_R3").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "SGC120_R2"
                    ' SGC120 and SGC121 share a selection at each revision, R2 here and R3 below.
                    If doc.GetElementsByTagName("ParameterSet_SGC120_R2").Count > 0 Or doc.GetElementsByTagName("ParameterSet_SGC121_R2").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "SGC120_R3"
                    If doc.GetElementsByTagName("ParameterSet_SGC120_R3").Count > 0 Or doc.GetElementsByTagName("ParameterSet_SGC121_R3").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "SGC421_R2"
                    ' SGC421_R2 also takes SGC420_R2 and SGC410_R1. The SGC410 revision runs one
                    ' behind.
                    If doc.GetElementsByTagName("ParameterSet_SGC421_R2").Count > 0 Or doc.GetElementsByTagName("ParameterSet_SGC420_R2").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_SGC410_R1").Count > 0 Then
                        Ret = True
                    End If
                Case Is = "SGC421_R3"
                    ' Unlike R2, this selection accepts two SGC410 revisions, R2 and R3, along
                    ' with SGC421_R3 and SGC420_R3.
                    If doc.GetElementsByTagName("ParameterSet_SGC421_R3").Count > 0 Or doc.GetElementsByTagName("ParameterSet_SGC420_R3").Count > 0 _
                        Or doc.GetElementsByTagName("ParameterSet_SGC410_R2").Count > 0 Or doc.GetElementsByTagName("ParameterSet_SGC410_R3").Count > 0 Then
                        Ret = True
                    End If
                ' A selection with no case returns False even for a well-formed file. A new
                ' parameter set needs its own Case here before any file can be verified for it.
                Case Else
                    Ret = False
            End Select
        Catch ex As Exception
            ' Every exception becomes False, so a caller cannot tell an unreadable or malformed
            ' file from a readable one whose tags do not match the selection.
            Ret = False
        End Try
        ' Returns True only when the selected case found at least one of its element names.
        Return Ret
    End Function

#End Region

#Region "Nested type: LogMstruct"

#End Region
End Class
