' Declares the designer half of a Windows Forms form that holds timer-setting controls: numeric
' up-downs paired with trackbars, their labels, and a tooltip. It also keeps public flags and
' arrays that other form code can read.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTimers1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles stay attached when these control fields are
    ''' reassigned.
    ''' </summary>
    Friend WithEvents udEcoStopHold As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEcoStopHold As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents udEcoDeepSleep As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents trEcoDeepSleep As System.Windows.Forms.TrackBar
    Friend WithEvents lblEcoDeepSleep As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents trEcoMonOn As System.Windows.Forms.TrackBar
    Friend WithEvents udEcoMonOn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblTestMode As System.Windows.Forms.Label
    Friend WithEvents lblTestModeUnit As System.Windows.Forms.Label
    Friend WithEvents trTestMode As System.Windows.Forms.TrackBar
    Friend WithEvents udTestMode As System.Windows.Forms.NumericUpDown
    Friend WithEvents ttTimer As System.Windows.Forms.ToolTip
    Friend WithEvents trWarmupDelay As System.Windows.Forms.TrackBar
    Friend WithEvents udWarmupDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbWarmup As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts False, so other code can see that initialisation has not yet finished.
    ''' </summary>
    Public f_frmTimers1_init_complete As Boolean = False
    ''' <summary>
    ''' These arrays have no size here, so they are Nothing until something assigns them.
    ''' </summary>
    Public Timerud() As NumericUpDown
    Public Timertr() As TrackBar
    ''' <summary>
    ''' Both flags start True.
    ''' </summary>
    Public f_first_entry_genud As Boolean = True
    Public f_first_entry_gentr As Boolean = True

    ''' <summary>
    ''' InitializeComponent must run first, or every control field stays Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
