' Declares the controls of an engine settings form in a designer-generated partial class, along
' with a few public fields for other code to use. Several settings share a suffix across three
' controls: a TrackBar, a NumericUpDown and a Label. CheckBoxes and ComboBoxes cover on/off and
' choice settings. Every control is declared WithEvents, so methods elsewhere in the partial class
' can handle their events with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEngine1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The EGR entries are Labels only, and this class declares no input controls paired with them.
    ''' </summary>
    Friend WithEvents lbEGRTrHigh As System.Windows.Forms.Label
    Friend WithEvents lbEGRTrLow As System.Windows.Forms.Label
    Friend WithEvents lbEGRTrLimit As System.Windows.Forms.Label
    Friend WithEvents lbEGRTempEn As System.Windows.Forms.Label
    Friend WithEvents lbEGRRPMstate As System.Windows.Forms.Label
    Friend WithEvents lbEGRRPMhigh As System.Windows.Forms.Label
    Friend WithEvents lbEGRRPMlow As System.Windows.Forms.Label
    Friend WithEvents lbEGRinitState As System.Windows.Forms.Label
    Friend WithEvents lbEGRinitTime As System.Windows.Forms.Label
    Friend WithEvents lbEGR As System.Windows.Forms.Label
    Friend WithEvents cbBattCharg As System.Windows.Forms.CheckBox
    Friend WithEvents lblBattCharge As System.Windows.Forms.Label
    ''' <summary>
    ''' Being a Panel, it lets its child controls be moved, shown or enabled together.
    ''' </summary>
    Friend WithEvents pUnderOverSpeed As System.Windows.Forms.Panel
    Friend WithEvents cbUnderSpdAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblUnderSpdAction As System.Windows.Forms.Label
    Friend WithEvents cbOverSpdAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblOverSpdAction As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' This setting uses the tr/ud/lb triplet: the TrackBar and the NumericUpDown each hold a
    ''' numeric value for the same setting, and the Label names it.
    ''' </summary>
    Friend WithEvents trOSShutDelay As System.Windows.Forms.TrackBar
    Friend WithEvents udOSShutDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbOSShutDelay As System.Windows.Forms.Label
    Friend WithEvents trOSShutTh As System.Windows.Forms.TrackBar
    Friend WithEvents udOSShutTh As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbOSShutTh As System.Windows.Forms.Label
    Friend WithEvents trUSShutDelay As System.Windows.Forms.TrackBar
    Friend WithEvents udUSShutDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbUSShutDelay As System.Windows.Forms.Label
    Friend WithEvents chUSShut As System.Windows.Forms.CheckBox
    Friend WithEvents trUSShutTh As System.Windows.Forms.TrackBar
    Friend WithEvents udUSShutTh As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbUSShutTh As System.Windows.Forms.Label
    Friend WithEvents lbUSShut As System.Windows.Forms.Label
    Friend WithEvents trChrgAltVoltThresh As System.Windows.Forms.TrackBar
    Friend WithEvents udChrgAltVoltThresh As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblChrgAltVoltThresh As System.Windows.Forms.Label
    Friend WithEvents cbChrgAltVolten As System.Windows.Forms.CheckBox
    Friend WithEvents lblChrgAltVolten As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chPosHeaten As System.Windows.Forms.CheckBox
    Friend WithEvents lblPostHeatEn As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents trPosHeatTimer As System.Windows.Forms.TrackBar
    Friend WithEvents udPosHeatTimer As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPostHeatTimer As System.Windows.Forms.Label
    Friend WithEvents trHealthySpdThresh As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' A single ToolTip component can serve any number of controls, each given its text through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents ttEngine As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' This TrackBar is prefixed tb, not tr like the others, so a search for tr-named controls will
    ''' miss it.
    ''' </summary>
    Friend WithEvents tbOvrSpdLmit2 As System.Windows.Forms.TrackBar
    Friend WithEvents udHealthySpdThresh As System.Windows.Forms.NumericUpDown
    Friend WithEvents udOvrSpdLmit2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHealthySpdThresh As System.Windows.Forms.Label
    Friend WithEvents lblOvrSpdLmit2 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label

    ''' <summary>
    ''' This field starts as False when the form is created, and because it is Public, any code
    ''' holding the form instance can read or set it.
    ''' </summary>
    Public f_frmEngine1_init_complete As Boolean
    ''' <summary>
    ''' Engud and EngMinud share one As clause, so both are NumericUpDown arrays, while Engtr is a
    ''' TrackBar array. None of the three is sized here, so each stays Nothing until an array is
    ''' assigned.
    ''' </summary>
    Public Engud(), EngMinud() As NumericUpDown, Engtr() As TrackBar
End Class
