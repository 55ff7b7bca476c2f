' Chooses how the form controls get filled from XML, based on the parameter set currently selected
' on frmMain. InitialiseControlsFromXMLFile matches frmMain.Parameter_set against a fixed list of
' keys and calls the single matching module initialiser, passing back that initialiser's Boolean
' result. StringPadding is a separate helper that right-pads text with '#' up to a minimum length
' and substitutes a placeholder when the text is missing. The two methods share no state, and
' neither needs to be called before the other.
Imports System.IO
Imports System.IO.Ports

Partial Public Class MyFunctions

    ''' <summary>
    ''' Initialises controls from XML file.
    ''' </summary>
    Friend Shared Function InitialiseControlsFromXMLFile() As Boolean
        ' Starts as False, so a Parameter_set that matches none of the cases returns False and no
        ' initialiser is called.
        Dim returnvaluemain As Boolean = False

        ' Exactly one branch runs per call, and the result is whatever that module's
        ' InitControlsFromXML routine returns. To support a new parameter set, add a Case here
        ' that calls its module's initialiser.
        Select Case frmMain.Parameter_set
            Case "GC500_R2"
                returnvaluemain = M_GC500__R2.InitControlsFromXML_GC500_R2()
            Case "GC500_R3"
                returnvaluemain = M_GC500__R3.InitControlsFromXML_GC500_R3()


            Case "EG1299_R2"
                returnvaluemain = M_EG1299__R2.InitControlsFromXML_EG1299_R2()


            ' Some keys are plain numbers rather than model-and-revision names ("124", "184",
            ' "20", "23" and "88"). They must match Parameter_set exactly as written, so keep them
            ' as they stand.
            Case "124"
                returnvaluemain = M_1200_R4.InitControlsFromXML_1_24()

            Case "184"
                returnvaluemain = M_1100_R4.InitControlsFromXML_1_84()

            Case "20"
                returnvaluemain = M_GC2100_R1.InitControlsFromXML_2_0()
            Case "23"
                returnvaluemain = M_GC2112__R1.InitControlsFromXML_2_3()
            Case "GC2111_R2"
                returnvaluemain = M_GC2111__R2.InitControlsFromXML_GC2111_R2()
            Case "GC2111_R3"
                returnvaluemain = M_GC2111__R3.InitControlsFromXML_GC2111_R3()
            Case "GC2111_R4"
                returnvaluemain = M_GC2111__R4.InitControlsFromXML_GC2111_R4()
            Case "GC2111_R5"
                returnvaluemain = M_GC2111__R5.InitControlsFromXML_GC2111_R5()
            Case "GC2111_R6"
                returnvaluemain = M_GC2111__R6.InitControlsFromXML_GC2111_R6()
            Case "GC2113_R1"
                returnvaluemain = M_GC2113__R1.InitControlsFromXML_GC2113_R1()


            Case "GC2112_R40"
                returnvaluemain = M_GC2112__R40.InitControlsFromXML_GC2112_R40()


            Case "GC2X_R1"
                returnvaluemain = M_GC2X__R1.InitControlsFromXML_GC2X_R1()


            Case "GC1X_R1"
                returnvaluemain = M_GC1X_R1.InitControlsFromXML_GC1X_R1()


            Case "GC1100_R6"
                returnvaluemain = M_GC1100_R6.InitControlsFromXML_GC1100_R6()


            Case "GC1200_R6"
                returnvaluemain = M_GC1200_R6.InitControlsFromXML_GC1200_R6()


            Case "GC600_R1"
                returnvaluemain = M_GC600__R1.InitControlsFromXML_GC600_R1()

            Case "GC1031_R1"
                returnvaluemain = M_GC1031__R1.InitControlsFromXML_GC1031_R1()


            Case "GC1031_R2"
                returnvaluemain = M_GC1031__R2.InitControlsFromXML_GC1031_R2()


            Case "GC1031_R3"
                returnvaluemain = M_GC1031__R3.InitControlsFromXML_GC1031_R3()


            Case "GC1031_R4"
                returnvaluemain = M_GC1031__R4.InitControlsFromXML_GC1031_R4()


            Case "GC1031_R5"
                returnvaluemain = M_GC1031__R5.InitControlsFromXML_GC1031_R5()


            Case "GC1031_R6"
                returnvaluemain = M_GC1031__R6.InitControlsFromXML_GC1031_R6()


            Case "GC1031_R7"
                returnvaluemain = M_GC1031__R7.InitControlsFromXML_GC1031_R7()


            Case "GC2X_R2"
                returnvaluemain = M_GC2X__R2.InitControlsFromXML_GC2X_R2()

            Case "GC2X_R3"
                returnvaluemain = M_GC2X__R3.InitControlsFromXML_GC2X_R3()

            Case "GC2X_R4"
                returnvaluemain = M_GC2X__R4.InitControlsFromXML_GC2X_R4()

            Case "GC700_R1"
                returnvaluemain = M_GC700__R1.InitControlsFromXML_GC700_R1()


            Case "GC701_R1"
                returnvaluemain = M_GC701__R1.InitControlsFromXML_GC701_R1()


            ' The key "88" is routed to the M_GC711_R1 initialiser, while "GC711_R2" below has its
            ' own key. Changing either key changes which stored value selects each module.
            Case "88"
                returnvaluemain = M_GC711_R1.InitControlsFromXML_GC711_R1()

            Case "GC711_R2"
                returnvaluemain = M_GC711_R2.InitControlsFromXML_GC711_R2()


            Case "GC611_R2"
                returnvaluemain = M_GC611_R2.InitControlsFromXML_GC611_R2()

            Case "GC811_R1"
                returnvaluemain = M_GC811__R1.InitControlsFromXML_GC811_R1()


            Case "GC1213_R1"
                returnvaluemain = M_GC1213_R1.InitControlsFromXML_GC1231_R1()


            Case "GC1203_R3"
                returnvaluemain = M_GC1203__R3.InitControlsFromXML_GC1203_R3()


            Case "GC1204_R1"
                returnvaluemain = M_GC1204__R1.InitControlsFromXML_GC1204_R1()


            Case "GC1111_R1"
                returnvaluemain = M_GC1111_R1.InitControlsFromXML_GC1111R1()

            Case "GC1111_R2"
                returnvaluemain = M_GC1111_R2.InitControlsFromXML_GC1111R2()


            Case "GC1211_R6"
                returnvaluemain = M_GC1211_R6.InitControlsFromXML_GC1211R6()


            Case "GC1211_R7"
                returnvaluemain = M_GC1211__R7.InitControlsFromXML_GC1211R7()


            Case "GC1211_R8"
                returnvaluemain = M_GC1211__R8.InitControlsFromXML_GC1211R8()


            Case "SGC110_R2"
                returnvaluemain = M_SGC110__R2.InitControlsFromXML_SGC110_R2()


            Case "SGC110_R3"
                returnvaluemain = M_SGC110__R3.InitControlsFromXML_SGC110_R3()

            Case "SGC120_R2"
                returnvaluemain = M_SGC120_R2.InitControlsFromXML_SGC120_R2()

            Case "SGC120_R3"
                returnvaluemain = M_SGC120_R3.InitControlsFromXML_SGC120_R3()


            Case "SGC421_R2"
                returnvaluemain = M_SGC421__R2.InitControlsFromXML_SGC421_R2()


            Case "SGC421_R3"
                returnvaluemain = M_SGC421__R3.InitControlsFromXML_SGC421_R3()

        End Select
        ' The result reflects only the initialiser that was chosen. False means either that no
        ' case matched or that the chosen initialiser itself returned False.
        Return returnvaluemain
    End Function


    ''' <summary>
    ''' Pads a value with trailing '#' characters up to the given length
    ''' </summary>
    Friend Shared Function StringPadding(value As String, stringLength As Integer) As String
        Dim _padding = String.Empty
        ' A Nothing or empty value is replaced by "blank.id" before padding. The later .Length
        ' calls therefore never see Nothing, and an empty input still yields a fixed placeholder,
        ' for example "blank.id##" when stringLength is 10.
        If String.IsNullOrEmpty(value) Then
            value = "blank.id"
        End If
        ' Padding happens only when the value is shorter than stringLength. A longer or equal
        ' value is returned unchanged and is never truncated, and a stringLength of zero or less
        ' leaves any value as it is.
        If value.Length < stringLength Then
            Dim _NrPaddings As Integer = value.Length
            Dim x As Integer = 1
            ' Appends one '#' for each missing character. For example, "abc" with stringLength 6
            ' runs the loop 3 times and gives "abc###".
            For x = 1 To stringLength - value.Length
                _padding = _padding + "#"
            Next
            value = value + _padding
        End If
        ' The result is at least stringLength characters long, or exactly stringLength when the
        ' input was shorter.
        Return value
    End Function

End Class
