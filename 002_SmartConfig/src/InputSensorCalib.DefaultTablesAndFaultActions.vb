' Fills the ten-point x/y calibration tables on this form with default values. Each table's
' numbers depend on the controller parameter set in frmMain.Parameter_set and on the sensor type
' chosen in that table's combo box. Each Load method writes straight into the x and y text boxes,
' either one by one or through the indexed arrays. Stepped sequences come from the form-level
' counters Cnt, Cnt1 and Cnt2, which are reset before every loop. When no branch matches, a method
' leaves its table as it was, and changing either circuit fault action combo saves the form.
Imports System.Data.SqlClient

Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Defaults are written only for the three listed S2 selections; any other choice leaves the
    ''' table unchanged. Both sides are lowercased, so the match ignores case. An item must be
    ''' selected, because SelectedItem.ToString is called directly.
    ''' </summary>
    Protected Sub LoadDefaultTableCellValuesForS2Table()

        If ((cbS2SensorSelection.SelectedItem.ToString.ToLower.Equals("S2 Sensor".ToLower)) Or (cbS2SensorSelection.SelectedItem.ToString.ToLower.Equals("Not used".ToLower)) Or (cbS2SensorSelection.SelectedItem.ToString.ToLower.Equals("Digital Input N".ToLower))) Then
            If ((frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3")) Then
                Dim i As Integer

                ' x and y get the same sequence, 100, 200, … 1000, so each cell maps a value to
                ' itself.
                Cnt = 100.0
                For i = 0 To 9
                    tbS2x(i).Text = Cnt
                    tbS2y(i).Text = Cnt
                    Cnt += 100.0
                Next
            Else
                ' Any other parameter set gets all twenty S2 cells set to zero.
                Dim i As Integer

                For i = 0 To 9
                    tbS2x(i).Text = 0
                    tbS2y(i).Text = 0
                Next
            End If
        End If
    End Sub
    Protected Sub LoadDefaultTableCellValuesForS3Table()
        ' Only the twelve listed parameter sets receive S3 defaults; for any other set, none of
        ' the branches below run.
        If ((frmMain.Parameter_set = "GC1211_R6") Or (frmMain.Parameter_set = "GC1111_R1") Or (frmMain.Parameter_set = "GC611_R2") Or (frmMain.Parameter_set = "GC2111_R5") Or (frmMain.Parameter_set = "GC1111_R2") Or (frmMain.Parameter_set = "GC1211_R7") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "GC1211_R8") Or (frmMain.Parameter_set = "GC2113_R1") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3") Or (frmMain.Parameter_set = "GC2111_R6")) Then

            If (cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower)) Then
                ' The current breakpoints run from 4 to 20 with uneven spacing: 4, 6, 7, 9, 10,
                ' 12, 14, 15, 17, 20.
                tbLOPCurrx1.Text = 4
                tbLOPCurrx2.Text = 6
                tbLOPCurrx3.Text = 7
                tbLOPCurrx4.Text = 9
                tbLOPCurrx5.Text = 10
                tbLOPCurrx6.Text = 12
                tbLOPCurrx7.Text = 14
                tbLOPCurrx8.Text = 15
                tbLOPCurrx9.Text = 17
                tbLOPCurrx10.Text = 20

                Dim i As Integer

                ' The loop writes 0 through 9 into the y cells, and tbLOPCurry10 is then set to 10
                ' explicitly.
                Cnt2 = 0.0
                For i = 0 To 9
                    tbLOPCurry(i).Text = Cnt2
                    Cnt2 += 1.0
                Next
                tbLOPCurry10.Text = 10.0

            ElseIf (cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower)) Then
                tbLOPCurrx1.Text = 4
                tbLOPCurrx2.Text = 6
                tbLOPCurrx3.Text = 7
                tbLOPCurrx4.Text = 9
                tbLOPCurrx5.Text = 10
                tbLOPCurrx6.Text = 12
                tbLOPCurrx7.Text = 14
                tbLOPCurrx8.Text = 15
                tbLOPCurrx9.Text = 17
                tbLOPCurrx10.Text = 20

                Dim i As Integer

                ' The plain 4-20mA sensor keeps the same current breakpoints but gets y values 10,
                ' 20, … 100 instead of 0 to 10.
                Cnt = 10.0
                For i = 0 To 9
                    tbLOPCurry(i).Text = Cnt
                    Cnt += 10.0
                Next

            ElseIf (cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 0-5V Sensor".ToLower)) Then
                Dim i As Integer

                ' x starts at 0.5 and steps by 0.4, so i = 9 writes 0.5 + 9 × 0.4 = 4.1. The line
                ' after the loop then sets tbLOPCurrx10 to 4.5.
                Cnt = 0.5
                For i = 0 To 9
                    tbLOPCurrx(i).Text = Cnt
                    Cnt += 0.4
                Next

                tbLOPCurrx10.Text = 4.5
                Cnt2 = 0.0
                For i = 0 To 9
                    tbLOPCurry(i).Text = Cnt2
                    Cnt2 += 1.0
                Next
                tbLOPCurry10.Text = 10.0

            ElseIf (cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower)) Then
                Dim i As Integer

                ' x and y advance together: x from 0.5 to 5.0 in steps of 0.5, and y from 10 to
                ' 100 in steps of 10.
                Cnt = 0.5
                Cnt1 = 10
                For i = 0 To 9
                    tbLOPCurrx(i).Text = Cnt
                    tbLOPCurry(i).Text = Cnt1

                    Cnt += 0.5
                    Cnt1 += 10
                Next
            ElseIf cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Then
                tbLOPCurrx1.Text = 4
                tbLOPCurrx2.Text = 6
                tbLOPCurrx3.Text = 7
                tbLOPCurrx4.Text = 9
                tbLOPCurrx5.Text = 10
                tbLOPCurrx6.Text = 12
                tbLOPCurrx7.Text = 14
                tbLOPCurrx8.Text = 15
                tbLOPCurrx9.Text = 17
                tbLOPCurrx10.Text = 20

                Dim i As Integer

                ' y uses whole numbers 1 through 10 against the same current breakpoints.
                Cnt1 = 1
                For i = 0 To 9
                    tbLOPCurry(i).Text = Cnt1
                    Cnt1 += 1
                Next

            ElseIf (cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Not used".ToLower)) Or (cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Digital Input O".ToLower)) Then
                ' For Not used or Digital Input O, the table depends on the parameter set. A set
                ' outside both sublists leaves the table untouched.
                If ((frmMain.Parameter_set = "GC2111_R5") Or (frmMain.Parameter_set = "GC2113_R1") Or (frmMain.Parameter_set = "GC2111_R6")) Then

                    tbLOPCurrx1.Text = 4
                    tbLOPCurrx2.Text = 6
                    tbLOPCurrx3.Text = 7
                    tbLOPCurrx4.Text = 9
                    tbLOPCurrx5.Text = 10
                    tbLOPCurrx6.Text = 12
                    tbLOPCurrx7.Text = 14
                    tbLOPCurrx8.Text = 15
                    tbLOPCurrx9.Text = 17
                    tbLOPCurrx10.Text = 20

                    Dim i As Integer

                    Cnt2 = 0.0
                    For i = 0 To 9
                        tbLOPCurry(i).Text = Cnt2
                        Cnt2 += 1.0
                    Next
                    tbLOPCurry10.Text = 10.0
                ElseIf ((frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3")) Then
                    tbLOPCurrx1.Text = 4
                    tbLOPCurrx2.Text = 6
                    tbLOPCurrx3.Text = 7
                    tbLOPCurrx4.Text = 9
                    tbLOPCurrx5.Text = 10
                    tbLOPCurrx6.Text = 12
                    tbLOPCurrx7.Text = 14
                    tbLOPCurrx8.Text = 15
                    tbLOPCurrx9.Text = 17
                    tbLOPCurrx10.Text = 20

                    Dim i As Integer

                    Cnt = 10.0
                    For i = 0 To 9
                        tbLOPCurry(i).Text = Cnt
                        Cnt += 10.0
                    Next
                End If
            Else
                ' Any other S3 selection resets every x cell to 4 and every y cell to 0.
                Dim i As Integer

                For i = 0 To 9
                    tbLOPCurrx(i).Text = 4
                    tbLOPCurry(i).Text = 0
                Next
            End If

        End If

    End Sub

    Protected Sub LoadDefaultTableCellValuesForFLSTable()
        ' These two sets get defaults only when the analog source is Fuel Level Sensor; any other
        ' source leaves the table as it was.
        If ((frmMain.Parameter_set = "GC1211_R7") Or (frmMain.Parameter_set = "GC1211_R8")) Then
            If (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Fuel Level Sensor".ToLower)) Then

                ' The first nine x values step by 17, from 10 to 146, and the last jumps to 180.
                ' The y values step by 10 from 0 to 80, and the last jumps to 100.
                tbFLSx1.Text = 10
                tbFLSx2.Text = 27
                tbFLSx3.Text = 44
                tbFLSx4.Text = 61
                tbFLSx5.Text = 78
                tbFLSx6.Text = 95
                tbFLSx7.Text = 112
                tbFLSx8.Text = 129
                tbFLSx9.Text = 146
                tbFLSx10.Text = 180

                tbFLSy1.Text = 0
                tbFLSy2.Text = 10
                tbFLSy3.Text = 20
                tbFLSy4.Text = 30
                tbFLSy5.Text = 40
                tbFLSy6.Text = 50
                tbFLSy7.Text = 60
                tbFLSy8.Text = 70
                tbFLSy9.Text = 80
                tbFLSy10.Text = 100
            End If
        ElseIf (frmMain.Parameter_set = "GC1111_R2") Then
            If (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Fuel Level Sensor".ToLower)) Then
                ' GC1111_R2 uses its own uneven x breakpoints with the same y percentages as the
                ' branch above.
                tbFLSx1.Text = 14
                tbFLSx2.Text = 22
                tbFLSx3.Text = 37
                tbFLSx4.Text = 74
                tbFLSx5.Text = 110
                tbFLSx6.Text = 139
                tbFLSx7.Text = 159
                tbFLSx8.Text = 171
                tbFLSx9.Text = 174
                tbFLSx10.Text = 184

                tbFLSy1.Text = 0
                tbFLSy2.Text = 10
                tbFLSy3.Text = 20
                tbFLSy4.Text = 30
                tbFLSy5.Text = 40
                tbFLSy6.Text = 50
                tbFLSy7.Text = 60
                tbFLSy8.Text = 70
                tbFLSy9.Text = 80
                tbFLSy10.Text = 100
            End If
        ElseIf ((frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC600_R1") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3")) _
            AndAlso ((cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Fuel Level Sensor".ToLower)) Or (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Not used".ToLower)) Or (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Digital Input K".ToLower)) Or (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Digital Input H".ToLower))) Then
            ' AndAlso requires both a listed parameter set and one of the four sources. A listed
            ' set with any other source writes nothing. x runs from 100 to 1000 and y from 10 to
            ' 100, both in ten equal steps.
            Dim i As Integer
            Cnt = 100
            Cnt1 = 10
            For i = 0 To 9
                tbFLSx(i).Text = Cnt
                tbFLSy(i).Text = Cnt1
                Cnt += 100.0
                Cnt1 += 10
            Next

        End If
    End Sub

    ''' <summary>
    ''' No parameter set or selection is checked here. i = 0 gives 4 and i = 8 gives 4 + 16 = 20.
    ''' Index 9 is then also set to 20, so the last two x cells are equal, as are the last two y
    ''' cells at 10.
    ''' </summary>
    Protected Sub LoadCustomDefaultTableCellValuesForS4Table()
        Dim i As Integer
        For i = 0 To 8
            tbS4x(i).Text = 4 + (i * 2)
        Next
        tbS4x(9).Text = 20

        tbS4y1.Text = 0
        tbS4y2.Text = 1.7
        tbS4y3.Text = 2.5
        tbS4y4.Text = 3.7
        tbS4y5.Text = 5.0
        tbS4y6.Text = 6.5
        tbS4y7.Text = 7.5
        tbS4y8.Text = 9.0
        tbS4y9.Text = 10.0
        tbS4y10.Text = 10.0

    End Sub
    Protected Sub LoadDefaultTableCellValuesForS4Table()


        ' The three sets in this branch get S4 defaults only for the selections tested below;
        ' other selections change nothing.
        If ((frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3")) Then
            ' These three selections share the 4–20 current breakpoints with y values 10, 20, …
            ' 100.
            If ((cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower)) Or (cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Not used".ToLower)) Or (cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Digital Input P".ToLower))) Then
                tbS4x1.Text = 4
                tbS4x2.Text = 6
                tbS4x3.Text = 7
                tbS4x4.Text = 9
                tbS4x5.Text = 10
                tbS4x6.Text = 12
                tbS4x7.Text = 14
                tbS4x8.Text = 15
                tbS4x9.Text = 17
                tbS4x10.Text = 20

                Dim i As Integer

                Cnt = 10.0
                For i = 0 To 9
                    tbS4y(i).Text = Cnt
                    Cnt += 10.0
                Next

            ElseIf cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower) Then

                Dim i As Integer

                ' For the 0-5V sensor, x goes from 0.5 to 5.0 and y from 10 to 100, one step of
                ' each per cell.
                Cnt = 0.5
                Cnt1 = 10
                For i = 0 To 9
                    tbS4x(i).Text = Cnt
                    tbS4y(i).Text = Cnt1

                    Cnt += 0.5
                    Cnt1 += 10
                Next
            End If
        ElseIf ((frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC600_R1") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3")) _
            AndAlso ((cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Not used".ToLower)) Or (cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Digital Input I".ToLower)) Or (cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor (4-20 mA LOP)".ToLower))) Then

            ' This branch needs both a listed parameter set and one of the three selections. Its x
            ' breakpoints are 4, 5, 6, 8, 10, … 20, and the loop writes y values 0 through 9.
            tbS4x1.Text = 4
            tbS4x2.Text = 5
            tbS4x3.Text = 6
            tbS4x4.Text = 8
            tbS4x5.Text = 10
            tbS4x6.Text = 12
            tbS4x7.Text = 14
            tbS4x8.Text = 16
            tbS4x9.Text = 18
            tbS4x10.Text = 20

            Dim i As Integer

            Cnt = 0
            For i = 0 To 9
                tbS4y(i).Text = Cnt
                Cnt += 1.0
            Next
        End If
    End Sub
    ''' <summary>
    ''' This method uses local counters Cnt3 and Cnt4 rather than the shared fields, and it checks
    ''' no selection. x runs from 0 to 4.5 in steps of 0.5, and y from 10 to 145 in steps of 15.
    ''' </summary>
    Sub LoadDefaultTableCellValuesForS4CoolantTemp()

        Dim i As Integer

        Dim Cnt3 As Double = 0
        Dim Cnt4 As Integer = 10
        For i = 0 To 9
            tbS4x(i).Text = Cnt3
            tbS4y(i).Text = Cnt4

            Cnt3 += 0.5
            Cnt4 += 15
        Next

    End Sub

    ''' <summary>
    ''' Every selection change saves at once, including changes made from code, because
    ''' SelectedIndexChanged also fires when SelectedIndex is set programmatically.
    ''' </summary>
    Private Sub cbEngineTempCktFaultAction_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbEngineTempCktFaultAction.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' The S3 circuit fault action follows the same rule: any new selection calls the save routine
    ''' straight away.
    ''' </summary>
    Private Sub cbS3CircuitFaultAction_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbS3CircuitFaultAction.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub

End Class
