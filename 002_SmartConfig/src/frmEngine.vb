' Declares the Windows Forms controls for an engine settings form: combo boxes, check boxes,
' labels, a numeric up-down and group boxes covering communication-failure handling, control sent
' to the ECU, measurements read from it, engine type and the LOP and coolant-temperature actions.
' Alongside the controls it holds public state that other code can read and set: a Boolean flag,
' two NumericUpDown arrays and a TrackBar array.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEngine
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause naming one of them follows whatever
    ''' control the field currently holds, so assigning a new control to a field moves its event
    ''' handlers onto that control.
    ''' </summary>
    Friend WithEvents cbEngNewComFailActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbEngNewComFailAct As System.Windows.Forms.ComboBox
    Friend WithEvents lblEngNewComFailActivDelay As System.Windows.Forms.Label
    Friend WithEvents lblEngNewComFailActiv As System.Windows.Forms.Label
    Friend WithEvents lblEngNewComFailAct As System.Windows.Forms.Label
    Friend WithEvents gbEngCntrlToECU As System.Windows.Forms.GroupBox
    Friend WithEvents udEngNewEngReqSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEngNewEngReqSpeed As System.Windows.Forms.Label
    Friend WithEvents chEngNewPreheat As System.Windows.Forms.CheckBox
    Friend WithEvents lblEngNewPreheat As System.Windows.Forms.Label
    Friend WithEvents chEngNewStartStop As System.Windows.Forms.CheckBox
    Friend WithEvents lblEngNewStartStop As System.Windows.Forms.Label
    Friend WithEvents chEngNewSpeed As System.Windows.Forms.CheckBox
    Friend WithEvents lblEngNewSpeed As System.Windows.Forms.Label
    Friend WithEvents gbEngMeasurefrmECU As System.Windows.Forms.GroupBox
    Friend WithEvents chEngNewBattVolt As System.Windows.Forms.CheckBox
    Friend WithEvents lblEngNewBattVolt As System.Windows.Forms.Label
    Friend WithEvents chEngNewRunHrs As System.Windows.Forms.CheckBox
    Friend WithEvents lblEngNewRunHrs As System.Windows.Forms.Label
    Friend WithEvents chEngNewEngSpeed As System.Windows.Forms.CheckBox
    Friend WithEvents lblEngNewEngSpeed As System.Windows.Forms.Label
    Friend WithEvents chEngNewCoolTemp As System.Windows.Forms.CheckBox
    Friend WithEvents lblEngNewCoolTemp As System.Windows.Forms.Label
    Friend WithEvents chEngNewLOP As System.Windows.Forms.CheckBox
    Friend WithEvents lblEngNewLOP As System.Windows.Forms.Label
    Friend WithEvents cbEngNewEngType As System.Windows.Forms.ComboBox
    Friend WithEvents lblEngNewEngType As System.Windows.Forms.Label
    Friend WithEvents cbLOPAction As System.Windows.Forms.ComboBox
    Friend WithEvents cbCoolTempAction As System.Windows.Forms.ComboBox

	''' <summary>
	''' Like every Boolean field, this starts as False, and nothing in this code ever sets it.
	''' </summary>
	Public f_frmEngine1_init_complete As Boolean
	''' <summary>
	''' These arrays are declared without a size, so they stay Nothing until an array is assigned,
	''' and indexing them before that throws NullReferenceException.
	''' </summary>
	Public Engud() As NumericUpDown
	Public EngMinud() As NumericUpDown
	Public Engtr() As TrackBar
	Public flag_LOPCheckbox_Checked As Boolean
End Class
