Imports System.Reflection

''' <summary>
''' Each settings screen keeps its paired controls in step, and the configuration save writes what
''' the screen shows.
''' </summary>
Public Class ScreenTests
    ''' <summary>
    ''' Gives the tests the program's default form instances, which are created and used on the UI
    ''' thread that Ui.Run supplies.
    ''' </summary>
    Private Shared ReadOnly Property F As Global.SmartConnect.My.MyProject.MyForms
        Get
            Return Global.SmartConnect.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Raises a control event the way a user action does (Scroll, KeyPress, Leave).</summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal args As EventArgs)
        ' GetMethod finds the protected On... method by name, and Invoke passes args as its only
        ' parameter. A misspelt name makes GetMethod return Nothing, so the call fails with a
        ' NullReferenceException.
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {args})
    End Sub

    <Fact>
    Public Sub GeneratorTrackBarMovesItsBoxAndIsSaved()
        Ui.Run(Sub()
                   Ui.Handover("GC1211/12")
                   Dim gen = F.frmGenerator1
                   gen.trLoadVolt.Value = 230
                   ' Setting Value alone raises ValueChanged but not Scroll. The screen's scroll
                   ' handler runs only after this call, and only then is the box expected to show
                   ' 230.
                   Raise(gen.trLoadVolt, "OnScroll", EventArgs.Empty)
                   Assert.Equal(230D, gen.udLoadVolt.Value)
                   ' No event needs raising here: setting the up-down Value raises its
                   ' ValueChanged, and the bar is expected to follow.
                   gen.udLoadVolt.Value = 210
                   Assert.Equal(210, gen.trLoadVolt.Value)
                   ' FinaliseConfiguration copies the screen into Parameter_array_1_1, whose row
                   ' 161, column 1 must then hold the box's 210.
                   MyFunctions.FinaliseConfiguration()
                   Assert.Equal(210, myDefinitions.Parameter_array_1_1(161, 1))
                   Ui.NoMessages()
               End Sub)
    End Sub

    <Fact>
    Public Sub GovernorEngineGainMovesItsTrackBarAndIsSaved()
        Ui.Run(Sub()
                   Ui.Handover("GC1211/12")
                   Dim gov = F.frmGovernor1
                   ' Setting 40 and then 41 makes sure the value really changes, so ValueChanged
                   ' fires even if the box already held 40 or 41.
                   gov.udEngPIDKp.Value = 40
                   gov.udEngPIDKp.Value = 41
                   Assert.Equal(41, gov.trEngPIDKp.Value)
                   ' Unlike the generator bar, this bar is set without raising OnScroll, so the
                   ' box must follow from the bar's ValueChanged alone.
                   gov.trEngPIDKp.Value = 60
                   Assert.Equal(60D, gov.udEngPIDKp.Value)
                   MyFunctions.FinaliseConfiguration()
                   Assert.Equal(60, myDefinitions.Parameter_array_1_1(257, 1))
                   Ui.NoMessages()
               End Sub)
    End Sub

    <Fact>
    Public Sub StoredSensorCurveFillsTheTableAndIsSaved()
        Ui.Run(Sub()
                   Ui.Handover("GC1211/12")
                   Dim isc = F.InputSensorCalib
                   ' Choosing a stored curve by name fills the table cells, so point 2 must read x
                   ' 30 and y 1.
                   isc.cbLOPSensors.SelectedItem = "Lube Oil Pressure Sensor"
                   Assert.Equal("30", isc.tbLOPx2.Text)
                   Assert.Equal("1", isc.tbLOPy2.Text)
                   MyFunctions.FinaliseConfiguration()
                   Assert.Equal(30, myDefinitions.Parameter_array_1_1(69, 1))
                   Assert.Equal(10, myDefinitions.Parameter_array_1_1(70, 1))
                   Ui.NoMessages()
               End Sub)
    End Sub

    <Fact>
    Public Sub TableCellsRefuseLettersAndRefillWhenLeftEmpty()
        Ui.Run(Sub()
                   Ui.Handover("GC1211/12")
                   Dim isc = F.InputSensorCalib
                   Dim letter As New KeyPressEventArgs("a"c)
                   Raise(isc.tbETx3, "OnKeyPress", letter)
                   ' The handler drops the letter by setting KeyChar to ChrW(0) and shows a
                   ' message, which the Ui closer closes and records in Closed.
                   Assert.Equal(ChrW(0), letter.KeyChar)
                   Assert.Equal({"Please enter numeric value"}, Ui.Closed)
                   ' Clearing Closed lets NoMessages below see only what the digit key raised.
                   Ui.Closed.Clear()
                   Dim digit As New KeyPressEventArgs("7"c)
                   Raise(isc.tbETx3, "OnKeyPress", digit)
                   Assert.Equal("7"c, digit.KeyChar)
                   Ui.NoMessages()

                   ' Leaving an emptied cell refills it with -25 and raises exactly one message.
                   isc.tbETy3.Text = ""
                   Raise(isc.tbETy3, "OnLeave", EventArgs.Empty)
                   Assert.Equal("-25", isc.tbETy3.Text)
                   Assert.Single(Ui.Closed)
               End Sub)
    End Sub

    <Fact>
    Public Sub TableSaveStoresTheCalibration()
        ' The test writes to the real LOP_calib.cfs beside the program, so its text is kept here
        ' and written back at the end.
        Dim file = IO.Path.Combine(Global.SmartConnect.My.MyProject.Application.Info.DirectoryPath, "LOP_calib.cfs")
        Dim before = IO.File.ReadAllText(file)
        Ui.Run(Sub()
                   Ui.Handover("GC1211/12")
                   Dim isc = F.InputSensorCalib
                   isc.tbLOPx1.Text = "12"
                   isc.tbLOPy10.Text = "6.5"
                   ' The Ui closer types this into the next modal input box, which names the new
                   ' curve.
                   Ui.Answer = "Test sensor"
                   Raise(isc.btLOPSave, "OnClick", EventArgs.Empty)
                   Ui.NoMessages()
                   Assert.Equal("Test sensor", isc.cbLOPSensors.SelectedItem)
                   Dim stored As New DataSet()
                   stored.ReadXml(file)
                   ' Row 0 holds the x values and row 1 the y values, each column being the point
                   ' number minus one: x1 is at (0, 0) and y10 at (1, 9).
                   Assert.Equal("12", stored.Tables("Test sensor").Rows(0)(0))
                   Assert.Equal("6.5", stored.Tables("Test sensor").Rows(1)(9))
                   ' Saving a new curve keeps the curves already stored in the file.
                   Assert.True(stored.Tables.Contains("Lube Oil Pressure Sensor"))
               End Sub)
        IO.File.WriteAllText(file, before)
    End Sub

    <Fact>
    Public Sub ClearedTenthsBoxIsRefilledWithItsValue()
        Ui.Run(Sub()
                   Dim main = Ui.Handover("GC1211/12")
                   main.tsEngine.PerformClick()
                   Dim eng = F.frmEngine1
                   eng.udDisOilTh.Value = 2.5D
                   ' Controls(1) is the up-down's text box; clearing it and then leaving the
                   ' control must refill it from Value.
                   eng.udDisOilTh.Controls(1).Text = ""
                   Raise(eng.udDisOilTh, "OnLeave", EventArgs.Empty)
                   Assert.Equal("2.5", eng.udDisOilTh.Controls(1).Text)
                   Assert.Equal(2.5D, eng.udDisOilTh.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnderVoltageTrackBarHoldsTenths()
        Ui.Run(Sub()
                   Ui.Handover("GC1211/12")
                   Dim isc = F.InputSensorCalib
                   ' The bar counts tenths: 123 shows as 12.3 in the box, and 20.5 in the box puts
                   ' the bar at 205.
                   isc.trUVThres.Value = 123
                   Raise(isc.trUVThres, "OnScroll", EventArgs.Empty)
                   Assert.Equal(12.3D, isc.udBTSUVThresh.Value)
                   isc.udBTSUVThresh.Value = 20.5D
                   Assert.Equal(205, isc.trUVThres.Value)
               End Sub)
    End Sub
End Class
