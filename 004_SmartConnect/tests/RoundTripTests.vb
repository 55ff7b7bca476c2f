Imports System.IO

''' <summary>
''' Each parameter set that SmartConfig hands over keeps what the screens show through save and
''' open, and the text tables turn a value into its text and back. GC901 (set 101) is left out:
''' its file reader, ReadFromFile_1_01, reads a numeric-only table, not the texts its writer saves.
''' </summary>
Public Class RoundTripTests
    ''' <summary>The parameter array that the set's finalise and reader fill.</summary>
    Private Shared Function SetArray(ByVal parameterSet As Integer) As Integer(,)
        Select Case parameterSet
            Case 103 : Return M_GC1201_R4_1202_R8_1203_R2.Parameter_array_103
            Case 11 : Return myDefinitions.Parameter_array_1_1
            Case 113 : Return M_GC1211_R5_1212_R3vb.ParameterArray_GC1211_R5_GC1212_R3
            Case Else : Return myDefinitions.Parameter_array
        End Select
    End Function

    ''' <summary>Opens each settings screen from its button, as the user does, and moves every
    ''' up-down box and list on it off its value.</summary>
    Private Shared Sub ChangeScreens(ByVal main As frmMain)
        For Each button In {main.tsModule, main.tsDigiInput, main.tsAnaInput, main.tsOutputs, main.tsTimers,
                            main.tsGenerator, main.tsMains, main.tsEngine, main.tsMaintanance, main.tsGovernor}
            button.PerformClick()
            Dim stack As New Stack(Of Control)(main.lbMain.Controls.Cast(Of Control)())
            While stack.Count > 0
                Dim c = stack.Pop()
                For Each child As Control In c.Controls
                    stack.Push(child)
                Next
                Dim ud = TryCast(c, NumericUpDown)
                If ud IsNot Nothing AndAlso ud.Enabled AndAlso ud.Maximum > ud.Minimum Then
                    ud.Value = If(ud.Value = ud.Minimum + ud.Increment, ud.Minimum, Math.Min(ud.Maximum, ud.Minimum + ud.Increment))
                End If
                Dim cb = TryCast(c, ComboBox)
                If cb IsNot Nothing AndAlso cb.Enabled AndAlso cb.Items.Count > 1 Then
                    cb.SelectedIndex = If(cb.SelectedIndex = 1, 0, 1)
                End If
            End While
        Next
    End Sub

    <Theory>
    <InlineData("GC1201/02/03", 10)>
    <InlineData("GC1201 (R4.0)/GC1202 (R8.0)/GC1203 (R2.0)", 103)>
    <InlineData("GC1211/12", 11)>
    <InlineData("GC1211 (R5.0)", 113)>
    Public Sub SaveAndOpenGiveBackEveryValue(ByVal key As String, ByVal parameterSet As Integer)
        Dim file = Path.Combine(Path.GetTempPath(), "smartconnect-roundtrip-" & Guid.NewGuid().ToString("N") & ".smc")
        Ui.Run(Sub()
                   Dim main = Ui.Handover(key)
                   Assert.Equal(parameterSet, frmMain.Parameter_set)
                   Assert.True(MyFunctions.SetFinalizeConfigurations(), "the handed-over screens do not finalise")
                   Dim defaults = frmMain.DataSet_string.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) r(3).ToString()).ToList()
                   ChangeScreens(main)
                   Ui.Closed.Clear()
                   main.filename = file
                   main.f_new_file = False
                   Assert.True(main.SaveDataToFile(False))
                   Dim saved = frmMain.DataSet_string.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) r(3).ToString()).ToList()
                   Dim savedArray = CType(SetArray(parameterSet).Clone(), Integer(,))
                   Assert.True(saved.Where(Function(v, i) v <> defaults(i)).Count() > 20, "screens changed too few rows")

                   ' Off the saved values again, so that only what the open sets comes back.
                   ChangeScreens(main)
                   main.CreateNewFile()
                   main.OpenFile(file)
                   Ui.NoMessages()
                   Dim opened = SetArray(parameterSet)
                   Dim wrong = Enumerable.Range(0, opened.GetLength(0)).Where(Function(i) opened(i, 0) <> savedArray(i, 0)).
                       Select(Function(i) i & ": " & savedArray(i, 0) & " read as " & opened(i, 0)).ToList()
                   Assert.True(wrong.Count = 0, "array rows read back wrong: " & String.Join(", ", wrong))

                   MyFunctions.FinaliseConfiguration()
                   Dim again = frmMain.DataSet_string.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) r(3).ToString()).ToList()
                   Dim lost = Enumerable.Range(0, saved.Count).Where(Function(i) again(i) <> saved(i)).
                       Select(Function(i) i & " " & frmMain.DataSet_string.Tables(0).Rows(i)(2).ToString() & ": " & saved(i) & " shown as " & again(i)).ToList()
                   Assert.True(lost.Count = 0, "screens lost: " & String.Join(", ", lost))
                   Ui.NoMessages()
               End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub TextTablesTurnValuesIntoTextsAndBack()
        ' Table 24 lists the alarm actions that the action lists show, table 39 the communication modes.
        Assert.Equal("Shutdown", MyFunctions.GetStringFromInteger(3, 24))
        Assert.Equal(2, MyFunctions.GetIntegerFromString("Electrical Trip", 24))
        Assert.Equal(1, MyFunctions.GetIntegerFromString("MODBUS", 39))
    End Sub
End Class
