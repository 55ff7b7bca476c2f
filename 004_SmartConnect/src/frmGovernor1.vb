' Declares the designer-generated partial class for a governor settings form, listing its controls
' as Friend WithEvents fields. Most settings appear as a TrackBar, a NumericUpDown and a Label
' with a matching name stem, such as trGenPIDKp, udGenPIDKp and lbGenPIDKp. Two panels, a combo
' box and paired text boxes for x and y load values complete the set. Public arrays at the end
' have the same control types, so code can reach these controls by index.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGovernor1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Despite its cb prefix, cbEcoIdle is a NumericUpDown, not a ComboBox or CheckBox, so its
    ''' value is numeric.
    ''' </summary>
    Friend WithEvents cbEcoIdle As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEcoIdle As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The x and y text boxes are declared as a pair, matching the tbRpmLoadx and tbRpmLoady arrays
    ''' below.
    ''' </summary>
    Friend WithEvents tbRpmLoadx11 As System.Windows.Forms.TextBox
    Friend WithEvents tbRpmLoady11 As System.Windows.Forms.TextBox
    Friend WithEvents cbSetSpeedSel As System.Windows.Forms.ComboBox
    Friend WithEvents lbSetSpeedSel As System.Windows.Forms.Label
    Friend WithEvents lblEcoSetSpeedUnit As System.Windows.Forms.Label
    Friend WithEvents trEcoSetSpeed As System.Windows.Forms.TrackBar
    Friend WithEvents udEcoSetSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEcoSetSpeed As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pGenPIDEco As System.Windows.Forms.Panel
    Friend WithEvents trGenUnloadFact As System.Windows.Forms.TrackBar
    Friend WithEvents lbGenPIDKp As System.Windows.Forms.Label
    Friend WithEvents udGenUnloadFact As System.Windows.Forms.NumericUpDown
    Friend WithEvents udGenPIDKp As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbGenUnloadFact As System.Windows.Forms.Label
    Friend WithEvents trGenPIDKp As System.Windows.Forms.TrackBar
    Friend WithEvents trGenLoadFact As System.Windows.Forms.TrackBar
    Friend WithEvents lbGenPIDKd As System.Windows.Forms.Label
    Friend WithEvents udGenLoadFact As System.Windows.Forms.NumericUpDown
    Friend WithEvents udGenPIDKd As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbGenLoadFact As System.Windows.Forms.Label
    Friend WithEvents trGenPIDKd As System.Windows.Forms.TrackBar
    Friend WithEvents trGenGSTrigger As System.Windows.Forms.TrackBar
    Friend WithEvents lbGenPIDKi As System.Windows.Forms.Label
    Friend WithEvents udGenGSTrigger As System.Windows.Forms.NumericUpDown
    Friend WithEvents udGenPIDKi As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbGenGSTrigger As System.Windows.Forms.Label
    Friend WithEvents trGenPIDKi As System.Windows.Forms.TrackBar
    Friend WithEvents trGenDither As System.Windows.Forms.TrackBar
    Friend WithEvents lbGenDither As System.Windows.Forms.Label
    Friend WithEvents udGenDither As System.Windows.Forms.NumericUpDown
    Friend WithEvents pGovGenGCUtility As System.Windows.Forms.Panel

    ''' <summary>
    ''' These arrays are declared without a size, so they stay Nothing until assigned, and indexing
    ''' one before then throws a NullReferenceException.
    ''' </summary>
    Public EngPIDud() As NumericUpDown
    Public GenPIDud() As NumericUpDown
    Public EngPIDtr() As TrackBar
    Public GenPIDtr() As TrackBar
    Public tbRpmLoadx() As TextBox
    Public tbRpmLoady() As TextBox
    Public Ecoud() As NumericUpDown
    Public Ecotr() As TrackBar

End Class
