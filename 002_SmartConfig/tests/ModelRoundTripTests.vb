Imports System.IO

''' <summary>
''' New configuration, a value changed on two screens, saved through frmMain.SaveFile and opened
''' as frmMain.OpenFile opens it: the model is set up again (CreateNewFile) before the file is read.
''' </summary>
Public Class ModelRoundTripTests

    ''' <summary>
    ''' Steps up by Increment when that stays within Maximum, otherwise steps down. With Value 100,
    ''' Increment 1 and Maximum 100 it gives 99; with Value 50 it gives 51. The downward step is not
    ''' checked against Minimum.
    ''' </summary>
    Private Shared Function OneStepOff(ByVal ud As NumericUpDown) As Decimal
        Return If(ud.Value + ud.Increment <= ud.Maximum, ud.Value + ud.Increment, ud.Value - ud.Increment)
    End Function

    ''' <summary>
    ''' a and b are called each time they are needed rather than held, so the box is looked up again
    ''' after CreateNewFile and after the file is read.
    ''' </summary>
    Private Shared Sub SaveAndOpen(ByVal parameterSet As String, ByVal caption As String, ByVal xml As Boolean,
                                   ByVal a As Func(Of NumericUpDown), ByVal b As Func(Of NumericUpDown))
        Dim file = Path.Combine(Path.GetTempPath(), "smartconfig-model-" & Guid.NewGuid().ToString("N") & ".smc")
        Try
            Ui.Run(Sub()
                       Dim main = Ui.PickModel(parameterSet, caption)
                       ' The original values are kept so that they can be put back after
                       ' CreateNewFile.
                       Dim oa = a().Value, ob = b().Value
                       ' Each new value differs from the original by one Increment, so the final
                       ' check passes only if the file carried the change.
                       Dim va = OneStepOff(a()), vb = OneStepOff(b())
                       a().Value = va
                       b().Value = vb
                       main.filename = file
                       main.f_new_file = False
                       ' SaveFile reports failure through message boxes, not exceptions, so the
                       ' file's existence is the check and Ui.Closed supplies the reason.
                       main.SaveFile()
                       Assert.True(IO.File.Exists(file), "not saved: " & String.Join(vbLf, Ui.Closed))

                       ' Cleared so that Assert.Empty sees only what CreateNewFile itself closed.
                       Ui.Closed.Clear()
                       main.CreateNewFile()
                       Assert.Empty(Ui.Closed)
                       ' The boxes are set back to their original values, so only reading the file
                       ' can bring back va and vb.
                       a().Value = oa
                       b().Value = ob
                       ' xml picks the reader. XML sets use ReadParameters and then
                       ' InitialiseControlsFromXMLFile. Older sets clear f_first_open and use
                       ' GenerateDataTable and then main.InitialiseControlsFromFile.
                       If xml Then
                           Assert.True(ReadWriteConfiguration.ReadParameters(file))
                           Assert.True(MyFunctions.InitialiseControlsFromXMLFile())
                       Else
                           F.frmOpening.f_first_open = False
                           Assert.True(MyFunctions.GenerateDataTable(True, file))
                           Assert.True(main.InitialiseControlsFromFile())
                       End If
                       Assert.Equal(va, a().Value)
                       Assert.Equal(vb, b().Value)
                   End Sub)
        Finally
            ' Runs even when an assertion fails. File.Delete does not throw for a missing file, so
            ' a failed save still cleans up here.
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>GC1200 R1 saves its 13-digit phone fields and sets its screens up a second time.</summary>
    <Fact>
    Public Sub GC1200_R1FileOpensAfterTheModelIsSetUpAgain()
        ' Parameter set "12" is an older set, so the file is read back through GenerateDataTable.
        SaveAndOpen("12", "GC1200 (R1.0)", False, Function() F.frmModule.udContrast, Function() F.frmEngine.udDisOilTh)
    End Sub

    ''' <summary>GC1031 R2, a model only a controller or a file leads to, takes its table from the device map.</summary>
    <Fact>
    Public Sub GC1031_R2FileOpensWithTheSavedValues()
        ' An XML set, read back through ReadParameters. Both boxes are on different screens from
        ' each other.
        SaveAndOpen("GC1031_R2", "GC1031 (R2.0)", True, Function() F.frmModule.udContrast, Function() F.frmEngine.udOSShutDelay)
    End Sub

    ''' <summary>GC1213 R1 brings the stop hold and stop fail alarm delays back each to its own box.</summary>
    <Fact>
    Public Sub GC1213_R1StopDelaysComeBackFromTheSavedFile()
        ' Both delays sit on frmTimers, so a save or read that swapped their rows would return
        ' each value in the other's box.
        SaveAndOpen("GC1213_R1", "GC1213 (R1.0)", True, Function() F.frmTimers.udFailStop, Function() F.frmTimers.udStopSol)
    End Sub

    ''' <summary>GC1213 R1 hands the fuel theft alarm enable back from the array to its own box.</summary>
    <Fact>
    Public Sub GC1213_R1FuelTheftAlarmComesBackFromTheArray()
        ' No file is written. FinaliseConfiguration stores the unchecked state, the box is then
        ' checked, and InitialiseControlsFromFile must clear it again from what was stored.
        Ui.Run(Sub()
                   Dim main = Ui.PickModel("GC1213_R1", "GC1213 (R1.0)")
                   F.InputSensorCalib.chFuelTheftAlarm.Checked = False
                   Assert.True(MyFunctions.FinaliseConfiguration())

                   F.InputSensorCalib.chFuelTheftAlarm.Checked = True
                   Assert.True(main.InitialiseControlsFromFile())
                   Assert.False(F.InputSensorCalib.chFuelTheftAlarm.Checked)
               End Sub)
    End Sub

    ''' <summary>GC700 R1 saves each input name in the string row labelled with that input.</summary>
    <Fact>
    Public Sub GC700_R1FileLabelsEachInputName()
        ' The saved file is read with a plain DataSet.ReadXml rather than the program's readers,
        ' so the check is on the written rows themselves.
        Dim file = Path.Combine(Path.GetTempPath(), "smartconfig-model-" & Guid.NewGuid().ToString("N") & ".smc")
        Try
            Ui.Run(Sub()
                       Dim main = Ui.PickModel("GC700_R1", "GC700 (R1.0)")
                       F.InputSensorCalib.tbDIFName.Text = "Input F"
                       F.InputSensorCalib.tbEngTempDIName.Text = "Input G"
                       F.InputSensorCalib.tbDIHName.Text = "Input H"
                       main.filename = file
                       main.f_new_file = False
                       main.SaveFile()
                       Assert.True(IO.File.Exists(file), "not saved: " & String.Join(vbLf, Ui.Closed))

                       Dim saved As New Data.DataSet()
                       saved.ReadXml(file)
                       ' Single fails unless exactly one row is labelled "Aux Input F", "G" or
                       ' "H". Input G is typed in tbEngTempDIName, yet its row still carries that
                       ' label. The value is trimmed before the comparison.
                       For Each letter In {"F", "G", "H"}
                           Dim row = saved.Tables(0).Rows.Cast(Of Data.DataRow)().Single(Function(r) r("Parameter").ToString() = "Aux Input " & letter)
                           Assert.Equal("Input " & letter, row("Value").ToString().Trim())
                       Next
                   End Sub)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>
    ''' The generator's under-voltage warning and over-voltage shutdown enables come back from the
    ''' rows the save writes them to, not from each other's.
    ''' </summary>
    <Theory>
    <InlineData("GC701_R1", "GC701 (R1.0)")>
    <InlineData("GC1213_R1", "GC1213 (R1.0)")>
    Public Sub GeneratorVoltageEnablesComeBackFromTheSavedFile(ByVal parameterSet As String, ByVal caption As String)
        Dim file = Path.Combine(Path.GetTempPath(), "smartconfig-model-" & Guid.NewGuid().ToString("N") & ".smc")
        Try
            Ui.Run(Sub()
                       Dim main = Ui.PickModel(parameterSet, caption)
                       ' The two enables are saved in opposite states and flipped after
                       ' CreateNewFile. A read that took each from the other's row would leave
                       ' both wrong.
                       F.frmGenerator.chUVWar.Checked = True
                       F.frmGenerator.chOVShut.Checked = False
                       main.filename = file
                       main.f_new_file = False
                       main.SaveFile()
                       Assert.True(IO.File.Exists(file), "not saved: " & String.Join(vbLf, Ui.Closed))

                       main.CreateNewFile()
                       F.frmGenerator.chUVWar.Checked = False
                       F.frmGenerator.chOVShut.Checked = True
                       Assert.True(ReadWriteConfiguration.ReadParameters(file))
                       Assert.True(MyFunctions.InitialiseControlsFromXMLFile())
                       Assert.True(F.frmGenerator.chUVWar.Checked)
                       Assert.False(F.frmGenerator.chOVShut.Checked)
                   End Sub)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>
    ''' The fuel level shutdown and warning enables come back as the user set them, not as the oil
    ''' pressure ones: from the saved file or, with array, from the parameter array (FinaliseConfiguration).
    ''' </summary>
    <Theory>
    <InlineData("20", "GC2100 (R1.0)", False)>
    <InlineData("20", "GC2100 (R1.0)", True)>
    <InlineData("21", "GC2111 (R1.0)", True)>
    <InlineData("GC2111_R2", "GC2111 (R2.0)", True)>
    <InlineData("GC2X_R1", "GC2100 (R2.0)", False)>
    <InlineData("GC2X_R2", "GC2100 (R3.0)", False)>
    <InlineData("GC2X_R3", "GC2100 (R4.0)", False)>
    <InlineData("GC2X_R4", "GC2100 (R5.0)", False)>
    Public Sub FuelLevelEnablesComeBackApartFromOilPressure(ByVal parameterSet As String, ByVal caption As String, ByVal array As Boolean)
        Dim file = Path.Combine(Path.GetTempPath(), "smartconfig-model-" & Guid.NewGuid().ToString("N") & ".smc")
        Try
            Ui.Run(Sub()
                       Dim main = Ui.PickModel(parameterSet, caption)
                       ' The fuel level enables are on and the oil pressure ones are off. After
                       ' they are flipped, reading either pair from the other's rows would fail
                       ' all four checks.
                       F.InputSensorCalib.chFlsShutdownEnable.Checked = True
                       F.InputSensorCalib.chFlsWarningEnable.Checked = True
                       F.InputSensorCalib.chLOPShutDownEnable.Checked = False
                       F.InputSensorCalib.chLOPLevelWarningEnable.Checked = False
                       ' On the array path no file is written. FinaliseConfiguration stores the
                       ' states, and InitialiseControlsFromFile brings them back after the flip.
                       If array Then
                           Assert.True(MyFunctions.FinaliseConfiguration())
                           F.InputSensorCalib.chFlsShutdownEnable.Checked = False
                           F.InputSensorCalib.chFlsWarningEnable.Checked = False
                           F.InputSensorCalib.chLOPShutDownEnable.Checked = True
                           F.InputSensorCalib.chLOPLevelWarningEnable.Checked = True
                           Assert.True(main.InitialiseControlsFromFile())
                       Else
                           main.filename = file
                           main.f_new_file = False
                           main.SaveFile()
                           Assert.True(IO.File.Exists(file), "not saved: " & String.Join(vbLf, Ui.Closed))

                           ' Every file case here reads back through the XML reader, including
                           ' parameter set "20".
                           main.CreateNewFile()
                           F.InputSensorCalib.chFlsShutdownEnable.Checked = False
                           F.InputSensorCalib.chFlsWarningEnable.Checked = False
                           F.InputSensorCalib.chLOPShutDownEnable.Checked = True
                           F.InputSensorCalib.chLOPLevelWarningEnable.Checked = True
                           Assert.True(ReadWriteConfiguration.ReadParameters(file))
                           Assert.True(MyFunctions.InitialiseControlsFromXMLFile())
                       End If
                       Assert.True(F.InputSensorCalib.chFlsShutdownEnable.Checked)
                       Assert.True(F.InputSensorCalib.chFlsWarningEnable.Checked)
                       Assert.False(F.InputSensorCalib.chLOPShutDownEnable.Checked)
                       Assert.False(F.InputSensorCalib.chLOPLevelWarningEnable.Checked)
                   End Sub)
        Finally
            ' The file path is deleted in every case, including array cases, where no file was
            ' written.
            IO.File.Delete(file)
        End Try
    End Sub

End Class
