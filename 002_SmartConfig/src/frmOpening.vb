' Declares the designer half of a Windows Forms form, which is a set of menu items plus a few
' public fields for file-open state, a splash-screen thread and progress text. The menu items are
' WithEvents fields, so methods in any part of this partial class can attach to their events with
' Handles clauses.
#Region "Imports"
Imports System.Threading
Imports ATS
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOpening
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes assigning a new item move any Handles-bound handlers to it, and Friend lets
    ''' other code in the assembly reach each item directly.
    ''' </summary>
    Friend WithEvents GC410ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC420ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC421ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC421R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC421R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC420R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC420R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC410R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC120R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2111R400ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC110ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC110R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC110R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC121ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC121R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC121R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1031R70ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC110R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC120R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC121R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC410R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC420R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC421R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC410R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2111R60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2112R60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Declarations"
    ''' <summary>
    ''' With no As clause this field is typed Object, so it accepts any value and gets no
    ''' compile-time type check. It starts as Nothing.
    ''' </summary>
    Public f_open_file
    ''' <summary>
    ''' Starts as False until some code sets it.
    ''' </summary>
    Public f_first_open As Boolean
    ''' <summary>
    ''' Private, so only this class, across all its partial parts, can start or join the thread kept
    ''' here.
    ''' </summary>
    Private thSplash As Threading.Thread
    ''' <summary>
    ''' Like f_open_file, this field is typed Object and starts as Nothing.
    ''' </summary>
    Public flagCloseSpashScreen

    ''' <summary>
    ''' Both strings start as Nothing, not an empty string, so code reading them before assignment
    ''' must allow for that.
    ''' </summary>
    Public percentUpdateText As String
    Public value As String

#End Region

End Class
