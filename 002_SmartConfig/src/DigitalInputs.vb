' Declares the controls of a Windows Forms form whose layout comes from the designer. Each input
' tab (G, H, I) has a numeric delay box, four combo boxes with labels, a name text box, a panel
' and a picture box. Alongside these are plain arrays of controls and two Boolean flags that are
' open to other code.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DigitalInputs
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields for the G input set. WithEvents lets event handlers attach to each control through
    ''' Handles clauses. Friend access lets any code in the same assembly read or replace these
    ''' controls.
    ''' </summary>
    Friend WithEvents udDI2GDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDI2GActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbDI2GAction As System.Windows.Forms.ComboBox
    Friend WithEvents cbDI2GPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents cbDI2GSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDI2GDelay As System.Windows.Forms.Label
    Friend WithEvents lbDI2GActiv As System.Windows.Forms.Label
    Friend WithEvents lbDI2GAction As System.Windows.Forms.Label
    Friend WithEvents lbDI2GPolarity As System.Windows.Forms.Label
    Friend WithEvents lbDI2GSource As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' The H input tab holds a panel with the same delay, activation, action, polarity and source
    ''' controls as the G set. It also has a name text box and a delay unit label.
    ''' </summary>
    Friend WithEvents tpDigH As System.Windows.Forms.TabPage
    Friend WithEvents pDI2H As System.Windows.Forms.Panel
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents tbDI2HName As System.Windows.Forms.TextBox
    Friend WithEvents lbDI2HName As System.Windows.Forms.Label
    Friend WithEvents lblDI2HDelayUnit As System.Windows.Forms.Label
    Friend WithEvents udDI2HDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDI2HActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbDI2HAction As System.Windows.Forms.ComboBox
    Friend WithEvents cbDI2HPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents cbDI2HSource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDI2HDelay As System.Windows.Forms.Label
    Friend WithEvents lbDI2HActiv As System.Windows.Forms.Label
    Friend WithEvents lbDI2HAction As System.Windows.Forms.Label
    Friend WithEvents lbDI2HPolarity As System.Windows.Forms.Label
    Friend WithEvents lbDI2HSource As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents tpDigI As System.Windows.Forms.TabPage
    Friend WithEvents pDI2I As System.Windows.Forms.Panel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents tbDI2IName As System.Windows.Forms.TextBox
    Friend WithEvents lbDI2IName As System.Windows.Forms.Label
    ''' <summary>
    ''' This unit label starts with lb, while the H one starts with lbl, so a search by one prefix
    ''' misses the other.
    ''' </summary>
    Friend WithEvents lbDI2IDelayUnit As System.Windows.Forms.Label
    Friend WithEvents udDI2IDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDI2IActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbDI2IAction As System.Windows.Forms.ComboBox
    Friend WithEvents cbDI2IPolarity As System.Windows.Forms.ComboBox
    Friend WithEvents cbDI2ISource As System.Windows.Forms.ComboBox
    Friend WithEvents lbDI2IDelay As System.Windows.Forms.Label
    Friend WithEvents lbDI2IActiv As System.Windows.Forms.Label
    Friend WithEvents lbDI2IAction As System.Windows.Forms.Label
    Friend WithEvents lbDI2IPolarity As System.Windows.Forms.Label
    Friend WithEvents lbDI2ISource As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label

    ''' <summary>
    ''' These arrays are declared without a size, so each stays Nothing until assigned and throws if
    ''' indexed before then.
    ''' </summary>
    Private udActDelay() As NumericUpDown
    ''' <summary>
    ''' A Boolean field starts as False until code sets it.
    ''' </summary>
    Public f_DigitalInputs_init_complete As Boolean
    ''' <summary>
    ''' These are three separate combo box arrays of the same type. Assigning one does not fill the
    ''' others.
    ''' </summary>
    Public cbDIxSource() As ComboBox
    Public cbDIxSource_new() As ComboBox
    Public cbDIxSource_old() As ComboBox
    Public tbDIxName() As TextBox
    Public f_change_in_source As Boolean
End Class
