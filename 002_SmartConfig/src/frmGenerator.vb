' Declares the designer-built controls of a Windows Forms settings form: combo boxes for choosing
' actions, track bar and numeric up-down pairs for delays, thresholds and current levels, and the
' labels beside them. Every control field is WithEvents, so handlers elsewhere in this partial
' class can attach through Handles clauses. Two public arrays can gather up-downs and track bars
' side by side, and a public flag can mark when setup has finished.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGenerator
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend gives code anywhere in the assembly access to the control, and WithEvents lets
    ''' methods bind its events with Handles clauses.
    ''' </summary>
    Friend WithEvents cbOLAction1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each track bar here is declared beside a numeric up-down with the same name suffix, forming
    ''' a slider and box pair for one setting.
    ''' </summary>
    Friend WithEvents trOLDelay1 As System.Windows.Forms.TrackBar
    Friend WithEvents udOLDelay1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblOLAction1 As System.Windows.Forms.Label
    Friend WithEvents lbOLDelay1 As System.Windows.Forms.Label
    Friend WithEvents trLoadMonTh1 As System.Windows.Forms.TrackBar
    Friend WithEvents udLoadMonTh1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbLoadMonTh1 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lblLoadUnbalTh11 As System.Windows.Forms.Label
    Friend WithEvents udFullLoadCurr As System.Windows.Forms.NumericUpDown
    Friend WithEvents trFullLoadCurr As System.Windows.Forms.TrackBar
    Friend WithEvents lblFullLoadCurr As System.Windows.Forms.Label
    Friend WithEvents lblFullLoadCurrUnit As System.Windows.Forms.Label
    Friend WithEvents trDGIdleRunDelay As System.Windows.Forms.TrackBar
    Friend WithEvents udDGIdleRunDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDGIdleRun As System.Windows.Forms.Label
    Friend WithEvents lblDGIdleRunDelay As System.Windows.Forms.Label
    Friend WithEvents trDGIdleRunThresh As System.Windows.Forms.TrackBar
    Friend WithEvents udDGIdleRunThresh As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDGIdleRunThresh As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents trUnbalLoadActThresh As System.Windows.Forms.TrackBar
    Friend WithEvents udUnbalLoadActThresh As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblUnbalLoadActThresh As System.Windows.Forms.Label
    Friend WithEvents cbDGIdleRunAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblDGIdleRunAction As System.Windows.Forms.Label
    Friend WithEvents cbDGIdleRun As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents trGrossOverLoadUpDn As System.Windows.Forms.TrackBar
    Friend WithEvents udGrossOverLoadUpDn As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblGrossOverLoad As System.Windows.Forms.Label
    ''' <summary>
    ''' The panel can host the gross over-current controls declared after it.
    ''' </summary>
    Friend WithEvents GrossOverCurrentPanel As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents trGrossOverCurrent As System.Windows.Forms.TrackBar
    Friend WithEvents udGrossOverCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblGrossOverCurrent As System.Windows.Forms.Label

    ''' <summary>
    ''' As a VB Boolean field it starts False until code sets it.
    ''' </summary>
    Public f_frmGenerator1_init_complete As Boolean
    ''' <summary>
    ''' Declared without a size, so it is Nothing until an array is assigned, and indexing it before
    ''' then throws a NullReferenceException.
    ''' </summary>
    Public Genud() As NumericUpDown
    ''' <summary>
    ''' Likewise Nothing until assigned.
    ''' </summary>
    Public Gentr() As TrackBar
#Region "Variables"
    ''' <summary>
    ''' The frequency track bars are ten times finer than their boxes (the designer ranges, e.g.
    ''' 10..59 Hz and 100..590); the models whose track bars step in whole hertz set 1.
    ''' </summary>
    Public generatorFrequencyScale As Integer = 10
#End Region

End Class
