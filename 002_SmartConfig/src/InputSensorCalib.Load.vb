' Prepares the calibration screen the first time it loads. An OnLoad override lets the base Load
' event through only once, so the handler below never repeats its setup on a later load. The
' handler groups the numbered textboxes into arrays by series and resets tbx and tby to empty
' arrays. It also groups the delay controls and the name boxes, then adds ten columns to
' sensor_table_template.
Option Explicit On
Imports SharedClasses
Imports System.IO.Ports

Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ' mono raises Load again each time this screen gets a new handle (every placing in lbMain);
    ' .NET raises it once, so later placings skip it.
    Private f_load_raised As Boolean
    ''' <summary>
    ''' After the first call, MyBase.OnLoad is skipped, so Handles MyBase.Load handlers run at most
    ''' once per instance; without this the template columns would be added again.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If f_load_raised Then Exit Sub
        f_load_raised = True
        MyBase.OnLoad(e)
    End Sub

    Private Sub InputSensorCalibput_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Each array keeps one series in control order, so index i holds box i+1; for example,
        ' tbLOPx(3) is tbLOPx4.
        tbLOPx = {tbLOPx1, tbLOPx2, tbLOPx3, tbLOPx4, tbLOPx5, tbLOPx6, tbLOPx7, tbLOPx8, tbLOPx9, tbLOPx10}
        tbLOPy = {tbLOPy1, tbLOPy2, tbLOPy3, tbLOPy4, tbLOPy5, tbLOPy6, tbLOPy7, tbLOPy8, tbLOPy9, tbLOPy10}
        tbETx = {tbETx1, tbETx2, tbETx3, tbETx4, tbETx5, tbETx6, tbETx7, tbETx8, tbETx9, tbETx10}
        tbETy = {tbETy1, tbETy2, tbETy3, tbETy4, tbETy5, tbETy6, tbETy7, tbETy8, tbETy9, tbETy10}
        tbShltx = {tbShltx1, tbShltx2, tbShltx3, tbShltx4, tbShltx5, tbShltx6, tbShltx7, tbShltx8, tbShltx9, tbShltx10}
        tbShlty = {tbShlty1, tbShlty2, tbShlty3, tbShlty4, tbShlty5, tbShlty6, tbShlty7, tbShlty8, tbShlty9, tbShlty10}
        tbFLSx = {tbFLSx1, tbFLSx2, tbFLSx3, tbFLSx4, tbFLSx5, tbFLSx6, tbFLSx7, tbFLSx8, tbFLSx9, tbFLSx10}
        tbFLSy = {tbFLSy1, tbFLSy2, tbFLSy3, tbFLSy4, tbFLSy5, tbFLSy6, tbFLSy7, tbFLSy8, tbFLSy9, tbFLSy10}
        tbLOPCurrx = {tbLOPCurrx1, tbLOPCurrx2, tbLOPCurrx3, tbLOPCurrx4, tbLOPCurrx5, tbLOPCurrx6, tbLOPCurrx7, tbLOPCurrx8, tbLOPCurrx9, tbLOPCurrx10}
        tbLOPCurry = {tbLOPCurry1, tbLOPCurry2, tbLOPCurry3, tbLOPCurry4, tbLOPCurry5, tbLOPCurry6, tbLOPCurry7, tbLOPCurry8, tbLOPCurry9, tbLOPCurry10}
        tbS1x = {tbS1x1, tbS1x2, tbS1x3, tbS1x4, tbS1x5, tbS1x6, tbS1x7, tbS1x8, tbS1x9, tbS1x10}
        tbS1y = {tbS1y1, tbS1y2, tbS1y3, tbS1y4, tbS1y5, tbS1y6, tbS1y7, tbS1y8, tbS1y9, tbS1y10}
        tbS2x = {tbS2x1, tbS2x2, tbS2x3, tbS2x4, tbS2x5, tbS2x6, tbS2x7, tbS2x8, tbS2x9, tbS2x10}
        tbS2y = {tbS2y1, tbS2y2, tbS2y3, tbS2y4, tbS2y5, tbS2y6, tbS2y7, tbS2y8, tbS2y9, tbS2y10}
        tbS4x = {tbS4x1, tbS4x2, tbS4x3, tbS4x4, tbS4x5, tbS4x6, tbS4x7, tbS4x8, tbS4x9, tbS4x10}
        tbS4y = {tbS4y1, tbS4y2, tbS4y3, tbS4y4, tbS4y5, tbS4y6, tbS4y7, tbS4y8, tbS4y9, tbS4y10}

        ' These become zero-length arrays rather than Nothing, so their Length reads 0.
        tbx = {}
        tby = {}
        'Fill table preparation
        DigitalIpDelayud = {udLOPResistiveDIDelay, udEngineTempDIDelay, udDIHDelay, udDIMDelay, udDINDelay, udDIODelay, udS4DigitalInputDelay}
        tbDixName = {tbDIFName, tbEngTempDIName, tbDIHName, tbDINName, tbDIMName, tbS1AuxName, tbS2AuxName, tbDIOName, tbS4DigitalInputName}

        ' Each name is lowercased before it is added, so the ten columns run from "value 1" to
        ' "value 10".
        sensor_table_template.Columns.Add("Value 1".ToLower)
        sensor_table_template.Columns.Add("Value 2".ToLower)
        sensor_table_template.Columns.Add("Value 3".ToLower)
        sensor_table_template.Columns.Add("Value 4".ToLower)
        sensor_table_template.Columns.Add("Value 5".ToLower)
        sensor_table_template.Columns.Add("Value 6".ToLower)
        sensor_table_template.Columns.Add("Value 7".ToLower)
        sensor_table_template.Columns.Add("Value 8".ToLower)
        sensor_table_template.Columns.Add("Value 9".ToLower)
        sensor_table_template.Columns.Add("Value 10".ToLower)
    End Sub


End Class
