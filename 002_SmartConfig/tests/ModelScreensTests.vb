''' <summary>
''' Picking a model runs its module's initializer through MyFunctions.Initialise_Controls: the
''' screens then offer that model's source list and carry that model's ranges.
''' </summary>
Public Class ModelScreensTests

    ''' <summary>
    ''' Turns each list item into its ToString text, so Assert.Equal can compare the list with a
    ''' string array item by item and in order.
    ''' </summary>
    Private Shared Function Items(ByVal combo As ComboBox) As String()
        Return combo.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub GC2X_R3FillsItsInputSourcesAndDelayRange()
        Ui.Run(Sub()
                   Ui.PickModel("GC2X_R3", "GC2599 (R3.0)")
                   ' Closed is cleared at the start of each Run body, so an empty list means
                   ' picking the model raised no modal window.
                   Assert.Empty(Ui.Closed)
                   Assert.Equal(M_GC2X__R3.DigitalInputSources_2X_R3, Items(F.DigitalInputs.cbDIASource))
                   ' NumericUpDown limits are Decimal, so the expected value is written as a
                   ' Decimal literal to compare equal.
                   Assert.Equal(180D, F.DigitalInputs.udDIADelay.Maximum)
               End Sub)
    End Sub

    <Fact>
    Public Sub SGC421_R3FillsItsInputSourcesAndThresholdRange()
        Ui.Run(Sub()
                   Ui.PickModel("SGC421_R3", "SGC421 (R3.0)")
                   Assert.Empty(Ui.Closed)
                   Assert.Equal(M_SGC421__R3.DigitalInputSources_SGC4XX_R3, Items(F.DigitalInputs.cbDIASource))
                   Assert.Equal(12D, F.frmModule.udBtsTh.Minimum)
               End Sub)
    End Sub

    <Fact>
    Public Sub EG1299_R2FillsItsOutputSourcesAndGovernorRange()
        Ui.Run(Sub()
                   Ui.PickModel("EG1299_R2", "EG1299 (R2.0)")
                   Assert.Empty(Ui.Closed)
                   Assert.Equal(M_EG1299__R2.DigitalOutputSources_EG1299_R2, Items(F.frmOutputs.cbDOASource))
                   ' Both ends of the range are checked, so the test fails if either limit is
                   ' wrong.
                   Assert.Equal(10D, F.frmGovernor.udEcoStepUpRate.Minimum)
                   Assert.Equal(300D, F.frmGovernor.udEcoStepUpRate.Maximum)
               End Sub)
    End Sub

    <Fact>
    Public Sub GC811_R1FillsItsS4CoolantTemperatureTable()
        Ui.Run(Sub()
                   Ui.PickModel("GC811_R1", "GC811 (R1.0)")
                   ' Each of the ten boxes' Text is parsed with CDbl in the current culture, and
                   ' Assert.Equal compares the values in box order.
                   Assert.Equal({0.0, 0.5, 1.0, 1.5, 2.0, 2.5, 3.0, 3.5, 4.0, 4.5}, F.InputSensorCalib.tbS4x.Select(Function(t) CDbl(t.Text)))
                   Assert.Equal({10.0, 25.0, 40.0, 55.0, 70.0, 85.0, 100.0, 115.0, 130.0, 145.0}, F.InputSensorCalib.tbS4y.Select(Function(t) CDbl(t.Text)))
               End Sub)
    End Sub

    ''' <summary>
    ''' Moving the engine temperature input from Digital Input G to the ambient sensor frees the
    ''' function it had, as the engine and shelter sensor sources do.
    ''' </summary>
    <Fact>
    Public Sub AmbientSensorSourceFreesTheDigitalInputGFunction()
        Ui.Run(Sub()
                   Ui.PickModel("GC1031_R7", "GC1031 (R7.0)")
                   ' The steps must run in this order: Digital Input G must be the source before
                   ' index 1 can be given to the input.
                   F.InputSensorCalib.cbAnalogHwtSource.SelectedItem = "Digital Input G"
                   F.InputSensorCalib.cbEngineTempDISource.SelectedIndex = 1
                   F.InputSensorCalib.cbAnalogHwtSource.SelectedItem = "Ambient Temperature Sensor"
                   Assert.Equal("Ambient Temperature Sensor", F.InputSensorCalib.cbAnalogHwtSource.SelectedItem)
                   ' Index 0 shows that switching the source to the ambient sensor reset the
                   ' digital-input choice.
                   Assert.Equal(0, F.InputSensorCalib.cbEngineTempDISource.SelectedIndex)
               End Sub)
    End Sub

End Class
