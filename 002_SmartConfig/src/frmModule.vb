' Declares the controls of a Windows Forms form, plus a few pieces of shared state. Each control
' is a Friend WithEvents field, so the class's Handles clauses bind to whatever instance the field
' currently holds. The two TabPages have matching scheduler controls: an enable box, a weekday
' combo, a month-day up-down, a start-time picker, and hour and minute up-downs for duration. A
' cyclic section pairs a TrackBar with a NumericUpDown for both the on value and the off value.
' Four GroupBoxes each hold a delay up-down and two combos, for activation and action.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmModule
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this field is declared WithEvents, assigning a new instance to it detaches
    ''' Handles-bound handlers from the old control and attaches them to the new one, and the same
    ''' holds for every control field here.
    ''' </summary>
    Friend WithEvents mtOwnerPhInt As System.Windows.Forms.MaskedTextBox
    Friend WithEvents udSchedDurationMins1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSchedDuration1Hr As System.Windows.Forms.Label
    Friend WithEvents dtpSchedulerStartTime1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbSchedulerWeekDay1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSchdDailyNote1 As System.Windows.Forms.Label
    Friend WithEvents udSchedulerMonthDay1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents udMBSlave As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' This form has two separate ToolTip components, here and in ttModule1; each one keeps its own
    ''' per-control text and timing, so a control's tip depends on which component it was registered
    ''' with.
    ''' </summary>
    Friend WithEvents ttModule As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpEvent1 As System.Windows.Forms.TabPage
    Friend WithEvents tpEvent2 As System.Windows.Forms.TabPage
    Friend WithEvents cbSchedEnable2 As System.Windows.Forms.CheckBox
    Friend WithEvents udSchedDurationMins2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblSchedDuration2Hr As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblSchedulerStartTime2Unit As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents udSchedDurationHrs2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblSchdDailyNote2 As System.Windows.Forms.Label
    Friend WithEvents lblSchedulerStartTime2 As System.Windows.Forms.Label
    Friend WithEvents cbSchedulerWeekDay2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSchedDuration2 As System.Windows.Forms.Label
    Friend WithEvents dtpSchedulerStartTime2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbShedOccur2 As System.Windows.Forms.ComboBox
    Friend WithEvents chSchdLoadEn2 As System.Windows.Forms.CheckBox
    Friend WithEvents udSchedulerMonthDay2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents lblSchedDuration2Min As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbCyclicModeStart As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The on and off values each have a TrackBar and a NumericUpDown; a TrackBar only takes
    ''' integer positions between its Minimum and Maximum, while an up-down can allow decimals, so
    ''' the two controls' ranges and steps are set on each separately.
    ''' </summary>
    Friend WithEvents trCyclicDGModeOff As System.Windows.Forms.TrackBar
    Friend WithEvents trCyclicDGModeOn As System.Windows.Forms.TrackBar
    Friend WithEvents udCyclicDGModeOff As System.Windows.Forms.NumericUpDown
    Friend WithEvents udCyclicDGModeOn As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbCyclicDGMode As System.Windows.Forms.CheckBox
    Friend WithEvents lblCyclicDGModeOff As System.Windows.Forms.Label
    Friend WithEvents lblCyclicDGModeOn As System.Windows.Forms.Label
    Friend WithEvents lblCyclicStart As System.Windows.Forms.Label
    Friend WithEvents lblCyclicDGMode As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCyclicDGModeOffUnit As System.Windows.Forms.Label
    Friend WithEvents lblCyclicDGModeOnUnit As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tpBTS As System.Windows.Forms.TabPage
    Friend WithEvents pBTS As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents tpECUProtect As System.Windows.Forms.GroupBox
    Friend WithEvents udProDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbProActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbProAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblProDelay As System.Windows.Forms.Label
    Friend WithEvents lblProActiv As System.Windows.Forms.Label
    Friend WithEvents lblProAction As System.Windows.Forms.Label
    Friend WithEvents tpECURed As System.Windows.Forms.GroupBox
    Friend WithEvents udRedDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbRedActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbRedAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblRedDelay As System.Windows.Forms.Label
    Friend WithEvents lblRedActiv As System.Windows.Forms.Label
    Friend WithEvents lblRedAction As System.Windows.Forms.Label
    Friend WithEvents tpECUMalfunction As System.Windows.Forms.GroupBox
    Friend WithEvents udMalfunDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbMalfunActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbMalfunAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblMalfunDelay As System.Windows.Forms.Label
    Friend WithEvents lblMalfunActiv As System.Windows.Forms.Label
    Friend WithEvents lblMalfunAction As System.Windows.Forms.Label
    Friend WithEvents chCANJ1939 As System.Windows.Forms.CheckBox
    Friend WithEvents lblCANJ1939 As System.Windows.Forms.Label
    Friend WithEvents tpECUAmber As System.Windows.Forms.GroupBox
    Friend WithEvents udAmberDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbAmberActiv As System.Windows.Forms.ComboBox
    Friend WithEvents cbAmberAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblAmberDelay As System.Windows.Forms.Label
    Friend WithEvents lblAmberActiv As System.Windows.Forms.Label
    Friend WithEvents lblAmberAction As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ttModule1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Public Booleans start as False until code sets them, so any reader sees False before
    ''' initialisation has assigned this flag.
    ''' </summary>
    Public f_frmModule1_init_complete As Boolean
    ''' <summary>
    ''' This array is only declared, so it is Nothing until an array is assigned; indexing it or
    ''' reading Length before then throws NullReferenceException.
    ''' </summary>
    Private udVal() As NumericUpDown
    ''' <summary>
    ''' Like udVal, this array is Nothing until assigned, and its length is whatever the assigned
    ''' array has, not tied to the number of TrackBar fields declared above.
    ''' </summary>
    Private trval() As TrackBar
    ''' <summary>
    ''' Starts False; being Public, other forms can read or reset it along with f_first_entry_Modtr.
    ''' </summary>
    Public f_first_entry_Modud As Boolean
    Public f_first_entry_Modtr As Boolean
    ''' <summary>
    ''' The dictionary is Nothing until created; with the default comparer, its String keys match
    ''' case-sensitively and adding a duplicate key throws ArgumentException.
    ''' </summary>
    Private tabPageDictionary As Dictionary(Of String, TabPage)
    ''' <summary>
    ''' Both CAN flags are Public Booleans starting as False, and they are independent fields, so
    ''' nothing here keeps them from both being True at once.
    ''' </summary>
    Public flagCanAsUsed As Boolean
    Public flagCanAsRemoved As Boolean

End Class
