Partial Class frmTimers
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tcTimer = New System.Windows.Forms.TabControl()
        Me.tpTimerCrank = New System.Windows.Forms.TabPage()
        Me.pCranking = New System.Windows.Forms.Panel()
        Me.p2xCrank = New System.Windows.Forms.Panel()
        Me.lblAutoStartDelay = New System.Windows.Forms.Label()
        Me.trAutoStartDelay = New System.Windows.Forms.TrackBar()
        Me.lblManStartDelay = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.trManStartDelay = New System.Windows.Forms.TrackBar()
        Me.udAutoStartDelay = New InitNumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.udManStartDelay = New InitNumericUpDown()
        Me.trStartDelay = New System.Windows.Forms.TrackBar()
        Me.udStartDelay = New InitNumericUpDown()
        Me.lbStartDelay = New System.Windows.Forms.Label()
        Me.lbStartDelayUnit = New System.Windows.Forms.Label()
        Me.udCrankRest = New InitNumericUpDown()
        Me.udCrankTime = New InitNumericUpDown()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.trCrankRest = New System.Windows.Forms.TrackBar()
        Me.trCrankTime = New System.Windows.Forms.TrackBar()
        Me.lbCrankTime = New System.Windows.Forms.Label()
        Me.lbCranking = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbCrankRest = New System.Windows.Forms.Label()
        Me.tpTimerGen = New System.Windows.Forms.TabPage()
        Me.pMonitoring = New System.Windows.Forms.Panel()
        Me.pWarmUpDelay = New System.Windows.Forms.Panel()
        Me.lbWarmUpDelay = New System.Windows.Forms.Label()
        Me.lbWarmUpDelayUnit = New System.Windows.Forms.Label()
        Me.udWarmUpDelay = New InitNumericUpDown()
        Me.trWarmUpDelay = New System.Windows.Forms.TrackBar()
        Me.pGenRestOfBasic = New System.Windows.Forms.Panel()
        Me.pNoLoadTransfer = New System.Windows.Forms.Panel()
        Me.lbPageDisplay = New System.Windows.Forms.Label()
        Me.pAudTim = New System.Windows.Forms.Panel()
        Me.pAudTimeOnly = New System.Windows.Forms.Panel()
        Me.lblAudAlarm = New System.Windows.Forms.Label()
        Me.udAudAlarm = New InitNumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.trAudAlarm = New System.Windows.Forms.TrackBar()
        Me.pTestTimeOnly = New System.Windows.Forms.Panel()
        Me.lblTestMode = New System.Windows.Forms.Label()
        Me.lblTestModeUnit = New System.Windows.Forms.Label()
        Me.trTestMode = New System.Windows.Forms.TrackBar()
        Me.udTestMode = New InitNumericUpDown()
        Me.lbPowerSave = New System.Windows.Forms.Label()
        Me.udPowerSave = New InitNumericUpDown()
        Me.trPowerSave = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.udPageDisplay = New InitNumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.trPageDisplay = New System.Windows.Forms.TrackBar()
        Me.lblDeepSleepUnit = New System.Windows.Forms.Label()
        Me.lbDeepSleepTmr = New System.Windows.Forms.Label()
        Me.trDeepSleep = New System.Windows.Forms.TrackBar()
        Me.udDeepSleep = New InitNumericUpDown()
        Me.lbCoolTime = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.udCoolTime = New InitNumericUpDown()
        Me.trCoolTime = New System.Windows.Forms.TrackBar()
        Me.lbStopSol = New System.Windows.Forms.Label()
        Me.udStopSol = New InitNumericUpDown()
        Me.trStopSol = New System.Windows.Forms.TrackBar()
        Me.lbFailStop = New System.Windows.Forms.Label()
        Me.udFailStop = New InitNumericUpDown()
        Me.trFailStop = New System.Windows.Forms.TrackBar()
        Me.trTransTime = New System.Windows.Forms.TrackBar()
        Me.lbTransTime = New System.Windows.Forms.Label()
        Me.udTransTime = New InitNumericUpDown()
        Me.pGenAltDetDelay = New System.Windows.Forms.Panel()
        Me.lbGenTrans = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.udGenTrans = New InitNumericUpDown()
        Me.trGenTrans = New System.Windows.Forms.TrackBar()
        Me.lbMainsTrans = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.trReturnDelay = New System.Windows.Forms.TrackBar()
        Me.udReturnDelay = New InitNumericUpDown()
        Me.lbReturnDelay = New System.Windows.Forms.Label()
        Me.trMainsTrans = New System.Windows.Forms.TrackBar()
        Me.trMonOn = New System.Windows.Forms.TrackBar()
        Me.udMainsTrans = New InitNumericUpDown()
        Me.udMonOn = New InitNumericUpDown()
        Me.c = New System.Windows.Forms.Label()
        Me.lbMonitoring = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tpPIUTimers = New System.Windows.Forms.TabPage()
        Me.pPIU = New System.Windows.Forms.Panel()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.lblAviatnStartUnit = New System.Windows.Forms.Label()
        Me.trAviatnStart = New System.Windows.Forms.TrackBar()
        Me.udAviatnStart = New InitNumericUpDown()
        Me.lblAviatnStart = New System.Windows.Forms.Label()
        Me.lblAviatnStopUnit = New System.Windows.Forms.Label()
        Me.trAviatnStop = New System.Windows.Forms.TrackBar()
        Me.udAviatnStop = New InitNumericUpDown()
        Me.lblAviatnStop = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lblSheltTempTimerUnit = New System.Windows.Forms.Label()
        Me.lblBTSlowTimerUnit = New System.Windows.Forms.Label()
        Me.trSheltTempTimer = New System.Windows.Forms.TrackBar()
        Me.trBTSlowTimer = New System.Windows.Forms.TrackBar()
        Me.udSheltTempTimer = New InitNumericUpDown()
        Me.udBTSlowTimer = New InitNumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblSheltTempTimer = New System.Windows.Forms.Label()
        Me.lblBTSlowTimer = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tpEcoGenTimers = New System.Windows.Forms.TabPage()
        Me.pModuleTimers = New System.Windows.Forms.Panel()
        Me.tablayoutGeneral = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.tr6ModuleTimers = New System.Windows.Forms.TrackBar()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ud6ModuleTimers = New InitNumericUpDown()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.lbl5ModuleTimers = New System.Windows.Forms.Label()
        Me.tr5ModuleTimers = New System.Windows.Forms.TrackBar()
        Me.lbl5ModuleTimersUnit = New System.Windows.Forms.Label()
        Me.ud5ModuleTimers = New InitNumericUpDown()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.tr4ModuleTimers = New System.Windows.Forms.TrackBar()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ud4ModuleTimers = New InitNumericUpDown()
        Me.ptimer3 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tr3ModuleTimers = New System.Windows.Forms.TrackBar()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ud3ModuleTimers = New InitNumericUpDown()
        Me.ptimer2 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tr2ModuleTimers = New System.Windows.Forms.TrackBar()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ud2ModuleTimers = New InitNumericUpDown()
        Me.ptimer1 = New System.Windows.Forms.Panel()
        Me.uClblTimerLabel = New System.Windows.Forms.Label()
        Me.tr1ModuleTimers = New System.Windows.Forms.TrackBar()
        Me.uClblTimerUnit = New System.Windows.Forms.Label()
        Me.ud1ModuleTimers = New InitNumericUpDown()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.pEcoGenTimers = New System.Windows.Forms.Panel()
        Me.lblEcoAutoExitConfig = New System.Windows.Forms.Label()
        Me.trEcoAutoExitConfig = New System.Windows.Forms.TrackBar()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.udEcoAutoExitConfig = New InitNumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.trEcoMonOn = New System.Windows.Forms.TrackBar()
        Me.udEcoMonOn = New InitNumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.trEcoChangeOver = New System.Windows.Forms.TrackBar()
        Me.udEcoChangeOver = New InitNumericUpDown()
        Me.lblEcoChangeOver = New System.Windows.Forms.Label()
        Me.trEcoPowerSave = New System.Windows.Forms.TrackBar()
        Me.udEcoPowerSave = New InitNumericUpDown()
        Me.lblEcoPowerSave = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.trEcoStopFail = New System.Windows.Forms.TrackBar()
        Me.udEcoStopFail = New InitNumericUpDown()
        Me.lblEcoStopFail = New System.Windows.Forms.Label()
        Me.trEcoStopHold = New System.Windows.Forms.TrackBar()
        Me.udEcoStopHold = New InitNumericUpDown()
        Me.lblEcoStopHold = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.udEcoDeepSleep = New InitNumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.trEcoDeepSleep = New System.Windows.Forms.TrackBar()
        Me.lblEcoDeepSleep = New System.Windows.Forms.Label()
        Me.ttTimer = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcTimer.SuspendLayout()
        Me.tpTimerCrank.SuspendLayout()
        Me.pCranking.SuspendLayout()
        Me.p2xCrank.SuspendLayout()
        CType(Me.trAutoStartDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trManStartDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAutoStartDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udManStartDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trStartDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStartDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCrankRest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCrankTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCrankRest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCrankTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTimerGen.SuspendLayout()
        Me.pMonitoring.SuspendLayout()
        Me.pWarmUpDelay.SuspendLayout()
        CType(Me.udWarmUpDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trWarmUpDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pGenRestOfBasic.SuspendLayout()
        Me.pNoLoadTransfer.SuspendLayout()
        Me.pAudTim.SuspendLayout()
        Me.pAudTimeOnly.SuspendLayout()
        CType(Me.udAudAlarm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trAudAlarm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTestTimeOnly.SuspendLayout()
        CType(Me.trTestMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTestMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udPowerSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trPowerSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udPageDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trPageDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trDeepSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDeepSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCoolTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCoolTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStopSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trStopSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udFailStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trFailStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trTransTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTransTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pGenAltDetDelay.SuspendLayout()
        CType(Me.udGenTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trReturnDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udReturnDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trMainsTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trMonOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udMainsTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udMonOn, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pModuleTimers.SuspendLayout()
        Me.tablayoutGeneral.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.tr6ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ud6ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.tr5ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ud5ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.tr4ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ud4ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ptimer3.SuspendLayout()
        CType(Me.tr3ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ud3ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ptimer2.SuspendLayout()
        CType(Me.tr2ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ud2ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ptimer1.SuspendLayout()
        CType(Me.tr1ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ud1ModuleTimers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pEcoGenTimers.SuspendLayout()
        CType(Me.trEcoAutoExitConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoAutoExitConfig, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SuspendLayout()
        '
        'tcTimer
        '
        Me.tcTimer.Controls.Add(Me.tpTimerCrank)
        Me.tcTimer.Controls.Add(Me.tpTimerGen)
        Me.tcTimer.Controls.Add(Me.tpPIUTimers)
        Me.tcTimer.Controls.Add(Me.tpEcoGenTimers)
        Me.tcTimer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcTimer.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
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
        Me.tpTimerCrank.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.tpTimerCrank.Location = New System.Drawing.Point(4, 27)
        Me.tpTimerCrank.Name = "tpTimerCrank"
        Me.tpTimerCrank.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTimerCrank.Size = New System.Drawing.Size(832, 514)
        Me.tpTimerCrank.TabIndex = 0
        Me.tpTimerCrank.Text = "Cranking"
        '
        'pCranking
        '
        Me.pCranking.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pCranking.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pCranking.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCranking.Controls.Add(Me.p2xCrank)
        Me.pCranking.Controls.Add(Me.trStartDelay)
        Me.pCranking.Controls.Add(Me.udStartDelay)
        Me.pCranking.Controls.Add(Me.lbStartDelay)
        Me.pCranking.Controls.Add(Me.lbStartDelayUnit)
        Me.pCranking.Controls.Add(Me.udCrankRest)
        Me.pCranking.Controls.Add(Me.udCrankTime)
        Me.pCranking.Controls.Add(Me.PictureBox1)
        Me.pCranking.Controls.Add(Me.trCrankRest)
        Me.pCranking.Controls.Add(Me.trCrankTime)
        Me.pCranking.Controls.Add(Me.lbCrankTime)
        Me.pCranking.Controls.Add(Me.lbCranking)
        Me.pCranking.Controls.Add(Me.Label5)
        Me.pCranking.Controls.Add(Me.Label2)
        Me.pCranking.Controls.Add(Me.lbCrankRest)
        Me.pCranking.ForeColor = System.Drawing.Color.Black
        Me.pCranking.Location = New System.Drawing.Point(153, 174)
        Me.pCranking.Name = "pCranking"
        Me.pCranking.Size = New System.Drawing.Size(525, 166)
        Me.pCranking.TabIndex = 2
        '
        'p2xCrank
        '
        Me.p2xCrank.Controls.Add(Me.lblAutoStartDelay)
        Me.p2xCrank.Controls.Add(Me.trAutoStartDelay)
        Me.p2xCrank.Controls.Add(Me.lblManStartDelay)
        Me.p2xCrank.Controls.Add(Me.Label22)
        Me.p2xCrank.Controls.Add(Me.trManStartDelay)
        Me.p2xCrank.Controls.Add(Me.udAutoStartDelay)
        Me.p2xCrank.Controls.Add(Me.Label1)
        Me.p2xCrank.Controls.Add(Me.udManStartDelay)
        Me.p2xCrank.Location = New System.Drawing.Point(-1, 124)
        Me.p2xCrank.Name = "p2xCrank"
        Me.p2xCrank.Size = New System.Drawing.Size(524, 71)
        Me.p2xCrank.TabIndex = 59
        Me.p2xCrank.Visible = False
        '
        'lblAutoStartDelay
        '
        Me.lblAutoStartDelay.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblAutoStartDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAutoStartDelay.ForeColor = System.Drawing.Color.Black
        Me.lblAutoStartDelay.Location = New System.Drawing.Point(3, 38)
        Me.lblAutoStartDelay.Name = "lblAutoStartDelay"
        Me.lblAutoStartDelay.Size = New System.Drawing.Size(161, 26)
        Me.lblAutoStartDelay.TabIndex = 56
        Me.lblAutoStartDelay.Text = "Auto Start Delay"
        Me.lblAutoStartDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lblAutoStartDelay, "Time duration taken by the controller before cranking, when a start command is is" &
        "sued in Auto Mode")
        '
        'trAutoStartDelay
        '
        Me.trAutoStartDelay.AutoSize = False
        Me.trAutoStartDelay.Location = New System.Drawing.Point(311, 43)
        Me.trAutoStartDelay.Maximum = 300
        Me.trAutoStartDelay.Name = "trAutoStartDelay"
        Me.trAutoStartDelay.Size = New System.Drawing.Size(205, 25)
        Me.trAutoStartDelay.TabIndex = 8
        Me.trAutoStartDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trAutoStartDelay.Value = 3
        '
        'lblManStartDelay
        '
        Me.lblManStartDelay.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblManStartDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblManStartDelay.ForeColor = System.Drawing.Color.Black
        Me.lblManStartDelay.Location = New System.Drawing.Point(3, 3)
        Me.lblManStartDelay.Name = "lblManStartDelay"
        Me.lblManStartDelay.Size = New System.Drawing.Size(161, 26)
        Me.lblManStartDelay.TabIndex = 56
        Me.lblManStartDelay.Text = "Manual Start Delay"
        Me.lblManStartDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lblManStartDelay, "Time duration taken by the controller before cranking, when a start command is is" &
        "sued in Manual Mode")
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(245, 41)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 26)
        Me.Label22.TabIndex = 57
        Me.Label22.Text = "sec"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trManStartDelay
        '
        Me.trManStartDelay.AutoSize = False
        Me.trManStartDelay.Location = New System.Drawing.Point(311, 8)
        Me.trManStartDelay.Maximum = 300
        Me.trManStartDelay.Name = "trManStartDelay"
        Me.trManStartDelay.Size = New System.Drawing.Size(205, 25)
        Me.trManStartDelay.TabIndex = 8
        Me.trManStartDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trManStartDelay.Value = 3
        '
        'udAutoStartDelay
        '
        Me.udAutoStartDelay.BackColor = System.Drawing.Color.White
        Me.udAutoStartDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udAutoStartDelay.ForeColor = System.Drawing.Color.Black
        Me.udAutoStartDelay.Location = New System.Drawing.Point(170, 41)
        Me.udAutoStartDelay.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udAutoStartDelay.Name = "udAutoStartDelay"
        Me.udAutoStartDelay.Size = New System.Drawing.Size(63, 26)
        Me.udAutoStartDelay.TabIndex = 5
        Me.udAutoStartDelay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(244, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 26)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "sec"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udManStartDelay
        '
        Me.udManStartDelay.BackColor = System.Drawing.Color.White
        Me.udManStartDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udManStartDelay.ForeColor = System.Drawing.Color.Black
        Me.udManStartDelay.Location = New System.Drawing.Point(170, 4)
        Me.udManStartDelay.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udManStartDelay.Name = "udManStartDelay"
        Me.udManStartDelay.Size = New System.Drawing.Size(63, 26)
        Me.udManStartDelay.TabIndex = 5
        Me.udManStartDelay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'trStartDelay
        '
        Me.trStartDelay.AutoSize = False
        Me.trStartDelay.Location = New System.Drawing.Point(311, 126)
        Me.trStartDelay.Maximum = 30
        Me.trStartDelay.Name = "trStartDelay"
        Me.trStartDelay.Size = New System.Drawing.Size(205, 25)
        Me.trStartDelay.TabIndex = 8
        Me.trStartDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trStartDelay.Value = 3
        '
        'udStartDelay
        '
        Me.udStartDelay.BackColor = System.Drawing.Color.White
        Me.udStartDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udStartDelay.ForeColor = System.Drawing.Color.Black
        Me.udStartDelay.Location = New System.Drawing.Point(170, 124)
        Me.udStartDelay.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.udStartDelay.Name = "udStartDelay"
        Me.udStartDelay.Size = New System.Drawing.Size(63, 26)
        Me.udStartDelay.TabIndex = 5
        Me.udStartDelay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lbStartDelay
        '
        Me.lbStartDelay.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbStartDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbStartDelay.ForeColor = System.Drawing.Color.Black
        Me.lbStartDelay.Location = New System.Drawing.Point(3, 121)
        Me.lbStartDelay.Name = "lbStartDelay"
        Me.lbStartDelay.Size = New System.Drawing.Size(161, 26)
        Me.lbStartDelay.TabIndex = 56
        Me.lbStartDelay.Text = "Crank Start Delay"
        Me.lbStartDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbStartDelay, "Gets executed only when no output is configured for the engine preheat function.")
        '
        'lbStartDelayUnit
        '
        Me.lbStartDelayUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbStartDelayUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbStartDelayUnit.ForeColor = System.Drawing.Color.Black
        Me.lbStartDelayUnit.Location = New System.Drawing.Point(245, 124)
        Me.lbStartDelayUnit.Name = "lbStartDelayUnit"
        Me.lbStartDelayUnit.Size = New System.Drawing.Size(39, 26)
        Me.lbStartDelayUnit.TabIndex = 57
        Me.lbStartDelayUnit.Text = "sec"
        Me.lbStartDelayUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbStartDelayUnit, "Gets executed only when no output is configured for the engine preheat function.")
        '
        'udCrankRest
        '
        Me.udCrankRest.BackColor = System.Drawing.Color.White
        Me.udCrankRest.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCrankRest.ForeColor = System.Drawing.Color.Black
        Me.udCrankRest.Location = New System.Drawing.Point(170, 92)
        Me.udCrankRest.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udCrankRest.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.udCrankRest.Name = "udCrankRest"
        Me.udCrankRest.Size = New System.Drawing.Size(63, 26)
        Me.udCrankRest.TabIndex = 4
        Me.udCrankRest.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'udCrankTime
        '
        Me.udCrankTime.BackColor = System.Drawing.Color.White
        Me.udCrankTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCrankTime.ForeColor = System.Drawing.Color.Black
        Me.udCrankTime.Location = New System.Drawing.Point(170, 59)
        Me.udCrankTime.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.udCrankTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udCrankTime.Name = "udCrankTime"
        Me.udCrankTime.Size = New System.Drawing.Size(63, 26)
        Me.udCrankTime.TabIndex = 3
        Me.udCrankTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox1.Image = My.Resources.Resources.crank_timer
        Me.PictureBox1.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'trCrankRest
        '
        Me.trCrankRest.AutoSize = False
        Me.trCrankRest.Location = New System.Drawing.Point(311, 95)
        Me.trCrankRest.Maximum = 60
        Me.trCrankRest.Minimum = 2
        Me.trCrankRest.Name = "trCrankRest"
        Me.trCrankRest.Size = New System.Drawing.Size(205, 25)
        Me.trCrankRest.TabIndex = 7
        Me.trCrankRest.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCrankRest.Value = 5
        '
        'trCrankTime
        '
        Me.trCrankTime.AutoSize = False
        Me.trCrankTime.Location = New System.Drawing.Point(311, 63)
        Me.trCrankTime.Maximum = 15
        Me.trCrankTime.Minimum = 1
        Me.trCrankTime.Name = "trCrankTime"
        Me.trCrankTime.Size = New System.Drawing.Size(205, 25)
        Me.trCrankTime.TabIndex = 6
        Me.trCrankTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCrankTime.Value = 5
        '
        'lbCrankTime
        '
        Me.lbCrankTime.BackColor = System.Drawing.Color.Transparent
        Me.lbCrankTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbCrankTime.ForeColor = System.Drawing.Color.Black
        Me.lbCrankTime.Location = New System.Drawing.Point(3, 61)
        Me.lbCrankTime.Name = "lbCrankTime"
        Me.lbCrankTime.Size = New System.Drawing.Size(161, 25)
        Me.lbCrankTime.TabIndex = 1
        Me.lbCrankTime.Text = "Crank Hold Time"
        Me.lbCrankTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbCrankTime, "Time duration for which the starter motor turns on after recieving a start comman" &
        "d" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lbCranking
        '
        Me.lbCranking.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCranking.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCranking.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbCranking.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbCranking.ForeColor = System.Drawing.Color.Black
        Me.lbCranking.Location = New System.Drawing.Point(0, 0)
        Me.lbCranking.Name = "lbCranking"
        Me.lbCranking.Size = New System.Drawing.Size(523, 50)
        Me.lbCranking.TabIndex = 0
        Me.lbCranking.Text = "Cranking"
        Me.lbCranking.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(244, 94)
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
        Me.Label2.Location = New System.Drawing.Point(244, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 22)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "sec"
        '
        'lbCrankRest
        '
        Me.lbCrankRest.BackColor = System.Drawing.Color.Transparent
        Me.lbCrankRest.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbCrankRest.ForeColor = System.Drawing.Color.Black
        Me.lbCrankRest.Location = New System.Drawing.Point(3, 91)
        Me.lbCrankRest.Name = "lbCrankRest"
        Me.lbCrankRest.Size = New System.Drawing.Size(161, 25)
        Me.lbCrankRest.TabIndex = 2
        Me.lbCrankRest.Text = "Crank Rest Time"
        Me.lbCrankRest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbCrankRest, "Time duration between two cranks for which the starter motor remains off")
        '
        'tpTimerGen
        '
        Me.tpTimerGen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpTimerGen.Controls.Add(Me.pMonitoring)
        Me.tpTimerGen.Location = New System.Drawing.Point(4, 27)
        Me.tpTimerGen.Name = "tpTimerGen"
        Me.tpTimerGen.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTimerGen.Size = New System.Drawing.Size(832, 514)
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
        Me.pMonitoring.Controls.Add(Me.pWarmUpDelay)
        Me.pMonitoring.Controls.Add(Me.pGenRestOfBasic)
        Me.pMonitoring.Controls.Add(Me.pGenAltDetDelay)
        Me.pMonitoring.Controls.Add(Me.lbMainsTrans)
        Me.pMonitoring.Controls.Add(Me.PictureBox2)
        Me.pMonitoring.Controls.Add(Me.trReturnDelay)
        Me.pMonitoring.Controls.Add(Me.udReturnDelay)
        Me.pMonitoring.Controls.Add(Me.lbReturnDelay)
        Me.pMonitoring.Controls.Add(Me.trMainsTrans)
        Me.pMonitoring.Controls.Add(Me.trMonOn)
        Me.pMonitoring.Controls.Add(Me.udMainsTrans)
        Me.pMonitoring.Controls.Add(Me.udMonOn)
        Me.pMonitoring.Controls.Add(Me.c)
        Me.pMonitoring.Controls.Add(Me.lbMonitoring)
        Me.pMonitoring.Controls.Add(Me.Label6)
        Me.pMonitoring.Controls.Add(Me.Label13)
        Me.pMonitoring.Controls.Add(Me.Label3)
        Me.pMonitoring.ForeColor = System.Drawing.Color.Black
        Me.pMonitoring.Location = New System.Drawing.Point(146, 5)
        Me.pMonitoring.Name = "pMonitoring"
        Me.pMonitoring.Size = New System.Drawing.Size(538, 506)
        Me.pMonitoring.TabIndex = 3
        '
        'pWarmUpDelay
        '
        Me.pWarmUpDelay.Controls.Add(Me.lbWarmUpDelay)
        Me.pWarmUpDelay.Controls.Add(Me.lbWarmUpDelayUnit)
        Me.pWarmUpDelay.Controls.Add(Me.udWarmUpDelay)
        Me.pWarmUpDelay.Controls.Add(Me.trWarmUpDelay)
        Me.pWarmUpDelay.Location = New System.Drawing.Point(0, 153)
        Me.pWarmUpDelay.Name = "pWarmUpDelay"
        Me.pWarmUpDelay.Size = New System.Drawing.Size(536, 33)
        Me.pWarmUpDelay.TabIndex = 70
        '
        'lbWarmUpDelay
        '
        Me.lbWarmUpDelay.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbWarmUpDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbWarmUpDelay.ForeColor = System.Drawing.Color.Black
        Me.lbWarmUpDelay.Location = New System.Drawing.Point(2, 3)
        Me.lbWarmUpDelay.Name = "lbWarmUpDelay"
        Me.lbWarmUpDelay.Size = New System.Drawing.Size(213, 26)
        Me.lbWarmUpDelay.TabIndex = 27
        Me.lbWarmUpDelay.Text = "Warm-Up Delay"
        Me.lbWarmUpDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbWarmUpDelay, "The delay between, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(a) the alterna" &
        "tor developing healthy voltage and frequency, and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(b) the load tra" &
        "nsferred onto the alternator by suitably actuating the contactors")
        '
        'lbWarmUpDelayUnit
        '
        Me.lbWarmUpDelayUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbWarmUpDelayUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbWarmUpDelayUnit.ForeColor = System.Drawing.Color.Black
        Me.lbWarmUpDelayUnit.Location = New System.Drawing.Point(289, 3)
        Me.lbWarmUpDelayUnit.Name = "lbWarmUpDelayUnit"
        Me.lbWarmUpDelayUnit.Size = New System.Drawing.Size(39, 26)
        Me.lbWarmUpDelayUnit.TabIndex = 45
        Me.lbWarmUpDelayUnit.Text = "sec"
        Me.lbWarmUpDelayUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udWarmUpDelay
        '
        Me.udWarmUpDelay.BackColor = System.Drawing.Color.White
        Me.udWarmUpDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udWarmUpDelay.ForeColor = System.Drawing.Color.Black
        Me.udWarmUpDelay.Location = New System.Drawing.Point(219, 3)
        Me.udWarmUpDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udWarmUpDelay.Name = "udWarmUpDelay"
        Me.udWarmUpDelay.Size = New System.Drawing.Size(63, 26)
        Me.udWarmUpDelay.TabIndex = 10
        Me.udWarmUpDelay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'trWarmUpDelay
        '
        Me.trWarmUpDelay.AutoSize = False
        Me.trWarmUpDelay.Location = New System.Drawing.Point(335, 3)
        Me.trWarmUpDelay.Maximum = 60
        Me.trWarmUpDelay.Name = "trWarmUpDelay"
        Me.trWarmUpDelay.Size = New System.Drawing.Size(184, 25)
        Me.trWarmUpDelay.TabIndex = 11
        Me.trWarmUpDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trWarmUpDelay.Value = 3
        '
        'pGenRestOfBasic
        '
        Me.pGenRestOfBasic.Controls.Add(Me.pNoLoadTransfer)
        Me.pGenRestOfBasic.Controls.Add(Me.lbCoolTime)
        Me.pGenRestOfBasic.Controls.Add(Me.Label7)
        Me.pGenRestOfBasic.Controls.Add(Me.Label8)
        Me.pGenRestOfBasic.Controls.Add(Me.Label9)
        Me.pGenRestOfBasic.Controls.Add(Me.Label10)
        Me.pGenRestOfBasic.Controls.Add(Me.udCoolTime)
        Me.pGenRestOfBasic.Controls.Add(Me.trCoolTime)
        Me.pGenRestOfBasic.Controls.Add(Me.lbStopSol)
        Me.pGenRestOfBasic.Controls.Add(Me.udStopSol)
        Me.pGenRestOfBasic.Controls.Add(Me.trStopSol)
        Me.pGenRestOfBasic.Controls.Add(Me.lbFailStop)
        Me.pGenRestOfBasic.Controls.Add(Me.udFailStop)
        Me.pGenRestOfBasic.Controls.Add(Me.trFailStop)
        Me.pGenRestOfBasic.Controls.Add(Me.trTransTime)
        Me.pGenRestOfBasic.Controls.Add(Me.lbTransTime)
        Me.pGenRestOfBasic.Controls.Add(Me.udTransTime)
        Me.pGenRestOfBasic.Location = New System.Drawing.Point(0, 218)
        Me.pGenRestOfBasic.Name = "pGenRestOfBasic"
        Me.pGenRestOfBasic.Size = New System.Drawing.Size(537, 288)
        Me.pGenRestOfBasic.TabIndex = 69
        '
        'pNoLoadTransfer
        '
        Me.pNoLoadTransfer.Controls.Add(Me.lbPageDisplay)
        Me.pNoLoadTransfer.Controls.Add(Me.pAudTim)
        Me.pNoLoadTransfer.Controls.Add(Me.lbPowerSave)
        Me.pNoLoadTransfer.Controls.Add(Me.udPowerSave)
        Me.pNoLoadTransfer.Controls.Add(Me.trPowerSave)
        Me.pNoLoadTransfer.Controls.Add(Me.Label4)
        Me.pNoLoadTransfer.Controls.Add(Me.udPageDisplay)
        Me.pNoLoadTransfer.Controls.Add(Me.Label11)
        Me.pNoLoadTransfer.Controls.Add(Me.trPageDisplay)
        Me.pNoLoadTransfer.Controls.Add(Me.lblDeepSleepUnit)
        Me.pNoLoadTransfer.Controls.Add(Me.lbDeepSleepTmr)
        Me.pNoLoadTransfer.Controls.Add(Me.trDeepSleep)
        Me.pNoLoadTransfer.Controls.Add(Me.udDeepSleep)
        Me.pNoLoadTransfer.Location = New System.Drawing.Point(0, 126)
        Me.pNoLoadTransfer.Name = "pNoLoadTransfer"
        Me.pNoLoadTransfer.Size = New System.Drawing.Size(538, 164)
        Me.pNoLoadTransfer.TabIndex = 68
        '
        'lbPageDisplay
        '
        Me.lbPageDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbPageDisplay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbPageDisplay.ForeColor = System.Drawing.Color.Black
        Me.lbPageDisplay.Location = New System.Drawing.Point(3, 33)
        Me.lbPageDisplay.Name = "lbPageDisplay"
        Me.lbPageDisplay.Size = New System.Drawing.Size(195, 26)
        Me.lbPageDisplay.TabIndex = 54
        Me.lbPageDisplay.Text = "Screen Changeover Time"
        Me.lbPageDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbPageDisplay, "Time duration after which the monitoring screen on the controller auto scrolls, i" &
        "n case of no manual intervention")
        '
        'pAudTim
        '
        Me.pAudTim.Controls.Add(Me.pAudTimeOnly)
        Me.pAudTim.Controls.Add(Me.pTestTimeOnly)
        Me.pAudTim.Location = New System.Drawing.Point(0, 94)
        Me.pAudTim.Name = "pAudTim"
        Me.pAudTim.Size = New System.Drawing.Size(535, 71)
        Me.pAudTim.TabIndex = 67
        '
        'pAudTimeOnly
        '
        Me.pAudTimeOnly.Controls.Add(Me.lblAudAlarm)
        Me.pAudTimeOnly.Controls.Add(Me.udAudAlarm)
        Me.pAudTimeOnly.Controls.Add(Me.Label16)
        Me.pAudTimeOnly.Controls.Add(Me.trAudAlarm)
        Me.pAudTimeOnly.Location = New System.Drawing.Point(0, 2)
        Me.pAudTimeOnly.Name = "pAudTimeOnly"
        Me.pAudTimeOnly.Size = New System.Drawing.Size(534, 34)
        Me.pAudTimeOnly.TabIndex = 67
        '
        'lblAudAlarm
        '
        Me.lblAudAlarm.BackColor = System.Drawing.Color.Transparent
        Me.lblAudAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblAudAlarm.ForeColor = System.Drawing.Color.Black
        Me.lblAudAlarm.Location = New System.Drawing.Point(3, 3)
        Me.lblAudAlarm.Name = "lblAudAlarm"
        Me.lblAudAlarm.Size = New System.Drawing.Size(195, 26)
        Me.lblAudAlarm.TabIndex = 63
        Me.lblAudAlarm.Text = "Sounder Alarm Time"
        Me.lblAudAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lblAudAlarm, "Time duration for which the sounder alarm output is active")
        '
        'udAudAlarm
        '
        Me.udAudAlarm.BackColor = System.Drawing.Color.White
        Me.udAudAlarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udAudAlarm.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udAudAlarm.ForeColor = System.Drawing.Color.Black
        Me.udAudAlarm.Location = New System.Drawing.Point(220, 3)
        Me.udAudAlarm.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udAudAlarm.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udAudAlarm.Name = "udAudAlarm"
        Me.udAudAlarm.Size = New System.Drawing.Size(63, 26)
        Me.udAudAlarm.TabIndex = 28
        Me.udAudAlarm.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(292, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 22)
        Me.Label16.TabIndex = 66
        Me.Label16.Text = "sec"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trAudAlarm
        '
        Me.trAudAlarm.AutoSize = False
        Me.trAudAlarm.Location = New System.Drawing.Point(338, 3)
        Me.trAudAlarm.Maximum = 300
        Me.trAudAlarm.Minimum = 1
        Me.trAudAlarm.Name = "trAudAlarm"
        Me.trAudAlarm.Size = New System.Drawing.Size(184, 25)
        Me.trAudAlarm.TabIndex = 29
        Me.trAudAlarm.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trAudAlarm.Value = 5
        '
        'pTestTimeOnly
        '
        Me.pTestTimeOnly.Controls.Add(Me.lblTestMode)
        Me.pTestTimeOnly.Controls.Add(Me.lblTestModeUnit)
        Me.pTestTimeOnly.Controls.Add(Me.trTestMode)
        Me.pTestTimeOnly.Controls.Add(Me.udTestMode)
        Me.pTestTimeOnly.Location = New System.Drawing.Point(0, 36)
        Me.pTestTimeOnly.Name = "pTestTimeOnly"
        Me.pTestTimeOnly.Size = New System.Drawing.Size(536, 34)
        Me.pTestTimeOnly.TabIndex = 68
        '
        'lblTestMode
        '
        Me.lblTestMode.BackColor = System.Drawing.Color.Transparent
        Me.lblTestMode.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTestMode.ForeColor = System.Drawing.Color.Black
        Me.lblTestMode.Location = New System.Drawing.Point(3, 4)
        Me.lblTestMode.Name = "lblTestMode"
        Me.lblTestMode.Size = New System.Drawing.Size(195, 27)
        Me.lblTestMode.TabIndex = 63
        Me.lblTestMode.Text = "Test Mode Time"
        Me.ttTimer.SetToolTip(Me.lblTestMode, "The test mode auto expires after this timer expires only when the engine is runni" &
        "ng.")
        '
        'lblTestModeUnit
        '
        Me.lblTestModeUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblTestModeUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblTestModeUnit.ForeColor = System.Drawing.Color.Black
        Me.lblTestModeUnit.Location = New System.Drawing.Point(292, 5)
        Me.lblTestModeUnit.Name = "lblTestModeUnit"
        Me.lblTestModeUnit.Size = New System.Drawing.Size(39, 22)
        Me.lblTestModeUnit.TabIndex = 66
        Me.lblTestModeUnit.Text = "min"
        '
        'trTestMode
        '
        Me.trTestMode.AutoSize = False
        Me.trTestMode.Location = New System.Drawing.Point(338, 3)
        Me.trTestMode.Maximum = 720
        Me.trTestMode.Minimum = 1
        Me.trTestMode.Name = "trTestMode"
        Me.trTestMode.Size = New System.Drawing.Size(184, 25)
        Me.trTestMode.TabIndex = 64
        Me.trTestMode.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trTestMode.Value = 5
        '
        'udTestMode
        '
        Me.udTestMode.BackColor = System.Drawing.Color.White
        Me.udTestMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udTestMode.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTestMode.ForeColor = System.Drawing.Color.Black
        Me.udTestMode.Location = New System.Drawing.Point(220, 2)
        Me.udTestMode.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.udTestMode.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udTestMode.Name = "udTestMode"
        Me.udTestMode.Size = New System.Drawing.Size(63, 26)
        Me.udTestMode.TabIndex = 17
        Me.udTestMode.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lbPowerSave
        '
        Me.lbPowerSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbPowerSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbPowerSave.ForeColor = System.Drawing.Color.Black
        Me.lbPowerSave.Location = New System.Drawing.Point(3, 1)
        Me.lbPowerSave.Name = "lbPowerSave"
        Me.lbPowerSave.Size = New System.Drawing.Size(195, 26)
        Me.lbPowerSave.TabIndex = 51
        Me.lbPowerSave.Text = "Power Save Mode Delay"
        Me.lbPowerSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbPowerSave, "Time duration after which the LCD backlight turns off automatically, if the contr" &
        "oller is idle")
        '
        'udPowerSave
        '
        Me.udPowerSave.BackColor = System.Drawing.Color.White
        Me.udPowerSave.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udPowerSave.ForeColor = System.Drawing.Color.Black
        Me.udPowerSave.Location = New System.Drawing.Point(220, 1)
        Me.udPowerSave.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udPowerSave.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udPowerSave.Name = "udPowerSave"
        Me.udPowerSave.Size = New System.Drawing.Size(63, 26)
        Me.udPowerSave.TabIndex = 22
        Me.udPowerSave.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'trPowerSave
        '
        Me.trPowerSave.AutoSize = False
        Me.trPowerSave.Location = New System.Drawing.Point(338, 2)
        Me.trPowerSave.Maximum = 1800
        Me.trPowerSave.Minimum = 5
        Me.trPowerSave.Name = "trPowerSave"
        Me.trPowerSave.Size = New System.Drawing.Size(184, 25)
        Me.trPowerSave.TabIndex = 23
        Me.trPowerSave.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trPowerSave.Value = 5
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(292, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 26)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "sec"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udPageDisplay
        '
        Me.udPageDisplay.BackColor = System.Drawing.Color.White
        Me.udPageDisplay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udPageDisplay.ForeColor = System.Drawing.Color.Black
        Me.udPageDisplay.Location = New System.Drawing.Point(220, 33)
        Me.udPageDisplay.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udPageDisplay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udPageDisplay.Name = "udPageDisplay"
        Me.udPageDisplay.Size = New System.Drawing.Size(63, 26)
        Me.udPageDisplay.TabIndex = 24
        Me.udPageDisplay.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(292, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 26)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "sec"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trPageDisplay
        '
        Me.trPageDisplay.AutoSize = False
        Me.trPageDisplay.Location = New System.Drawing.Point(338, 34)
        Me.trPageDisplay.Maximum = 1800
        Me.trPageDisplay.Minimum = 1
        Me.trPageDisplay.Name = "trPageDisplay"
        Me.trPageDisplay.Size = New System.Drawing.Size(184, 25)
        Me.trPageDisplay.TabIndex = 25
        Me.trPageDisplay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trPageDisplay.Value = 3
        '
        'lblDeepSleepUnit
        '
        Me.lblDeepSleepUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblDeepSleepUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblDeepSleepUnit.ForeColor = System.Drawing.Color.Black
        Me.lblDeepSleepUnit.Location = New System.Drawing.Point(292, 64)
        Me.lblDeepSleepUnit.Name = "lblDeepSleepUnit"
        Me.lblDeepSleepUnit.Size = New System.Drawing.Size(39, 26)
        Me.lblDeepSleepUnit.TabIndex = 62
        Me.lblDeepSleepUnit.Text = "sec"
        Me.lblDeepSleepUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDeepSleepTmr
        '
        Me.lbDeepSleepTmr.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbDeepSleepTmr.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDeepSleepTmr.ForeColor = System.Drawing.Color.Black
        Me.lbDeepSleepTmr.Location = New System.Drawing.Point(2, 64)
        Me.lbDeepSleepTmr.Name = "lbDeepSleepTmr"
        Me.lbDeepSleepTmr.Size = New System.Drawing.Size(195, 26)
        Me.lbDeepSleepTmr.TabIndex = 57
        Me.lbDeepSleepTmr.Text = "Deep Sleep Mode Delay"
        Me.lbDeepSleepTmr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbDeepSleepTmr, "Time duration after which the controller enters the deep sleep mode, when the con" &
        "troller is idle")
        '
        'trDeepSleep
        '
        Me.trDeepSleep.AutoSize = False
        Me.trDeepSleep.Location = New System.Drawing.Point(338, 64)
        Me.trDeepSleep.Maximum = 1800
        Me.trDeepSleep.Minimum = 5
        Me.trDeepSleep.Name = "trDeepSleep"
        Me.trDeepSleep.Size = New System.Drawing.Size(184, 25)
        Me.trDeepSleep.TabIndex = 27
        Me.trDeepSleep.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trDeepSleep.Value = 10
        '
        'udDeepSleep
        '
        Me.udDeepSleep.BackColor = System.Drawing.Color.White
        Me.udDeepSleep.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDeepSleep.ForeColor = System.Drawing.Color.Black
        Me.udDeepSleep.Location = New System.Drawing.Point(220, 64)
        Me.udDeepSleep.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udDeepSleep.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udDeepSleep.Name = "udDeepSleep"
        Me.udDeepSleep.Size = New System.Drawing.Size(63, 26)
        Me.udDeepSleep.TabIndex = 26
        Me.udDeepSleep.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lbCoolTime
        '
        Me.lbCoolTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbCoolTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbCoolTime.ForeColor = System.Drawing.Color.Black
        Me.lbCoolTime.Location = New System.Drawing.Point(3, 0)
        Me.lbCoolTime.Name = "lbCoolTime"
        Me.lbCoolTime.Size = New System.Drawing.Size(195, 26)
        Me.lbCoolTime.TabIndex = 33
        Me.lbCoolTime.Text = "Engine Cooling Time"
        Me.lbCoolTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbCoolTime, "Time duration for which engine runs on no-load before shutting off. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It is skipped in c" &
        "ase of shutdown alarm, emergency stop, repeated stop key input")
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(290, -1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 26)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "sec"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(292, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 26)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "sec"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(290, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 26)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "sec"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(292, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 26)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "sec"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udCoolTime
        '
        Me.udCoolTime.BackColor = System.Drawing.Color.White
        Me.udCoolTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCoolTime.ForeColor = System.Drawing.Color.Black
        Me.udCoolTime.Location = New System.Drawing.Point(220, 0)
        Me.udCoolTime.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udCoolTime.Name = "udCoolTime"
        Me.udCoolTime.Size = New System.Drawing.Size(63, 26)
        Me.udCoolTime.TabIndex = 14
        Me.udCoolTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'trCoolTime
        '
        Me.trCoolTime.AutoSize = False
        Me.trCoolTime.Location = New System.Drawing.Point(338, 1)
        Me.trCoolTime.Maximum = 300
        Me.trCoolTime.Name = "trCoolTime"
        Me.trCoolTime.Size = New System.Drawing.Size(184, 25)
        Me.trCoolTime.TabIndex = 15
        Me.trCoolTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCoolTime.Value = 5
        '
        'lbStopSol
        '
        Me.lbStopSol.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbStopSol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbStopSol.ForeColor = System.Drawing.Color.Black
        Me.lbStopSol.Location = New System.Drawing.Point(3, 62)
        Me.lbStopSol.Name = "lbStopSol"
        Me.lbStopSol.Size = New System.Drawing.Size(195, 26)
        Me.lbStopSol.TabIndex = 36
        Me.lbStopSol.Text = "Additional Stopping Time"
        Me.lbStopSol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbStopSol, "Additional time duration for which the engine stop action continues when the engi" &
        "ne is detected as stopped")
        '
        'udStopSol
        '
        Me.udStopSol.BackColor = System.Drawing.Color.White
        Me.udStopSol.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udStopSol.ForeColor = System.Drawing.Color.Black
        Me.udStopSol.Location = New System.Drawing.Point(220, 62)
        Me.udStopSol.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.udStopSol.Name = "udStopSol"
        Me.udStopSol.Size = New System.Drawing.Size(63, 26)
        Me.udStopSol.TabIndex = 18
        Me.udStopSol.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'trStopSol
        '
        Me.trStopSol.AutoSize = False
        Me.trStopSol.Location = New System.Drawing.Point(338, 63)
        Me.trStopSol.Maximum = 120
        Me.trStopSol.Name = "trStopSol"
        Me.trStopSol.Size = New System.Drawing.Size(184, 25)
        Me.trStopSol.TabIndex = 19
        Me.trStopSol.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trStopSol.Value = 1
        '
        'lbFailStop
        '
        Me.lbFailStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbFailStop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbFailStop.ForeColor = System.Drawing.Color.Black
        Me.lbFailStop.Location = New System.Drawing.Point(3, 31)
        Me.lbFailStop.Name = "lbFailStop"
        Me.lbFailStop.Size = New System.Drawing.Size(195, 26)
        Me.lbFailStop.TabIndex = 39
        Me.lbFailStop.Text = "Stop Action Time"
        Me.lbFailStop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbFailStop, "Time duration for which engine executes stop action.")
        '
        'udFailStop
        '
        Me.udFailStop.BackColor = System.Drawing.Color.White
        Me.udFailStop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udFailStop.ForeColor = System.Drawing.Color.Black
        Me.udFailStop.Location = New System.Drawing.Point(220, 31)
        Me.udFailStop.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.udFailStop.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udFailStop.Name = "udFailStop"
        Me.udFailStop.Size = New System.Drawing.Size(63, 26)
        Me.udFailStop.TabIndex = 16
        Me.udFailStop.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'trFailStop
        '
        Me.trFailStop.AutoSize = False
        Me.trFailStop.Location = New System.Drawing.Point(338, 32)
        Me.trFailStop.Maximum = 120
        Me.trFailStop.Minimum = 10
        Me.trFailStop.Name = "trFailStop"
        Me.trFailStop.Size = New System.Drawing.Size(184, 25)
        Me.trFailStop.TabIndex = 17
        Me.trFailStop.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trFailStop.Value = 30
        '
        'trTransTime
        '
        Me.trTransTime.AutoSize = False
        Me.trTransTime.Location = New System.Drawing.Point(338, 96)
        Me.trTransTime.Maximum = 60
        Me.trTransTime.Name = "trTransTime"
        Me.trTransTime.Size = New System.Drawing.Size(184, 25)
        Me.trTransTime.TabIndex = 21
        Me.trTransTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trTransTime.Value = 1
        '
        'lbTransTime
        '
        Me.lbTransTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbTransTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbTransTime.ForeColor = System.Drawing.Color.Black
        Me.lbTransTime.Location = New System.Drawing.Point(3, 95)
        Me.lbTransTime.Name = "lbTransTime"
        Me.lbTransTime.Size = New System.Drawing.Size(195, 26)
        Me.lbTransTime.TabIndex = 42
        Me.lbTransTime.Text = "Load Transfer Delay"
        Me.lbTransTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbTransTime, "Time duration after which the load transfers on the mains or genset")
        '
        'udTransTime
        '
        Me.udTransTime.BackColor = System.Drawing.Color.White
        Me.udTransTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udTransTime.ForeColor = System.Drawing.Color.Black
        Me.udTransTime.Location = New System.Drawing.Point(220, 95)
        Me.udTransTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udTransTime.Name = "udTransTime"
        Me.udTransTime.Size = New System.Drawing.Size(63, 26)
        Me.udTransTime.TabIndex = 20
        Me.udTransTime.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'pGenAltDetDelay
        '
        Me.pGenAltDetDelay.Controls.Add(Me.lbGenTrans)
        Me.pGenAltDetDelay.Controls.Add(Me.Label14)
        Me.pGenAltDetDelay.Controls.Add(Me.udGenTrans)
        Me.pGenAltDetDelay.Controls.Add(Me.trGenTrans)
        Me.pGenAltDetDelay.Location = New System.Drawing.Point(0, 120)
        Me.pGenAltDetDelay.Name = "pGenAltDetDelay"
        Me.pGenAltDetDelay.Size = New System.Drawing.Size(536, 33)
        Me.pGenAltDetDelay.TabIndex = 68
        '
        'lbGenTrans
        '
        Me.lbGenTrans.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbGenTrans.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenTrans.ForeColor = System.Drawing.Color.Black
        Me.lbGenTrans.Location = New System.Drawing.Point(3, 3)
        Me.lbGenTrans.Name = "lbGenTrans"
        Me.lbGenTrans.Size = New System.Drawing.Size(195, 26)
        Me.lbGenTrans.TabIndex = 3
        Me.lbGenTrans.Text = "Alternator Detect Delay"
        Me.lbGenTrans.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbGenTrans, "Additional time duration taken by the controller to monitor the alternator safet" &
        "y alarms once the ""Safety Monitoring Delay"" is over")
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(290, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 26)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "sec"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udGenTrans
        '
        Me.udGenTrans.BackColor = System.Drawing.Color.White
        Me.udGenTrans.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenTrans.ForeColor = System.Drawing.Color.Black
        Me.udGenTrans.Location = New System.Drawing.Point(220, 3)
        Me.udGenTrans.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.udGenTrans.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udGenTrans.Name = "udGenTrans"
        Me.udGenTrans.Size = New System.Drawing.Size(63, 26)
        Me.udGenTrans.TabIndex = 8
        Me.udGenTrans.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'trGenTrans
        '
        Me.trGenTrans.AutoSize = False
        Me.trGenTrans.Location = New System.Drawing.Point(336, 4)
        Me.trGenTrans.Maximum = 30
        Me.trGenTrans.Minimum = 1
        Me.trGenTrans.Name = "trGenTrans"
        Me.trGenTrans.Size = New System.Drawing.Size(184, 25)
        Me.trGenTrans.TabIndex = 9
        Me.trGenTrans.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trGenTrans.Value = 3
        '
        'lbMainsTrans
        '
        Me.lbMainsTrans.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbMainsTrans.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbMainsTrans.ForeColor = System.Drawing.Color.Black
        Me.lbMainsTrans.Location = New System.Drawing.Point(3, 92)
        Me.lbMainsTrans.Name = "lbMainsTrans"
        Me.lbMainsTrans.Size = New System.Drawing.Size(213, 26)
        Me.lbMainsTrans.TabIndex = 2
        Me.lbMainsTrans.Text = "Mains Detect Delay"
        Me.lbMainsTrans.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbMainsTrans, "Time duration to decide ""Mains"" healthy/un-healthy status")
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox2.Image = My.Resources.Resources.crank_timer
        Me.PictureBox2.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'trReturnDelay
        '
        Me.trReturnDelay.AutoSize = False
        Me.trReturnDelay.Location = New System.Drawing.Point(336, 189)
        Me.trReturnDelay.Maximum = 600
        Me.trReturnDelay.Name = "trReturnDelay"
        Me.trReturnDelay.Size = New System.Drawing.Size(184, 25)
        Me.trReturnDelay.TabIndex = 13
        Me.trReturnDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trReturnDelay.Value = 5
        '
        'udReturnDelay
        '
        Me.udReturnDelay.BackColor = System.Drawing.Color.White
        Me.udReturnDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udReturnDelay.ForeColor = System.Drawing.Color.Black
        Me.udReturnDelay.Location = New System.Drawing.Point(220, 188)
        Me.udReturnDelay.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udReturnDelay.Name = "udReturnDelay"
        Me.udReturnDelay.Size = New System.Drawing.Size(63, 26)
        Me.udReturnDelay.TabIndex = 12
        Me.udReturnDelay.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lbReturnDelay
        '
        Me.lbReturnDelay.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbReturnDelay.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbReturnDelay.ForeColor = System.Drawing.Color.Black
        Me.lbReturnDelay.Location = New System.Drawing.Point(3, 188)
        Me.lbReturnDelay.Name = "lbReturnDelay"
        Me.lbReturnDelay.Size = New System.Drawing.Size(213, 26)
        Me.lbReturnDelay.TabIndex = 30
        Me.lbReturnDelay.Text = "Return To Mains Delay"
        Me.lbReturnDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbReturnDelay, "Time duration after which the controller latches the mains contactor after detect" &
        "ing the mains is healthy")
        '
        'trMainsTrans
        '
        Me.trMainsTrans.AutoSize = False
        Me.trMainsTrans.Location = New System.Drawing.Point(336, 93)
        Me.trMainsTrans.Maximum = 30
        Me.trMainsTrans.Minimum = 1
        Me.trMainsTrans.Name = "trMainsTrans"
        Me.trMainsTrans.Size = New System.Drawing.Size(184, 25)
        Me.trMainsTrans.TabIndex = 7
        Me.trMainsTrans.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trMainsTrans.Value = 2
        '
        'trMonOn
        '
        Me.trMonOn.AutoSize = False
        Me.trMonOn.Location = New System.Drawing.Point(336, 63)
        Me.trMonOn.Maximum = 60
        Me.trMonOn.Minimum = 10
        Me.trMonOn.Name = "trMonOn"
        Me.trMonOn.Size = New System.Drawing.Size(184, 25)
        Me.trMonOn.TabIndex = 5
        Me.trMonOn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trMonOn.Value = 10
        '
        'udMainsTrans
        '
        Me.udMainsTrans.BackColor = System.Drawing.Color.White
        Me.udMainsTrans.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udMainsTrans.ForeColor = System.Drawing.Color.Black
        Me.udMainsTrans.Location = New System.Drawing.Point(220, 92)
        Me.udMainsTrans.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.udMainsTrans.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udMainsTrans.Name = "udMainsTrans"
        Me.udMainsTrans.Size = New System.Drawing.Size(63, 26)
        Me.udMainsTrans.TabIndex = 6
        Me.udMainsTrans.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'udMonOn
        '
        Me.udMonOn.BackColor = System.Drawing.Color.White
        Me.udMonOn.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udMonOn.ForeColor = System.Drawing.Color.Black
        Me.udMonOn.Location = New System.Drawing.Point(220, 59)
        Me.udMonOn.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udMonOn.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udMonOn.Name = "udMonOn"
        Me.udMonOn.Size = New System.Drawing.Size(63, 26)
        Me.udMonOn.TabIndex = 4
        Me.udMonOn.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'c
        '
        Me.c.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.c.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.c.ForeColor = System.Drawing.Color.Black
        Me.c.Location = New System.Drawing.Point(3, 61)
        Me.c.Name = "c"
        Me.c.Size = New System.Drawing.Size(213, 26)
        Me.c.TabIndex = 1
        Me.c.Text = "Safety Monitoring Delay"
        Me.c.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttTimer.SetToolTip(Me.c, "Time duration for which the engine safety parameters (e.g. ,LOP, Eng Temp) are no" &
        "t monitored after the crank disconnect event")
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
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(290, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 26)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "sec"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(290, 91)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 26)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "sec"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(290, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 26)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "sec"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpPIUTimers
        '
        Me.tpPIUTimers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPIUTimers.Controls.Add(Me.pPIU)
        Me.tpPIUTimers.Location = New System.Drawing.Point(4, 27)
        Me.tpPIUTimers.Name = "tpPIUTimers"
        Me.tpPIUTimers.Size = New System.Drawing.Size(832, 514)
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
        Me.pPIU.Size = New System.Drawing.Size(542, 246)
        Me.pPIU.TabIndex = 3
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker1.Location = New System.Drawing.Point(242, 211)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(115, 23)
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
        Me.lblAviatnStartUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.udAviatnStart.Location = New System.Drawing.Point(242, 68)
        Me.udAviatnStart.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.udAviatnStart.Name = "udAviatnStart"
        Me.udAviatnStart.Size = New System.Drawing.Size(65, 26)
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
        Me.lblAviatnStopUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.udAviatnStop.Location = New System.Drawing.Point(242, 106)
        Me.udAviatnStop.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.udAviatnStop.Name = "udAviatnStop"
        Me.udAviatnStop.Size = New System.Drawing.Size(65, 26)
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
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox3.Image = My.Resources.Resources.crank_timer
        Me.PictureBox3.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(65, 40)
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
        Me.lblSheltTempTimerUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.lblBTSlowTimerUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.udSheltTempTimer.Location = New System.Drawing.Point(242, 178)
        Me.udSheltTempTimer.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.udSheltTempTimer.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udSheltTempTimer.Name = "udSheltTempTimer"
        Me.udSheltTempTimer.Size = New System.Drawing.Size(65, 26)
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
        Me.udBTSlowTimer.Location = New System.Drawing.Point(242, 140)
        Me.udBTSlowTimer.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.udBTSlowTimer.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udBTSlowTimer.Name = "udBTSlowTimer"
        Me.udBTSlowTimer.Size = New System.Drawing.Size(65, 26)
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
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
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
        Me.tpEcoGenTimers.Controls.Add(Me.pModuleTimers)
        Me.tpEcoGenTimers.Controls.Add(Me.pEcoGenTimers)
        Me.tpEcoGenTimers.Location = New System.Drawing.Point(4, 27)
        Me.tpEcoGenTimers.Name = "tpEcoGenTimers"
        Me.tpEcoGenTimers.Size = New System.Drawing.Size(832, 514)
        Me.tpEcoGenTimers.TabIndex = 3
        Me.tpEcoGenTimers.Text = "General"
        Me.tpEcoGenTimers.UseVisualStyleBackColor = True
        '
        'pModuleTimers
        '
        Me.pModuleTimers.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pModuleTimers.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pModuleTimers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pModuleTimers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pModuleTimers.Controls.Add(Me.tablayoutGeneral)
        Me.pModuleTimers.Controls.Add(Me.PictureBox5)
        Me.pModuleTimers.Controls.Add(Me.Label34)
        Me.pModuleTimers.ForeColor = System.Drawing.Color.Black
        Me.pModuleTimers.Location = New System.Drawing.Point(116, 119)
        Me.pModuleTimers.Name = "pModuleTimers"
        Me.pModuleTimers.Size = New System.Drawing.Size(599, 270)
        Me.pModuleTimers.TabIndex = 5
        Me.pModuleTimers.Visible = False
        '
        'tablayoutGeneral
        '
        Me.tablayoutGeneral.ColumnCount = 1
        Me.tablayoutGeneral.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 597.0!))
        Me.tablayoutGeneral.Controls.Add(Me.Panel5, 0, 5)
        Me.tablayoutGeneral.Controls.Add(Me.Panel10, 0, 4)
        Me.tablayoutGeneral.Controls.Add(Me.Panel4, 0, 3)
        Me.tablayoutGeneral.Controls.Add(Me.ptimer3, 0, 2)
        Me.tablayoutGeneral.Controls.Add(Me.ptimer2, 0, 1)
        Me.tablayoutGeneral.Controls.Add(Me.ptimer1, 0, 0)
        Me.tablayoutGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tablayoutGeneral.Location = New System.Drawing.Point(0, 50)
        Me.tablayoutGeneral.Name = "tablayoutGeneral"
        Me.tablayoutGeneral.RowCount = 6
        Me.tablayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tablayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tablayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tablayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tablayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tablayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tablayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tablayoutGeneral.Size = New System.Drawing.Size(597, 218)
        Me.tablayoutGeneral.TabIndex = 11
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label30)
        Me.Panel5.Controls.Add(Me.tr6ModuleTimers)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.ud6ModuleTimers)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 183)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(591, 32)
        Me.Panel5.TabIndex = 71
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label30.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(3, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(227, 26)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "Auto Exit Config Mode"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.Label30, "Time duration for which if the controller is idle, it saves the changes and autom" &
        "atically exits the configuration mode")
        '
        'tr6ModuleTimers
        '
        Me.tr6ModuleTimers.AutoSize = False
        Me.tr6ModuleTimers.Location = New System.Drawing.Point(377, 6)
        Me.tr6ModuleTimers.Maximum = 1800
        Me.tr6ModuleTimers.Minimum = 10
        Me.tr6ModuleTimers.Name = "tr6ModuleTimers"
        Me.tr6ModuleTimers.Size = New System.Drawing.Size(205, 25)
        Me.tr6ModuleTimers.TabIndex = 8
        Me.tr6ModuleTimers.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tr6ModuleTimers.Value = 10
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label31.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(311, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 26)
        Me.Label31.TabIndex = 57
        Me.Label31.Text = "sec"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ud6ModuleTimers
        '
        Me.ud6ModuleTimers.BackColor = System.Drawing.Color.White
        Me.ud6ModuleTimers.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ud6ModuleTimers.ForeColor = System.Drawing.Color.Black
        Me.ud6ModuleTimers.Location = New System.Drawing.Point(236, 4)
        Me.ud6ModuleTimers.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.ud6ModuleTimers.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ud6ModuleTimers.Name = "ud6ModuleTimers"
        Me.ud6ModuleTimers.Size = New System.Drawing.Size(65, 26)
        Me.ud6ModuleTimers.TabIndex = 5
        Me.ud6ModuleTimers.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.lbl5ModuleTimers)
        Me.Panel10.Controls.Add(Me.tr5ModuleTimers)
        Me.Panel10.Controls.Add(Me.lbl5ModuleTimersUnit)
        Me.Panel10.Controls.Add(Me.ud5ModuleTimers)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(3, 147)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(591, 30)
        Me.Panel10.TabIndex = 70
        '
        'lbl5ModuleTimers
        '
        Me.lbl5ModuleTimers.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbl5ModuleTimers.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbl5ModuleTimers.ForeColor = System.Drawing.Color.Black
        Me.lbl5ModuleTimers.Location = New System.Drawing.Point(3, 3)
        Me.lbl5ModuleTimers.Name = "lbl5ModuleTimers"
        Me.lbl5ModuleTimers.Size = New System.Drawing.Size(227, 26)
        Me.lbl5ModuleTimers.TabIndex = 56
        Me.lbl5ModuleTimers.Text = "Test Mode Timer"
        Me.lbl5ModuleTimers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lbl5ModuleTimers, "Time duration for which the test mode executes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'tr5ModuleTimers
        '
        Me.tr5ModuleTimers.AutoSize = False
        Me.tr5ModuleTimers.Location = New System.Drawing.Point(377, 6)
        Me.tr5ModuleTimers.Maximum = 720
        Me.tr5ModuleTimers.Minimum = 1
        Me.tr5ModuleTimers.Name = "tr5ModuleTimers"
        Me.tr5ModuleTimers.Size = New System.Drawing.Size(205, 25)
        Me.tr5ModuleTimers.TabIndex = 8
        Me.tr5ModuleTimers.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tr5ModuleTimers.Value = 3
        '
        'lbl5ModuleTimersUnit
        '
        Me.lbl5ModuleTimersUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbl5ModuleTimersUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbl5ModuleTimersUnit.ForeColor = System.Drawing.Color.Black
        Me.lbl5ModuleTimersUnit.Location = New System.Drawing.Point(311, 2)
        Me.lbl5ModuleTimersUnit.Name = "lbl5ModuleTimersUnit"
        Me.lbl5ModuleTimersUnit.Size = New System.Drawing.Size(42, 26)
        Me.lbl5ModuleTimersUnit.TabIndex = 57
        Me.lbl5ModuleTimersUnit.Text = "min"
        Me.lbl5ModuleTimersUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ud5ModuleTimers
        '
        Me.ud5ModuleTimers.BackColor = System.Drawing.Color.White
        Me.ud5ModuleTimers.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ud5ModuleTimers.ForeColor = System.Drawing.Color.Black
        Me.ud5ModuleTimers.Location = New System.Drawing.Point(236, 4)
        Me.ud5ModuleTimers.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.ud5ModuleTimers.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ud5ModuleTimers.Name = "ud5ModuleTimers"
        Me.ud5ModuleTimers.Size = New System.Drawing.Size(65, 26)
        Me.ud5ModuleTimers.TabIndex = 5
        Me.ud5ModuleTimers.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.tr4ModuleTimers)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.ud4ModuleTimers)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 111)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(591, 30)
        Me.Panel4.TabIndex = 64
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label28.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(3, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(227, 26)
        Me.Label28.TabIndex = 56
        Me.Label28.Text = "Sounder Alarm Time"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.Label28, "Time duration for which the sounder alarm output is active" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'tr4ModuleTimers
        '
        Me.tr4ModuleTimers.AutoSize = False
        Me.tr4ModuleTimers.Location = New System.Drawing.Point(377, 6)
        Me.tr4ModuleTimers.Maximum = 300
        Me.tr4ModuleTimers.Minimum = 1
        Me.tr4ModuleTimers.Name = "tr4ModuleTimers"
        Me.tr4ModuleTimers.Size = New System.Drawing.Size(205, 25)
        Me.tr4ModuleTimers.TabIndex = 8
        Me.tr4ModuleTimers.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tr4ModuleTimers.Value = 5
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(311, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(42, 26)
        Me.Label29.TabIndex = 57
        Me.Label29.Text = "sec"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ud4ModuleTimers
        '
        Me.ud4ModuleTimers.BackColor = System.Drawing.Color.White
        Me.ud4ModuleTimers.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ud4ModuleTimers.ForeColor = System.Drawing.Color.Black
        Me.ud4ModuleTimers.Location = New System.Drawing.Point(236, 4)
        Me.ud4ModuleTimers.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ud4ModuleTimers.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ud4ModuleTimers.Name = "ud4ModuleTimers"
        Me.ud4ModuleTimers.Size = New System.Drawing.Size(65, 26)
        Me.ud4ModuleTimers.TabIndex = 5
        Me.ud4ModuleTimers.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'ptimer3
        '
        Me.ptimer3.Controls.Add(Me.Label26)
        Me.ptimer3.Controls.Add(Me.tr3ModuleTimers)
        Me.ptimer3.Controls.Add(Me.Label27)
        Me.ptimer3.Controls.Add(Me.ud3ModuleTimers)
        Me.ptimer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ptimer3.Location = New System.Drawing.Point(3, 75)
        Me.ptimer3.Name = "ptimer3"
        Me.ptimer3.Size = New System.Drawing.Size(591, 30)
        Me.ptimer3.TabIndex = 63
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(3, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(227, 26)
        Me.Label26.TabIndex = 56
        Me.Label26.Text = "Deep Sleep Mode Delay"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.Label26, "Time duration after which the controller enters the deep sleep mode, when the con" &
        "troller is idle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'tr3ModuleTimers
        '
        Me.tr3ModuleTimers.AutoSize = False
        Me.tr3ModuleTimers.Location = New System.Drawing.Point(377, 6)
        Me.tr3ModuleTimers.Maximum = 1800
        Me.tr3ModuleTimers.Minimum = 5
        Me.tr3ModuleTimers.Name = "tr3ModuleTimers"
        Me.tr3ModuleTimers.Size = New System.Drawing.Size(205, 25)
        Me.tr3ModuleTimers.TabIndex = 8
        Me.tr3ModuleTimers.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tr3ModuleTimers.Value = 10
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(311, 2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 26)
        Me.Label27.TabIndex = 57
        Me.Label27.Text = "sec"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ud3ModuleTimers
        '
        Me.ud3ModuleTimers.BackColor = System.Drawing.Color.White
        Me.ud3ModuleTimers.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ud3ModuleTimers.ForeColor = System.Drawing.Color.Black
        Me.ud3ModuleTimers.Location = New System.Drawing.Point(236, 4)
        Me.ud3ModuleTimers.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.ud3ModuleTimers.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ud3ModuleTimers.Name = "ud3ModuleTimers"
        Me.ud3ModuleTimers.Size = New System.Drawing.Size(65, 26)
        Me.ud3ModuleTimers.TabIndex = 5
        Me.ud3ModuleTimers.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ptimer2
        '
        Me.ptimer2.Controls.Add(Me.Label21)
        Me.ptimer2.Controls.Add(Me.tr2ModuleTimers)
        Me.ptimer2.Controls.Add(Me.Label23)
        Me.ptimer2.Controls.Add(Me.ud2ModuleTimers)
        Me.ptimer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ptimer2.Location = New System.Drawing.Point(3, 39)
        Me.ptimer2.Name = "ptimer2"
        Me.ptimer2.Size = New System.Drawing.Size(591, 30)
        Me.ptimer2.TabIndex = 62
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(3, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(227, 26)
        Me.Label21.TabIndex = 56
        Me.Label21.Text = "Screen Changeover Time"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.Label21, "Time duration after which the monitoring screen on the controller auto scrolls" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'tr2ModuleTimers
        '
        Me.tr2ModuleTimers.AutoSize = False
        Me.tr2ModuleTimers.Location = New System.Drawing.Point(377, 6)
        Me.tr2ModuleTimers.Maximum = 1800
        Me.tr2ModuleTimers.Minimum = 1
        Me.tr2ModuleTimers.Name = "tr2ModuleTimers"
        Me.tr2ModuleTimers.Size = New System.Drawing.Size(205, 25)
        Me.tr2ModuleTimers.TabIndex = 8
        Me.tr2ModuleTimers.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tr2ModuleTimers.Value = 3
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(311, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 26)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "sec"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ud2ModuleTimers
        '
        Me.ud2ModuleTimers.BackColor = System.Drawing.Color.White
        Me.ud2ModuleTimers.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ud2ModuleTimers.ForeColor = System.Drawing.Color.Black
        Me.ud2ModuleTimers.Location = New System.Drawing.Point(236, 4)
        Me.ud2ModuleTimers.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.ud2ModuleTimers.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ud2ModuleTimers.Name = "ud2ModuleTimers"
        Me.ud2ModuleTimers.Size = New System.Drawing.Size(65, 26)
        Me.ud2ModuleTimers.TabIndex = 5
        Me.ud2ModuleTimers.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'ptimer1
        '
        Me.ptimer1.Controls.Add(Me.uClblTimerLabel)
        Me.ptimer1.Controls.Add(Me.tr1ModuleTimers)
        Me.ptimer1.Controls.Add(Me.uClblTimerUnit)
        Me.ptimer1.Controls.Add(Me.ud1ModuleTimers)
        Me.ptimer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ptimer1.Location = New System.Drawing.Point(3, 3)
        Me.ptimer1.Name = "ptimer1"
        Me.ptimer1.Size = New System.Drawing.Size(591, 30)
        Me.ptimer1.TabIndex = 61
        '
        'uClblTimerLabel
        '
        Me.uClblTimerLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.uClblTimerLabel.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.uClblTimerLabel.ForeColor = System.Drawing.Color.Black
        Me.uClblTimerLabel.Location = New System.Drawing.Point(3, 3)
        Me.uClblTimerLabel.Name = "uClblTimerLabel"
        Me.uClblTimerLabel.Size = New System.Drawing.Size(227, 26)
        Me.uClblTimerLabel.TabIndex = 56
        Me.uClblTimerLabel.Text = "Power Save Mode Delay"
        Me.uClblTimerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.uClblTimerLabel, "Time duration after which the LCD backlight turns off automatically, if the contr" &
        "oller is idle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'tr1ModuleTimers
        '
        Me.tr1ModuleTimers.AutoSize = False
        Me.tr1ModuleTimers.Location = New System.Drawing.Point(377, 6)
        Me.tr1ModuleTimers.Maximum = 1800
        Me.tr1ModuleTimers.Minimum = 5
        Me.tr1ModuleTimers.Name = "tr1ModuleTimers"
        Me.tr1ModuleTimers.Size = New System.Drawing.Size(205, 25)
        Me.tr1ModuleTimers.TabIndex = 8
        Me.tr1ModuleTimers.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tr1ModuleTimers.Value = 30
        '
        'uClblTimerUnit
        '
        Me.uClblTimerUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.uClblTimerUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.uClblTimerUnit.ForeColor = System.Drawing.Color.Black
        Me.uClblTimerUnit.Location = New System.Drawing.Point(311, 2)
        Me.uClblTimerUnit.Name = "uClblTimerUnit"
        Me.uClblTimerUnit.Size = New System.Drawing.Size(42, 26)
        Me.uClblTimerUnit.TabIndex = 57
        Me.uClblTimerUnit.Text = "sec"
        Me.uClblTimerUnit.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ud1ModuleTimers
        '
        Me.ud1ModuleTimers.BackColor = System.Drawing.Color.White
        Me.ud1ModuleTimers.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.ud1ModuleTimers.ForeColor = System.Drawing.Color.Black
        Me.ud1ModuleTimers.Location = New System.Drawing.Point(236, 4)
        Me.ud1ModuleTimers.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.ud1ModuleTimers.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ud1ModuleTimers.Name = "ud1ModuleTimers"
        Me.ud1ModuleTimers.Size = New System.Drawing.Size(65, 26)
        Me.ud1ModuleTimers.TabIndex = 5
        Me.ud1ModuleTimers.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox5.Image = My.Resources.Resources.crank_timer
        Me.PictureBox5.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 10
        Me.PictureBox5.TabStop = False
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label34.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(597, 50)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "General"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pEcoGenTimers
        '
        Me.pEcoGenTimers.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEcoGenTimers.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEcoGenTimers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pEcoGenTimers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEcoGenTimers.Controls.Add(Me.lblEcoAutoExitConfig)
        Me.pEcoGenTimers.Controls.Add(Me.trEcoAutoExitConfig)
        Me.pEcoGenTimers.Controls.Add(Me.Label33)
        Me.pEcoGenTimers.Controls.Add(Me.udEcoAutoExitConfig)
        Me.pEcoGenTimers.Controls.Add(Me.Label15)
        Me.pEcoGenTimers.Controls.Add(Me.trEcoMonOn)
        Me.pEcoGenTimers.Controls.Add(Me.udEcoMonOn)
        Me.pEcoGenTimers.Controls.Add(Me.Label17)
        Me.pEcoGenTimers.Controls.Add(Me.PictureBox4)
        Me.pEcoGenTimers.Controls.Add(Me.Label19)
        Me.pEcoGenTimers.Controls.Add(Me.Label20)
        Me.pEcoGenTimers.Controls.Add(Me.trEcoChangeOver)
        Me.pEcoGenTimers.Controls.Add(Me.udEcoChangeOver)
        Me.pEcoGenTimers.Controls.Add(Me.lblEcoChangeOver)
        Me.pEcoGenTimers.Controls.Add(Me.trEcoPowerSave)
        Me.pEcoGenTimers.Controls.Add(Me.udEcoPowerSave)
        Me.pEcoGenTimers.Controls.Add(Me.lblEcoPowerSave)
        Me.pEcoGenTimers.Controls.Add(Me.Label24)
        Me.pEcoGenTimers.Controls.Add(Me.Label25)
        Me.pEcoGenTimers.Controls.Add(Me.trEcoStopFail)
        Me.pEcoGenTimers.Controls.Add(Me.udEcoStopFail)
        Me.pEcoGenTimers.Controls.Add(Me.lblEcoStopFail)
        Me.pEcoGenTimers.Controls.Add(Me.trEcoStopHold)
        Me.pEcoGenTimers.Controls.Add(Me.udEcoStopHold)
        Me.pEcoGenTimers.Controls.Add(Me.lblEcoStopHold)
        Me.pEcoGenTimers.Controls.Add(Me.Label41)
        Me.pEcoGenTimers.Controls.Add(Me.udEcoDeepSleep)
        Me.pEcoGenTimers.Controls.Add(Me.Label42)
        Me.pEcoGenTimers.Controls.Add(Me.trEcoDeepSleep)
        Me.pEcoGenTimers.Controls.Add(Me.lblEcoDeepSleep)
        Me.pEcoGenTimers.ForeColor = System.Drawing.Color.Black
        Me.pEcoGenTimers.Location = New System.Drawing.Point(146, 125)
        Me.pEcoGenTimers.Name = "pEcoGenTimers"
        Me.pEcoGenTimers.Size = New System.Drawing.Size(538, 264)
        Me.pEcoGenTimers.TabIndex = 4
        '
        'lblEcoAutoExitConfig
        '
        Me.lblEcoAutoExitConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblEcoAutoExitConfig.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoAutoExitConfig.ForeColor = System.Drawing.Color.Black
        Me.lblEcoAutoExitConfig.Location = New System.Drawing.Point(3, 264)
        Me.lblEcoAutoExitConfig.Name = "lblEcoAutoExitConfig"
        Me.lblEcoAutoExitConfig.Size = New System.Drawing.Size(215, 26)
        Me.lblEcoAutoExitConfig.TabIndex = 69
        Me.lblEcoAutoExitConfig.Text = "Auto Exit Config Mode"
        Me.lblEcoAutoExitConfig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lblEcoAutoExitConfig, "Time duration for which if the controller is idle, it saves the changes and autom" &
        "atically exits the configuration mode")
        '
        'trEcoAutoExitConfig
        '
        Me.trEcoAutoExitConfig.AutoSize = False
        Me.trEcoAutoExitConfig.Location = New System.Drawing.Point(334, 267)
        Me.trEcoAutoExitConfig.Maximum = 1800
        Me.trEcoAutoExitConfig.Minimum = 10
        Me.trEcoAutoExitConfig.Name = "trEcoAutoExitConfig"
        Me.trEcoAutoExitConfig.Size = New System.Drawing.Size(184, 22)
        Me.trEcoAutoExitConfig.TabIndex = 68
        Me.trEcoAutoExitConfig.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoAutoExitConfig.Value = 10
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(293, 263)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(39, 26)
        Me.Label33.TabIndex = 70
        Me.Label33.Text = "sec"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udEcoAutoExitConfig
        '
        Me.udEcoAutoExitConfig.BackColor = System.Drawing.Color.White
        Me.udEcoAutoExitConfig.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoAutoExitConfig.ForeColor = System.Drawing.Color.Black
        Me.udEcoAutoExitConfig.Location = New System.Drawing.Point(222, 264)
        Me.udEcoAutoExitConfig.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udEcoAutoExitConfig.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoAutoExitConfig.Name = "udEcoAutoExitConfig"
        Me.udEcoAutoExitConfig.Size = New System.Drawing.Size(63, 26)
        Me.udEcoAutoExitConfig.TabIndex = 67
        Me.udEcoAutoExitConfig.Value = New Decimal(New Integer() {10, 0, 0, 0})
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
        Me.Label17.Text = "Safety Monitoring Delay"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ttTimer.SetToolTip(Me.Label17, "Time duration for which the engine safety parameters (e.g. ,LOP, Eng Temp) are no" &
        "t monitored after the crank disconnect event")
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
        Me.trEcoChangeOver.Maximum = 1800
        Me.trEcoChangeOver.Minimum = 1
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
        Me.udEcoChangeOver.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udEcoChangeOver.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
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
        Me.ttTimer.SetToolTip(Me.lblEcoChangeOver, "Time duration after which the monitoring screen on the controller auto scrolls, i" &
        "n case of no manual intervention")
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
        Me.ttTimer.SetToolTip(Me.lblEcoPowerSave, "Time duration after which the LCD backlight turns off automatically, if the contr" &
        "oller is idle")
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
        Me.lblEcoStopFail.Text = "Stop Action Delay"
        Me.lblEcoStopFail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttTimer.SetToolTip(Me.lblEcoStopFail, "Time duration for which engine executes stop action.")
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
        "top solenoid" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " effort or rotary actuator effort) after the engine is detected to have" &
        " stopped running.")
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
        Me.ttTimer.SetToolTip(Me.lblEcoDeepSleep, "Time duration after which the controller enters the deep sleep mode, when the con" &
        "troller is idle")
        '
        'ttTimer
        '
        Me.ttTimer.AutomaticDelay = 98
        Me.ttTimer.AutoPopDelay = 32766
        Me.ttTimer.InitialDelay = 98
        Me.ttTimer.ReshowDelay = 19
        Me.ttTimer.ShowAlways = True
        Me.ttTimer.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttTimer.ToolTipTitle = "Info"
        '
        'frmTimers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(840, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcTimer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTimers"
        Me.Text = "frmTimers1"
        Me.tcTimer.ResumeLayout(False)
        Me.tpTimerCrank.ResumeLayout(False)
        Me.pCranking.ResumeLayout(False)
        Me.p2xCrank.ResumeLayout(False)
        CType(Me.trAutoStartDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trManStartDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAutoStartDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udManStartDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trStartDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStartDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCrankRest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCrankTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCrankRest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCrankTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTimerGen.ResumeLayout(False)
        Me.pMonitoring.ResumeLayout(False)
        Me.pWarmUpDelay.ResumeLayout(False)
        CType(Me.udWarmUpDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trWarmUpDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGenRestOfBasic.ResumeLayout(False)
        Me.pNoLoadTransfer.ResumeLayout(False)
        Me.pAudTim.ResumeLayout(False)
        Me.pAudTimeOnly.ResumeLayout(False)
        CType(Me.udAudAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trAudAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTestTimeOnly.ResumeLayout(False)
        CType(Me.trTestMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTestMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udPowerSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trPowerSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udPageDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trPageDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trDeepSleep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDeepSleep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCoolTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCoolTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStopSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trStopSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udFailStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trFailStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trTransTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTransTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGenAltDetDelay.ResumeLayout(False)
        CType(Me.udGenTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trReturnDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udReturnDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trMainsTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trMonOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udMainsTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udMonOn, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.pModuleTimers.ResumeLayout(False)
        Me.tablayoutGeneral.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.tr6ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ud6ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        CType(Me.tr5ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ud5ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.tr4ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ud4ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ptimer3.ResumeLayout(False)
        CType(Me.tr3ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ud3ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ptimer2.ResumeLayout(False)
        CType(Me.tr2ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ud2ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ptimer1.ResumeLayout(False)
        CType(Me.tr1ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ud1ModuleTimers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pEcoGenTimers.ResumeLayout(False)
        CType(Me.trEcoAutoExitConfig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoAutoExitConfig, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.ResumeLayout(False)

    End Sub
End Class
