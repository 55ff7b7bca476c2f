' Designer-generated partial declaration of a Windows Forms form that holds its controls as
' fields: labels, numeric up-down boxes, a checkbox and panels for the S4 tank and voltage
' settings and the pump start/stop thresholds. It also declares paired x/y TextBox arrays, a
' NumericUpDown array, counters and a frmTankinfo reference. None of these fields is created here,
' so each one stays Nothing until other code assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for components owned by the form; it stays Nothing until it is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these fields are declared WithEvents, any procedure with a Handles clause on one of
    ''' them is attached when the field is assigned and detached when it is reassigned.
    ''' </summary>
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents udS4_SenHighVolt As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblS4_TankHeight2 As System.Windows.Forms.Label
    Friend WithEvents udS4_TankHeight2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblS4_TankLen2 As System.Windows.Forms.Label
    Friend WithEvents udS4_TankLen2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblS4_TankHeight1 As System.Windows.Forms.Label
    Friend WithEvents udS4_TankHeight1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblS4_TankLen1 As System.Windows.Forms.Label
    Friend WithEvents udS4_TankLen1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblS4_TankWidth As System.Windows.Forms.Label
    Friend WithEvents lblS4_TankTyp As System.Windows.Forms.Label
    Friend WithEvents lblS4_SenHighVolt As System.Windows.Forms.Label
    Friend WithEvents lblS4_SenLowVolt As System.Windows.Forms.Label
    Friend WithEvents udS4_TankWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents udS4_SenLowVolt As System.Windows.Forms.NumericUpDown
    Friend WithEvents chS4_TankTyp As System.Windows.Forms.CheckBox
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents lblPumpStrThresh As System.Windows.Forms.Label
    Friend WithEvents udPumpStrThresh As System.Windows.Forms.NumericUpDown
    Friend WithEvents pumpstop As System.Windows.Forms.Panel
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents lblPumpStopThresh As System.Windows.Forms.Label
    Friend WithEvents udPumpStopThresh As System.Windows.Forms.NumericUpDown
    Friend WithEvents pumpstart As System.Windows.Forms.Panel
    Friend WithEvents pLOPFUELpumpstart As System.Windows.Forms.Panel
    Friend WithEvents lblUnitLOPFUELpumpstr As System.Windows.Forms.Label
    Friend WithEvents lblLOPFUELpumpstr As System.Windows.Forms.Label
    Friend WithEvents udLOPFUELpumpstr As System.Windows.Forms.NumericUpDown
    Friend WithEvents pLOPFUELpumpstop As System.Windows.Forms.Panel
    Friend WithEvents lblLOPFUELpumpstop As System.Windows.Forms.Label
    Friend WithEvents lblUnitLOPFUELpumpstop As System.Windows.Forms.Label
    Friend WithEvents udLOPFUELpumpstop As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' The x/y arrays pair up by name, such as tbLOPx with tbLOPy; each array is Nothing until
    ''' assigned, so indexing it before then throws a NullReferenceException.
    ''' </summary>
    Friend tbLOPx As TextBox()
    Friend tbLOPy As TextBox()
    Friend tbETx As TextBox()
    Friend tbETy As TextBox()
    Friend tbShltx As TextBox()
    Friend tbShlty As TextBox()
    Friend tbFLSx As TextBox()
    Friend tbFLSy As TextBox()
    Friend tbTPx As TextBox()
    Friend tbTPy As TextBox()
    Friend tbINLx As TextBox()
    Friend tbINLy As TextBox()
    Friend tbEGx As TextBox()
    Friend tbEGy As TextBox()
    Friend tbLOPCurrx As TextBox()
    Friend tbLOPCurry As TextBox()
    Friend tbS1x As TextBox()
    Friend tbS1y As TextBox()
    Friend tbS2x As TextBox()
    Friend tbS2y As TextBox()
    Friend tbS4x As TextBox()
    Friend tbS4y As TextBox()
    Friend tbx As TextBox()
    Friend tby As TextBox()

    ''' <summary>
    ''' This array is not declared WithEvents, so Handles clauses cannot bind to its elements;
    ''' handlers for them must be attached with AddHandler.
    ''' </summary>
    Public DigitalIpDelayud() As NumericUpDown

    Public tbDixName() As TextBox

    ''' <summary>
    ''' This field starts at 0.0 until code sets it.
    ''' </summary>
    Public new_test As Double


    ''' <summary>
    ''' Cnt is a Double while Cnt1 and Cnt2 are Integers, and all three start at zero.
    ''' </summary>
    Public Cnt As Double
    Public Cnt1 As Integer
    Public Cnt2 As Integer
    ''' <summary>
    ''' This reference stays Nothing until an frmTankinfo instance is assigned to it.
    ''' </summary>
    Public fTankinfo As frmTankinfo

End Class
