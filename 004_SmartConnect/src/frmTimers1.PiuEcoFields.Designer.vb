Partial Class frmTimers1
    Inherits System.Windows.Forms.Form

    Friend WithEvents trMonOn As System.Windows.Forms.TrackBar
    Friend WithEvents udGenTrans As System.Windows.Forms.NumericUpDown
    Friend WithEvents udMainsTrans As System.Windows.Forms.NumericUpDown
    Friend WithEvents udMonOn As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbGenTrans As System.Windows.Forms.Label
    Friend WithEvents lbMainsTrans As System.Windows.Forms.Label
    Friend WithEvents c As System.Windows.Forms.Label
    Friend WithEvents lbMonitoring As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents tpPIUTimers As System.Windows.Forms.TabPage
    Friend WithEvents pPIU As System.Windows.Forms.Panel
    Friend WithEvents lblAviatnStartUnit As System.Windows.Forms.Label
    Friend WithEvents trAviatnStart As System.Windows.Forms.TrackBar
    Friend WithEvents udAviatnStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAviatnStart As System.Windows.Forms.Label
    Friend WithEvents lblAviatnStopUnit As System.Windows.Forms.Label
    Friend WithEvents trAviatnStop As System.Windows.Forms.TrackBar
    Friend WithEvents udAviatnStop As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAviatnStop As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBTSlowTimerUnit As System.Windows.Forms.Label
    Friend WithEvents trBTSlowTimer As System.Windows.Forms.TrackBar
    Friend WithEvents udBTSlowTimer As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBTSlowTimer As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblSheltTempTimerUnit As System.Windows.Forms.Label
    Friend WithEvents trSheltTempTimer As System.Windows.Forms.TrackBar
    Friend WithEvents udSheltTempTimer As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSheltTempTimer As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents trAudAlarm As System.Windows.Forms.TrackBar
    Friend WithEvents udAudAlarm As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAudAlarm As System.Windows.Forms.Label
    Friend WithEvents tpEcoGenTimers As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents trEcoChangeOver As System.Windows.Forms.TrackBar
    Friend WithEvents udEcoChangeOver As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEcoChangeOver As System.Windows.Forms.Label
    Friend WithEvents trEcoPowerSave As System.Windows.Forms.TrackBar
    Friend WithEvents udEcoPowerSave As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEcoPowerSave As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents trEcoStopFail As System.Windows.Forms.TrackBar
    Friend WithEvents udEcoStopFail As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEcoStopFail As System.Windows.Forms.Label
    Friend WithEvents trEcoStopHold As System.Windows.Forms.TrackBar

End Class
