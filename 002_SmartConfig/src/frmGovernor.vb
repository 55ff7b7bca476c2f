' Declares part of a Windows Forms class for the governor form: a few WithEvents label, checkbox,
' track bar and up-down fields, plus public arrays grouping NumericUpDown, TrackBar and TextBox
' references for other code to fill and index.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Windows.Forms.ListBox
Imports System.Windows.Forms.ComboBox
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color
Imports System.Object

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGovernor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because these fields are WithEvents, any handler with a Handles clause on them attaches when
    ''' the field is assigned and detaches when it is reassigned.
    ''' </summary>
    Friend WithEvents chNoLoadPIDGain As System.Windows.Forms.CheckBox
    Friend WithEvents lblNoLoadPIDGain As System.Windows.Forms.Label
    Friend WithEvents trkp As System.Windows.Forms.TrackBar
    Friend WithEvents udkp As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblkp As System.Windows.Forms.Label

    ' Global declarations
    ''' <summary>
    ''' These arrays are declared without a size and stay Nothing until assigned. Indexing one
    ''' earlier throws NullReferenceException.
    ''' </summary>
    Public EngPIDud() As NumericUpDown
    Public GenPIDud() As NumericUpDown
    Public EngPIDtr() As TrackBar
    Public GenPIDtr() As TrackBar
    Public tbRpmLoadx() As TextBox
    Public tbRpmLoady() As TextBox
    Public Ecoud() As NumericUpDown
    Public Ecotr() As TrackBar
    ''' <summary>
    ''' Nothing ties the lengths or order of paired arrays such as Govud and Govtr, so code that
    ''' indexes both with one index must fill them alike.
    ''' </summary>
    Public Govud() As NumericUpDown
    Public Govtr() As TrackBar
End Class
