<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGenerator1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbCTLoc As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a CheckBox despite the cb prefix.
    ''' </summary>
    Friend WithEvents cbAltPhRevDetection As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A single ToolTip can serve every control on the form, with the text for each control set
    ''' through SetToolTip.
    ''' </summary>
    Friend WithEvents ttGenerator As System.Windows.Forms.ToolTip
    Friend WithEvents chAltVoltLostShtEn As System.Windows.Forms.CheckBox
    Friend WithEvents lblAltVoltLostShtEn As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a CheckBox despite the cb prefix.
    ''' </summary>
    Friend WithEvents cbLMAutoLoadTfr As System.Windows.Forms.CheckBox
    Friend WithEvents lblLMAutoLoadTfr As System.Windows.Forms.Label

    ''' <summary>
    ''' Declared without a size, so this array is Nothing until something assigns it, and indexing
    ''' it before then throws NullReferenceException. It holds references to the controls, so
    ''' setting Value through an element changes the control on the form.
    ''' </summary>
    Public Genud() As NumericUpDown ' Numeric up down scroll controls
    ''' <summary>
    ''' Also Nothing until assigned. A TrackBar Value is an Integer, while a NumericUpDown Value is
    ''' a Decimal, so copying between the two arrays needs a conversion. TrackBar.Value throws
    ''' ArgumentOutOfRangeException for any value outside Minimum..Maximum.
    ''' </summary>
    Public Gentr() As TrackBar      ' Track bar scroll controls
    ''' <summary>
    ''' A Boolean field starts as False, so it reads False until code sets it, including while the
    ''' controls are first being given their values.
    ''' </summary>
    Public f_frmGenerator1_init_complete As Boolean     'Form load complete indication flag
End Class
