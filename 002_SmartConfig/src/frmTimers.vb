' Declares the controls of a Windows Forms window on which each numeric setting pairs a
' NumericUpDown with a TrackBar, with labels beside them and panels that group them. It also adds
' public arrays of NumericUpDown and TrackBar, so that these controls can be handled by index
' instead of by name, and public Boolean flags.
Imports SmartConfig.clsOBROVANModule
Imports System.Drawing.Imaging
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTimers
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class attach to these controls' events, and
    ''' reassigning a field moves those handlers to the new control. ud1/tr1 and ud2/tr2 follow the
    ''' same number-and-slider pairing.
    ''' </summary>
    Friend WithEvents ud3ModuleTimers As System.Windows.Forms.NumericUpDown
    Friend WithEvents ptimer2 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tr2ModuleTimers As System.Windows.Forms.TrackBar
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ud2ModuleTimers As System.Windows.Forms.NumericUpDown
    Friend WithEvents ptimer1 As System.Windows.Forms.Panel
    Friend WithEvents uClblTimerLabel As System.Windows.Forms.Label
    Friend WithEvents tr1ModuleTimers As System.Windows.Forms.TrackBar
    Friend WithEvents uClblTimerUnit As System.Windows.Forms.Label
    Friend WithEvents ud1ModuleTimers As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblEcoAutoExitConfig As System.Windows.Forms.Label
    Friend WithEvents trEcoAutoExitConfig As System.Windows.Forms.TrackBar
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents udEcoAutoExitConfig As System.Windows.Forms.NumericUpDown
    Friend WithEvents pAudTimeOnly As System.Windows.Forms.Panel
    Friend WithEvents lblAudAlarm As System.Windows.Forms.Label
    Friend WithEvents udAudAlarm As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents trAudAlarm As System.Windows.Forms.TrackBar
    Friend WithEvents p2xCrank As System.Windows.Forms.Panel
    Friend WithEvents lblAutoStartDelay As System.Windows.Forms.Label
    Friend WithEvents trAutoStartDelay As System.Windows.Forms.TrackBar
    Friend WithEvents lblManStartDelay As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents trManStartDelay As System.Windows.Forms.TrackBar
    Friend WithEvents udAutoStartDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents udManStartDelay As System.Windows.Forms.NumericUpDown

#Region "Define Delegate and Event for Single Calculation"
    ''' <summary>
    ''' A Boolean field starts as False until code sets it, so any check on it reads False before
    ''' then.
    ''' </summary>
    Public f_frmTimers1_init_complete As Boolean
#End Region


#Region "Set Array of NumericUpdowns for display"

    ''' <summary>
    ''' These arrays are Nothing until assigned. Indexing one earlier throws NullReferenceException,
    ''' and the length of each array is fixed when it is created.
    ''' </summary>
    Public Timerud() As NumericUpDown
    Public Timertr() As TrackBar
    Public pModuleTimersUd() As NumericUpDown
    Public pModuleTimersTr() As TrackBar
#End Region


#Region "Generator 2 time change depending on Application selection"
    ''' <summary>
    ''' These two flags also start as False.
    ''' </summary>
    Public f_first_entry_genud As Boolean
    Public f_first_entry_gentr As Boolean
#End Region

End Class
