Partial Class frmTimers1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimers1))
        Me.tcTimer = New System.Windows.Forms.TabControl()
        Me.tpTimerCrank = New System.Windows.Forms.TabPage()
        Me.pCranking = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.trCrankRest = New System.Windows.Forms.TrackBar()
        Me.trCrankTime = New System.Windows.Forms.TrackBar()
        Me.udCrankRest = New System.Windows.Forms.NumericUpDown()
        Me.udCrankTime = New System.Windows.Forms.NumericUpDown()
        Me.lbCrankRest = New System.Windows.Forms.Label()
        Me.lbCrankTime = New System.Windows.Forms.Label()
        Me.lbCranking = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tpPIUTimers = New System.Windows.Forms.TabPage()
        Me.pPIU = New System.Windows.Forms.Panel()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.lblAviatnStartUnit = New System.Windows.Forms.Label()
        Me.trAviatnStart = New System.Windows.Forms.TrackBar()
        Me.udAviatnStart = New System.Windows.Forms.NumericUpDown()
        Me.lblAviatnStart = New System.Windows.Forms.Label()
        Me.lblAviatnStopUnit = New System.Windows.Forms.Label()
        Me.trAviatnStop = New System.Windows.Forms.TrackBar()
        Me.udAviatnStop = New System.Windows.Forms.NumericUpDown()
        Me.lblAviatnStop = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lblSheltTempTimerUnit = New System.Windows.Forms.Label()
        Me.lblBTSlowTimerUnit = New System.Windows.Forms.Label()
        Me.trSheltTempTimer = New System.Windows.Forms.TrackBar()
        Me.trBTSlowTimer = New System.Windows.Forms.TrackBar()
        Me.udSheltTempTimer = New System.Windows.Forms.NumericUpDown()
        Me.udBTSlowTimer = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblSheltTempTimer = New System.Windows.Forms.Label()
        Me.lblBTSlowTimer = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tpEcoGenTimers = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.trEcoMonOn = New System.Windows.Forms.TrackBar()
        Me.udEcoMonOn = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.trEcoChangeOver = New System.Windows.Forms.TrackBar()
        Me.udEcoChangeOver = New System.Windows.Forms.NumericUpDown()
        Me.lblEcoChangeOver = New System.Windows.Forms.Label()
        Me.trEcoPowerSave = New System.Windows.Forms.TrackBar()
        Me.udEcoPowerSave = New System.Windows.Forms.NumericUpDown()
        Me.lblEcoPowerSave = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.trEcoStopFail = New System.Windows.Forms.TrackBar()
        Me.udEcoStopFail = New System.Windows.Forms.NumericUpDown()
        Me.lblEcoStopFail = New System.Windows.Forms.Label()
        Me.trEcoStopHold = New System.Windows.Forms.TrackBar()
        Me.udEcoStopHold = New System.Windows.Forms.NumericUpDown()
        Me.lblEcoStopHold = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.udEcoDeepSleep = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.trEcoDeepSleep = New System.Windows.Forms.TrackBar()
        Me.lblEcoDeepSleep = New System.Windows.Forms.Label()
        Me.tpTimerGen = New System.Windows.Forms.TabPage()
        Me.pMonitoring = New System.Windows.Forms.Panel()
        Me.lbMainsTrans = New System.Windows.Forms.Label()
        Me.lblTestMode = New System.Windows.Forms.Label()
        Me.lblTestModeUnit = New System.Windows.Forms.Label()
        Me.lblAudAlarm = New System.Windows.Forms.Label()
        Me.trTestMode = New System.Windows.Forms.TrackBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.udTestMode = New System.Windows.Forms.NumericUpDown()
        Me.trAudAlarm = New System.Windows.Forms.TrackBar()
        Me.udAudAlarm = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.trPageDisplay = New System.Windows.Forms.TrackBar()
        Me.udPageDisplay = New System.Windows.Forms.NumericUpDown()
        Me.trPowerSave = New System.Windows.Forms.TrackBar()
        Me.udPowerSave = New System.Windows.Forms.NumericUpDown()
        Me.lbPowerSave = New System.Windows.Forms.Label()
        Me.trTransTime = New System.Windows.Forms.TrackBar()
        Me.udTransTime = New System.Windows.Forms.NumericUpDown()
        Me.lbTransTime = New System.Windows.Forms.Label()
        Me.trFailStop = New System.Windows.Forms.TrackBar()
        Me.udFailStop = New System.Windows.Forms.NumericUpDown()
        Me.lbFailStop = New System.Windows.Forms.Label()
        Me.trStopSol = New System.Windows.Forms.TrackBar()
        Me.udStopSol = New System.Windows.Forms.NumericUpDown()
        Me.lbStopSol = New System.Windows.Forms.Label()
        Me.trCoolTime = New System.Windows.Forms.TrackBar()
        Me.udCoolTime = New System.Windows.Forms.NumericUpDown()
        Me.lbCoolTime = New System.Windows.Forms.Label()
        Me.trReturnDelay = New System.Windows.Forms.TrackBar()
        Me.udReturnDelay = New System.Windows.Forms.NumericUpDown()
        Me.lbReturnDelay = New System.Windows.Forms.Label()
        Me.trWarmupDelay = New System.Windows.Forms.TrackBar()
        Me.trStartDelay = New System.Windows.Forms.TrackBar()
        Me.udWarmupDelay = New System.Windows.Forms.NumericUpDown()
        Me.udStartDelay = New System.Windows.Forms.NumericUpDown()
        Me.lbWarmup = New System.Windows.Forms.Label()
        Me.lbStartDelay = New System.Windows.Forms.Label()
        Me.trGenTrans = New System.Windows.Forms.TrackBar()
        Me.trMainsTrans = New System.Windows.Forms.TrackBar()
        Me.trMonOn = New System.Windows.Forms.TrackBar()
        Me.udGenTrans = New System.Windows.Forms.NumericUpDown()
        Me.udMainsTrans = New System.Windows.Forms.NumericUpDown()
        Me.udMonOn = New System.Windows.Forms.NumericUpDown()
        Me.lbGenTrans = New System.Windows.Forms.Label()
        Me.c = New System.Windows.Forms.Label()
        Me.lbMonitoring = New System.Windows.Forms.Label()
        Me.udDeepSleep = New System.Windows.Forms.NumericUpDown()
        Me.trDeepSleep = New System.Windows.Forms.TrackBar()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDeepSleepUnit = New System.Windows.Forms.Label()
        Me.lbPageDisplay = New System.Windows.Forms.Label()
        Me.lbDeepSleepTmr = New System.Windows.Forms.Label()
        Me.ttTimer = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcTimer.SuspendLayout()
        Me.tpTimerCrank.SuspendLayout()
        Me.pCranking.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCrankRest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCrankTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCrankRest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCrankTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPIUTimers.SuspendLayout()
        Me.pPIU.SuspendLayout()
        CType(Me.trAviatnStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAviatnStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trAviatnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAviatnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trSheltTempTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trBTSlowTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSheltTempTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBTSlowTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEcoGenTimers.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.trEcoMonOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoMonOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoChangeOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoChangeOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoPowerSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoPowerSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoStopFail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoStopFail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoStopHold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoStopHold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoDeepSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoDeepSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTimerGen.SuspendLayout()
        Me.pMonitoring.SuspendLayout()
        CType(Me.trTestMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTestMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trAudAlarm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAudAlarm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trPageDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udPageDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trPowerSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udPowerSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trTransTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTransTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trFailStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udFailStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trStopSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStopSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCoolTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCoolTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trReturnDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udReturnDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trWarmupDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trStartDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udWarmupDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStartDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trMainsTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trMonOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udMainsTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udMonOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDeepSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trDeepSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcTimer
        '
        Me.tcTimer.Controls.Add(Me.tpTimerCrank)
        Me.tcTimer.Controls.Add(Me.tpPIUTimers)
        Me.tcTimer.Controls.Add(Me.tpEcoGenTimers)
        Me.tcTimer.Controls.Add(Me.tpTimerGen)
        Me.tcTimer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcTimer.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tcTimer.Location = New System.Drawing.Point(0, 0)
        Me.tcTimer.Name = "tcTimer"
        Me.tcTimer.SelectedIndex = 0
        Me.tcTimer.Size = New System.Drawing.Size(840, 545)
        Me.tcTimer.TabIndex = 0
        '
        'tpTimerCrank
        '
        Me.tpTimerCrank.BackColor = System.Drawing.Color.White
        Me.tpTimerCrank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpTimerCrank.Controls.Add(Me.pCranking)
        Me.tpTimerCrank.Location = New System.Drawing.Point(4, 31)
        Me.tpTimerCrank.Name = "tpTimerCrank"
        Me.tpTimerCrank.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTimerCrank.Size = New System.Drawing.Size(832, 510)
        Me.tpTimerCrank.TabIndex = 0
        Me.tpTimerCrank.Text = "Cranking"
        '
        'pCranking
        '
        Me.pCranking.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pCranking.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pCranking.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCranking.Controls.Add(Me.PictureBox1)
        Me.pCranking.Controls.Add(Me.trCrankRest)
        Me.pCranking.Controls.Add(Me.trCrankTime)
        Me.pCranking.Controls.Add(Me.udCrankRest)
        Me.pCranking.Controls.Add(Me.udCrankTime)
        Me.pCranking.Controls.Add(Me.lbCrankRest)
        Me.pCranking.Controls.Add(Me.lbCrankTime)
        Me.pCranking.Controls.Add(Me.lbCranking)
        Me.pCranking.Controls.Add(Me.Label5)
        Me.pCranking.Controls.Add(Me.Label2)
        Me.pCranking.ForeColor = System.Drawing.Color.Black
        Me.pCranking.Location = New System.Drawing.Point(165, 186)
        Me.pCranking.Name = "pCranking"
        Me.pCranking.Size = New System.Drawing.Size(500, 136)
        Me.pCranking.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.crank_timer
        Me.PictureBox1.Location = New System.Drawing.Point(7, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'trCrankRest
        '
        Me.trCrankRest.AutoSize = False
        Me.trCrankRest.Location = New System.Drawing.Point(196, 92)
        Me.trCrankRest.Maximum = 60
        Me.trCrankRest.Name = "trCrankRest"
        Me.trCrankRest.Size = New System.Drawing.Size(300, 25)
        Me.trCrankRest.TabIndex = 6
        Me.trCrankRest.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCrankRest.Value = 5
        '
        'trCrankTime
        '
        Me.trCrankTime.AutoSize = False
        Me.trCrankTime.Location = New System.Drawing.Point(196, 60)
        Me.trCrankTime.Maximum = 15
        Me.trCrankTime.Name = "trCrankTime"
        Me.trCrankTime.Size = New System.Drawing.Size(300, 25)
        Me.trCrankTime.TabIndex = 5
        Me.trCrankTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCrankTime.Value = 5
        '
        'udCrankRest
        '
        Me.udCrankRest.BackColor = System.Drawing.Color.White
        Me.udCrankRest.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCrankRest.ForeColor = System.Drawing.Color.Black
        Me.udCrankRest.Location = New System.Drawing.Point(120, 92)
        Me.udCrankRest.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udCrankRest.Name = "udCrankRest"
        Me.udCrankRest.Size = New System.Drawing.Size(43, 26)
        Me.udCrankRest.TabIndex = 4
        Me.udCrankRest.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'udCrankTime
        '
        Me.udCrankTime.BackColor = System.Drawing.Color.White
        Me.udCrankTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCrankTime.ForeColor = System.Drawing.Color.Black
        Me.udCrankTime.Location = New System.Drawing.Point(120, 60)
        Me.udCrankTime.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.udCrankTime.Name = "udCrankTime"
        Me.udCrankTime.Size = New System.Drawing.Size(43, 26)
        Me.udCrankTime.TabIndex = 3
        Me.udCrankTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lbCrankRest
        '
        Me.lbCrankRest.BackColor = System.Drawing.Color.Transparent
        Me.lbCrankRest.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbCrankRest.ForeColor = System.Drawing.Color.Black
        Me.lbCrankRest.Location = New System.Drawing.Point(3, 92)
        Me.lbCrankRest.Name = "lbCrankRest"
        Me.lbCrankRest.Size = New System.Drawing.Size(115, 25)
        Me.lbCrankRest.TabIndex = 2
        Me.lbCrankRest.Text = "Crank Rest Time"
        Me.lbCrankRest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCrankTime
        '
        Me.lbCrankTime.BackColor = System.Drawing.Color.Transparent
        Me.lbCrankTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbCrankTime.ForeColor = System.Drawing.Color.Black
        Me.lbCrankTime.Location = New System.Drawing.Point(3, 60)
        Me.lbCrankTime.Name = "lbCrankTime"
        Me.lbCrankTime.Size = New System.Drawing.Size(115, 25)
        Me.lbCrankTime.TabIndex = 1
        Me.lbCrankTime.Text = "Crank Time"
        Me.lbCrankTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCranking
        '
        Me.lbCranking.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCranking.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCranking.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbCranking.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCranking.ForeColor = System.Drawing.Color.Black
        Me.lbCranking.Location = New System.Drawing.Point(0, 0)
        Me.lbCranking.Name = "lbCranking"
        Me.lbCranking.Size = New System.Drawing.Size(498, 50)
        Me.lbCranking.TabIndex = 0
        Me.lbCranking.Text = "Cranking"
        Me.lbCranking.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(165, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 22)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "sec"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(165, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 22)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "sec"
        '
        'tpPIUTimers
        '
        Me.tpPIUTimers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPIUTimers.Controls.Add(Me.pPIU)
        Me.tpPIUTimers.Location = New System.Drawing.Point(4, 31)
        Me.tpPIUTimers.Name = "tpPIUTimers"
        Me.tpPIUTimers.Size = New System.Drawing.Size(832, 510)
        Me.tpPIUTimers.TabIndex = 2
        Me.tpPIUTimers.Text = "PIU Timers"
        Me.tpPIUTimers.UseVisualStyleBackColor = True
        '
        'pPIU
        '
        Me.pPIU.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pPIU.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pPIU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPIU.Controls.Add(Me.DateTimePicker1)
        Me.pPIU.Controls.Add(Me.lblAviatnStartUnit)
        Me.pPIU.Controls.Add(Me.trAviatnStart)
        Me.pPIU.Controls.Add(Me.udAviatnStart)
        Me.pPIU.Controls.Add(Me.lblAviatnStart)
        Me.pPIU.Controls.Add(Me.lblAviatnStopUnit)
        Me.pPIU.Controls.Add(Me.trAviatnStop)
        Me.pPIU.Controls.Add(Me.udAviatnStop)
        Me.pPIU.Controls.Add(Me.lblAviatnStop)
        Me.pPIU.Controls.Add(Me.PictureBox3)
        Me.pPIU.Controls.Add(Me.lblSheltTempTimerUnit)
        Me.pPIU.Controls.Add(Me.lblBTSlowTimerUnit)
        Me.pPIU.Controls.Add(Me.trSheltTempTimer)
        Me.pPIU.Controls.Add(Me.trBTSlowTimer)
        Me.pPIU.Controls.Add(Me.udSheltTempTimer)
        Me.pPIU.Controls.Add(Me.udBTSlowTimer)
        Me.pPIU.Controls.Add(Me.Label12)
        Me.pPIU.Controls.Add(Me.lblSheltTempTimer)
        Me.pPIU.Controls.Add(Me.lblBTSlowTimer)
        Me.pPIU.Controls.Add(Me.Label18)
        Me.pPIU.ForeColor = System.Drawing.Color.Black
        Me.pPIU.Location = New System.Drawing.Point(144, 125)
        Me.pPIU.Name = "pPIU"
        Me.pPIU.Size = New System.Drawing.Size(542, 258)
        Me.pPIU.TabIndex = 3
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker1.Location = New System.Drawing.Point(247, 211)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(115, 26)
        Me.DateTimePicker1.TabIndex = 8
        Me.DateTimePicker1.Value = New Date(2015, 5, 11, 9, 51, 0, 0)
        '
        'lblAviatnStartUnit
        '
        Me.lblAviatnStartUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblAviatnStartUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAviatnStartUnit.ForeColor = System.Drawing.Color.Black
        Me.lblAviatnStartUnit.Location = New System.Drawing.Point(313, 68)
        Me.lblAviatnStartUnit.Name = "lblAviatnStartUnit"
        Me.lblAviatnStartUnit.Size = New System.Drawing.Size(49, 25)
        Me.lblAviatnStartUnit.TabIndex = 70
        Me.lblAviatnStartUnit.Text = "hour"
        '
        'trAviatnStart
        '
        Me.trAviatnStart.AutoSize = False
        Me.trAviatnStart.Location = New System.Drawing.Point(368, 68)
        Me.trAviatnStart.Maximum = 23
        Me.trAviatnStart.Name = "trAviatnStart"
        Me.trAviatnStart.Size = New System.Drawing.Size(169, 25)
        Me.trAviatnStart.TabIndex = 51
        Me.trAviatnStart.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trAviatnStart.Value = 18
        '
        'udAviatnStart
        '
        Me.udAviatnStart.BackColor = System.Drawing.Color.White
        Me.udAviatnStart.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udAviatnStart.ForeColor = System.Drawing.Color.Black
        Me.udAviatnStart.Location = New System.Drawing.Point(247, 68)
        Me.udAviatnStart.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.udAviatnStart.Name = "udAviatnStart"
        Me.udAviatnStart.Size = New System.Drawing.Size(63, 26)
        Me.udAviatnStart.TabIndex = 4
        Me.udAviatnStart.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'lblAviatnStart
        '
        Me.lblAviatnStart.BackColor = System.Drawing.Color.Transparent
        Me.lblAviatnStart.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAviatnStart.ForeColor = System.Drawing.Color.Black
        Me.lblAviatnStart.Location = New System.Drawing.Point(3, 68)
        Me.lblAviatnStart.Name = "lblAviatnStart"
        Me.lblAviatnStart.Size = New System.Drawing.Size(213, 25)
        Me.lblAviatnStart.TabIndex = 67
        Me.lblAviatnStart.Text = "Aviation Lamp Start Time"
        Me.lblAviatnStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAviatnStopUnit
        '
        Me.lblAviatnStopUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblAviatnStopUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAviatnStopUnit.ForeColor = System.Drawing.Color.Black
        Me.lblAviatnStopUnit.Location = New System.Drawing.Point(313, 106)
        Me.lblAviatnStopUnit.Name = "lblAviatnStopUnit"
        Me.lblAviatnStopUnit.Size = New System.Drawing.Size(51, 25)
        Me.lblAviatnStopUnit.TabIndex = 66
        Me.lblAviatnStopUnit.Text = "hour"
        '
        'trAviatnStop
        '
        Me.trAviatnStop.AutoSize = False
        Me.trAviatnStop.Location = New System.Drawing.Point(368, 106)
        Me.trAviatnStop.Maximum = 23
        Me.trAviatnStop.Name = "trAviatnStop"
        Me.trAviatnStop.Size = New System.Drawing.Size(169, 25)
        Me.trAviatnStop.TabIndex = 52
        Me.trAviatnStop.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trAviatnStop.Value = 6
        '
        'udAviatnStop
        '
        Me.udAviatnStop.BackColor = System.Drawing.Color.White
        Me.udAviatnStop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udAviatnStop.ForeColor = System.Drawing.Color.Black
        Me.udAviatnStop.Location = New System.Drawing.Point(247, 106)
        Me.udAviatnStop.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.udAviatnStop.Name = "udAviatnStop"
        Me.udAviatnStop.Size = New System.Drawing.Size(63, 26)
        Me.udAviatnStop.TabIndex = 5
        Me.udAviatnStop.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'lblAviatnStop
        '
        Me.lblAviatnStop.BackColor = System.Drawing.Color.Transparent
        Me.lblAviatnStop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAviatnStop.ForeColor = System.Drawing.Color.Black
        Me.lblAviatnStop.Location = New System.Drawing.Point(3, 106)
        Me.lblAviatnStop.Name = "lblAviatnStop"
        Me.lblAviatnStop.Size = New System.Drawing.Size(213, 25)
        Me.lblAviatnStop.TabIndex = 63
        Me.lblAviatnStop.Text = "Aviation Lamp Stop Time"
        Me.lblAviatnStop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.crank_timer
        Me.PictureBox3.Location = New System.Drawing.Point(7, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 9
        Me.PictureBox3.TabStop = False
        '
        'lblSheltTempTimerUnit
        '
        Me.lblSheltTempTimerUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblSheltTempTimerUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblSheltTempTimerUnit.ForeColor = System.Drawing.Color.Black
        Me.lblSheltTempTimerUnit.Location = New System.Drawing.Point(313, 178)
        Me.lblSheltTempTimerUnit.Name = "lblSheltTempTimerUnit"
        Me.lblSheltTempTimerUnit.Size = New System.Drawing.Size(49, 25)
        Me.lblSheltTempTimerUnit.TabIndex = 8
        Me.lblSheltTempTimerUnit.Text = "hour"
        '
        'lblBTSlowTimerUnit
        '
        Me.lblBTSlowTimerUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblBTSlowTimerUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblBTSlowTimerUnit.ForeColor = System.Drawing.Color.Black
        Me.lblBTSlowTimerUnit.Location = New System.Drawing.Point(313, 140)
        Me.lblBTSlowTimerUnit.Name = "lblBTSlowTimerUnit"
        Me.lblBTSlowTimerUnit.Size = New System.Drawing.Size(49, 25)
        Me.lblBTSlowTimerUnit.TabIndex = 8
        Me.lblBTSlowTimerUnit.Text = "hour"
        '
        'trSheltTempTimer
        '
        Me.trSheltTempTimer.AutoSize = False
        Me.trSheltTempTimer.Location = New System.Drawing.Point(368, 178)
        Me.trSheltTempTimer.Maximum = 12
        Me.trSheltTempTimer.Minimum = 1
        Me.trSheltTempTimer.Name = "trSheltTempTimer"
        Me.trSheltTempTimer.Size = New System.Drawing.Size(169, 25)
        Me.trSheltTempTimer.TabIndex = 54
        Me.trSheltTempTimer.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trSheltTempTimer.Value = 5
        '
        'trBTSlowTimer
        '
        Me.trBTSlowTimer.AutoSize = False
        Me.trBTSlowTimer.Location = New System.Drawing.Point(368, 140)
        Me.trBTSlowTimer.Maximum = 12
        Me.trBTSlowTimer.Minimum = 1
        Me.trBTSlowTimer.Name = "trBTSlowTimer"
        Me.trBTSlowTimer.Size = New System.Drawing.Size(169, 25)
        Me.trBTSlowTimer.TabIndex = 53
        Me.trBTSlowTimer.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trBTSlowTimer.Value = 5
        '
        'udSheltTempTimer
        '
        Me.udSheltTempTimer.BackColor = System.Drawing.Color.White
        Me.udSheltTempTimer.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udSheltTempTimer.ForeColor = System.Drawing.Color.Black
        Me.udSheltTempTimer.Location = New System.Drawing.Point(247, 178)
        Me.udSheltTempTimer.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.udSheltTempTimer.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udSheltTempTimer.Name = "udSheltTempTimer"
        Me.udSheltTempTimer.Size = New System.Drawing.Size(60, 26)
        Me.udSheltTempTimer.TabIndex = 7
        Me.udSheltTempTimer.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'udBTSlowTimer
        '
        Me.udBTSlowTimer.BackColor = System.Drawing.Color.White
        Me.udBTSlowTimer.DecimalPlaces = 2
        Me.udBTSlowTimer.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udBTSlowTimer.ForeColor = System.Drawing.Color.Black
        Me.udBTSlowTimer.Increment = New Decimal(New Integer() {30, 0, 0, 131072})
        Me.udBTSlowTimer.Location = New System.Drawing.Point(247, 140)
        Me.udBTSlowTimer.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.udBTSlowTimer.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udBTSlowTimer.Name = "udBTSlowTimer"
        Me.udBTSlowTimer.Size = New System.Drawing.Size(60, 26)
        Me.udBTSlowTimer.TabIndex = 6
        Me.udBTSlowTimer.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(3, 211)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(238, 25)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Aviation Time"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSheltTempTimer
        '
        Me.lblSheltTempTimer.BackColor = System.Drawing.Color.Transparent
        Me.lblSheltTempTimer.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblSheltTempTimer.ForeColor = System.Drawing.Color.Black
        Me.lblSheltTempTimer.Location = New System.Drawing.Point(3, 178)
        Me.lblSheltTempTimer.Name = "lblSheltTempTimer"
        Me.lblSheltTempTimer.Size = New System.Drawing.Size(238, 25)
        Me.lblSheltTempTimer.TabIndex = 2
        Me.lblSheltTempTimer.Text = "Genset ON Time(High Shelt Temp) "
        Me.lblSheltTempTimer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBTSlowTimer
        '
        Me.lblBTSlowTimer.BackColor = System.Drawing.Color.Transparent
        Me.lblBTSlowTimer.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblBTSlowTimer.ForeColor = System.Drawing.Color.Black
        Me.lblBTSlowTimer.Location = New System.Drawing.Point(3, 140)
        Me.lblBTSlowTimer.Name = "lblBTSlowTimer"
        Me.lblBTSlowTimer.Size = New System.Drawing.Size(211, 25)
        Me.lblBTSlowTimer.TabIndex = 2
        Me.lblBTSlowTimer.Text = "Genset ON Time(BTS Low)"
        Me.lblBTSlowTimer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(540, 50)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "PIU Timers"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpEcoGenTimers
        '
        Me.tpEcoGenTimers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEcoGenTimers.Controls.Add(Me.Panel1)
        Me.tpEcoGenTimers.Location = New System.Drawing.Point(4, 31)
        Me.tpEcoGenTimers.Name = "tpEcoGenTimers"
        Me.tpEcoGenTimers.Size = New System.Drawing.Size(832, 510)
        Me.tpEcoGenTimers.TabIndex = 3
        Me.tpEcoGenTimers.Text = "General"
        Me.tpEcoGenTimers.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.trEcoMonOn)
        Me.Panel1.Controls.Add(Me.udEcoMonOn)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.trEcoChangeOver)
        Me.Panel1.Controls.Add(Me.udEcoChangeOver)
        Me.Panel1.Controls.Add(Me.lblEcoChangeOver)
        Me.Panel1.Controls.Add(Me.trEcoPowerSave)
        Me.Panel1.Controls.Add(Me.udEcoPowerSave)
        Me.Panel1.Controls.Add(Me.lblEcoPowerSave)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.trEcoStopFail)
        Me.Panel1.Controls.Add(Me.udEcoStopFail)
        Me.Panel1.Controls.Add(Me.lblEcoStopFail)
        Me.Panel1.Controls.Add(Me.trEcoStopHold)
        Me.Panel1.Controls.Add(Me.udEcoStopHold)
        Me.Panel1.Controls.Add(Me.lblEcoStopHold)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.udEcoDeepSleep)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.trEcoDeepSleep)
        Me.Panel1.Controls.Add(Me.lblEcoDeepSleep)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(146, 125)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(538, 271)
        Me.Panel1.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(291, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 26)
        Me.Label15.TabIndex = 66
        Me.Label15.Text = "sec"
        Me.ttTimer.SetToolTip(Me.Label15, "Time duration for which the engine safety parameters (e.g. ,LOP, Eng Temp) are no" &
        "t monitored after the  crank disconnect event.")
        '
        'trEcoMonOn
        '
        Me.trEcoMonOn.AutoSize = False
        Me.trEcoMonOn.Location = New System.Drawing.Point(334, 64)
        Me.trEcoMonOn.Maximum = 60
        Me.trEcoMonOn.Minimum = 10
        Me.trEcoMonOn.Name = "trEcoMonOn"
        Me.trEcoMonOn.Size = New System.Drawing.Size(184, 25)
        Me.trEcoMonOn.TabIndex = 52
        Me.trEcoMonOn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttTimer.SetToolTip(Me.trEcoMonOn, "Time duration for which the engine safety parameters (e.g. ,LOP, Eng Temp) are no" &
        "t monitored after the  crank disconnect event.")
        Me.trEcoMonOn.Value = 10
        '
        'udEcoMonOn
        '
        Me.udEcoMonOn.BackColor = System.Drawing.Color.White
        Me.udEcoMonOn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoMonOn.ForeColor = System.Drawing.Color.Black
        Me.udEcoMonOn.Location = New System.Drawing.Point(222, 60)
        Me.udEcoMonOn.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udEcoMonOn.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoMonOn.Name = "udEcoMonOn"
        Me.udEcoMonOn.Size = New System.Drawing.Size(63, 26)
        Me.udEcoMonOn.TabIndex = 4
        Me.ttTimer.SetToolTip(Me.udEcoMonOn, "Time duration for which the engine safety parameters (e.g. ,LOP, Eng Temp) are no" &
        "t monitored after the  crank disconnect event.")
        Me.udEcoMonOn.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(5, 63)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(213, 26)
        Me.Label17.TabIndex = 63
        Me.Label17.Text = "Safety Monitoring Start Delay"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttTimer.SetToolTip(Me.Label17, "Time duration for which the engine safety parameters (e.g. ,LOP, Eng Temp) are no" &
        "t monitored after the  crank disconnect event.")
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources.crank_timer
        Me.PictureBox4.Location = New System.Drawing.Point(9, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(291, 194)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 26)
        Me.Label19.TabIndex = 61
        Me.Label19.Text = "sec"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(291, 162)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 26)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "sec"
        '
        'trEcoChangeOver
        '
        Me.trEcoChangeOver.AutoSize = False
        Me.trEcoChangeOver.Location = New System.Drawing.Point(334, 198)
        Me.trEcoChangeOver.Maximum = 3000
        Me.trEcoChangeOver.Name = "trEcoChangeOver"
        Me.trEcoChangeOver.Size = New System.Drawing.Size(184, 22)
        Me.trEcoChangeOver.TabIndex = 56
        Me.trEcoChangeOver.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoChangeOver.Value = 3
        '
        'udEcoChangeOver
        '
        Me.udEcoChangeOver.BackColor = System.Drawing.Color.White
        Me.udEcoChangeOver.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoChangeOver.ForeColor = System.Drawing.Color.Black
        Me.udEcoChangeOver.Location = New System.Drawing.Point(222, 196)
        Me.udEcoChangeOver.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udEcoChangeOver.Name = "udEcoChangeOver"
        Me.udEcoChangeOver.Size = New System.Drawing.Size(63, 26)
        Me.udEcoChangeOver.TabIndex = 8
        Me.udEcoChangeOver.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblEcoChangeOver
        '
        Me.lblEcoChangeOver.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoChangeOver.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoChangeOver.ForeColor = System.Drawing.Color.Black
        Me.lblEcoChangeOver.Location = New System.Drawing.Point(5, 192)
        Me.lblEcoChangeOver.Name = "lblEcoChangeOver"
        Me.lblEcoChangeOver.Size = New System.Drawing.Size(213, 26)
        Me.lblEcoChangeOver.TabIndex = 54
        Me.lblEcoChangeOver.Text = "Screen Changeover Time"
        Me.lblEcoChangeOver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trEcoPowerSave
        '
        Me.trEcoPowerSave.AutoSize = False
        Me.trEcoPowerSave.Location = New System.Drawing.Point(334, 166)
        Me.trEcoPowerSave.Maximum = 1800
        Me.trEcoPowerSave.Minimum = 5
        Me.trEcoPowerSave.Name = "trEcoPowerSave"
        Me.trEcoPowerSave.Size = New System.Drawing.Size(184, 22)
        Me.trEcoPowerSave.TabIndex = 55
        Me.trEcoPowerSave.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoPowerSave.Value = 5
        '
        'udEcoPowerSave
        '
        Me.udEcoPowerSave.BackColor = System.Drawing.Color.White
        Me.udEcoPowerSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoPowerSave.ForeColor = System.Drawing.Color.Black
        Me.udEcoPowerSave.Location = New System.Drawing.Point(222, 162)
        Me.udEcoPowerSave.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udEcoPowerSave.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udEcoPowerSave.Name = "udEcoPowerSave"
        Me.udEcoPowerSave.Size = New System.Drawing.Size(63, 26)
        Me.udEcoPowerSave.TabIndex = 7
        Me.udEcoPowerSave.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lblEcoPowerSave
        '
        Me.lblEcoPowerSave.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoPowerSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoPowerSave.ForeColor = System.Drawing.Color.Black
        Me.lblEcoPowerSave.Location = New System.Drawing.Point(5, 160)
        Me.lblEcoPowerSave.Name = "lblEcoPowerSave"
        Me.lblEcoPowerSave.Size = New System.Drawing.Size(213, 26)
        Me.lblEcoPowerSave.TabIndex = 51
        Me.lblEcoPowerSave.Text = "Power Save Mode Delay"
        Me.lblEcoPowerSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(291, 130)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 26)
        Me.Label24.TabIndex = 49
        Me.Label24.Text = "sec"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(291, 98)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 26)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "sec"
        Me.ttTimer.SetToolTip(Me.Label25, "Time duration for which the engine stop action continues to get exectuted (e.g.,s" &
        "top solenoid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " effort or rotary actuator eff" &
        "ort) after the engine is detected to have stopped running.")
        '
        'trEcoStopFail
        '
        Me.trEcoStopFail.AutoSize = False
        Me.trEcoStopFail.Location = New System.Drawing.Point(334, 136)
        Me.trEcoStopFail.Maximum = 120
        Me.trEcoStopFail.Minimum = 10
        Me.trEcoStopFail.Name = "trEcoStopFail"
        Me.trEcoStopFail.Size = New System.Drawing.Size(184, 22)
        Me.trEcoStopFail.TabIndex = 54
        Me.trEcoStopFail.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoStopFail.Value = 30
        '
        'udEcoStopFail
        '
        Me.udEcoStopFail.BackColor = System.Drawing.Color.White
        Me.udEcoStopFail.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoStopFail.ForeColor = System.Drawing.Color.Black
        Me.udEcoStopFail.Location = New System.Drawing.Point(222, 128)
        Me.udEcoStopFail.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.udEcoStopFail.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoStopFail.Name = "udEcoStopFail"
        Me.udEcoStopFail.Size = New System.Drawing.Size(63, 26)
        Me.udEcoStopFail.TabIndex = 6
        Me.udEcoStopFail.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lblEcoStopFail
        '
        Me.lblEcoStopFail.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoStopFail.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoStopFail.ForeColor = System.Drawing.Color.Black
        Me.lblEcoStopFail.Location = New System.Drawing.Point(5, 128)
        Me.lblEcoStopFail.Name = "lblEcoStopFail"
        Me.lblEcoStopFail.Size = New System.Drawing.Size(213, 26)
        Me.lblEcoStopFail.TabIndex = 39
        Me.lblEcoStopFail.Text = "Stop Wait Delay"
        Me.lblEcoStopFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trEcoStopHold
        '
        Me.trEcoStopHold.AutoSize = False
        Me.trEcoStopHold.Location = New System.Drawing.Point(334, 102)
        Me.trEcoStopHold.Maximum = 120
        Me.trEcoStopHold.Name = "trEcoStopHold"
        Me.trEcoStopHold.Size = New System.Drawing.Size(184, 22)
        Me.trEcoStopHold.TabIndex = 53
        Me.trEcoStopHold.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttTimer.SetToolTip(Me.trEcoStopHold, "Time duration for which the engine stop action continues to get exectuted (e.g.,s" &
        "top solenoid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " effort or rotary actuator eff" &
        "ort) after the engine is detected to have stopped running.")
        Me.trEcoStopHold.Value = 1
        '
        'udEcoStopHold
        '
        Me.udEcoStopHold.BackColor = System.Drawing.Color.White
        Me.udEcoStopHold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoStopHold.ForeColor = System.Drawing.Color.Black
        Me.udEcoStopHold.Location = New System.Drawing.Point(222, 94)
        Me.udEcoStopHold.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.udEcoStopHold.Name = "udEcoStopHold"
        Me.udEcoStopHold.Size = New System.Drawing.Size(63, 26)
        Me.udEcoStopHold.TabIndex = 5
        Me.ttTimer.SetToolTip(Me.udEcoStopHold, "Time duration for which the engine stop action continues to get exectuted (e.g.,s" &
        "top solenoid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " effort or rotary actuator eff" &
        "ort) after the engine is detected to have stopped running.")
        Me.udEcoStopHold.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblEcoStopHold
        '
        Me.lblEcoStopHold.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoStopHold.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoStopHold.ForeColor = System.Drawing.Color.Black
        Me.lblEcoStopHold.Location = New System.Drawing.Point(5, 96)
        Me.lblEcoStopHold.Name = "lblEcoStopHold"
        Me.lblEcoStopHold.Size = New System.Drawing.Size(213, 26)
        Me.lblEcoStopHold.TabIndex = 36
        Me.lblEcoStopHold.Text = "Engine Stop Hold Delay"
        Me.lblEcoStopHold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lblEcoStopHold, "Time duration for which the engine stop action continues to get exectuted (e.g.,s" &
        "top solenoid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " effort or rotary actuator eff" &
        "ort) after the engine is detected to have stopped running.")
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label41.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(0, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(536, 50)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "General"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udEcoDeepSleep
        '
        Me.udEcoDeepSleep.BackColor = System.Drawing.Color.White
        Me.udEcoDeepSleep.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoDeepSleep.ForeColor = System.Drawing.Color.Black
        Me.udEcoDeepSleep.Location = New System.Drawing.Point(222, 230)
        Me.udEcoDeepSleep.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udEcoDeepSleep.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udEcoDeepSleep.Name = "udEcoDeepSleep"
        Me.udEcoDeepSleep.Size = New System.Drawing.Size(63, 26)
        Me.udEcoDeepSleep.TabIndex = 9
        Me.udEcoDeepSleep.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(291, 230)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(39, 26)
        Me.Label42.TabIndex = 62
        Me.Label42.Text = "sec"
        '
        'trEcoDeepSleep
        '
        Me.trEcoDeepSleep.AutoSize = False
        Me.trEcoDeepSleep.Location = New System.Drawing.Point(334, 230)
        Me.trEcoDeepSleep.Maximum = 1800
        Me.trEcoDeepSleep.Minimum = 5
        Me.trEcoDeepSleep.Name = "trEcoDeepSleep"
        Me.trEcoDeepSleep.Size = New System.Drawing.Size(184, 22)
        Me.trEcoDeepSleep.TabIndex = 57
        Me.trEcoDeepSleep.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoDeepSleep.Value = 10
        '
        'lblEcoDeepSleep
        '
        Me.lblEcoDeepSleep.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoDeepSleep.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoDeepSleep.ForeColor = System.Drawing.Color.Black
        Me.lblEcoDeepSleep.Location = New System.Drawing.Point(5, 228)
        Me.lblEcoDeepSleep.Name = "lblEcoDeepSleep"
        Me.lblEcoDeepSleep.Size = New System.Drawing.Size(213, 26)
        Me.lblEcoDeepSleep.TabIndex = 57
        Me.lblEcoDeepSleep.Text = "Deep Sleep Mode Delay"
        Me.lblEcoDeepSleep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpTimerGen
        '
        Me.tpTimerGen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpTimerGen.Controls.Add(Me.pMonitoring)
        Me.tpTimerGen.Location = New System.Drawing.Point(4, 31)
        Me.tpTimerGen.Name = "tpTimerGen"
        Me.tpTimerGen.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTimerGen.Size = New System.Drawing.Size(832, 510)
        Me.tpTimerGen.TabIndex = 1
        Me.tpTimerGen.Text = "General"
        Me.tpTimerGen.UseVisualStyleBackColor = True
        '
        'pMonitoring
        '
        Me.pMonitoring.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pMonitoring.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pMonitoring.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pMonitoring.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pMonitoring.Controls.Add(Me.lbMainsTrans)
        Me.pMonitoring.Controls.Add(Me.lblTestMode)
        Me.pMonitoring.Controls.Add(Me.lblTestModeUnit)
        Me.pMonitoring.Controls.Add(Me.lblAudAlarm)
        Me.pMonitoring.Controls.Add(Me.trTestMode)
        Me.pMonitoring.Controls.Add(Me.Label16)
        Me.pMonitoring.Controls.Add(Me.udTestMode)
        Me.pMonitoring.Controls.Add(Me.trAudAlarm)
        Me.pMonitoring.Controls.Add(Me.udAudAlarm)
        Me.pMonitoring.Controls.Add(Me.PictureBox2)
        Me.pMonitoring.Controls.Add(Me.trPageDisplay)
        Me.pMonitoring.Controls.Add(Me.udPageDisplay)
        Me.pMonitoring.Controls.Add(Me.trPowerSave)
        Me.pMonitoring.Controls.Add(Me.udPowerSave)
        Me.pMonitoring.Controls.Add(Me.lbPowerSave)
        Me.pMonitoring.Controls.Add(Me.trTransTime)
        Me.pMonitoring.Controls.Add(Me.udTransTime)
        Me.pMonitoring.Controls.Add(Me.lbTransTime)
        Me.pMonitoring.Controls.Add(Me.trFailStop)
        Me.pMonitoring.Controls.Add(Me.udFailStop)
        Me.pMonitoring.Controls.Add(Me.lbFailStop)
        Me.pMonitoring.Controls.Add(Me.trStopSol)
        Me.pMonitoring.Controls.Add(Me.udStopSol)
        Me.pMonitoring.Controls.Add(Me.lbStopSol)
        Me.pMonitoring.Controls.Add(Me.trCoolTime)
        Me.pMonitoring.Controls.Add(Me.udCoolTime)
        Me.pMonitoring.Controls.Add(Me.lbCoolTime)
        Me.pMonitoring.Controls.Add(Me.trReturnDelay)
        Me.pMonitoring.Controls.Add(Me.udReturnDelay)
        Me.pMonitoring.Controls.Add(Me.lbReturnDelay)
        Me.pMonitoring.Controls.Add(Me.trWarmupDelay)
        Me.pMonitoring.Controls.Add(Me.trStartDelay)
        Me.pMonitoring.Controls.Add(Me.udWarmupDelay)
        Me.pMonitoring.Controls.Add(Me.udStartDelay)
        Me.pMonitoring.Controls.Add(Me.lbWarmup)
        Me.pMonitoring.Controls.Add(Me.lbStartDelay)
        Me.pMonitoring.Controls.Add(Me.trGenTrans)
        Me.pMonitoring.Controls.Add(Me.trMainsTrans)
        Me.pMonitoring.Controls.Add(Me.trMonOn)
        Me.pMonitoring.Controls.Add(Me.udGenTrans)
        Me.pMonitoring.Controls.Add(Me.udMainsTrans)
        Me.pMonitoring.Controls.Add(Me.udMonOn)
        Me.pMonitoring.Controls.Add(Me.lbGenTrans)
        Me.pMonitoring.Controls.Add(Me.c)
        Me.pMonitoring.Controls.Add(Me.lbMonitoring)
        Me.pMonitoring.Controls.Add(Me.udDeepSleep)
        Me.pMonitoring.Controls.Add(Me.trDeepSleep)
        Me.pMonitoring.Controls.Add(Me.Label11)
        Me.pMonitoring.Controls.Add(Me.Label4)
        Me.pMonitoring.Controls.Add(Me.Label10)
        Me.pMonitoring.Controls.Add(Me.Label9)
        Me.pMonitoring.Controls.Add(Me.Label8)
        Me.pMonitoring.Controls.Add(Me.Label7)
        Me.pMonitoring.Controls.Add(Me.Label6)
        Me.pMonitoring.Controls.Add(Me.Label22)
        Me.pMonitoring.Controls.Add(Me.Label1)
        Me.pMonitoring.Controls.Add(Me.Label14)
        Me.pMonitoring.Controls.Add(Me.Label13)
        Me.pMonitoring.Controls.Add(Me.Label3)
        Me.pMonitoring.Controls.Add(Me.lblDeepSleepUnit)
        Me.pMonitoring.Controls.Add(Me.lbPageDisplay)
        Me.pMonitoring.Controls.Add(Me.lbDeepSleepTmr)
        Me.pMonitoring.ForeColor = System.Drawing.Color.Black
        Me.pMonitoring.Location = New System.Drawing.Point(146, 6)
        Me.pMonitoring.Name = "pMonitoring"
        Me.pMonitoring.Size = New System.Drawing.Size(538, 445)
        Me.pMonitoring.TabIndex = 3
        '
        'lbMainsTrans
        '
        Me.lbMainsTrans.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbMainsTrans.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMainsTrans.ForeColor = System.Drawing.Color.Black
        Me.lbMainsTrans.Location = New System.Drawing.Point(3, 99)
        Me.lbMainsTrans.Name = "lbMainsTrans"
        Me.lbMainsTrans.Size = New System.Drawing.Size(213, 26)
        Me.lbMainsTrans.TabIndex = 2
        Me.lbMainsTrans.Text = "Mains Detect Delay"
        Me.lbMainsTrans.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTestMode
        '
        Me.lblTestMode.BackColor = System.Drawing.Color.Transparent
        Me.lblTestMode.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTestMode.ForeColor = System.Drawing.Color.Black
        Me.lblTestMode.Location = New System.Drawing.Point(3, 501)
        Me.lblTestMode.Name = "lblTestMode"
        Me.lblTestMode.Size = New System.Drawing.Size(195, 33)
        Me.lblTestMode.TabIndex = 63
        Me.lblTestMode.Text = "Test Mode Time"
        Me.lblTestMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lblTestMode, "The test mode auto expires after this timer expires only when the engine is runni" &
        "ng.")
        Me.lblTestMode.Visible = False
        '
        'lblTestModeUnit
        '
        Me.lblTestModeUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblTestModeUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTestModeUnit.ForeColor = System.Drawing.Color.Black
        Me.lblTestModeUnit.Location = New System.Drawing.Point(289, 508)
        Me.lblTestModeUnit.Name = "lblTestModeUnit"
        Me.lblTestModeUnit.Size = New System.Drawing.Size(39, 22)
        Me.lblTestModeUnit.TabIndex = 66
        Me.lblTestModeUnit.Text = "min"
        Me.ttTimer.SetToolTip(Me.lblTestModeUnit, "The test mode auto expires after this timer expires only when the engine is runni" &
        "ng.")
        Me.lblTestModeUnit.Visible = False
        '
        'lblAudAlarm
        '
        Me.lblAudAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lblAudAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAudAlarm.ForeColor = System.Drawing.Color.Black
        Me.lblAudAlarm.Location = New System.Drawing.Point(3, 470)
        Me.lblAudAlarm.Name = "lblAudAlarm"
        Me.lblAudAlarm.Size = New System.Drawing.Size(195, 33)
        Me.lblAudAlarm.TabIndex = 63
        Me.lblAudAlarm.Text = "Sounder Alarm Time"
        Me.lblAudAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAudAlarm.Visible = False
        '
        'trTestMode
        '
        Me.trTestMode.AutoSize = False
        Me.trTestMode.Location = New System.Drawing.Point(336, 504)
        Me.trTestMode.Maximum = 720
        Me.trTestMode.Name = "trTestMode"
        Me.trTestMode.Size = New System.Drawing.Size(184, 25)
        Me.trTestMode.TabIndex = 64
        Me.trTestMode.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttTimer.SetToolTip(Me.trTestMode, "The test mode auto expires after this timer expires only when the engine is runni" &
        "ng.")
        Me.trTestMode.Value = 5
        Me.trTestMode.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(289, 477)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 22)
        Me.Label16.TabIndex = 66
        Me.Label16.Text = "sec"
        Me.Label16.Visible = False
        '
        'udTestMode
        '
        Me.udTestMode.BackColor = System.Drawing.Color.White
        Me.udTestMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udTestMode.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTestMode.ForeColor = System.Drawing.Color.Black
        Me.udTestMode.Location = New System.Drawing.Point(223, 504)
        Me.udTestMode.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.udTestMode.Name = "udTestMode"
        Me.udTestMode.Size = New System.Drawing.Size(63, 26)
        Me.udTestMode.TabIndex = 17
        Me.ttTimer.SetToolTip(Me.udTestMode, "The test mode auto expires after this timer expires only when the engine is runni" &
        "ng.")
        Me.udTestMode.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udTestMode.Visible = False
        '
        'trAudAlarm
        '
        Me.trAudAlarm.AutoSize = False
        Me.trAudAlarm.Location = New System.Drawing.Point(336, 473)
        Me.trAudAlarm.Maximum = 300
        Me.trAudAlarm.Name = "trAudAlarm"
        Me.trAudAlarm.Size = New System.Drawing.Size(184, 25)
        Me.trAudAlarm.TabIndex = 63
        Me.trAudAlarm.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trAudAlarm.Value = 5
        Me.trAudAlarm.Visible = False
        '
        'udAudAlarm
        '
        Me.udAudAlarm.BackColor = System.Drawing.Color.White
        Me.udAudAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udAudAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udAudAlarm.ForeColor = System.Drawing.Color.Black
        Me.udAudAlarm.Location = New System.Drawing.Point(223, 473)
        Me.udAudAlarm.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udAudAlarm.Name = "udAudAlarm"
        Me.udAudAlarm.Size = New System.Drawing.Size(63, 26)
        Me.udAudAlarm.TabIndex = 16
        Me.udAudAlarm.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udAudAlarm.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.crank_timer
        Me.PictureBox2.Location = New System.Drawing.Point(9, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'trPageDisplay
        '
        Me.trPageDisplay.AutoSize = False
        Me.trPageDisplay.Location = New System.Drawing.Point(336, 411)
        Me.trPageDisplay.Maximum = 1800
        Me.trPageDisplay.Name = "trPageDisplay"
        Me.trPageDisplay.Size = New System.Drawing.Size(184, 25)
        Me.trPageDisplay.TabIndex = 61
        Me.trPageDisplay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trPageDisplay.Value = 3
        '
        'udPageDisplay
        '
        Me.udPageDisplay.BackColor = System.Drawing.Color.White
        Me.udPageDisplay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udPageDisplay.ForeColor = System.Drawing.Color.Black
        Me.udPageDisplay.Location = New System.Drawing.Point(222, 411)
        Me.udPageDisplay.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udPageDisplay.Name = "udPageDisplay"
        Me.udPageDisplay.Size = New System.Drawing.Size(63, 26)
        Me.udPageDisplay.TabIndex = 14
        Me.udPageDisplay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'trPowerSave
        '
        Me.trPowerSave.AutoSize = False
        Me.trPowerSave.Location = New System.Drawing.Point(336, 379)
        Me.trPowerSave.Maximum = 1800
        Me.trPowerSave.Name = "trPowerSave"
        Me.trPowerSave.Size = New System.Drawing.Size(184, 25)
        Me.trPowerSave.TabIndex = 60
        Me.trPowerSave.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trPowerSave.Value = 5
        '
        'udPowerSave
        '
        Me.udPowerSave.BackColor = System.Drawing.Color.White
        Me.udPowerSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udPowerSave.ForeColor = System.Drawing.Color.Black
        Me.udPowerSave.Location = New System.Drawing.Point(222, 379)
        Me.udPowerSave.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udPowerSave.Name = "udPowerSave"
        Me.udPowerSave.Size = New System.Drawing.Size(63, 26)
        Me.udPowerSave.TabIndex = 13
        Me.udPowerSave.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lbPowerSave
        '
        Me.lbPowerSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbPowerSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbPowerSave.ForeColor = System.Drawing.Color.Black
        Me.lbPowerSave.Location = New System.Drawing.Point(3, 376)
        Me.lbPowerSave.Name = "lbPowerSave"
        Me.lbPowerSave.Size = New System.Drawing.Size(213, 26)
        Me.lbPowerSave.TabIndex = 51
        Me.lbPowerSave.Text = "Power Save Mode Delay"
        Me.lbPowerSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trTransTime
        '
        Me.trTransTime.AutoSize = False
        Me.trTransTime.Location = New System.Drawing.Point(335, 346)
        Me.trTransTime.Maximum = 60
        Me.trTransTime.Name = "trTransTime"
        Me.trTransTime.Size = New System.Drawing.Size(184, 25)
        Me.trTransTime.TabIndex = 59
        Me.trTransTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trTransTime.Value = 1
        '
        'udTransTime
        '
        Me.udTransTime.BackColor = System.Drawing.Color.White
        Me.udTransTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTransTime.ForeColor = System.Drawing.Color.Black
        Me.udTransTime.Location = New System.Drawing.Point(223, 347)
        Me.udTransTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udTransTime.Name = "udTransTime"
        Me.udTransTime.Size = New System.Drawing.Size(63, 26)
        Me.udTransTime.TabIndex = 12
        Me.udTransTime.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbTransTime
        '
        Me.lbTransTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbTransTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbTransTime.ForeColor = System.Drawing.Color.Black
        Me.lbTransTime.Location = New System.Drawing.Point(3, 345)
        Me.lbTransTime.Name = "lbTransTime"
        Me.lbTransTime.Size = New System.Drawing.Size(213, 26)
        Me.lbTransTime.TabIndex = 42
        Me.lbTransTime.Text = "Load Transfer Delay"
        Me.lbTransTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trFailStop
        '
        Me.trFailStop.AutoSize = False
        Me.trFailStop.Location = New System.Drawing.Point(335, 317)
        Me.trFailStop.Maximum = 120
        Me.trFailStop.Name = "trFailStop"
        Me.trFailStop.Size = New System.Drawing.Size(184, 25)
        Me.trFailStop.TabIndex = 58
        Me.trFailStop.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttTimer.SetToolTip(Me.trFailStop, resources.GetString("trFailStop.ToolTip"))
        Me.trFailStop.Value = 30
        '
        'udFailStop
        '
        Me.udFailStop.BackColor = System.Drawing.Color.White
        Me.udFailStop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFailStop.ForeColor = System.Drawing.Color.Black
        Me.udFailStop.Location = New System.Drawing.Point(223, 315)
        Me.udFailStop.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.udFailStop.Name = "udFailStop"
        Me.udFailStop.Size = New System.Drawing.Size(63, 26)
        Me.udFailStop.TabIndex = 11
        Me.ttTimer.SetToolTip(Me.udFailStop, resources.GetString("udFailStop.ToolTip"))
        Me.udFailStop.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lbFailStop
        '
        Me.lbFailStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbFailStop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFailStop.ForeColor = System.Drawing.Color.Black
        Me.lbFailStop.Location = New System.Drawing.Point(3, 314)
        Me.lbFailStop.Name = "lbFailStop"
        Me.lbFailStop.Size = New System.Drawing.Size(213, 26)
        Me.lbFailStop.TabIndex = 39
        Me.lbFailStop.Text = "Stop Fail Alarm Delay"
        Me.lbFailStop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbFailStop, resources.GetString("lbFailStop.ToolTip"))
        '
        'trStopSol
        '
        Me.trStopSol.AutoSize = False
        Me.trStopSol.Location = New System.Drawing.Point(336, 288)
        Me.trStopSol.Maximum = 120
        Me.trStopSol.Name = "trStopSol"
        Me.trStopSol.Size = New System.Drawing.Size(184, 25)
        Me.trStopSol.TabIndex = 57
        Me.trStopSol.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttTimer.SetToolTip(Me.trStopSol, "Time duration for which the engine stop action continues to get exectuted (e.g.,s" &
        "top solenoid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " effort or rotary actuator eff" &
        "ort) after the engine is detected to have stopped running.")
        Me.trStopSol.Value = 1
        '
        'udStopSol
        '
        Me.udStopSol.BackColor = System.Drawing.Color.White
        Me.udStopSol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udStopSol.ForeColor = System.Drawing.Color.Black
        Me.udStopSol.Location = New System.Drawing.Point(222, 283)
        Me.udStopSol.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.udStopSol.Name = "udStopSol"
        Me.udStopSol.Size = New System.Drawing.Size(63, 26)
        Me.udStopSol.TabIndex = 10
        Me.ttTimer.SetToolTip(Me.udStopSol, "Time duration for which the engine stop action continues to get exectuted (e.g.,s" &
        "top solenoid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " effort or rotary actuator eff" &
        "ort) after the engine is detected to have stopped running.")
        Me.udStopSol.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbStopSol
        '
        Me.lbStopSol.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbStopSol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbStopSol.ForeColor = System.Drawing.Color.Black
        Me.lbStopSol.Location = New System.Drawing.Point(3, 283)
        Me.lbStopSol.Name = "lbStopSol"
        Me.lbStopSol.Size = New System.Drawing.Size(213, 26)
        Me.lbStopSol.TabIndex = 36
        Me.lbStopSol.Text = "Engine Stop Hold Delay"
        Me.lbStopSol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbStopSol, "Time duration for which the engine stop action continues to get exectuted (e.g.,s" &
        "top solenoid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " effort or rotary actuator eff" &
        "ort) after the engine is detected to have stopped running.")
        '
        'trCoolTime
        '
        Me.trCoolTime.AutoSize = False
        Me.trCoolTime.Location = New System.Drawing.Point(335, 255)
        Me.trCoolTime.Maximum = 300
        Me.trCoolTime.Name = "trCoolTime"
        Me.trCoolTime.Size = New System.Drawing.Size(184, 25)
        Me.trCoolTime.TabIndex = 56
        Me.trCoolTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttTimer.SetToolTip(Me.trCoolTime, "Skipped in case of situations such as shutdown alarm, emergency stop, repeated st" &
        "op key input.")
        Me.trCoolTime.Value = 5
        '
        'udCoolTime
        '
        Me.udCoolTime.BackColor = System.Drawing.Color.White
        Me.udCoolTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCoolTime.ForeColor = System.Drawing.Color.Black
        Me.udCoolTime.Location = New System.Drawing.Point(222, 251)
        Me.udCoolTime.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udCoolTime.Name = "udCoolTime"
        Me.udCoolTime.Size = New System.Drawing.Size(63, 26)
        Me.udCoolTime.TabIndex = 9
        Me.ttTimer.SetToolTip(Me.udCoolTime, "Skipped in case of situations such as shutdown alarm, emergency stop, repeated st" &
        "op key input.")
        Me.udCoolTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lbCoolTime
        '
        Me.lbCoolTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbCoolTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbCoolTime.ForeColor = System.Drawing.Color.Black
        Me.lbCoolTime.Location = New System.Drawing.Point(3, 252)
        Me.lbCoolTime.Name = "lbCoolTime"
        Me.lbCoolTime.Size = New System.Drawing.Size(213, 26)
        Me.lbCoolTime.TabIndex = 33
        Me.lbCoolTime.Text = "Engine Cooling Time"
        Me.lbCoolTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbCoolTime, "Skipped in case of situations such as shutdown alarm, emergency stop, repeated st" &
        "op key input.")
        '
        'trReturnDelay
        '
        Me.trReturnDelay.AutoSize = False
        Me.trReturnDelay.Location = New System.Drawing.Point(335, 224)
        Me.trReturnDelay.Maximum = 600
        Me.trReturnDelay.Name = "trReturnDelay"
        Me.trReturnDelay.Size = New System.Drawing.Size(184, 25)
        Me.trReturnDelay.TabIndex = 55
        Me.trReturnDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trReturnDelay.Value = 5
        '
        'udReturnDelay
        '
        Me.udReturnDelay.BackColor = System.Drawing.Color.White
        Me.udReturnDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udReturnDelay.ForeColor = System.Drawing.Color.Black
        Me.udReturnDelay.Location = New System.Drawing.Point(223, 219)
        Me.udReturnDelay.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udReturnDelay.Name = "udReturnDelay"
        Me.udReturnDelay.Size = New System.Drawing.Size(63, 26)
        Me.udReturnDelay.TabIndex = 8
        Me.udReturnDelay.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lbReturnDelay
        '
        Me.lbReturnDelay.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbReturnDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbReturnDelay.ForeColor = System.Drawing.Color.Black
        Me.lbReturnDelay.Location = New System.Drawing.Point(3, 221)
        Me.lbReturnDelay.Name = "lbReturnDelay"
        Me.lbReturnDelay.Size = New System.Drawing.Size(213, 26)
        Me.lbReturnDelay.TabIndex = 30
        Me.lbReturnDelay.Text = "Return To Mains Delay"
        Me.lbReturnDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trWarmupDelay
        '
        Me.trWarmupDelay.AutoSize = False
        Me.trWarmupDelay.Enabled = False
        Me.trWarmupDelay.Location = New System.Drawing.Point(336, 158)
        Me.trWarmupDelay.Maximum = 60
        Me.trWarmupDelay.Name = "trWarmupDelay"
        Me.trWarmupDelay.Size = New System.Drawing.Size(184, 25)
        Me.trWarmupDelay.TabIndex = 54
        Me.trWarmupDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trWarmupDelay.Value = 3
        '
        'trStartDelay
        '
        Me.trStartDelay.AutoSize = False
        Me.trStartDelay.Location = New System.Drawing.Point(335, 192)
        Me.trStartDelay.Maximum = 30
        Me.trStartDelay.Name = "trStartDelay"
        Me.trStartDelay.Size = New System.Drawing.Size(184, 25)
        Me.trStartDelay.TabIndex = 54
        Me.trStartDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttTimer.SetToolTip(Me.trStartDelay, "Gets executed only when no output is configured for the engine preheat function.")
        Me.trStartDelay.Value = 3
        '
        'udWarmupDelay
        '
        Me.udWarmupDelay.BackColor = System.Drawing.Color.White
        Me.udWarmupDelay.Enabled = False
        Me.udWarmupDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udWarmupDelay.ForeColor = System.Drawing.Color.Black
        Me.udWarmupDelay.Location = New System.Drawing.Point(222, 158)
        Me.udWarmupDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udWarmupDelay.Name = "udWarmupDelay"
        Me.udWarmupDelay.Size = New System.Drawing.Size(63, 26)
        Me.udWarmupDelay.TabIndex = 7
        Me.udWarmupDelay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'udStartDelay
        '
        Me.udStartDelay.BackColor = System.Drawing.Color.White
        Me.udStartDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udStartDelay.ForeColor = System.Drawing.Color.Black
        Me.udStartDelay.Location = New System.Drawing.Point(223, 187)
        Me.udStartDelay.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.udStartDelay.Name = "udStartDelay"
        Me.udStartDelay.Size = New System.Drawing.Size(63, 26)
        Me.udStartDelay.TabIndex = 7
        Me.ttTimer.SetToolTip(Me.udStartDelay, "Gets executed only when no output is configured for the engine preheat function.")
        Me.udStartDelay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lbWarmup
        '
        Me.lbWarmup.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbWarmup.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbWarmup.ForeColor = System.Drawing.Color.Black
        Me.lbWarmup.Location = New System.Drawing.Point(3, 160)
        Me.lbWarmup.Name = "lbWarmup"
        Me.lbWarmup.Size = New System.Drawing.Size(213, 26)
        Me.lbWarmup.TabIndex = 27
        Me.lbWarmup.Text = "Warm Up Delay"
        Me.lbWarmup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbStartDelay
        '
        Me.lbStartDelay.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbStartDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbStartDelay.ForeColor = System.Drawing.Color.Black
        Me.lbStartDelay.Location = New System.Drawing.Point(3, 190)
        Me.lbStartDelay.Name = "lbStartDelay"
        Me.lbStartDelay.Size = New System.Drawing.Size(213, 26)
        Me.lbStartDelay.TabIndex = 27
        Me.lbStartDelay.Text = "Crank Start Delay"
        Me.lbStartDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbStartDelay, "Gets executed only when no output is configured for the engine preheat function.")
        '
        'trGenTrans
        '
        Me.trGenTrans.AutoSize = False
        Me.trGenTrans.Location = New System.Drawing.Point(334, 128)
        Me.trGenTrans.Maximum = 30
        Me.trGenTrans.Name = "trGenTrans"
        Me.trGenTrans.Size = New System.Drawing.Size(184, 25)
        Me.trGenTrans.TabIndex = 53
        Me.trGenTrans.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trGenTrans.Value = 3
        '
        'trMainsTrans
        '
        Me.trMainsTrans.AutoSize = False
        Me.trMainsTrans.Location = New System.Drawing.Point(334, 97)
        Me.trMainsTrans.Maximum = 30
        Me.trMainsTrans.Name = "trMainsTrans"
        Me.trMainsTrans.Size = New System.Drawing.Size(184, 25)
        Me.trMainsTrans.TabIndex = 52
        Me.trMainsTrans.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trMainsTrans.Value = 2
        '
        'trMonOn
        '
        Me.trMonOn.AutoSize = False
        Me.trMonOn.Location = New System.Drawing.Point(334, 66)
        Me.trMonOn.Maximum = 60
        Me.trMonOn.Name = "trMonOn"
        Me.trMonOn.Size = New System.Drawing.Size(184, 25)
        Me.trMonOn.TabIndex = 51
        Me.trMonOn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ttTimer.SetToolTip(Me.trMonOn, "Time duration for which the engine safety parameters (e.g. ,LOP, Eng Temp) are no" &
        "t monitored after the  crank disconnect event.")
        Me.trMonOn.Value = 10
        '
        'udGenTrans
        '
        Me.udGenTrans.BackColor = System.Drawing.Color.White
        Me.udGenTrans.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenTrans.ForeColor = System.Drawing.Color.Black
        Me.udGenTrans.Location = New System.Drawing.Point(222, 126)
        Me.udGenTrans.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.udGenTrans.Name = "udGenTrans"
        Me.udGenTrans.Size = New System.Drawing.Size(63, 26)
        Me.udGenTrans.TabIndex = 6
        Me.udGenTrans.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'udMainsTrans
        '
        Me.udMainsTrans.BackColor = System.Drawing.Color.White
        Me.udMainsTrans.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udMainsTrans.ForeColor = System.Drawing.Color.Black
        Me.udMainsTrans.Location = New System.Drawing.Point(222, 94)
        Me.udMainsTrans.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.udMainsTrans.Name = "udMainsTrans"
        Me.udMainsTrans.Size = New System.Drawing.Size(63, 26)
        Me.udMainsTrans.TabIndex = 5
        Me.udMainsTrans.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'udMonOn
        '
        Me.udMonOn.BackColor = System.Drawing.Color.White
        Me.udMonOn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udMonOn.ForeColor = System.Drawing.Color.Black
        Me.udMonOn.Location = New System.Drawing.Point(222, 62)
        Me.udMonOn.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udMonOn.Name = "udMonOn"
        Me.udMonOn.Size = New System.Drawing.Size(63, 26)
        Me.udMonOn.TabIndex = 4
        Me.ttTimer.SetToolTip(Me.udMonOn, "Time duration for which the engine safety parameters (e.g. ,LOP, Eng Temp) are no" &
        "t monitored after the  crank disconnect event.")
        Me.udMonOn.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lbGenTrans
        '
        Me.lbGenTrans.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbGenTrans.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenTrans.ForeColor = System.Drawing.Color.Black
        Me.lbGenTrans.Location = New System.Drawing.Point(3, 130)
        Me.lbGenTrans.Name = "lbGenTrans"
        Me.lbGenTrans.Size = New System.Drawing.Size(213, 26)
        Me.lbGenTrans.TabIndex = 3
        Me.lbGenTrans.Text = "Alternator Detect Delay"
        Me.lbGenTrans.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'c
        '
        Me.c.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.c.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.c.ForeColor = System.Drawing.Color.Black
        Me.c.Location = New System.Drawing.Point(3, 64)
        Me.c.Name = "c"
        Me.c.Size = New System.Drawing.Size(213, 26)
        Me.c.TabIndex = 1
        Me.c.Text = "Safety Monitoring Start Delay"
        Me.c.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttTimer.SetToolTip(Me.c, "Time duration for which the engine safety parameters (e.g. ,LOP, Eng Temp) are no" &
        "t monitored after the  crank disconnect event.")
        '
        'lbMonitoring
        '
        Me.lbMonitoring.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbMonitoring.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMonitoring.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbMonitoring.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbMonitoring.ForeColor = System.Drawing.Color.Black
        Me.lbMonitoring.Location = New System.Drawing.Point(0, 0)
        Me.lbMonitoring.Name = "lbMonitoring"
        Me.lbMonitoring.Size = New System.Drawing.Size(536, 50)
        Me.lbMonitoring.TabIndex = 0
        Me.lbMonitoring.Text = "General"
        Me.lbMonitoring.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udDeepSleep
        '
        Me.udDeepSleep.BackColor = System.Drawing.Color.White
        Me.udDeepSleep.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDeepSleep.ForeColor = System.Drawing.Color.Black
        Me.udDeepSleep.Location = New System.Drawing.Point(222, 443)
        Me.udDeepSleep.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udDeepSleep.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udDeepSleep.Name = "udDeepSleep"
        Me.udDeepSleep.Size = New System.Drawing.Size(63, 26)
        Me.udDeepSleep.TabIndex = 15
        Me.udDeepSleep.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'trDeepSleep
        '
        Me.trDeepSleep.AutoSize = False
        Me.trDeepSleep.Location = New System.Drawing.Point(336, 442)
        Me.trDeepSleep.Maximum = 1800
        Me.trDeepSleep.Minimum = 5
        Me.trDeepSleep.Name = "trDeepSleep"
        Me.trDeepSleep.Size = New System.Drawing.Size(184, 25)
        Me.trDeepSleep.TabIndex = 62
        Me.trDeepSleep.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trDeepSleep.Value = 10
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(290, 414)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 26)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "sec"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(290, 382)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 26)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "sec"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(290, 350)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 26)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "sec"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(290, 318)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 26)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "sec"
        Me.ttTimer.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(290, 286)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 26)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "sec"
        Me.ttTimer.SetToolTip(Me.Label8, "Time duration for which the engine stop action continues to get exectuted (e.g.,s" &
        "top solenoid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " effort or rotary actuator eff" &
        "ort) after the engine is detected to have stopped running.")
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(290, 254)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 26)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "sec"
        Me.ttTimer.SetToolTip(Me.Label7, "Skipped in case of situations such as shutdown alarm, emergency stop, repeated st" &
        "op key input.")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(290, 222)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 26)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "sec"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(291, 158)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 26)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "sec"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(290, 190)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 26)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "sec"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.Label1, "Gets executed only when no output is configured for the engine preheat function.")
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(290, 129)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 26)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "sec"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(290, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 26)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "sec"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(290, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 26)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "sec"
        Me.ttTimer.SetToolTip(Me.Label3, "Time duration for which the engine safety parameters (e.g. ,LOP, Eng Temp) are no" &
        "t monitored after the  crank disconnect event.")
        '
        'lblDeepSleepUnit
        '
        Me.lblDeepSleepUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblDeepSleepUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDeepSleepUnit.ForeColor = System.Drawing.Color.Black
        Me.lblDeepSleepUnit.Location = New System.Drawing.Point(290, 446)
        Me.lblDeepSleepUnit.Name = "lblDeepSleepUnit"
        Me.lblDeepSleepUnit.Size = New System.Drawing.Size(39, 26)
        Me.lblDeepSleepUnit.TabIndex = 62
        Me.lblDeepSleepUnit.Text = "sec"
        '
        'lbPageDisplay
        '
        Me.lbPageDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbPageDisplay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbPageDisplay.ForeColor = System.Drawing.Color.Black
        Me.lbPageDisplay.Location = New System.Drawing.Point(3, 407)
        Me.lbPageDisplay.Name = "lbPageDisplay"
        Me.lbPageDisplay.Size = New System.Drawing.Size(213, 26)
        Me.lbPageDisplay.TabIndex = 54
        Me.lbPageDisplay.Text = "Screen Changeover Time"
        Me.lbPageDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDeepSleepTmr
        '
        Me.lbDeepSleepTmr.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbDeepSleepTmr.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDeepSleepTmr.ForeColor = System.Drawing.Color.Black
        Me.lbDeepSleepTmr.Location = New System.Drawing.Point(3, 438)
        Me.lbDeepSleepTmr.Name = "lbDeepSleepTmr"
        Me.lbDeepSleepTmr.Size = New System.Drawing.Size(213, 26)
        Me.lbDeepSleepTmr.TabIndex = 57
        Me.lbDeepSleepTmr.Text = "Deep Sleep Mode Delay"
        Me.lbDeepSleepTmr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ttTimer
        '
        Me.ttTimer.AutoPopDelay = 2147483647
        Me.ttTimer.InitialDelay = 500
        Me.ttTimer.ReshowDelay = 100
        Me.ttTimer.ShowAlways = True
        Me.ttTimer.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttTimer.ToolTipTitle = "Info"
        '
        'frmTimers1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(840, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcTimer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTimers1"
        Me.Text = "frmTimers1"
        Me.tcTimer.ResumeLayout(False)
        Me.tpTimerCrank.ResumeLayout(False)
        Me.pCranking.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCrankRest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCrankTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCrankRest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCrankTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPIUTimers.ResumeLayout(False)
        Me.pPIU.ResumeLayout(False)
        CType(Me.trAviatnStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAviatnStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trAviatnStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAviatnStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trSheltTempTimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trBTSlowTimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSheltTempTimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBTSlowTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEcoGenTimers.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.trEcoMonOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoMonOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoChangeOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoChangeOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoPowerSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoPowerSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoStopFail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoStopFail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoStopHold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoStopHold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoDeepSleep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoDeepSleep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTimerGen.ResumeLayout(False)
        Me.pMonitoring.ResumeLayout(False)
        CType(Me.trTestMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTestMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trAudAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAudAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trPageDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udPageDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trPowerSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udPowerSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trTransTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTransTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trFailStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFailStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trStopSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStopSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCoolTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCoolTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trReturnDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udReturnDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trWarmupDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trStartDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udWarmupDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStartDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trMainsTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trMonOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udMainsTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udMonOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDeepSleep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trDeepSleep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
