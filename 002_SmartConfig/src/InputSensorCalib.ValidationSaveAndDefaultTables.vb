' Holds the input-sensor calibration form's table validation, its change flag and the default
' tables for the HWT and S1 curves. ValidationOfCalibrationTables walks each grid of text boxes in
' turn and rewrites any cell that is empty, malformed or out of range with a default, using limits
' chosen by frmMain.Parameter_set and the sensor picked in the matching combo box. It also clamps
' the RPM/load grid on frmGovernor. The default-table routines fill ten-cell x/y arrays with fixed
' series through Cnt and Cnt1, which are declared outside these methods.
' InputSensorCalibSaveChanges marks frmMain as changed once this form's initialisation flag is
' set.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each table is checked independently, and the tcx and strg working variables are reused
    ''' across all of them; cells are fixed in place, and for some tables a message box is shown per
    ''' rejected cell.
    ''' </summary>
    Public Sub ValidationOfCalibrationTables()
        Dim strg As String
        Dim tcx As Double

        '-------------------THIS IS TO CHECK THE VALIDATION OF LOP-----------------------------------
        If frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
            For i As Integer = 0 To tbLOPy.GetUpperBound(0)
                strg = tbLOPy(i).Text
                ' A text of exactly one character that is a comma or a dot is a lone decimal
                ' separator with no digits, so it is reset to 0; longer strings such as "1,5" pass
                ' this test untouched.
                If (strg.Contains(",") Or strg.Contains(".")) And strg.Length = 1 Then
                    MsgBox("Value out of format. Restore with default value 0.", MsgBoxStyle.Exclamation)
                    ' Assigning the integer 0 to Text relies on implicit conversion to the string
                    ' "0"; the same pattern is used for every numeric reset below.
                    tbLOPy(i).Text = 0
                End If
            Next
        End If

        '-----------------THIS IS TO CHECK THE VALIDATION OF ET TABLE FOR X AXIS---------------------
        For i As Integer = 0 To tbETx.GetUpperBound(0)
            ' Val reads the leading numeric part with "." as the decimal point, so "12abc" gives
            ' 12 and any non-numeric text gives 0.
            tcx = Val(tbETx(i).Text)
            If frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
                ' The explicit empty-text test is needed because Val of an empty string is 0,
                ' which would otherwise pass the 0 - 5000 range check.
                If tcx < 0 Or tcx > 5000 Or tbETx(i).Text = String.Empty Then
                    MsgBox("Value out of range. Restore with default value 0." & Chr(13) & Chr(10) & "Valid range : 0 - 5000 ohm.", MsgBoxStyle.Exclamation)
                    tbETx(i).Text = 0
                End If
            End If
        Next

        '---------THIS IS TO CHECK THE VALIDATION OF VALUES IN TABLE ET FOR Y AXIS-----------
        For i As Integer = 0 To tbETy.GetUpperBound(0)
            ' Empty cells get "25" before parsing, so they fall inside every range below except
            ' the GC1213/GC1111 group.
            If tbETy(i).Text = String.Empty Then
                tbETy(i).Text = "25"
            End If
            tcx = Val(tbETy(i).Text)
            ' Writing tcx back normalises the cell through Val, so "40abc" becomes "40" before the
            ' range checks run.
            tbETy(i).Text = tcx
            ' Only the first matching branch applies; this group silently resets values outside -5
            ' to 300 to 25 without a message.
            If frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" _
            Or frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" _
            Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6" Then
                If tcx < -5 Or tcx > 300 Then
                    tbETy(i).Text = "25"
                End If
            ElseIf frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" _
            Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC500_R3" _
            Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
                ' For these sets the range is -25 to 300, so the generated default HWT value -5 is
                ' accepted here.
                If tcx < -25 Or tcx > 300 Then
                    MsgBox("Value out of range. Restore with default value 25." & Chr(13) & Chr(10) & "Valid range : -25 to 300 °C.", MsgBoxStyle.Exclamation)
                    tbETy(i).Text = "25"
                End If
            ElseIf frmMain.Parameter_set = "GC1031_R2" Or frmMain.Parameter_set = "GC1031_R3" _
            Or frmMain.Parameter_set = "GC1031_R4" Or frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1031_R7" Then
                ' The GC1031 group allows -50 to 100 and resets to 20 rather than 25, without a
                ' message.
                If tcx < -50 Or tcx > 100 Then
                    tbETy(i).Text = "20"
                End If
            ElseIf frmMain.Parameter_set = "GC1213_R1" Or frmMain.Parameter_set = "GC1203_R3" Or frmMain.Parameter_set = "GC1204_R1" Or frmMain.Parameter_set = "GC1211_R6" _
            Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC1211_R8" Then
                ' A value of 5, for example, fails the 10 to 250 limit here and becomes "20".
                If tcx < 10 Or tcx > 250 Then
                    tbETy(i).Text = "20"
                End If
            Else
                ' Any parameter set not listed above uses 25 to 300, so a generated HWT value such
                ' as 15 would be reset to 25.
                If tcx < 25 Or tcx > 300 Then
                    tbETy(i).Text = "25"
                End If
            End If
        Next

        If frmMain.Parameter_set = "SGC421_R3" Then
            For i As Integer = 0 To tbS1y.GetUpperBound(0)
                strg = tbS1y(i).Text
                ' Same lone-separator check as the LOP table, applied to the S1 Y cells only for
                ' SGC421_R3.
                If (strg.Contains(",") Or strg.Contains(".")) And strg.Length = 1 Then
                    MsgBox("Value out of format. Restore with default value 0.", MsgBoxStyle.Exclamation)
                    tbS1y(i).Text = 0
                End If
            Next
        End If

        If frmMain.Parameter_set = "SGC421_R3" Then
            For i As Integer = 0 To tbS2y.GetUpperBound(0)
                strg = tbS2y(i).Text
                ' Same lone-separator check, applied to the S2 Y cells only for SGC421_R3.
                If (strg.Contains(",") Or strg.Contains(".")) And strg.Length = 1 Then
                    MsgBox("Value out of format. Restore with default value 0.", MsgBoxStyle.Exclamation)
                    tbS2y(i).Text = 0
                End If
            Next
        End If

        '--------THIS IS TO CHECK VALIDATION OF OTHER SENSOR FOR BOTH SIDES--------------------------
        If frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
            For i As Integer = 0 To tbLOPCurrx.GetUpperBound(0)
                strg = tbLOPCurrx(i).Text
                If (strg.Contains(",") Or strg.Contains(".")) And strg.Length = 1 Then
                    MsgBox("Value out of format. Restore with default value 0.", MsgBoxStyle.Exclamation)
                    tbLOPCurrx(i).Text = 0
                ElseIf strg.Contains(",") Then
                    ' A comma means the text is parsed with the user culture's number format, so
                    ' how "4,5" is read depends on that culture's separators.
                    tcx = Double.Parse(tbLOPCurrx(i).Text, frmMain.userCulture.NumberFormat)
                Else
                    If cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) Then
                        tcx = Val(tbLOPCurrx(i).Text)
                    Else
                        tcx = Convert.ToDouble(tbLOPCurrx(i).Text)
                    End If
                End If
                If frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                    If cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) Then
                        ' The 4 - 20 mA range only applies when the selection is a current sensor;
                        ' other selections are parsed but not range-checked.
                        If tcx < 4 Or tcx > 20 Or tbLOPCurrx(i).Text = String.Empty Then
                            MsgBox("Value out of range. Restore with default value 4." & Chr(13) & Chr(10) & "Valid range : 4 - 20 mA.", MsgBoxStyle.Exclamation)
                            tbLOPCurrx(i).Text = 4
                        End If
                    End If
                End If
            Next
        End If

        If frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
            For i As Integer = 0 To tbLOPCurry.GetUpperBound(0)
                strg = tbLOPCurry(i).Text
                If (strg.Contains(",") Or strg.Contains(".")) And strg.Length = 1 Then
                    MsgBox("Value out of format. Restore with default value 0.", MsgBoxStyle.Exclamation)
                    tbLOPCurry(i).Text = 0
                End If
            Next
        End If

        ' This loop runs for every parameter set, but the range checks below only apply to the
        ' listed SGC sets.
        For i As Integer = 0 To tbS4x.GetUpperBound(0)
            strg = tbS4x(i).Text
            If (strg.Contains(",") Or strg.Contains(".")) And strg.Length = 1 Then
                MsgBox("Value out of format. Restore with default value 0.", MsgBoxStyle.Exclamation)
                tbS4x(i).Text = 0
            ElseIf strg.Contains(",") Then
                tcx = Double.Parse(tbS4x(i).Text, frmMain.userCulture.NumberFormat)
            ElseIf strg <> String.Empty Then
                If frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC120_R3" Then
                    ' For SGC120 sets the S4 X value is parsed as a 16-bit integer, so the text
                    ' must be a whole number such as "12".
                    tcx = Convert.ToInt16(tbS4x(i).Text)
                Else
                    tcx = Convert.ToDouble(tbS4x(i).Text)
                End If
            End If
            If frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
                If cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor (4-20 mA LOP)".ToLower) Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) Then
                    ' A cell left empty keeps tcx from the previous step, so the explicit empty
                    ' test is what catches it.
                    If tcx < 4 Or tcx > 20 Or tbS4x(i).Text = String.Empty Then
                        MsgBox("Value out of range. Restore with default value 4." & Chr(13) & Chr(10) & "Valid range : 4 - 20 mA.", MsgBoxStyle.Exclamation)
                        tbS4x(i).Text = 4
                    End If
                End If
            End If
            If frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                If cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower) Then
                    ' For 0-5V sensors on SGC421, 5.5 is rejected and reset to 0, and focus is
                    ' moved to that cell.
                    If tcx < 0 Or tcx > 5 Or tbS4x(i).Text = String.Empty Then
                        MsgBox("Value out of range. Restore with default value 0." & Chr(13) & Chr(10) & "Valid range : 0 - 5 V.", MsgBoxStyle.Exclamation)
                        tbS4x(i).Text = 0
                        tbS4x(i).Focus()
                    End If
                End If
            End If
        Next

        If frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
            For i As Integer = 0 To tbS4y.GetUpperBound(0)
                strg = tbS4y(i).Text
                If (strg.Contains(",") Or strg.Contains(".")) And strg.Length = 1 Then
                    MsgBox("Value out of format. Restore with default value 0.", MsgBoxStyle.Exclamation)
                    tbS4y(i).Text = 0
                ElseIf strg.Contains(",") Then
                    tcx = Double.Parse(tbS4y(i).Text, frmMain.userCulture.NumberFormat)
                ElseIf strg <> String.Empty Then
                    tcx = Convert.ToDouble(tbS4y(i).Text)
                End If
                ' Only SGC120_R3 with the 4-20 mA LOP selection range-checks S4 Y, limiting
                ' pressure to 0 - 10 bar.
                If frmMain.Parameter_set = "SGC120_R3" Then
                    If cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor (4-20 mA LOP)".ToLower) Then
                        If tcx < 0 Or tcx > 10 Or tbS4y(i).Text = String.Empty Then
                            MsgBox("Value out of range. Restore with default value 0." & Chr(13) & Chr(10) & "Valid range : 0 - 10 bar.", MsgBoxStyle.Exclamation)
                            tbS4y(i).Text = 0
                        End If
                    End If
                End If
            Next
        End If

        '`````````````````THIS IS TO CHECK THE VALIDATION OF PID RPM/LOAD-```````````````````````````
        For i As Integer = 0 To frmGovernor.tbRpmLoadx.GetUpperBound(0)
            ' Empty RPM/load cells become "400" first so that the Int16 parse below has text to
            ' read.
            If frmGovernor.tbRpmLoadx(i).Text = String.Empty Then
                frmGovernor.tbRpmLoadx(i).Text = "400"
            End If

            tcx = Convert.ToInt16(frmGovernor.tbRpmLoadx(i).Text)
            ' Values below 400 are raised to 400; for example "350" becomes "400", while larger
            ' values are left as typed.
            If tcx < 400 Then
                frmGovernor.tbRpmLoadx(i).Text = "400"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets frmMain.f_save_changes only while f_InputSensorCalib_init_complete is True, so calls
    ''' made before that flag is set do not mark the form as changed.
    ''' </summary>
    Protected Sub InputSensorCalibSaveChanges()
        If f_InputSensorCalib_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Fills tbETx/tbETy with ten points: x starts at 400 and rises by 400, y starts at 85 and
    ''' falls by 10, giving 400/85, 800/75 … 4000/-5 at k = 9.
    ''' </summary>
    Protected Sub LoadDefaultTableCellValuesForHWTTable()
        If frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
            ' Only these source selections reset the table; any other selection leaves the
            ' existing cells unchanged.
            If cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Not used".ToLower) Or cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Digital Input L".ToLower) Or cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Temperature Sensor".ToLower) Or cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Coolant Temperature Sensor".ToLower) Then
                Cnt = 400 : Cnt1 = 85
                For k = 0 To 9
                    tbETx(k).Text = Cnt : tbETy(k).Text = Cnt1
                    Cnt = Cnt + 400 : Cnt1 = Cnt1 - 10
                Next
                Return
            End If
        ElseIf frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
            ' Same series as above for the GC/SGC120/SGC110 group, but the digital option accepted
            ' here is Digital Input G rather than L.
            If cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Not used".ToLower) Or cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Digital Input G".ToLower) Or cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Temperature Sensor".ToLower) Or cbAnalogHwtSource.SelectedItem.ToString.ToLower.Equals("Engine Coolant Temperature Sensor".ToLower) Then
                Cnt = 400 : Cnt1 = 85
                For k = 0 To 9
                    tbETx(k).Text = Cnt : tbETy(k).Text = Cnt1
                    Cnt = Cnt + 400 : Cnt1 = Cnt1 - 10
                Next
            End If
        End If
    End Sub

    Protected Sub LoadDefaultTableCellValuesForS1Table()
        Dim k As Integer
        ' The S1 defaults depend on both the S1 selection and the parameter set; a selection not
        ' matched in either branch leaves the table as it is.
        If cbS1SensorSelection.SelectedItem.ToString.ToLower.Equals("Shelter Temperature Sensor".ToLower) Then
            If frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                ' Shelter temperature on these sets uses the same 400-step x and 85-down-by-10 y
                ' series as the HWT table.
                Cnt = 400 : Cnt1 = 85
                For k = 0 To 9
                    tbS1x(k).Text = Cnt : tbS1y(k).Text = Cnt1
                    Cnt = Cnt + 400 : Cnt1 = Cnt1 - 10
                Next
            Else
                ' For other parameter sets every S1 cell is set to 0.
                For k = 0 To 9
                    tbS1x(k).Text = 0 : tbS1y(k).Text = 0
                Next
            End If
        ElseIf cbS1SensorSelection.SelectedItem.ToString.ToLower.Equals("S1 Sensor".ToLower) Or cbS1SensorSelection.SelectedItem.ToString.ToLower.Equals("Not used".ToLower) Or cbS1SensorSelection.SelectedItem.ToString.ToLower.Equals("Digital Input M".ToLower) Then
            If frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                ' For these selections x and y share the same series, 100, 200 … 1000, so each
                ' point maps a value to itself.
                Cnt = 100
                For k = 0 To 9
                    tbS1x(k).Text = Cnt : tbS1y(k).Text = Cnt
                    Cnt = Cnt + 100
                Next
            Else
                For k = 0 To 9
                    tbS1x(k).Text = 0 : tbS1y(k).Text = 0
                Next
            End If
        End If

    End Sub

End Class
