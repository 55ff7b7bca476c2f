Imports System.Data
Imports System.IO

''' <summary>
''' The model modules' parameter data: screen values go through the module's array (scaled by the
''' row's column 5) into the configuration table in their units and come back to the screens;
''' rows that carry limits bound their screen control.
''' </summary>
Public Class ParameterDataTests

    Private Shared Function Values(ByVal table As DataTable) As List(Of String)
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) r(3).ToString()).ToList()
    End Function

    ''' <summary>The values appear in their units, and no row shows a division by a zero scale.</summary>
    Private Shared Sub AssertInUnits(ByVal texts As List(Of String), ByVal ParamArray expected As Decimal())
        For Each v In expected
            Assert.Contains(CDbl(v).ToString(), texts)
        Next
        Assert.DoesNotContain(texts, Function(t) t = "NaN" OrElse t.Contains("Infinity") OrElse t.Contains("∞"))
    End Sub

    ''' <summary>A value one step off the control's new-configuration value, so a decimal control gets a fraction.</summary>
    Private Shared Function OneStepOff(ByVal ud As NumericUpDown) As Decimal
        Return If(ud.Value + ud.Increment <= ud.Maximum, ud.Value + ud.Increment, ud.Value - ud.Increment)
    End Function

    ''' <summary>
    ''' New configuration, a value changed on two screens, then the array handed back to the
    ''' screens as the device read does it: FinaliseConfiguration (screens to array, review table),
    ''' other screen values, InitialiseControlsFromFile (array to screens).
    ''' </summary>
    Private Shared Sub ArrayRoundTrip(ByVal parameterSet As String, ByVal caption As String,
                                      ByVal a As Func(Of NumericUpDown), ByVal b As Func(Of NumericUpDown))
        Ui.Run(Sub()
                   Dim main = Ui.PickModel(parameterSet, caption)
                   Dim oa = a().Value, ob = b().Value
                   Dim va = OneStepOff(a()), vb = OneStepOff(b())
                   a().Value = va
                   b().Value = vb
                   Assert.True(MyFunctions.FinaliseConfiguration())
                   AssertInUnits(Values(frmMain.DataSet_string.Tables(0)), va, vb)

                   a().Value = oa
                   b().Value = ob
                   Assert.True(main.InitialiseControlsFromFile())
                   Assert.Equal(va, a().Value)
                   Assert.Equal(vb, b().Value)
               End Sub)
    End Sub

    ''' <summary>
    ''' New configuration, a value changed on two screens, saved as the older sets are
    ''' (SaveDataToFile), opened as frmMain.OpenFile opens them (GenerateDataTable,
    ''' InitialiseControlsFromFile). A list given as c is set to its last item before the save.
    ''' </summary>
    Private Shared Sub FileRoundTrip(ByVal parameterSet As String, ByVal caption As String,
                                     ByVal a As Func(Of NumericUpDown), ByVal b As Func(Of NumericUpDown),
                                     Optional ByVal c As Func(Of ComboBox) = Nothing)
        Dim file = Path.Combine(Path.GetTempPath(), "smartconfig-data-" & Guid.NewGuid().ToString("N") & ".smc")
        Try
            Ui.Run(Sub()
                       Dim main = Ui.PickModel(parameterSet, caption)
                       Dim oa = a().Value, ob = b().Value
                   Dim va = OneStepOff(a()), vb = OneStepOff(b())
                       a().Value = va
                       b().Value = vb
                       Dim vc = If(c Is Nothing, Nothing, c().Items(c().Items.Count - 1))
                       If c IsNot Nothing Then c().SelectedItem = vc
                       main.filename = file
                       main.f_new_file = False
                       Assert.True(SaveDataToFile())
                       Dim saved As New DataSet()
                       saved.ReadXml(file)
                       AssertInUnits(Values(saved.Tables(0)), va, vb)

                       a().Value = oa
                       b().Value = ob
                       If c IsNot Nothing Then c().SelectedIndex = 0
                       F.frmOpening.f_first_open = False
                       Assert.True(MyFunctions.GenerateDataTable(True, file))
                       Assert.True(main.InitialiseControlsFromFile())
                       Assert.Equal(va, a().Value)
                       Assert.Equal(vb, b().Value)
                       If c IsNot Nothing Then Assert.Equal(vc, c().SelectedItem)
                   End Sub)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub GC1X_R1ValuesComeBackFromTheArray()
        ArrayRoundTrip("GC1X_R1", "GC1200 (R5.0)", Function() F.frmModule.udContrast, Function() F.frmEngine.udDisOilTh)
    End Sub

    <Fact>
    Public Sub GC2X_R2ValuesComeBackFromTheArray()
        ArrayRoundTrip("GC2X_R2", "GC2100 (R3.0)", Function() F.frmModule.udBtsTh, Function() F.InputSensorCalib.udLOPWarningThreshold)
    End Sub

    <Fact>
    Public Sub SGC120_R2ValuesComeBackFromTheArray()
        ArrayRoundTrip("SGC120_R2", "SGC120 (R2.0)", Function() F.frmModule.udContrast, Function() F.frmEngine.udLowBatTh)
    End Sub

    <Fact>
    Public Sub GC1031_R7ValuesComeBackFromTheArray()
        ArrayRoundTrip("GC1031_R7", "GC1031 (R7.0)", Function() F.frmModule.udContrast, Function() F.frmEngine.udOSShutDelay)
    End Sub

    <Fact>
    Public Sub GC500_R1ValuesComeBackFromTheSavedFile()
        FileRoundTrip("5", "GC500 (R1.0)", Function() F.frmModule.udContrast, Function() F.frmEngine.udDisOilTh)
    End Sub

    <Fact>
    Public Sub EG1298_R1ValuesComeBackFromTheSavedFile()
        FileRoundTrip("17", "EG1298 (R1.0)", Function() F.frmModule.udContrast, Function() F.frmGovernor.udGenGSTrigger,
                      Function() F.frmGovernor.cbGovMode)
    End Sub

    ''' <summary>A stored "alternator fitted: yes" (1) comes back as Yes, not as No.</summary>
    <Fact>
    Public Sub GC2111_R5AlternatorFittedComesBackFromTheArray()
        Ui.Run(Sub()
                   Dim main = Ui.PickModel("GC2111_R5", "GC2111 (R5.0)")
                   F.frmGenerator.rbAltFitYes.Checked = True
                   Assert.True(MyFunctions.FinaliseConfiguration())

                   F.frmGenerator.rbAltFitNo.Checked = True
                   Assert.True(main.InitialiseControlsFromFile())
                   Assert.True(F.frmGenerator.rbAltFitYes.Checked)
                   Assert.False(F.frmGenerator.rbAltFitNo.Checked)
               End Sub)
    End Sub

    ''' <summary>The shelter notification enable comes back from the array to its own box, not to the S1 circuit alarm box.</summary>
    <Theory>
    <InlineData("23", "GC2112 (R1.0)")>
    <InlineData("GC2111_R2", "GC2111 (R2.0)")>
    <InlineData("GC2111_R3", "GC2111 (R3.0)")>
    Public Sub ShelterNotificationComesBackFromTheArray(ByVal parameterSet As String, ByVal caption As String)
        Ui.Run(Sub()
                   Dim main = Ui.PickModel(parameterSet, caption)
                   F.InputSensorCalib.chS1ShelterNotification.Checked = True
                   Assert.True(MyFunctions.FinaliseConfiguration())

                   F.InputSensorCalib.chS1ShelterNotification.Checked = False
                   Assert.True(main.InitialiseControlsFromFile())
                   Assert.True(F.InputSensorCalib.chS1ShelterNotification.Checked)
               End Sub)
    End Sub

    ''' <summary>GC2111 R99999 shows the display-in-litre setting (parameter 106) in its review table row 118, which its file read takes it from.</summary>
    <Fact>
    Public Sub GC2111_R99999DisplayInLitreAppearsInTheReviewTable()
        Ui.Run(Sub()
                   Ui.PickModel("GC2111_R2", "GC2111 (R2.0)")
                   frmMain.DataSet_string.Tables(0).Rows.Clear()
                   Assert.True(M_GC2111_R99999.InitialiseDataTable_2_299999())
                   ReDim M_GC2111_R99999.Parameter_array_2_299999(375, 5)
                   Assert.True(M_GC2111_R99999.PrepareDatatable_2_299999())
                   Assert.Equal(MyFunctions.GetStringFromInteger(0, 151), frmMain.DataSet_string.Tables(0).Rows(118)(3).ToString())
               End Sub)
    End Sub

    ''' <summary>
    ''' The S4 thresholds, set to whole values, appear in their review table rows divided by their
    ''' own column 5, not by the divisor of the block before.
    ''' </summary>
    <Theory>
    <InlineData("GC2X_R3", "GC2100 (R4.0)", 304, 306)>
    <InlineData("SGC421_R2", "SGC410 (R1.0)", 296, 298)>
    Public Sub S4ThresholdsAppearInTheirUnits(ByVal parameterSet As String, ByVal caption As String, ByVal rowA As Integer, ByVal rowB As Integer)
        Ui.Run(Sub()
                   Ui.PickModel(parameterSet, caption)
                   Dim a = F.InputSensorCalib.udS4ShutdownThreshold, b = F.InputSensorCalib.udS4WarningThreshold
                   Dim va = If(a.Value + 1 <= a.Maximum, Decimal.Floor(a.Value) + 1, Decimal.Floor(a.Value) - 1)
                   Dim vb = If(b.Value + 1 <= b.Maximum, Decimal.Floor(b.Value) + 1, Decimal.Floor(b.Value) - 1)
                   a.Value = va
                   b.Value = vb
                   Assert.True(MyFunctions.FinaliseConfiguration())
                   Dim texts = Values(frmMain.DataSet_string.Tables(0))
                   AssertInUnits(texts, va, vb)
                   Assert.Equal(CDbl(va).ToString(), texts(rowA))
                   Assert.Equal(CDbl(vb).ToString(), texts(rowB))
               End Sub)
    End Sub

    ''' <summary>
    ''' The profile id goes into the array's name fields with the configuration; a shorter id given
    ''' after a longer one comes back alone, with nothing left of the longer one.
    ''' </summary>
    <Theory>
    <InlineData("GC500_R2", "GC500 (R2.0)")>
    <InlineData("GC500_R3", "GC500 (R3.0)")>
    Public Sub ShorterProfileIdComesBackAlone(ByVal parameterSet As String, ByVal caption As String)
        Ui.Run(Sub()
                   Dim main = Ui.PickModel(parameterSet, caption)
                   F.frmModule.tbProfileId.Text = "SITE-NORTH-01"
                   Assert.True(MyFunctions.FinaliseConfiguration())
                   F.frmModule.tbProfileId.Text = "AB"
                   Assert.True(MyFunctions.FinaliseConfiguration())

                   F.frmModule.tbProfileId.Text = ""
                   Assert.True(main.InitialiseControlsFromFile())
                   Assert.Equal("AB", F.frmModule.tbProfileId.Text)
               End Sub)
    End Sub

    ''' <summary>An engine temperature typed with a comma as the decimal mark reaches the array as that decimal, in kelvin.</summary>
    <Fact>
    Public Sub SGC110_R2TemperatureTypedWithACommaIsStoredInKelvin()
        Ui.Run(Sub()
                   Ui.PickModel("SGC110_R2", "SGC110 (R2.0)")
                   F.InputSensorCalib.tbETy(1).Text = "85,4"
                   Assert.True(M_SGC110__R2.FinaliseConfiguration_SGC110_R2())
                   Assert.Equal(358, M_SGC110__R2.Parameter_array_SGC110_R2(58, 0))
               End Sub)
    End Sub

    ''' <summary>
    ''' The test-mode exit time takes its limits from columns 2 and 3 of its row; a value past them
    ''' is refused by the control.
    ''' </summary>
    <Fact>
    Public Sub TestModeTimeOutsideItsRowLimitsIsRefused()
        Ui.Run(Sub()
                   Ui.PickModel("GC1X_R1", "GC1200 (R5.0)")
                   Dim ud = F.frmTimers.udTestMode
                   Assert.Equal(CDec(M_GC1X_R1.Parameter_array_GC1X_R1(209, 2)), ud.Minimum)
                   Assert.Equal(CDec(M_GC1X_R1.Parameter_array_GC1X_R1(209, 3)), ud.Maximum)
                   Assert.True(ud.Maximum > ud.Minimum)
                   ud.Value = ud.Maximum
                   Assert.Throws(Of ArgumentOutOfRangeException)(Sub() ud.Value = ud.Maximum + 1)
                   Assert.Throws(Of ArgumentOutOfRangeException)(Sub() ud.Value = ud.Minimum - 1)
                   Assert.Equal(ud.Maximum, ud.Value)
               End Sub)
    End Sub

End Class
