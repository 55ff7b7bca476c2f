' Creates the controls of the Module screen that frmModule.vb, frmModule.designer.vb and frmModule.2/.3 Designer declare.
' The handlers in frmModule.3-.5 are joined through their Handles clauses once these fields hold the controls.
Partial Public Class frmModule
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tcMod = New System.Windows.Forms.TabControl()
        Me.tpModGen = New System.Windows.Forms.TabPage()
        Me.tpModDisp = New System.Windows.Forms.TabPage()
        Me.tpModComm = New System.Windows.Forms.TabPage()
        Me.tpSchedulerMode = New System.Windows.Forms.TabPage()
        Me.tpCyclicMode = New System.Windows.Forms.TabPage()
        Me.tpBTS = New System.Windows.Forms.TabPage()
        Me.tpNightModeRestrict = New System.Windows.Forms.TabPage()
        Me.AutoExercise1031_R2 = New System.Windows.Forms.TabPage()
        Me.tpCanJ1939Comm = New System.Windows.Forms.TabPage()
        Me.pGeneral = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbGeneral = New System.Windows.Forms.Label()
        Me.pLanguage = New System.Windows.Forms.Panel()
        Me.lbLanguage = New System.Windows.Forms.Label()
        Me.cbLanguage = New System.Windows.Forms.ComboBox()
        Me.pEngSerNum = New System.Windows.Forms.Panel()
        Me.lbEngineType = New System.Windows.Forms.Label()
        Me.tbEngineSerNum = New System.Windows.Forms.TextBox()
        Me.pAutoClrWar = New System.Windows.Forms.Panel()
        Me.lblAutoClrWarEn = New System.Windows.Forms.Label()
        Me.chAutoClearWarningEnable = New System.Windows.Forms.CheckBox()
        Me.pModGen = New System.Windows.Forms.Panel()
        Me.pModGenlampnDeep = New System.Windows.Forms.Panel()
        Me.lblPowerOnLampTest = New System.Windows.Forms.Label()
        Me.chPowerOnLampTest = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbDeepSleepEn = New System.Windows.Forms.Label()
        Me.chDeepSleepEn = New System.Windows.Forms.CheckBox()
        Me.lblHistogramEn = New System.Windows.Forms.Label()
        Me.chHistogramEn = New System.Windows.Forms.CheckBox()
        Me.lblFuelSaverMode = New System.Windows.Forms.Label()
        Me.cbFuelSaverMode = New System.Windows.Forms.CheckBox()
        Me.panelDayLightSavings = New System.Windows.Forms.Panel()
        Me.lblDaylight = New System.Windows.Forms.Label()
        Me.chbDaylight = New System.Windows.Forms.CheckBox()
        Me.lblPowerOnMode = New System.Windows.Forms.Label()
        Me.cbPowerOnMode = New System.Windows.Forms.ComboBox()
        Me.pDisplay = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lbDisplay = New System.Windows.Forms.Label()
        Me.lblContrast = New System.Windows.Forms.Label()
        Me.udContrast = New System.Windows.Forms.NumericUpDown()
        Me.lblContrastUnit = New System.Windows.Forms.Label()
        Me.trContrast = New System.Windows.Forms.TrackBar()
        Me.lblPowerSaveMode = New System.Windows.Forms.Label()
        Me.chPowerSaveMode = New System.Windows.Forms.CheckBox()
        Me.pNumbers = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbNumbers = New System.Windows.Forms.Label()
        Me.lbProfSel = New System.Windows.Forms.Label()
        Me.ubProfSel = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbProfileId = New System.Windows.Forms.Label()
        Me.tbProfileId = New System.Windows.Forms.TextBox()
        Me.lbEngNo = New System.Windows.Forms.Label()
        Me.mtEngNo = New System.Windows.Forms.MaskedTextBox()
        Me.pCommunication = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lbCommunication = New System.Windows.Forms.Label()
        Me.lbCommMode = New System.Windows.Forms.Label()
        Me.cbCommMode = New System.Windows.Forms.ComboBox()
        Me.lbMBSlave = New System.Windows.Forms.Label()
        Me.udMBSlave = New System.Windows.Forms.NumericUpDown()
        Me.lbSeverPh = New System.Windows.Forms.Label()
        Me.mtServerPh = New System.Windows.Forms.MaskedTextBox()
        Me.mtServerPhInt = New System.Windows.Forms.MaskedTextBox()
        Me.lbMBBaudrate = New System.Windows.Forms.Label()
        Me.cbMBBaudrate = New System.Windows.Forms.ComboBox()
        Me.lblMBBaudrateUnit = New System.Windows.Forms.Label()
        Me.lbDealerPh = New System.Windows.Forms.Label()
        Me.mtDealerPh = New System.Windows.Forms.MaskedTextBox()
        Me.mtDealerPhInt = New System.Windows.Forms.MaskedTextBox()
        Me.lblParityBit = New System.Windows.Forms.Label()
        Me.cbParityBit = New System.Windows.Forms.ComboBox()
        Me.lbOwnerPh = New System.Windows.Forms.Label()
        Me.mtOwnerPh = New System.Windows.Forms.MaskedTextBox()
        Me.mtOwnerPhInt = New System.Windows.Forms.MaskedTextBox()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpEvent1 = New System.Windows.Forms.TabPage()
        Me.tpEvent2 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbSchedEnable1 = New System.Windows.Forms.CheckBox()
        Me.lblShedOccur = New System.Windows.Forms.Label()
        Me.cbShedOccur1 = New System.Windows.Forms.ComboBox()
        Me.lblSchDay = New System.Windows.Forms.Label()
        Me.cbSchedulerWeekDay1 = New System.Windows.Forms.ComboBox()
        Me.udSchedulerMonthDay1 = New System.Windows.Forms.NumericUpDown()
        Me.lblSchdDailyNote1 = New System.Windows.Forms.Label()
        Me.lblSchedulerStartTime1 = New System.Windows.Forms.Label()
        Me.dtpSchedulerStartTime1 = New System.Windows.Forms.DateTimePicker()
        Me.lblSchedulerStartTime1Unit = New System.Windows.Forms.Label()
        Me.lblSchedDuration1 = New System.Windows.Forms.Label()
        Me.udSchedDurationHrs1 = New System.Windows.Forms.NumericUpDown()
        Me.lblSchedDuration1Hr = New System.Windows.Forms.Label()
        Me.udSchedDurationMins1 = New System.Windows.Forms.NumericUpDown()
        Me.lblSchedDuration1Min = New System.Windows.Forms.Label()
        Me.lblSchdLoadEn = New System.Windows.Forms.Label()
        Me.chSchdLoadEn1 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cbSchedEnable2 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbShedOccur2 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbSchedulerWeekDay2 = New System.Windows.Forms.ComboBox()
        Me.udSchedulerMonthDay2 = New System.Windows.Forms.NumericUpDown()
        Me.lblSchdDailyNote2 = New System.Windows.Forms.Label()
        Me.lblSchedulerStartTime2 = New System.Windows.Forms.Label()
        Me.dtpSchedulerStartTime2 = New System.Windows.Forms.DateTimePicker()
        Me.lblSchedulerStartTime2Unit = New System.Windows.Forms.Label()
        Me.lblSchedDuration2 = New System.Windows.Forms.Label()
        Me.udSchedDurationHrs2 = New System.Windows.Forms.NumericUpDown()
        Me.lblSchedDuration2Hr = New System.Windows.Forms.Label()
        Me.udSchedDurationMins2 = New System.Windows.Forms.NumericUpDown()
        Me.lblSchedDuration2Min = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chSchdLoadEn2 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCyclicDGMode = New System.Windows.Forms.Label()
        Me.cbCyclicDGMode = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblCyclicStart = New System.Windows.Forms.Label()
        Me.cbCyclicModeStart = New System.Windows.Forms.ComboBox()
        Me.lblCyclicDGModeOn = New System.Windows.Forms.Label()
        Me.udCyclicDGModeOn = New System.Windows.Forms.NumericUpDown()
        Me.lblCyclicDGModeOnUnit = New System.Windows.Forms.Label()
        Me.trCyclicDGModeOn = New System.Windows.Forms.TrackBar()
        Me.lblCyclicDGModeOff = New System.Windows.Forms.Label()
        Me.udCyclicDGModeOff = New System.Windows.Forms.NumericUpDown()
        Me.lblCyclicDGModeOffUnit = New System.Windows.Forms.Label()
        Me.trCyclicDGModeOff = New System.Windows.Forms.TrackBar()
        Me.pBTS = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblBtsEn = New System.Windows.Forms.Label()
        Me.chBtsEn = New System.Windows.Forms.CheckBox()
        Me.lblBtsTh = New System.Windows.Forms.Label()
        Me.udBtsTh = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.trBtsTh = New System.Windows.Forms.TrackBar()
        Me.lblBtsDelay = New System.Windows.Forms.Label()
        Me.udBtsDelay = New System.Windows.Forms.NumericUpDown()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.trBtsDelay = New System.Windows.Forms.TrackBar()
        Me.lblBtsDGDuratn = New System.Windows.Forms.Label()
        Me.udBtsDGDuratn = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.trBtsDGDuratn = New System.Windows.Forms.TrackBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblNightModeEnable = New System.Windows.Forms.Label()
        Me.chNightModeEnable = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblNIghtModeStartTime = New System.Windows.Forms.Label()
        Me.dpNIghtModeStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblNIghtModeOffDuration = New System.Windows.Forms.Label()
        Me.udNIghtModeOffDuration = New System.Windows.Forms.NumericUpDown()
        Me.lblNIghtModeOffDurationUnit = New System.Windows.Forms.Label()
        Me.trNIghtModeOffDuration = New System.Windows.Forms.TrackBar()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.pAutoExercise1031_r2 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.lbautoex1031R2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblExop = New System.Windows.Forms.Label()
        Me.cbexOption = New System.Windows.Forms.ComboBox()
        Me.lbl45minBO = New System.Windows.Forms.Label()
        Me.cb45minBO = New System.Windows.Forms.ComboBox()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tcAutoEx = New System.Windows.Forms.TabControl()
        Me.tpstandrdCy = New System.Windows.Forms.TabPage()
        Me.tpeco = New System.Windows.Forms.TabPage()
        Me.tpmin45c = New System.Windows.Forms.TabPage()
        Me.panel20 = New System.Windows.Forms.Panel()
        Me.panel17 = New System.Windows.Forms.Panel()
        Me.lbl1stCy = New System.Windows.Forms.Label()
        Me.cbCycl = New System.Windows.Forms.ComboBox()
        Me.panel18 = New System.Windows.Forms.Panel()
        Me.lbl2stCy = New System.Windows.Forms.Label()
        Me.cbEvOcc = New System.Windows.Forms.ComboBox()
        Me.panel19 = New System.Windows.Forms.Panel()
        Me.lbl3stCy = New System.Windows.Forms.Label()
        Me.cbEvDay = New System.Windows.Forms.ComboBox()
        Me.ndEvDay = New System.Windows.Forms.NumericUpDown()
        Me.panel16 = New System.Windows.Forms.Panel()
        Me.lb4stCy = New System.Windows.Forms.Label()
        Me.dpStart = New System.Windows.Forms.DateTimePicker()
        Me.lbl5stCy = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chbECOcise = New System.Windows.Forms.CheckBox()
        Me.panel24 = New System.Windows.Forms.Panel()
        Me.panel23 = New System.Windows.Forms.Panel()
        Me.lbl1Ecocise = New System.Windows.Forms.Label()
        Me.cbEcoEvOcc = New System.Windows.Forms.ComboBox()
        Me.panel22 = New System.Windows.Forms.Panel()
        Me.lbl2Ecocise = New System.Windows.Forms.Label()
        Me.cbEcoEvday = New System.Windows.Forms.ComboBox()
        Me.panel21 = New System.Windows.Forms.Panel()
        Me.lbl3Ecocise = New System.Windows.Forms.Label()
        Me.dpEcoStart = New System.Windows.Forms.DateTimePicker()
        Me.lbl4Ecocise = New System.Windows.Forms.Label()
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.label26 = New System.Windows.Forms.Label()
        Me.panel25 = New System.Windows.Forms.Panel()
        Me.lbl145minCy = New System.Windows.Forms.Label()
        Me.panel15 = New System.Windows.Forms.Panel()
        Me.lbl245minCy = New System.Windows.Forms.Label()
        Me.cbEvMon1 = New System.Windows.Forms.ComboBox()
        Me.panel9 = New System.Windows.Forms.Panel()
        Me.lbl345minCy = New System.Windows.Forms.Label()
        Me.ndEvDay1 = New System.Windows.Forms.NumericUpDown()
        Me.panel8 = New System.Windows.Forms.Panel()
        Me.lbl445minCy = New System.Windows.Forms.Label()
        Me.dpEvStart1 = New System.Windows.Forms.DateTimePicker()
        Me.lbl945minCy = New System.Windows.Forms.Label()
        Me.panel29 = New System.Windows.Forms.Panel()
        Me.lbl545minCy = New System.Windows.Forms.Label()
        Me.panel28 = New System.Windows.Forms.Panel()
        Me.lbl645minCy = New System.Windows.Forms.Label()
        Me.cbEvMon2 = New System.Windows.Forms.ComboBox()
        Me.panel27 = New System.Windows.Forms.Panel()
        Me.lbl745minCy = New System.Windows.Forms.Label()
        Me.ndEvDay2 = New System.Windows.Forms.NumericUpDown()
        Me.panel26 = New System.Windows.Forms.Panel()
        Me.lbl845minCy = New System.Windows.Forms.Label()
        Me.dpEvStart2 = New System.Windows.Forms.DateTimePicker()
        Me.label20 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblCANJ1939 = New System.Windows.Forms.Label()
        Me.chCANJ1939 = New System.Windows.Forms.CheckBox()
        Me.tpECUProtect = New System.Windows.Forms.GroupBox()
        Me.lblProActiv = New System.Windows.Forms.Label()
        Me.cbProActiv = New System.Windows.Forms.ComboBox()
        Me.lblProAction = New System.Windows.Forms.Label()
        Me.cbProAction = New System.Windows.Forms.ComboBox()
        Me.lblProDelay = New System.Windows.Forms.Label()
        Me.udProDelay = New System.Windows.Forms.NumericUpDown()
        Me.tpECURed = New System.Windows.Forms.GroupBox()
        Me.lblRedActiv = New System.Windows.Forms.Label()
        Me.cbRedActiv = New System.Windows.Forms.ComboBox()
        Me.lblRedAction = New System.Windows.Forms.Label()
        Me.cbRedAction = New System.Windows.Forms.ComboBox()
        Me.lblRedDelay = New System.Windows.Forms.Label()
        Me.udRedDelay = New System.Windows.Forms.NumericUpDown()
        Me.tpECUMalfunction = New System.Windows.Forms.GroupBox()
        Me.lblMalfunActiv = New System.Windows.Forms.Label()
        Me.cbMalfunActiv = New System.Windows.Forms.ComboBox()
        Me.lblMalfunAction = New System.Windows.Forms.Label()
        Me.cbMalfunAction = New System.Windows.Forms.ComboBox()
        Me.lblMalfunDelay = New System.Windows.Forms.Label()
        Me.udMalfunDelay = New System.Windows.Forms.NumericUpDown()
        Me.tpECUAmber = New System.Windows.Forms.GroupBox()
        Me.lblAmberActiv = New System.Windows.Forms.Label()
        Me.cbAmberActiv = New System.Windows.Forms.ComboBox()
        Me.lblAmberAction = New System.Windows.Forms.Label()
        Me.cbAmberAction = New System.Windows.Forms.ComboBox()
        Me.lblAmberDelay = New System.Windows.Forms.Label()
        Me.udAmberDelay = New System.Windows.Forms.NumericUpDown()
        Me.ttModule = New System.Windows.Forms.ToolTip(Me.components)
        Me.ttModule1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcMod.SuspendLayout()
        Me.tpModGen.SuspendLayout()
        Me.tpModDisp.SuspendLayout()
        Me.tpModComm.SuspendLayout()
        Me.tpSchedulerMode.SuspendLayout()
        Me.tpCyclicMode.SuspendLayout()
        Me.tpBTS.SuspendLayout()
        Me.tpNightModeRestrict.SuspendLayout()
        Me.AutoExercise1031_R2.SuspendLayout()
        Me.tpCanJ1939Comm.SuspendLayout()
        Me.pGeneral.SuspendLayout()
        Me.pLanguage.SuspendLayout()
        Me.pEngSerNum.SuspendLayout()
        Me.pAutoClrWar.SuspendLayout()
        Me.pModGen.SuspendLayout()
        Me.pModGenlampnDeep.SuspendLayout()
        Me.panelDayLightSavings.SuspendLayout()
        Me.pDisplay.SuspendLayout()
        Me.pNumbers.SuspendLayout()
        Me.pCommunication.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpEvent1.SuspendLayout()
        Me.tpEvent2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pBTS.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pAutoExercise1031_r2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tcAutoEx.SuspendLayout()
        Me.tpstandrdCy.SuspendLayout()
        Me.tpeco.SuspendLayout()
        Me.tpmin45c.SuspendLayout()
        Me.panel20.SuspendLayout()
        Me.panel17.SuspendLayout()
        Me.panel18.SuspendLayout()
        Me.panel19.SuspendLayout()
        Me.panel16.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.panel24.SuspendLayout()
        Me.panel23.SuspendLayout()
        Me.panel22.SuspendLayout()
        Me.panel21.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        Me.panel25.SuspendLayout()
        Me.panel15.SuspendLayout()
        Me.panel9.SuspendLayout()
        Me.panel8.SuspendLayout()
        Me.panel29.SuspendLayout()
        Me.panel28.SuspendLayout()
        Me.panel27.SuspendLayout()
        Me.panel26.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.tpECUProtect.SuspendLayout()
        Me.tpECURed.SuspendLayout()
        Me.tpECUMalfunction.SuspendLayout()
        Me.tpECUAmber.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ubProfSel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udMBSlave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSchedulerMonthDay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSchedDurationHrs1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSchedDurationMins1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSchedulerMonthDay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSchedDurationHrs2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udSchedDurationMins2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCyclicDGModeOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCyclicDGModeOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCyclicDGModeOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trCyclicDGModeOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBtsTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trBtsTh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBtsDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trBtsDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBtsDGDuratn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trBtsDGDuratn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udNIghtModeOffDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trNIghtModeOffDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ndEvDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ndEvDay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ndEvDay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udProDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udRedDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udMalfunDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udAmberDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcMod
        '
        Me.tcMod.Controls.Add(Me.tpModGen)
        Me.tcMod.Controls.Add(Me.tpModDisp)
        Me.tcMod.Controls.Add(Me.tpModComm)
        Me.tcMod.Controls.Add(Me.tpSchedulerMode)
        Me.tcMod.Controls.Add(Me.tpCyclicMode)
        Me.tcMod.Controls.Add(Me.tpBTS)
        Me.tcMod.Controls.Add(Me.tpNightModeRestrict)
        Me.tcMod.Controls.Add(Me.AutoExercise1031_R2)
        Me.tcMod.Controls.Add(Me.tpCanJ1939Comm)
        Me.tcMod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMod.Font = New System.Drawing.Font("Trebuchet MS", 10!)
        Me.tcMod.Location = New System.Drawing.Point(0, 0)
        Me.tcMod.Name = "tcMod"
        Me.tcMod.SelectedIndex = 0
        Me.tcMod.Size = New System.Drawing.Size(883, 589)
        Me.tcMod.TabIndex = 0
        '
        'tpModGen
        '
        Me.tpModGen.Controls.Add(Me.pGeneral)
        Me.tpModGen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpModGen.Location = New System.Drawing.Point(4, 27)
        Me.tpModGen.Name = "tpModGen"
        Me.tpModGen.Padding = New System.Windows.Forms.Padding(3)
        Me.tpModGen.Size = New System.Drawing.Size(875, 558)
        Me.tpModGen.TabIndex = 0
        Me.tpModGen.Text = "General"
        Me.tpModGen.UseVisualStyleBackColor = True
        '
        'tpModDisp
        '
        Me.tpModDisp.Controls.Add(Me.pDisplay)
        Me.tpModDisp.Controls.Add(Me.pNumbers)
        Me.tpModDisp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpModDisp.Location = New System.Drawing.Point(4, 27)
        Me.tpModDisp.Name = "tpModDisp"
        Me.tpModDisp.Padding = New System.Windows.Forms.Padding(3)
        Me.tpModDisp.Size = New System.Drawing.Size(875, 558)
        Me.tpModDisp.TabIndex = 1
        Me.tpModDisp.Text = "Display"
        Me.tpModDisp.UseVisualStyleBackColor = True
        '
        'tpModComm
        '
        Me.tpModComm.Controls.Add(Me.pCommunication)
        Me.tpModComm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpModComm.Location = New System.Drawing.Point(4, 27)
        Me.tpModComm.Name = "tpModComm"
        Me.tpModComm.Padding = New System.Windows.Forms.Padding(3)
        Me.tpModComm.Size = New System.Drawing.Size(875, 558)
        Me.tpModComm.TabIndex = 2
        Me.tpModComm.Text = "Communication"
        Me.tpModComm.UseVisualStyleBackColor = True
        '
        'tpSchedulerMode
        '
        Me.tpSchedulerMode.Controls.Add(Me.Splitter1)
        Me.tpSchedulerMode.Controls.Add(Me.TabControl1)
        Me.tpSchedulerMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpSchedulerMode.Location = New System.Drawing.Point(4, 27)
        Me.tpSchedulerMode.Name = "tpSchedulerMode"
        Me.tpSchedulerMode.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSchedulerMode.Size = New System.Drawing.Size(875, 558)
        Me.tpSchedulerMode.TabIndex = 3
        Me.tpSchedulerMode.Text = "Scheduler"
        Me.tpSchedulerMode.UseVisualStyleBackColor = True
        '
        'tpCyclicMode
        '
        Me.tpCyclicMode.Controls.Add(Me.Panel1)
        Me.tpCyclicMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpCyclicMode.Location = New System.Drawing.Point(4, 27)
        Me.tpCyclicMode.Name = "tpCyclicMode"
        Me.tpCyclicMode.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCyclicMode.Size = New System.Drawing.Size(875, 558)
        Me.tpCyclicMode.TabIndex = 4
        Me.tpCyclicMode.Text = "Cyclic Mode"
        Me.tpCyclicMode.UseVisualStyleBackColor = True
        '
        'tpBTS
        '
        Me.tpBTS.Controls.Add(Me.pBTS)
        Me.tpBTS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpBTS.Location = New System.Drawing.Point(4, 27)
        Me.tpBTS.Name = "tpBTS"
        Me.tpBTS.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBTS.Size = New System.Drawing.Size(875, 558)
        Me.tpBTS.TabIndex = 5
        Me.tpBTS.Text = "BTS"
        Me.tpBTS.UseVisualStyleBackColor = True
        '
        'tpNightModeRestrict
        '
        Me.tpNightModeRestrict.Controls.Add(Me.Panel2)
        Me.tpNightModeRestrict.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpNightModeRestrict.Location = New System.Drawing.Point(4, 27)
        Me.tpNightModeRestrict.Name = "tpNightModeRestrict"
        Me.tpNightModeRestrict.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNightModeRestrict.Size = New System.Drawing.Size(875, 558)
        Me.tpNightModeRestrict.TabIndex = 6
        Me.tpNightModeRestrict.Text = "Night Mode Restriction"
        Me.tpNightModeRestrict.UseVisualStyleBackColor = True
        '
        'AutoExercise1031_R2
        '
        Me.AutoExercise1031_R2.Controls.Add(Me.pAutoExercise1031_r2)
        Me.AutoExercise1031_R2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AutoExercise1031_R2.Location = New System.Drawing.Point(4, 27)
        Me.AutoExercise1031_R2.Name = "AutoExercise1031_R2"
        Me.AutoExercise1031_R2.Padding = New System.Windows.Forms.Padding(3)
        Me.AutoExercise1031_R2.Size = New System.Drawing.Size(875, 558)
        Me.AutoExercise1031_R2.TabIndex = 7
        Me.AutoExercise1031_R2.Text = "Auto Exercise"
        Me.AutoExercise1031_R2.UseVisualStyleBackColor = True
        '
        'tpCanJ1939Comm
        '
        Me.tpCanJ1939Comm.Controls.Add(Me.Panel6)
        Me.tpCanJ1939Comm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpCanJ1939Comm.Location = New System.Drawing.Point(4, 27)
        Me.tpCanJ1939Comm.Name = "tpCanJ1939Comm"
        Me.tpCanJ1939Comm.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCanJ1939Comm.Size = New System.Drawing.Size(875, 558)
        Me.tpCanJ1939Comm.TabIndex = 8
        Me.tpCanJ1939Comm.Text = "CAN J1939 Communication"
        Me.tpCanJ1939Comm.UseVisualStyleBackColor = True
        '
        'pGeneral
        '
        Me.pGeneral.Controls.Add(Me.PictureBox2)
        Me.pGeneral.Controls.Add(Me.lbGeneral)
        Me.pGeneral.Controls.Add(Me.pLanguage)
        Me.pGeneral.Controls.Add(Me.pEngSerNum)
        Me.pGeneral.Controls.Add(Me.pAutoClrWar)
        Me.pGeneral.Controls.Add(Me.pModGen)
        Me.pGeneral.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pGeneral.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pGeneral.ForeColor = System.Drawing.Color.Black
        Me.pGeneral.Location = New System.Drawing.Point(156, 40)
        Me.pGeneral.Name = "pGeneral"
        Me.pGeneral.Size = New System.Drawing.Size(563, 340)
        Me.pGeneral.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox2.Image = Global.SmartConfig.My.Resources.Resources.module_home
        Me.PictureBox2.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'lbGeneral
        '
        Me.lbGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbGeneral.Font = New System.Drawing.Font("Trebuchet MS", 18!)
        Me.lbGeneral.ForeColor = System.Drawing.Color.Black
        Me.lbGeneral.Location = New System.Drawing.Point(0, 0)
        Me.lbGeneral.Name = "lbGeneral"
        Me.lbGeneral.Size = New System.Drawing.Size(561, 50)
        Me.lbGeneral.TabIndex = 1
        Me.lbGeneral.Text = "General"
        Me.lbGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pLanguage
        '
        Me.pLanguage.Controls.Add(Me.lbLanguage)
        Me.pLanguage.Controls.Add(Me.cbLanguage)
        Me.pLanguage.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pLanguage.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pLanguage.ForeColor = System.Drawing.Color.Black
        Me.pLanguage.Location = New System.Drawing.Point(0, 53)
        Me.pLanguage.Name = "pLanguage"
        Me.pLanguage.Size = New System.Drawing.Size(561, 30)
        Me.pLanguage.TabIndex = 2
        '
        'lbLanguage
        '
        Me.lbLanguage.BackColor = System.Drawing.Color.Transparent
        Me.lbLanguage.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbLanguage.ForeColor = System.Drawing.Color.Black
        Me.lbLanguage.Location = New System.Drawing.Point(3, 2)
        Me.lbLanguage.Name = "lbLanguage"
        Me.lbLanguage.Size = New System.Drawing.Size(266, 25)
        Me.lbLanguage.TabIndex = 0
        Me.lbLanguage.Text = "Language"
        Me.lbLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbLanguage
        '
        Me.cbLanguage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLanguage.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbLanguage.ForeColor = System.Drawing.Color.Black
        Me.cbLanguage.FormattingEnabled = True
        Me.cbLanguage.Items.AddRange(New Object() {"English", "Chinese", "Spanish", "French", "Portuguese", "Russian"})
        Me.cbLanguage.Location = New System.Drawing.Point(275, 0)
        Me.cbLanguage.Name = "cbLanguage"
        Me.cbLanguage.Size = New System.Drawing.Size(216, 30)
        Me.cbLanguage.TabIndex = 1
        '
        'pEngSerNum
        '
        Me.pEngSerNum.Controls.Add(Me.lbEngineType)
        Me.pEngSerNum.Controls.Add(Me.tbEngineSerNum)
        Me.pEngSerNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEngSerNum.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pEngSerNum.ForeColor = System.Drawing.Color.Black
        Me.pEngSerNum.Location = New System.Drawing.Point(0, 83)
        Me.pEngSerNum.Name = "pEngSerNum"
        Me.pEngSerNum.Size = New System.Drawing.Size(561, 30)
        Me.pEngSerNum.TabIndex = 3
        '
        'lbEngineType
        '
        Me.lbEngineType.BackColor = System.Drawing.Color.Transparent
        Me.lbEngineType.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbEngineType.ForeColor = System.Drawing.Color.Black
        Me.lbEngineType.Location = New System.Drawing.Point(3, 2)
        Me.lbEngineType.Name = "lbEngineType"
        Me.lbEngineType.Size = New System.Drawing.Size(266, 25)
        Me.lbEngineType.TabIndex = 0
        Me.lbEngineType.Text = "Engine Serial Number"
        Me.lbEngineType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbEngineSerNum
        '
        Me.tbEngineSerNum.BackColor = System.Drawing.Color.White
        Me.tbEngineSerNum.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tbEngineSerNum.ForeColor = System.Drawing.Color.Black
        Me.tbEngineSerNum.Location = New System.Drawing.Point(275, 2)
        Me.tbEngineSerNum.MaxLength = 16
        Me.tbEngineSerNum.Name = "tbEngineSerNum"
        Me.tbEngineSerNum.Size = New System.Drawing.Size(216, 25)
        Me.tbEngineSerNum.TabIndex = 1
        '
        'pAutoClrWar
        '
        Me.pAutoClrWar.Controls.Add(Me.lblAutoClrWarEn)
        Me.pAutoClrWar.Controls.Add(Me.chAutoClearWarningEnable)
        Me.pAutoClrWar.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pAutoClrWar.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pAutoClrWar.ForeColor = System.Drawing.Color.Black
        Me.pAutoClrWar.Location = New System.Drawing.Point(0, 113)
        Me.pAutoClrWar.Name = "pAutoClrWar"
        Me.pAutoClrWar.Size = New System.Drawing.Size(561, 30)
        Me.pAutoClrWar.TabIndex = 4
        '
        'lblAutoClrWarEn
        '
        Me.lblAutoClrWarEn.BackColor = System.Drawing.Color.Transparent
        Me.lblAutoClrWarEn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblAutoClrWarEn.ForeColor = System.Drawing.Color.Black
        Me.lblAutoClrWarEn.Location = New System.Drawing.Point(3, 2)
        Me.lblAutoClrWarEn.Name = "lblAutoClrWarEn"
        Me.lblAutoClrWarEn.Size = New System.Drawing.Size(266, 25)
        Me.lblAutoClrWarEn.TabIndex = 0
        Me.lblAutoClrWarEn.Text = "Auto-Clear Warning"
        Me.lblAutoClrWarEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chAutoClearWarningEnable
        '
        Me.chAutoClearWarningEnable.AutoSize = True
        Me.chAutoClearWarningEnable.BackColor = System.Drawing.Color.White
        Me.chAutoClearWarningEnable.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chAutoClearWarningEnable.ForeColor = System.Drawing.Color.Black
        Me.chAutoClearWarningEnable.Location = New System.Drawing.Point(275, 8)
        Me.chAutoClearWarningEnable.Name = "chAutoClearWarningEnable"
        Me.chAutoClearWarningEnable.Size = New System.Drawing.Size(15, 14)
        Me.chAutoClearWarningEnable.TabIndex = 1
        Me.chAutoClearWarningEnable.UseVisualStyleBackColor = False
        '
        'pModGen
        '
        Me.pModGen.Controls.Add(Me.pModGenlampnDeep)
        Me.pModGen.Controls.Add(Me.lblPowerOnMode)
        Me.pModGen.Controls.Add(Me.cbPowerOnMode)
        Me.pModGen.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pModGen.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pModGen.ForeColor = System.Drawing.Color.Black
        Me.pModGen.Location = New System.Drawing.Point(0, 143)
        Me.pModGen.Name = "pModGen"
        Me.pModGen.Size = New System.Drawing.Size(561, 191)
        Me.pModGen.TabIndex = 5
        '
        'pModGenlampnDeep
        '
        Me.pModGenlampnDeep.Controls.Add(Me.lblPowerOnLampTest)
        Me.pModGenlampnDeep.Controls.Add(Me.chPowerOnLampTest)
        Me.pModGenlampnDeep.Controls.Add(Me.Label13)
        Me.pModGenlampnDeep.Controls.Add(Me.lbDeepSleepEn)
        Me.pModGenlampnDeep.Controls.Add(Me.chDeepSleepEn)
        Me.pModGenlampnDeep.Controls.Add(Me.lblHistogramEn)
        Me.pModGenlampnDeep.Controls.Add(Me.chHistogramEn)
        Me.pModGenlampnDeep.Controls.Add(Me.lblFuelSaverMode)
        Me.pModGenlampnDeep.Controls.Add(Me.cbFuelSaverMode)
        Me.pModGenlampnDeep.Controls.Add(Me.panelDayLightSavings)
        Me.pModGenlampnDeep.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pModGenlampnDeep.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pModGenlampnDeep.ForeColor = System.Drawing.Color.Black
        Me.pModGenlampnDeep.Location = New System.Drawing.Point(0, 2)
        Me.pModGenlampnDeep.Name = "pModGenlampnDeep"
        Me.pModGenlampnDeep.Size = New System.Drawing.Size(561, 153)
        Me.pModGenlampnDeep.TabIndex = 0
        '
        'lblPowerOnLampTest
        '
        Me.lblPowerOnLampTest.BackColor = System.Drawing.Color.Transparent
        Me.lblPowerOnLampTest.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblPowerOnLampTest.ForeColor = System.Drawing.Color.Black
        Me.lblPowerOnLampTest.Location = New System.Drawing.Point(3, 0)
        Me.lblPowerOnLampTest.Name = "lblPowerOnLampTest"
        Me.lblPowerOnLampTest.Size = New System.Drawing.Size(266, 25)
        Me.lblPowerOnLampTest.TabIndex = 0
        Me.lblPowerOnLampTest.Text = "Power On Lamp Test"
        Me.lblPowerOnLampTest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chPowerOnLampTest
        '
        Me.chPowerOnLampTest.AutoSize = True
        Me.chPowerOnLampTest.BackColor = System.Drawing.Color.White
        Me.chPowerOnLampTest.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chPowerOnLampTest.ForeColor = System.Drawing.Color.Black
        Me.chPowerOnLampTest.Location = New System.Drawing.Point(275, 6)
        Me.chPowerOnLampTest.Name = "chPowerOnLampTest"
        Me.chPowerOnLampTest.Size = New System.Drawing.Size(15, 14)
        Me.chPowerOnLampTest.TabIndex = 1
        Me.chPowerOnLampTest.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(341, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 25)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = ""
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDeepSleepEn
        '
        Me.lbDeepSleepEn.BackColor = System.Drawing.Color.Transparent
        Me.lbDeepSleepEn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbDeepSleepEn.ForeColor = System.Drawing.Color.Black
        Me.lbDeepSleepEn.Location = New System.Drawing.Point(3, 30)
        Me.lbDeepSleepEn.Name = "lbDeepSleepEn"
        Me.lbDeepSleepEn.Size = New System.Drawing.Size(266, 25)
        Me.lbDeepSleepEn.TabIndex = 3
        Me.lbDeepSleepEn.Text = "Deep Sleep Mode"
        Me.lbDeepSleepEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chDeepSleepEn
        '
        Me.chDeepSleepEn.AutoSize = True
        Me.chDeepSleepEn.BackColor = System.Drawing.Color.White
        Me.chDeepSleepEn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chDeepSleepEn.ForeColor = System.Drawing.Color.Black
        Me.chDeepSleepEn.Location = New System.Drawing.Point(275, 36)
        Me.chDeepSleepEn.Name = "chDeepSleepEn"
        Me.chDeepSleepEn.Size = New System.Drawing.Size(15, 14)
        Me.chDeepSleepEn.TabIndex = 4
        Me.chDeepSleepEn.UseVisualStyleBackColor = False
        '
        'lblHistogramEn
        '
        Me.lblHistogramEn.BackColor = System.Drawing.Color.Transparent
        Me.lblHistogramEn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblHistogramEn.ForeColor = System.Drawing.Color.Black
        Me.lblHistogramEn.Location = New System.Drawing.Point(3, 60)
        Me.lblHistogramEn.Name = "lblHistogramEn"
        Me.lblHistogramEn.Size = New System.Drawing.Size(266, 25)
        Me.lblHistogramEn.TabIndex = 5
        Me.lblHistogramEn.Text = "Histogram Enable"
        Me.lblHistogramEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chHistogramEn
        '
        Me.chHistogramEn.AutoSize = True
        Me.chHistogramEn.BackColor = System.Drawing.Color.White
        Me.chHistogramEn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chHistogramEn.ForeColor = System.Drawing.Color.Black
        Me.chHistogramEn.Location = New System.Drawing.Point(275, 66)
        Me.chHistogramEn.Name = "chHistogramEn"
        Me.chHistogramEn.Size = New System.Drawing.Size(15, 14)
        Me.chHistogramEn.TabIndex = 6
        Me.chHistogramEn.UseVisualStyleBackColor = False
        '
        'lblFuelSaverMode
        '
        Me.lblFuelSaverMode.BackColor = System.Drawing.Color.Transparent
        Me.lblFuelSaverMode.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblFuelSaverMode.ForeColor = System.Drawing.Color.Black
        Me.lblFuelSaverMode.Location = New System.Drawing.Point(3, 90)
        Me.lblFuelSaverMode.Name = "lblFuelSaverMode"
        Me.lblFuelSaverMode.Size = New System.Drawing.Size(266, 25)
        Me.lblFuelSaverMode.TabIndex = 7
        Me.lblFuelSaverMode.Text = "Fuel Saver Mode"
        Me.lblFuelSaverMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbFuelSaverMode
        '
        Me.cbFuelSaverMode.AutoSize = True
        Me.cbFuelSaverMode.BackColor = System.Drawing.Color.White
        Me.cbFuelSaverMode.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.cbFuelSaverMode.ForeColor = System.Drawing.Color.Black
        Me.cbFuelSaverMode.Location = New System.Drawing.Point(275, 96)
        Me.cbFuelSaverMode.Name = "cbFuelSaverMode"
        Me.cbFuelSaverMode.Size = New System.Drawing.Size(15, 14)
        Me.cbFuelSaverMode.TabIndex = 8
        Me.cbFuelSaverMode.UseVisualStyleBackColor = False
        '
        'panelDayLightSavings
        '
        Me.panelDayLightSavings.Controls.Add(Me.lblDaylight)
        Me.panelDayLightSavings.Controls.Add(Me.chbDaylight)
        Me.panelDayLightSavings.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panelDayLightSavings.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panelDayLightSavings.ForeColor = System.Drawing.Color.Black
        Me.panelDayLightSavings.Location = New System.Drawing.Point(0, 120)
        Me.panelDayLightSavings.Name = "panelDayLightSavings"
        Me.panelDayLightSavings.Size = New System.Drawing.Size(561, 30)
        Me.panelDayLightSavings.TabIndex = 9
        '
        'lblDaylight
        '
        Me.lblDaylight.BackColor = System.Drawing.Color.Transparent
        Me.lblDaylight.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblDaylight.ForeColor = System.Drawing.Color.Black
        Me.lblDaylight.Location = New System.Drawing.Point(3, 0)
        Me.lblDaylight.Name = "lblDaylight"
        Me.lblDaylight.Size = New System.Drawing.Size(266, 25)
        Me.lblDaylight.TabIndex = 0
        Me.lblDaylight.Text = "Daylight Saving"
        Me.lblDaylight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chbDaylight
        '
        Me.chbDaylight.AutoSize = True
        Me.chbDaylight.BackColor = System.Drawing.Color.White
        Me.chbDaylight.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chbDaylight.ForeColor = System.Drawing.Color.Black
        Me.chbDaylight.Location = New System.Drawing.Point(275, 6)
        Me.chbDaylight.Name = "chbDaylight"
        Me.chbDaylight.Size = New System.Drawing.Size(15, 14)
        Me.chbDaylight.TabIndex = 1
        Me.chbDaylight.UseVisualStyleBackColor = False
        '
        'lblPowerOnMode
        '
        Me.lblPowerOnMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPowerOnMode.BackColor = System.Drawing.Color.Transparent
        Me.lblPowerOnMode.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblPowerOnMode.ForeColor = System.Drawing.Color.Black
        Me.lblPowerOnMode.Location = New System.Drawing.Point(3, 157)
        Me.lblPowerOnMode.Name = "lblPowerOnMode"
        Me.lblPowerOnMode.Size = New System.Drawing.Size(266, 25)
        Me.lblPowerOnMode.TabIndex = 1
        Me.lblPowerOnMode.Text = "Power On Mode"
        Me.lblPowerOnMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbPowerOnMode
        '
        Me.cbPowerOnMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbPowerOnMode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbPowerOnMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPowerOnMode.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbPowerOnMode.ForeColor = System.Drawing.Color.Black
        Me.cbPowerOnMode.FormattingEnabled = True
        Me.cbPowerOnMode.Items.AddRange(New Object() {"Stop", "Manual", "Auto"})
        Me.cbPowerOnMode.Location = New System.Drawing.Point(275, 155)
        Me.cbPowerOnMode.Name = "cbPowerOnMode"
        Me.cbPowerOnMode.Size = New System.Drawing.Size(216, 30)
        Me.cbPowerOnMode.TabIndex = 2
        '
        'pDisplay
        '
        Me.pDisplay.Controls.Add(Me.PictureBox3)
        Me.pDisplay.Controls.Add(Me.lbDisplay)
        Me.pDisplay.Controls.Add(Me.lblContrast)
        Me.pDisplay.Controls.Add(Me.udContrast)
        Me.pDisplay.Controls.Add(Me.lblContrastUnit)
        Me.pDisplay.Controls.Add(Me.trContrast)
        Me.pDisplay.Controls.Add(Me.lblPowerSaveMode)
        Me.pDisplay.Controls.Add(Me.chPowerSaveMode)
        Me.pDisplay.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDisplay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pDisplay.ForeColor = System.Drawing.Color.Black
        Me.pDisplay.Location = New System.Drawing.Point(156, 30)
        Me.pDisplay.Name = "pDisplay"
        Me.pDisplay.Size = New System.Drawing.Size(563, 125)
        Me.pDisplay.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox3.Image = Global.SmartConfig.My.Resources.Resources.module__display
        Me.PictureBox3.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'lbDisplay
        '
        Me.lbDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDisplay.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDisplay.Font = New System.Drawing.Font("Trebuchet MS", 18!)
        Me.lbDisplay.ForeColor = System.Drawing.Color.Black
        Me.lbDisplay.Location = New System.Drawing.Point(0, 0)
        Me.lbDisplay.Name = "lbDisplay"
        Me.lbDisplay.Size = New System.Drawing.Size(561, 50)
        Me.lbDisplay.TabIndex = 1
        Me.lbDisplay.Text = "Display"
        Me.lbDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContrast
        '
        Me.lblContrast.BackColor = System.Drawing.Color.Transparent
        Me.lblContrast.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblContrast.ForeColor = System.Drawing.Color.Black
        Me.lblContrast.Location = New System.Drawing.Point(3, 58)
        Me.lblContrast.Name = "lblContrast"
        Me.lblContrast.Size = New System.Drawing.Size(266, 25)
        Me.lblContrast.TabIndex = 2
        Me.lblContrast.Text = "LCD Contrast"
        Me.lblContrast.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContrastUnit
        '
        Me.lblContrastUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblContrastUnit.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblContrastUnit.Location = New System.Drawing.Point(341, 61)
        Me.lblContrastUnit.Name = "lblContrastUnit"
        Me.lblContrastUnit.Size = New System.Drawing.Size(45, 18)
        Me.lblContrastUnit.TabIndex = 4
        Me.lblContrastUnit.Text = "%"
        '
        'trContrast
        '
        Me.trContrast.AutoSize = False
        Me.trContrast.Location = New System.Drawing.Point(392, 58)
        Me.trContrast.Maximum = 100
        Me.trContrast.Minimum = 0
        Me.trContrast.Name = "trContrast"
        Me.trContrast.Size = New System.Drawing.Size(158, 25)
        Me.trContrast.TabIndex = 5
        Me.trContrast.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trContrast.Value = 0
        '
        'lblPowerSaveMode
        '
        Me.lblPowerSaveMode.BackColor = System.Drawing.Color.Transparent
        Me.lblPowerSaveMode.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblPowerSaveMode.ForeColor = System.Drawing.Color.Black
        Me.lblPowerSaveMode.Location = New System.Drawing.Point(3, 92)
        Me.lblPowerSaveMode.Name = "lblPowerSaveMode"
        Me.lblPowerSaveMode.Size = New System.Drawing.Size(266, 25)
        Me.lblPowerSaveMode.TabIndex = 6
        Me.lblPowerSaveMode.Text = "Power Save Mode"
        Me.lblPowerSaveMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chPowerSaveMode
        '
        Me.chPowerSaveMode.AutoSize = True
        Me.chPowerSaveMode.BackColor = System.Drawing.Color.White
        Me.chPowerSaveMode.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chPowerSaveMode.ForeColor = System.Drawing.Color.Black
        Me.chPowerSaveMode.Location = New System.Drawing.Point(275, 98)
        Me.chPowerSaveMode.Name = "chPowerSaveMode"
        Me.chPowerSaveMode.Size = New System.Drawing.Size(15, 14)
        Me.chPowerSaveMode.TabIndex = 7
        Me.chPowerSaveMode.UseVisualStyleBackColor = False
        '
        'pNumbers
        '
        Me.pNumbers.Controls.Add(Me.PictureBox1)
        Me.pNumbers.Controls.Add(Me.lbNumbers)
        Me.pNumbers.Controls.Add(Me.lbProfSel)
        Me.pNumbers.Controls.Add(Me.ubProfSel)
        Me.pNumbers.Controls.Add(Me.Label4)
        Me.pNumbers.Controls.Add(Me.lbProfileId)
        Me.pNumbers.Controls.Add(Me.tbProfileId)
        Me.pNumbers.Controls.Add(Me.lbEngNo)
        Me.pNumbers.Controls.Add(Me.mtEngNo)
        Me.pNumbers.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pNumbers.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pNumbers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pNumbers.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pNumbers.ForeColor = System.Drawing.Color.Black
        Me.pNumbers.Location = New System.Drawing.Point(156, 185)
        Me.pNumbers.Name = "pNumbers"
        Me.pNumbers.Size = New System.Drawing.Size(563, 160)
        Me.pNumbers.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox1.Image = Global.SmartConfig.My.Resources.Resources.id_n_numbers
        Me.PictureBox1.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lbNumbers
        '
        Me.lbNumbers.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbNumbers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNumbers.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbNumbers.Font = New System.Drawing.Font("Trebuchet MS", 18!)
        Me.lbNumbers.ForeColor = System.Drawing.Color.Black
        Me.lbNumbers.Location = New System.Drawing.Point(0, 0)
        Me.lbNumbers.Name = "lbNumbers"
        Me.lbNumbers.Size = New System.Drawing.Size(561, 50)
        Me.lbNumbers.TabIndex = 1
        Me.lbNumbers.Text = "Identification"
        Me.lbNumbers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbProfSel
        '
        Me.lbProfSel.BackColor = System.Drawing.Color.Transparent
        Me.lbProfSel.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbProfSel.ForeColor = System.Drawing.Color.Black
        Me.lbProfSel.Location = New System.Drawing.Point(3, 58)
        Me.lbProfSel.Name = "lbProfSel"
        Me.lbProfSel.Size = New System.Drawing.Size(266, 25)
        Me.lbProfSel.TabIndex = 2
        Me.lbProfSel.Text = "Profile Selection"
        Me.lbProfSel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(341, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 25)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = ""
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbProfileId
        '
        Me.lbProfileId.BackColor = System.Drawing.Color.Transparent
        Me.lbProfileId.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbProfileId.ForeColor = System.Drawing.Color.Black
        Me.lbProfileId.Location = New System.Drawing.Point(3, 92)
        Me.lbProfileId.Name = "lbProfileId"
        Me.lbProfileId.Size = New System.Drawing.Size(266, 25)
        Me.lbProfileId.TabIndex = 5
        Me.lbProfileId.Text = "Profile Name"
        Me.lbProfileId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbProfileId
        '
        Me.tbProfileId.BackColor = System.Drawing.Color.White
        Me.tbProfileId.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tbProfileId.ForeColor = System.Drawing.Color.Black
        Me.tbProfileId.Location = New System.Drawing.Point(275, 92)
        Me.tbProfileId.MaxLength = 20
        Me.tbProfileId.Name = "tbProfileId"
        Me.tbProfileId.Size = New System.Drawing.Size(216, 25)
        Me.tbProfileId.TabIndex = 6
        '
        'lbEngNo
        '
        Me.lbEngNo.BackColor = System.Drawing.Color.Transparent
        Me.lbEngNo.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbEngNo.ForeColor = System.Drawing.Color.Black
        Me.lbEngNo.Location = New System.Drawing.Point(3, 126)
        Me.lbEngNo.Name = "lbEngNo"
        Me.lbEngNo.Size = New System.Drawing.Size(266, 25)
        Me.lbEngNo.TabIndex = 7
        Me.lbEngNo.Text = "Engine Number"
        Me.lbEngNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mtEngNo
        '
        Me.mtEngNo.BackColor = System.Drawing.Color.White
        Me.mtEngNo.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.mtEngNo.ForeColor = System.Drawing.Color.Black
        Me.mtEngNo.Location = New System.Drawing.Point(275, 126)
        Me.mtEngNo.MaxLength = 12
        Me.mtEngNo.Name = "mtEngNo"
        Me.mtEngNo.Size = New System.Drawing.Size(216, 25)
        Me.mtEngNo.TabIndex = 8
        '
        'pCommunication
        '
        Me.pCommunication.Controls.Add(Me.PictureBox4)
        Me.pCommunication.Controls.Add(Me.lbCommunication)
        Me.pCommunication.Controls.Add(Me.lbCommMode)
        Me.pCommunication.Controls.Add(Me.cbCommMode)
        Me.pCommunication.Controls.Add(Me.lbMBSlave)
        Me.pCommunication.Controls.Add(Me.udMBSlave)
        Me.pCommunication.Controls.Add(Me.lbSeverPh)
        Me.pCommunication.Controls.Add(Me.mtServerPh)
        Me.pCommunication.Controls.Add(Me.mtServerPhInt)
        Me.pCommunication.Controls.Add(Me.lbMBBaudrate)
        Me.pCommunication.Controls.Add(Me.cbMBBaudrate)
        Me.pCommunication.Controls.Add(Me.lblMBBaudrateUnit)
        Me.pCommunication.Controls.Add(Me.lbDealerPh)
        Me.pCommunication.Controls.Add(Me.mtDealerPh)
        Me.pCommunication.Controls.Add(Me.mtDealerPhInt)
        Me.pCommunication.Controls.Add(Me.lblParityBit)
        Me.pCommunication.Controls.Add(Me.cbParityBit)
        Me.pCommunication.Controls.Add(Me.lbOwnerPh)
        Me.pCommunication.Controls.Add(Me.mtOwnerPh)
        Me.pCommunication.Controls.Add(Me.mtOwnerPhInt)
        Me.pCommunication.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pCommunication.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pCommunication.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCommunication.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pCommunication.ForeColor = System.Drawing.Color.Black
        Me.pCommunication.Location = New System.Drawing.Point(156, 40)
        Me.pCommunication.Name = "pCommunication"
        Me.pCommunication.Size = New System.Drawing.Size(563, 200)
        Me.pCommunication.TabIndex = 0
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox4.Image = Global.SmartConfig.My.Resources.Resources.connectivity_icon
        Me.PictureBox4.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'lbCommunication
        '
        Me.lbCommunication.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbCommunication.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCommunication.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbCommunication.Font = New System.Drawing.Font("Trebuchet MS", 18!)
        Me.lbCommunication.ForeColor = System.Drawing.Color.Black
        Me.lbCommunication.Location = New System.Drawing.Point(0, 0)
        Me.lbCommunication.Name = "lbCommunication"
        Me.lbCommunication.Size = New System.Drawing.Size(561, 50)
        Me.lbCommunication.TabIndex = 1
        Me.lbCommunication.Text = "Communication"
        Me.lbCommunication.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCommMode
        '
        Me.lbCommMode.BackColor = System.Drawing.Color.Transparent
        Me.lbCommMode.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbCommMode.ForeColor = System.Drawing.Color.Black
        Me.lbCommMode.Location = New System.Drawing.Point(3, 58)
        Me.lbCommMode.Name = "lbCommMode"
        Me.lbCommMode.Size = New System.Drawing.Size(266, 25)
        Me.lbCommMode.TabIndex = 2
        Me.lbCommMode.Text = "Communication Mode"
        Me.lbCommMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCommMode
        '
        Me.cbCommMode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbCommMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCommMode.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbCommMode.ForeColor = System.Drawing.Color.Black
        Me.cbCommMode.FormattingEnabled = True
        Me.cbCommMode.Items.AddRange(New Object() {"None", "MODBUS"})
        Me.cbCommMode.Location = New System.Drawing.Point(275, 56)
        Me.cbCommMode.Name = "cbCommMode"
        Me.cbCommMode.Size = New System.Drawing.Size(216, 30)
        Me.cbCommMode.TabIndex = 3
        '
        'lbMBSlave
        '
        Me.lbMBSlave.BackColor = System.Drawing.Color.Transparent
        Me.lbMBSlave.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbMBSlave.ForeColor = System.Drawing.Color.Black
        Me.lbMBSlave.Location = New System.Drawing.Point(3, 92)
        Me.lbMBSlave.Name = "lbMBSlave"
        Me.lbMBSlave.Size = New System.Drawing.Size(266, 25)
        Me.lbMBSlave.TabIndex = 4
        Me.lbMBSlave.Text = "Modbus Slave ID"
        Me.lbMBSlave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSeverPh
        '
        Me.lbSeverPh.BackColor = System.Drawing.Color.Transparent
        Me.lbSeverPh.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbSeverPh.ForeColor = System.Drawing.Color.Black
        Me.lbSeverPh.Location = New System.Drawing.Point(3, 92)
        Me.lbSeverPh.Name = "lbSeverPh"
        Me.lbSeverPh.Size = New System.Drawing.Size(266, 25)
        Me.lbSeverPh.TabIndex = 6
        Me.lbSeverPh.Text = "Server Phone Number"
        Me.lbSeverPh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSeverPh.Visible = False
        '
        'mtServerPh
        '
        Me.mtServerPh.BackColor = System.Drawing.Color.White
        Me.mtServerPh.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.mtServerPh.ForeColor = System.Drawing.Color.Black
        Me.mtServerPh.Location = New System.Drawing.Point(275, 92)
        Me.mtServerPh.MaxLength = 10
        Me.mtServerPh.Name = "mtServerPh"
        Me.mtServerPh.Size = New System.Drawing.Size(216, 25)
        Me.mtServerPh.TabIndex = 7
        Me.mtServerPh.Visible = False
        '
        'mtServerPhInt
        '
        Me.mtServerPhInt.BackColor = System.Drawing.Color.White
        Me.mtServerPhInt.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.mtServerPhInt.ForeColor = System.Drawing.Color.Black
        Me.mtServerPhInt.Location = New System.Drawing.Point(275, 92)
        Me.mtServerPhInt.MaxLength = 13
        Me.mtServerPhInt.Name = "mtServerPhInt"
        Me.mtServerPhInt.Size = New System.Drawing.Size(216, 25)
        Me.mtServerPhInt.TabIndex = 8
        Me.mtServerPhInt.Visible = False
        '
        'lbMBBaudrate
        '
        Me.lbMBBaudrate.BackColor = System.Drawing.Color.Transparent
        Me.lbMBBaudrate.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbMBBaudrate.ForeColor = System.Drawing.Color.Black
        Me.lbMBBaudrate.Location = New System.Drawing.Point(3, 126)
        Me.lbMBBaudrate.Name = "lbMBBaudrate"
        Me.lbMBBaudrate.Size = New System.Drawing.Size(266, 25)
        Me.lbMBBaudrate.TabIndex = 9
        Me.lbMBBaudrate.Text = "Modbus Baud Rate"
        Me.lbMBBaudrate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMBBaudrate
        '
        Me.cbMBBaudrate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbMBBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMBBaudrate.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbMBBaudrate.ForeColor = System.Drawing.Color.Black
        Me.cbMBBaudrate.FormattingEnabled = True
        Me.cbMBBaudrate.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.cbMBBaudrate.Location = New System.Drawing.Point(275, 124)
        Me.cbMBBaudrate.Name = "cbMBBaudrate"
        Me.cbMBBaudrate.Size = New System.Drawing.Size(150, 30)
        Me.cbMBBaudrate.TabIndex = 10
        '
        'lblMBBaudrateUnit
        '
        Me.lblMBBaudrateUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblMBBaudrateUnit.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblMBBaudrateUnit.Location = New System.Drawing.Point(431, 129)
        Me.lblMBBaudrateUnit.Name = "lblMBBaudrateUnit"
        Me.lblMBBaudrateUnit.Size = New System.Drawing.Size(45, 18)
        Me.lblMBBaudrateUnit.TabIndex = 11
        Me.lblMBBaudrateUnit.Text = "bps"
        '
        'lbDealerPh
        '
        Me.lbDealerPh.BackColor = System.Drawing.Color.Transparent
        Me.lbDealerPh.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbDealerPh.ForeColor = System.Drawing.Color.Black
        Me.lbDealerPh.Location = New System.Drawing.Point(3, 126)
        Me.lbDealerPh.Name = "lbDealerPh"
        Me.lbDealerPh.Size = New System.Drawing.Size(266, 25)
        Me.lbDealerPh.TabIndex = 12
        Me.lbDealerPh.Text = "Dealer Phone Number"
        Me.lbDealerPh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDealerPh.Visible = False
        '
        'mtDealerPh
        '
        Me.mtDealerPh.BackColor = System.Drawing.Color.White
        Me.mtDealerPh.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.mtDealerPh.ForeColor = System.Drawing.Color.Black
        Me.mtDealerPh.Location = New System.Drawing.Point(275, 126)
        Me.mtDealerPh.MaxLength = 10
        Me.mtDealerPh.Name = "mtDealerPh"
        Me.mtDealerPh.Size = New System.Drawing.Size(216, 25)
        Me.mtDealerPh.TabIndex = 13
        Me.mtDealerPh.Visible = False
        '
        'mtDealerPhInt
        '
        Me.mtDealerPhInt.BackColor = System.Drawing.Color.White
        Me.mtDealerPhInt.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.mtDealerPhInt.ForeColor = System.Drawing.Color.Black
        Me.mtDealerPhInt.Location = New System.Drawing.Point(275, 126)
        Me.mtDealerPhInt.MaxLength = 13
        Me.mtDealerPhInt.Name = "mtDealerPhInt"
        Me.mtDealerPhInt.Size = New System.Drawing.Size(216, 25)
        Me.mtDealerPhInt.TabIndex = 14
        Me.mtDealerPhInt.Visible = False
        '
        'lblParityBit
        '
        Me.lblParityBit.BackColor = System.Drawing.Color.Transparent
        Me.lblParityBit.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblParityBit.ForeColor = System.Drawing.Color.Black
        Me.lblParityBit.Location = New System.Drawing.Point(3, 160)
        Me.lblParityBit.Name = "lblParityBit"
        Me.lblParityBit.Size = New System.Drawing.Size(266, 25)
        Me.lblParityBit.TabIndex = 15
        Me.lblParityBit.Text = "Parity Bit"
        Me.lblParityBit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbParityBit
        '
        Me.cbParityBit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbParityBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParityBit.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbParityBit.ForeColor = System.Drawing.Color.Black
        Me.cbParityBit.FormattingEnabled = True
        Me.cbParityBit.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.cbParityBit.Location = New System.Drawing.Point(275, 158)
        Me.cbParityBit.Name = "cbParityBit"
        Me.cbParityBit.Size = New System.Drawing.Size(150, 30)
        Me.cbParityBit.TabIndex = 16
        '
        'lbOwnerPh
        '
        Me.lbOwnerPh.BackColor = System.Drawing.Color.Transparent
        Me.lbOwnerPh.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbOwnerPh.ForeColor = System.Drawing.Color.Black
        Me.lbOwnerPh.Location = New System.Drawing.Point(3, 160)
        Me.lbOwnerPh.Name = "lbOwnerPh"
        Me.lbOwnerPh.Size = New System.Drawing.Size(266, 25)
        Me.lbOwnerPh.TabIndex = 17
        Me.lbOwnerPh.Text = "Owner Phone Number"
        Me.lbOwnerPh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbOwnerPh.Visible = False
        '
        'mtOwnerPh
        '
        Me.mtOwnerPh.BackColor = System.Drawing.Color.White
        Me.mtOwnerPh.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.mtOwnerPh.ForeColor = System.Drawing.Color.Black
        Me.mtOwnerPh.Location = New System.Drawing.Point(275, 160)
        Me.mtOwnerPh.MaxLength = 10
        Me.mtOwnerPh.Name = "mtOwnerPh"
        Me.mtOwnerPh.Size = New System.Drawing.Size(216, 25)
        Me.mtOwnerPh.TabIndex = 18
        Me.mtOwnerPh.Visible = False
        '
        'mtOwnerPhInt
        '
        Me.mtOwnerPhInt.BackColor = System.Drawing.Color.White
        Me.mtOwnerPhInt.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.mtOwnerPhInt.ForeColor = System.Drawing.Color.Black
        Me.mtOwnerPhInt.Location = New System.Drawing.Point(275, 160)
        Me.mtOwnerPhInt.MaxLength = 13
        Me.mtOwnerPhInt.Name = "mtOwnerPhInt"
        Me.mtOwnerPhInt.Size = New System.Drawing.Size(216, 25)
        Me.mtOwnerPhInt.TabIndex = 19
        Me.mtOwnerPhInt.Visible = False
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(3, 3)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(867, 3)
        Me.Splitter1.TabIndex = 0
        Me.Splitter1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpEvent1)
        Me.TabControl1.Controls.Add(Me.tpEvent2)
        Me.TabControl1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TabControl1.Font = New System.Drawing.Font("Trebuchet MS", 10!)
        Me.TabControl1.Location = New System.Drawing.Point(146, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(583, 300)
        Me.TabControl1.TabIndex = 1
        '
        'tpEvent1
        '
        Me.tpEvent1.Controls.Add(Me.Label3)
        Me.tpEvent1.Controls.Add(Me.cbSchedEnable1)
        Me.tpEvent1.Controls.Add(Me.lblShedOccur)
        Me.tpEvent1.Controls.Add(Me.cbShedOccur1)
        Me.tpEvent1.Controls.Add(Me.lblSchDay)
        Me.tpEvent1.Controls.Add(Me.cbSchedulerWeekDay1)
        Me.tpEvent1.Controls.Add(Me.udSchedulerMonthDay1)
        Me.tpEvent1.Controls.Add(Me.lblSchdDailyNote1)
        Me.tpEvent1.Controls.Add(Me.lblSchedulerStartTime1)
        Me.tpEvent1.Controls.Add(Me.dtpSchedulerStartTime1)
        Me.tpEvent1.Controls.Add(Me.lblSchedulerStartTime1Unit)
        Me.tpEvent1.Controls.Add(Me.lblSchedDuration1)
        Me.tpEvent1.Controls.Add(Me.udSchedDurationHrs1)
        Me.tpEvent1.Controls.Add(Me.lblSchedDuration1Hr)
        Me.tpEvent1.Controls.Add(Me.udSchedDurationMins1)
        Me.tpEvent1.Controls.Add(Me.lblSchedDuration1Min)
        Me.tpEvent1.Controls.Add(Me.lblSchdLoadEn)
        Me.tpEvent1.Controls.Add(Me.chSchdLoadEn1)
        Me.tpEvent1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tpEvent1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tpEvent1.Location = New System.Drawing.Point(4, 27)
        Me.tpEvent1.Name = "tpEvent1"
        Me.tpEvent1.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEvent1.Size = New System.Drawing.Size(575, 269)
        Me.tpEvent1.TabIndex = 0
        Me.tpEvent1.Text = "Event 1"
        '
        'tpEvent2
        '
        Me.tpEvent2.Controls.Add(Me.Label14)
        Me.tpEvent2.Controls.Add(Me.cbSchedEnable2)
        Me.tpEvent2.Controls.Add(Me.Label15)
        Me.tpEvent2.Controls.Add(Me.cbShedOccur2)
        Me.tpEvent2.Controls.Add(Me.Label16)
        Me.tpEvent2.Controls.Add(Me.cbSchedulerWeekDay2)
        Me.tpEvent2.Controls.Add(Me.udSchedulerMonthDay2)
        Me.tpEvent2.Controls.Add(Me.lblSchdDailyNote2)
        Me.tpEvent2.Controls.Add(Me.lblSchedulerStartTime2)
        Me.tpEvent2.Controls.Add(Me.dtpSchedulerStartTime2)
        Me.tpEvent2.Controls.Add(Me.lblSchedulerStartTime2Unit)
        Me.tpEvent2.Controls.Add(Me.lblSchedDuration2)
        Me.tpEvent2.Controls.Add(Me.udSchedDurationHrs2)
        Me.tpEvent2.Controls.Add(Me.lblSchedDuration2Hr)
        Me.tpEvent2.Controls.Add(Me.udSchedDurationMins2)
        Me.tpEvent2.Controls.Add(Me.lblSchedDuration2Min)
        Me.tpEvent2.Controls.Add(Me.Label17)
        Me.tpEvent2.Controls.Add(Me.chSchdLoadEn2)
        Me.tpEvent2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tpEvent2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tpEvent2.Location = New System.Drawing.Point(4, 27)
        Me.tpEvent2.Name = "tpEvent2"
        Me.tpEvent2.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEvent2.Size = New System.Drawing.Size(575, 269)
        Me.tpEvent2.TabIndex = 1
        Me.tpEvent2.Text = "Event 2"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(266, 25)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Scheduler Enable"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbSchedEnable1
        '
        Me.cbSchedEnable1.AutoSize = True
        Me.cbSchedEnable1.BackColor = System.Drawing.Color.White
        Me.cbSchedEnable1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.cbSchedEnable1.ForeColor = System.Drawing.Color.Black
        Me.cbSchedEnable1.Location = New System.Drawing.Point(275, 21)
        Me.cbSchedEnable1.Name = "cbSchedEnable1"
        Me.cbSchedEnable1.Size = New System.Drawing.Size(15, 14)
        Me.cbSchedEnable1.TabIndex = 1
        Me.cbSchedEnable1.UseVisualStyleBackColor = False
        '
        'lblShedOccur
        '
        Me.lblShedOccur.BackColor = System.Drawing.Color.Transparent
        Me.lblShedOccur.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblShedOccur.ForeColor = System.Drawing.Color.Black
        Me.lblShedOccur.Location = New System.Drawing.Point(3, 49)
        Me.lblShedOccur.Name = "lblShedOccur"
        Me.lblShedOccur.Size = New System.Drawing.Size(266, 25)
        Me.lblShedOccur.TabIndex = 2
        Me.lblShedOccur.Text = "Occurrence"
        Me.lblShedOccur.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbShedOccur1
        '
        Me.cbShedOccur1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbShedOccur1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShedOccur1.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbShedOccur1.ForeColor = System.Drawing.Color.Black
        Me.cbShedOccur1.FormattingEnabled = True
        Me.cbShedOccur1.Items.AddRange(New Object() {"Daily", "Weekly", "Monthly"})
        Me.cbShedOccur1.Location = New System.Drawing.Point(275, 47)
        Me.cbShedOccur1.Name = "cbShedOccur1"
        Me.cbShedOccur1.Size = New System.Drawing.Size(216, 30)
        Me.cbShedOccur1.TabIndex = 3
        '
        'lblSchDay
        '
        Me.lblSchDay.BackColor = System.Drawing.Color.Transparent
        Me.lblSchDay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchDay.ForeColor = System.Drawing.Color.Black
        Me.lblSchDay.Location = New System.Drawing.Point(3, 83)
        Me.lblSchDay.Name = "lblSchDay"
        Me.lblSchDay.Size = New System.Drawing.Size(266, 25)
        Me.lblSchDay.TabIndex = 4
        Me.lblSchDay.Text = "Day"
        Me.lblSchDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbSchedulerWeekDay1
        '
        Me.cbSchedulerWeekDay1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbSchedulerWeekDay1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSchedulerWeekDay1.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbSchedulerWeekDay1.ForeColor = System.Drawing.Color.Black
        Me.cbSchedulerWeekDay1.FormattingEnabled = True
        Me.cbSchedulerWeekDay1.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.cbSchedulerWeekDay1.Location = New System.Drawing.Point(275, 81)
        Me.cbSchedulerWeekDay1.Name = "cbSchedulerWeekDay1"
        Me.cbSchedulerWeekDay1.Size = New System.Drawing.Size(216, 30)
        Me.cbSchedulerWeekDay1.TabIndex = 5
        '
        'lblSchdDailyNote1
        '
        Me.lblSchdDailyNote1.BackColor = System.Drawing.Color.Transparent
        Me.lblSchdDailyNote1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchdDailyNote1.ForeColor = System.Drawing.Color.Black
        Me.lblSchdDailyNote1.Location = New System.Drawing.Point(275, 83)
        Me.lblSchdDailyNote1.Name = "lblSchdDailyNote1"
        Me.lblSchdDailyNote1.Size = New System.Drawing.Size(216, 25)
        Me.lblSchdDailyNote1.TabIndex = 7
        Me.lblSchdDailyNote1.Text = "Runs Everyday"
        Me.lblSchdDailyNote1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSchdDailyNote1.Visible = False
        '
        'lblSchedulerStartTime1
        '
        Me.lblSchedulerStartTime1.BackColor = System.Drawing.Color.Transparent
        Me.lblSchedulerStartTime1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchedulerStartTime1.ForeColor = System.Drawing.Color.Black
        Me.lblSchedulerStartTime1.Location = New System.Drawing.Point(3, 117)
        Me.lblSchedulerStartTime1.Name = "lblSchedulerStartTime1"
        Me.lblSchedulerStartTime1.Size = New System.Drawing.Size(266, 25)
        Me.lblSchedulerStartTime1.TabIndex = 8
        Me.lblSchedulerStartTime1.Text = "Start Time"
        Me.lblSchedulerStartTime1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpSchedulerStartTime1
        '
        Me.dtpSchedulerStartTime1.CustomFormat = "HH:mm"
        Me.dtpSchedulerStartTime1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.dtpSchedulerStartTime1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSchedulerStartTime1.Location = New System.Drawing.Point(275, 117)
        Me.dtpSchedulerStartTime1.Name = "dtpSchedulerStartTime1"
        Me.dtpSchedulerStartTime1.ShowUpDown = True
        Me.dtpSchedulerStartTime1.Size = New System.Drawing.Size(100, 25)
        Me.dtpSchedulerStartTime1.TabIndex = 9
        '
        'lblSchedulerStartTime1Unit
        '
        Me.lblSchedulerStartTime1Unit.BackColor = System.Drawing.Color.Transparent
        Me.lblSchedulerStartTime1Unit.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchedulerStartTime1Unit.Location = New System.Drawing.Point(381, 120)
        Me.lblSchedulerStartTime1Unit.Name = "lblSchedulerStartTime1Unit"
        Me.lblSchedulerStartTime1Unit.Size = New System.Drawing.Size(60, 18)
        Me.lblSchedulerStartTime1Unit.TabIndex = 10
        Me.lblSchedulerStartTime1Unit.Text = "HH:MM"
        '
        'lblSchedDuration1
        '
        Me.lblSchedDuration1.BackColor = System.Drawing.Color.Transparent
        Me.lblSchedDuration1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchedDuration1.ForeColor = System.Drawing.Color.Black
        Me.lblSchedDuration1.Location = New System.Drawing.Point(3, 151)
        Me.lblSchedDuration1.Name = "lblSchedDuration1"
        Me.lblSchedDuration1.Size = New System.Drawing.Size(266, 25)
        Me.lblSchedDuration1.TabIndex = 11
        Me.lblSchedDuration1.Text = "Duration"
        Me.lblSchedDuration1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSchedDuration1Hr
        '
        Me.lblSchedDuration1Hr.BackColor = System.Drawing.Color.Transparent
        Me.lblSchedDuration1Hr.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchedDuration1Hr.Location = New System.Drawing.Point(341, 154)
        Me.lblSchedDuration1Hr.Name = "lblSchedDuration1Hr"
        Me.lblSchedDuration1Hr.Size = New System.Drawing.Size(45, 18)
        Me.lblSchedDuration1Hr.TabIndex = 13
        Me.lblSchedDuration1Hr.Text = "hrs"
        '
        'lblSchedDuration1Min
        '
        Me.lblSchedDuration1Min.BackColor = System.Drawing.Color.Transparent
        Me.lblSchedDuration1Min.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchedDuration1Min.Location = New System.Drawing.Point(458, 154)
        Me.lblSchedDuration1Min.Name = "lblSchedDuration1Min"
        Me.lblSchedDuration1Min.Size = New System.Drawing.Size(45, 18)
        Me.lblSchedDuration1Min.TabIndex = 15
        Me.lblSchedDuration1Min.Text = "min"
        '
        'lblSchdLoadEn
        '
        Me.lblSchdLoadEn.BackColor = System.Drawing.Color.Transparent
        Me.lblSchdLoadEn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchdLoadEn.ForeColor = System.Drawing.Color.Black
        Me.lblSchdLoadEn.Location = New System.Drawing.Point(3, 185)
        Me.lblSchdLoadEn.Name = "lblSchdLoadEn"
        Me.lblSchdLoadEn.Size = New System.Drawing.Size(266, 25)
        Me.lblSchdLoadEn.TabIndex = 16
        Me.lblSchdLoadEn.Text = "Load Enable"
        Me.lblSchdLoadEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chSchdLoadEn1
        '
        Me.chSchdLoadEn1.AutoSize = True
        Me.chSchdLoadEn1.BackColor = System.Drawing.Color.White
        Me.chSchdLoadEn1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chSchdLoadEn1.ForeColor = System.Drawing.Color.Black
        Me.chSchdLoadEn1.Location = New System.Drawing.Point(275, 191)
        Me.chSchdLoadEn1.Name = "chSchdLoadEn1"
        Me.chSchdLoadEn1.Size = New System.Drawing.Size(15, 14)
        Me.chSchdLoadEn1.TabIndex = 17
        Me.chSchdLoadEn1.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(3, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(266, 25)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Scheduler Enable"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbSchedEnable2
        '
        Me.cbSchedEnable2.AutoSize = True
        Me.cbSchedEnable2.BackColor = System.Drawing.Color.White
        Me.cbSchedEnable2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.cbSchedEnable2.ForeColor = System.Drawing.Color.Black
        Me.cbSchedEnable2.Location = New System.Drawing.Point(275, 21)
        Me.cbSchedEnable2.Name = "cbSchedEnable2"
        Me.cbSchedEnable2.Size = New System.Drawing.Size(15, 14)
        Me.cbSchedEnable2.TabIndex = 1
        Me.cbSchedEnable2.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(3, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(266, 25)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Occurrence"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbShedOccur2
        '
        Me.cbShedOccur2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbShedOccur2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShedOccur2.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbShedOccur2.ForeColor = System.Drawing.Color.Black
        Me.cbShedOccur2.FormattingEnabled = True
        Me.cbShedOccur2.Items.AddRange(New Object() {"Daily", "Weekly", "Monthly"})
        Me.cbShedOccur2.Location = New System.Drawing.Point(275, 47)
        Me.cbShedOccur2.Name = "cbShedOccur2"
        Me.cbShedOccur2.Size = New System.Drawing.Size(216, 30)
        Me.cbShedOccur2.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(3, 83)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(266, 25)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Day"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbSchedulerWeekDay2
        '
        Me.cbSchedulerWeekDay2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbSchedulerWeekDay2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSchedulerWeekDay2.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbSchedulerWeekDay2.ForeColor = System.Drawing.Color.Black
        Me.cbSchedulerWeekDay2.FormattingEnabled = True
        Me.cbSchedulerWeekDay2.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.cbSchedulerWeekDay2.Location = New System.Drawing.Point(275, 81)
        Me.cbSchedulerWeekDay2.Name = "cbSchedulerWeekDay2"
        Me.cbSchedulerWeekDay2.Size = New System.Drawing.Size(216, 30)
        Me.cbSchedulerWeekDay2.TabIndex = 5
        '
        'lblSchdDailyNote2
        '
        Me.lblSchdDailyNote2.BackColor = System.Drawing.Color.Transparent
        Me.lblSchdDailyNote2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchdDailyNote2.ForeColor = System.Drawing.Color.Black
        Me.lblSchdDailyNote2.Location = New System.Drawing.Point(275, 83)
        Me.lblSchdDailyNote2.Name = "lblSchdDailyNote2"
        Me.lblSchdDailyNote2.Size = New System.Drawing.Size(216, 25)
        Me.lblSchdDailyNote2.TabIndex = 7
        Me.lblSchdDailyNote2.Text = "Runs Everyday"
        Me.lblSchdDailyNote2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSchdDailyNote2.Visible = False
        '
        'lblSchedulerStartTime2
        '
        Me.lblSchedulerStartTime2.BackColor = System.Drawing.Color.Transparent
        Me.lblSchedulerStartTime2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchedulerStartTime2.ForeColor = System.Drawing.Color.Black
        Me.lblSchedulerStartTime2.Location = New System.Drawing.Point(3, 117)
        Me.lblSchedulerStartTime2.Name = "lblSchedulerStartTime2"
        Me.lblSchedulerStartTime2.Size = New System.Drawing.Size(266, 25)
        Me.lblSchedulerStartTime2.TabIndex = 8
        Me.lblSchedulerStartTime2.Text = "Start Time"
        Me.lblSchedulerStartTime2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpSchedulerStartTime2
        '
        Me.dtpSchedulerStartTime2.CustomFormat = "HH:mm"
        Me.dtpSchedulerStartTime2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.dtpSchedulerStartTime2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSchedulerStartTime2.Location = New System.Drawing.Point(275, 117)
        Me.dtpSchedulerStartTime2.Name = "dtpSchedulerStartTime2"
        Me.dtpSchedulerStartTime2.ShowUpDown = True
        Me.dtpSchedulerStartTime2.Size = New System.Drawing.Size(100, 25)
        Me.dtpSchedulerStartTime2.TabIndex = 9
        '
        'lblSchedulerStartTime2Unit
        '
        Me.lblSchedulerStartTime2Unit.BackColor = System.Drawing.Color.Transparent
        Me.lblSchedulerStartTime2Unit.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchedulerStartTime2Unit.Location = New System.Drawing.Point(381, 120)
        Me.lblSchedulerStartTime2Unit.Name = "lblSchedulerStartTime2Unit"
        Me.lblSchedulerStartTime2Unit.Size = New System.Drawing.Size(60, 18)
        Me.lblSchedulerStartTime2Unit.TabIndex = 10
        Me.lblSchedulerStartTime2Unit.Text = "HH:MM"
        '
        'lblSchedDuration2
        '
        Me.lblSchedDuration2.BackColor = System.Drawing.Color.Transparent
        Me.lblSchedDuration2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchedDuration2.ForeColor = System.Drawing.Color.Black
        Me.lblSchedDuration2.Location = New System.Drawing.Point(3, 151)
        Me.lblSchedDuration2.Name = "lblSchedDuration2"
        Me.lblSchedDuration2.Size = New System.Drawing.Size(266, 25)
        Me.lblSchedDuration2.TabIndex = 11
        Me.lblSchedDuration2.Text = "Duration"
        Me.lblSchedDuration2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSchedDuration2Hr
        '
        Me.lblSchedDuration2Hr.BackColor = System.Drawing.Color.Transparent
        Me.lblSchedDuration2Hr.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchedDuration2Hr.Location = New System.Drawing.Point(341, 154)
        Me.lblSchedDuration2Hr.Name = "lblSchedDuration2Hr"
        Me.lblSchedDuration2Hr.Size = New System.Drawing.Size(45, 18)
        Me.lblSchedDuration2Hr.TabIndex = 13
        Me.lblSchedDuration2Hr.Text = "hrs"
        '
        'lblSchedDuration2Min
        '
        Me.lblSchedDuration2Min.BackColor = System.Drawing.Color.Transparent
        Me.lblSchedDuration2Min.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblSchedDuration2Min.Location = New System.Drawing.Point(458, 154)
        Me.lblSchedDuration2Min.Name = "lblSchedDuration2Min"
        Me.lblSchedDuration2Min.Size = New System.Drawing.Size(45, 18)
        Me.lblSchedDuration2Min.TabIndex = 15
        Me.lblSchedDuration2Min.Text = "min"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(3, 185)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(266, 25)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Load Enable"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chSchdLoadEn2
        '
        Me.chSchdLoadEn2.AutoSize = True
        Me.chSchdLoadEn2.BackColor = System.Drawing.Color.White
        Me.chSchdLoadEn2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chSchdLoadEn2.ForeColor = System.Drawing.Color.Black
        Me.chSchdLoadEn2.Location = New System.Drawing.Point(275, 191)
        Me.chSchdLoadEn2.Name = "chSchdLoadEn2"
        Me.chSchdLoadEn2.Size = New System.Drawing.Size(15, 14)
        Me.chSchdLoadEn2.TabIndex = 17
        Me.chSchdLoadEn2.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblCyclicDGMode)
        Me.Panel1.Controls.Add(Me.cbCyclicDGMode)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lblCyclicStart)
        Me.Panel1.Controls.Add(Me.cbCyclicModeStart)
        Me.Panel1.Controls.Add(Me.lblCyclicDGModeOn)
        Me.Panel1.Controls.Add(Me.udCyclicDGModeOn)
        Me.Panel1.Controls.Add(Me.lblCyclicDGModeOnUnit)
        Me.Panel1.Controls.Add(Me.trCyclicDGModeOn)
        Me.Panel1.Controls.Add(Me.lblCyclicDGModeOff)
        Me.Panel1.Controls.Add(Me.udCyclicDGModeOff)
        Me.Panel1.Controls.Add(Me.lblCyclicDGModeOffUnit)
        Me.Panel1.Controls.Add(Me.trCyclicDGModeOff)
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(156, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(563, 200)
        Me.Panel1.TabIndex = 0
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox5.Image = Global.SmartConfig.My.Resources.Resources.SandGlass2
        Me.PictureBox5.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 18!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(561, 50)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Cyclic Mode"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCyclicDGMode
        '
        Me.lblCyclicDGMode.BackColor = System.Drawing.Color.Transparent
        Me.lblCyclicDGMode.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblCyclicDGMode.ForeColor = System.Drawing.Color.Black
        Me.lblCyclicDGMode.Location = New System.Drawing.Point(3, 58)
        Me.lblCyclicDGMode.Name = "lblCyclicDGMode"
        Me.lblCyclicDGMode.Size = New System.Drawing.Size(266, 25)
        Me.lblCyclicDGMode.TabIndex = 2
        Me.lblCyclicDGMode.Text = "Cyclic Mode Enable"
        Me.lblCyclicDGMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCyclicDGMode
        '
        Me.cbCyclicDGMode.AutoSize = True
        Me.cbCyclicDGMode.BackColor = System.Drawing.Color.White
        Me.cbCyclicDGMode.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.cbCyclicDGMode.ForeColor = System.Drawing.Color.Black
        Me.cbCyclicDGMode.Location = New System.Drawing.Point(275, 64)
        Me.cbCyclicDGMode.Name = "cbCyclicDGMode"
        Me.cbCyclicDGMode.Size = New System.Drawing.Size(15, 14)
        Me.cbCyclicDGMode.TabIndex = 3
        Me.cbCyclicDGMode.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(341, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 25)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = ""
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCyclicStart
        '
        Me.lblCyclicStart.BackColor = System.Drawing.Color.Transparent
        Me.lblCyclicStart.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblCyclicStart.ForeColor = System.Drawing.Color.Black
        Me.lblCyclicStart.Location = New System.Drawing.Point(3, 92)
        Me.lblCyclicStart.Name = "lblCyclicStart"
        Me.lblCyclicStart.Size = New System.Drawing.Size(266, 25)
        Me.lblCyclicStart.TabIndex = 5
        Me.lblCyclicStart.Text = "Cyclic Mode Start"
        Me.lblCyclicStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCyclicModeStart
        '
        Me.cbCyclicModeStart.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbCyclicModeStart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCyclicModeStart.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbCyclicModeStart.ForeColor = System.Drawing.Color.Black
        Me.cbCyclicModeStart.FormattingEnabled = True
        Me.cbCyclicModeStart.Items.AddRange(New Object() {"DG On", "DG Off"})
        Me.cbCyclicModeStart.Location = New System.Drawing.Point(275, 90)
        Me.cbCyclicModeStart.Name = "cbCyclicModeStart"
        Me.cbCyclicModeStart.Size = New System.Drawing.Size(216, 30)
        Me.cbCyclicModeStart.TabIndex = 6
        '
        'lblCyclicDGModeOn
        '
        Me.lblCyclicDGModeOn.BackColor = System.Drawing.Color.Transparent
        Me.lblCyclicDGModeOn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblCyclicDGModeOn.ForeColor = System.Drawing.Color.Black
        Me.lblCyclicDGModeOn.Location = New System.Drawing.Point(3, 126)
        Me.lblCyclicDGModeOn.Name = "lblCyclicDGModeOn"
        Me.lblCyclicDGModeOn.Size = New System.Drawing.Size(266, 25)
        Me.lblCyclicDGModeOn.TabIndex = 7
        Me.lblCyclicDGModeOn.Text = "DG On Duration"
        Me.lblCyclicDGModeOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCyclicDGModeOnUnit
        '
        Me.lblCyclicDGModeOnUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblCyclicDGModeOnUnit.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblCyclicDGModeOnUnit.Location = New System.Drawing.Point(341, 129)
        Me.lblCyclicDGModeOnUnit.Name = "lblCyclicDGModeOnUnit"
        Me.lblCyclicDGModeOnUnit.Size = New System.Drawing.Size(45, 18)
        Me.lblCyclicDGModeOnUnit.TabIndex = 9
        Me.lblCyclicDGModeOnUnit.Text = "min"
        '
        'trCyclicDGModeOn
        '
        Me.trCyclicDGModeOn.AutoSize = False
        Me.trCyclicDGModeOn.Location = New System.Drawing.Point(392, 126)
        Me.trCyclicDGModeOn.Maximum = 9999
        Me.trCyclicDGModeOn.Minimum = 0
        Me.trCyclicDGModeOn.Name = "trCyclicDGModeOn"
        Me.trCyclicDGModeOn.Size = New System.Drawing.Size(158, 25)
        Me.trCyclicDGModeOn.TabIndex = 10
        Me.trCyclicDGModeOn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCyclicDGModeOn.Value = 0
        '
        'lblCyclicDGModeOff
        '
        Me.lblCyclicDGModeOff.BackColor = System.Drawing.Color.Transparent
        Me.lblCyclicDGModeOff.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblCyclicDGModeOff.ForeColor = System.Drawing.Color.Black
        Me.lblCyclicDGModeOff.Location = New System.Drawing.Point(3, 160)
        Me.lblCyclicDGModeOff.Name = "lblCyclicDGModeOff"
        Me.lblCyclicDGModeOff.Size = New System.Drawing.Size(266, 25)
        Me.lblCyclicDGModeOff.TabIndex = 11
        Me.lblCyclicDGModeOff.Text = "DG Off Duration"
        Me.lblCyclicDGModeOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCyclicDGModeOffUnit
        '
        Me.lblCyclicDGModeOffUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblCyclicDGModeOffUnit.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblCyclicDGModeOffUnit.Location = New System.Drawing.Point(341, 163)
        Me.lblCyclicDGModeOffUnit.Name = "lblCyclicDGModeOffUnit"
        Me.lblCyclicDGModeOffUnit.Size = New System.Drawing.Size(45, 18)
        Me.lblCyclicDGModeOffUnit.TabIndex = 13
        Me.lblCyclicDGModeOffUnit.Text = "min"
        '
        'trCyclicDGModeOff
        '
        Me.trCyclicDGModeOff.AutoSize = False
        Me.trCyclicDGModeOff.Location = New System.Drawing.Point(392, 160)
        Me.trCyclicDGModeOff.Maximum = 9999
        Me.trCyclicDGModeOff.Minimum = 0
        Me.trCyclicDGModeOff.Name = "trCyclicDGModeOff"
        Me.trCyclicDGModeOff.Size = New System.Drawing.Size(158, 25)
        Me.trCyclicDGModeOff.TabIndex = 14
        Me.trCyclicDGModeOff.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCyclicDGModeOff.Value = 0
        '
        'pBTS
        '
        Me.pBTS.Controls.Add(Me.PictureBox6)
        Me.pBTS.Controls.Add(Me.Label7)
        Me.pBTS.Controls.Add(Me.lblBtsEn)
        Me.pBTS.Controls.Add(Me.chBtsEn)
        Me.pBTS.Controls.Add(Me.lblBtsTh)
        Me.pBTS.Controls.Add(Me.udBtsTh)
        Me.pBTS.Controls.Add(Me.Label5)
        Me.pBTS.Controls.Add(Me.trBtsTh)
        Me.pBTS.Controls.Add(Me.lblBtsDelay)
        Me.pBTS.Controls.Add(Me.udBtsDelay)
        Me.pBTS.Controls.Add(Me.Label178)
        Me.pBTS.Controls.Add(Me.trBtsDelay)
        Me.pBTS.Controls.Add(Me.lblBtsDGDuratn)
        Me.pBTS.Controls.Add(Me.udBtsDGDuratn)
        Me.pBTS.Controls.Add(Me.Label8)
        Me.pBTS.Controls.Add(Me.trBtsDGDuratn)
        Me.pBTS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pBTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pBTS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pBTS.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pBTS.ForeColor = System.Drawing.Color.Black
        Me.pBTS.Location = New System.Drawing.Point(156, 40)
        Me.pBTS.Name = "pBTS"
        Me.pBTS.Size = New System.Drawing.Size(563, 200)
        Me.pBTS.TabIndex = 0
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox6.Image = Global.SmartConfig.My.Resources.Resources.battery
        Me.PictureBox6.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 0
        Me.PictureBox6.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 18!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(561, 50)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "BTS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBtsEn
        '
        Me.lblBtsEn.BackColor = System.Drawing.Color.Transparent
        Me.lblBtsEn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblBtsEn.ForeColor = System.Drawing.Color.Black
        Me.lblBtsEn.Location = New System.Drawing.Point(3, 58)
        Me.lblBtsEn.Name = "lblBtsEn"
        Me.lblBtsEn.Size = New System.Drawing.Size(266, 25)
        Me.lblBtsEn.TabIndex = 2
        Me.lblBtsEn.Text = "BTS Battery Hybrid Mode"
        Me.lblBtsEn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chBtsEn
        '
        Me.chBtsEn.AutoSize = True
        Me.chBtsEn.BackColor = System.Drawing.Color.White
        Me.chBtsEn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chBtsEn.ForeColor = System.Drawing.Color.Black
        Me.chBtsEn.Location = New System.Drawing.Point(275, 64)
        Me.chBtsEn.Name = "chBtsEn"
        Me.chBtsEn.Size = New System.Drawing.Size(15, 14)
        Me.chBtsEn.TabIndex = 3
        Me.chBtsEn.UseVisualStyleBackColor = False
        '
        'lblBtsTh
        '
        Me.lblBtsTh.BackColor = System.Drawing.Color.Transparent
        Me.lblBtsTh.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblBtsTh.ForeColor = System.Drawing.Color.Black
        Me.lblBtsTh.Location = New System.Drawing.Point(3, 92)
        Me.lblBtsTh.Name = "lblBtsTh"
        Me.lblBtsTh.Size = New System.Drawing.Size(266, 25)
        Me.lblBtsTh.TabIndex = 4
        Me.lblBtsTh.Text = "Battery Low Threshold"
        Me.lblBtsTh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label5.Location = New System.Drawing.Point(341, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 18)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "volt"
        '
        'trBtsTh
        '
        Me.trBtsTh.AutoSize = False
        Me.trBtsTh.Location = New System.Drawing.Point(392, 92)
        Me.trBtsTh.Maximum = 600
        Me.trBtsTh.Minimum = 120
        Me.trBtsTh.Name = "trBtsTh"
        Me.trBtsTh.Size = New System.Drawing.Size(158, 25)
        Me.trBtsTh.TabIndex = 7
        Me.trBtsTh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trBtsTh.Value = 120
        '
        'lblBtsDelay
        '
        Me.lblBtsDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblBtsDelay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblBtsDelay.ForeColor = System.Drawing.Color.Black
        Me.lblBtsDelay.Location = New System.Drawing.Point(3, 126)
        Me.lblBtsDelay.Name = "lblBtsDelay"
        Me.lblBtsDelay.Size = New System.Drawing.Size(266, 25)
        Me.lblBtsDelay.TabIndex = 8
        Me.lblBtsDelay.Text = "Battery Low Delay"
        Me.lblBtsDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label178
        '
        Me.Label178.BackColor = System.Drawing.Color.Transparent
        Me.Label178.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label178.Location = New System.Drawing.Point(341, 129)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(45, 18)
        Me.Label178.TabIndex = 10
        Me.Label178.Text = "sec"
        '
        'trBtsDelay
        '
        Me.trBtsDelay.AutoSize = False
        Me.trBtsDelay.Location = New System.Drawing.Point(392, 126)
        Me.trBtsDelay.Maximum = 600
        Me.trBtsDelay.Minimum = 0
        Me.trBtsDelay.Name = "trBtsDelay"
        Me.trBtsDelay.Size = New System.Drawing.Size(158, 25)
        Me.trBtsDelay.TabIndex = 11
        Me.trBtsDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trBtsDelay.Value = 0
        '
        'lblBtsDGDuratn
        '
        Me.lblBtsDGDuratn.BackColor = System.Drawing.Color.Transparent
        Me.lblBtsDGDuratn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblBtsDGDuratn.ForeColor = System.Drawing.Color.Black
        Me.lblBtsDGDuratn.Location = New System.Drawing.Point(3, 160)
        Me.lblBtsDGDuratn.Name = "lblBtsDGDuratn"
        Me.lblBtsDGDuratn.Size = New System.Drawing.Size(266, 25)
        Me.lblBtsDGDuratn.TabIndex = 12
        Me.lblBtsDGDuratn.Text = "DG Run Duration"
        Me.lblBtsDGDuratn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label8.Location = New System.Drawing.Point(341, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 18)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "min"
        '
        'trBtsDGDuratn
        '
        Me.trBtsDGDuratn.AutoSize = False
        Me.trBtsDGDuratn.Location = New System.Drawing.Point(392, 160)
        Me.trBtsDGDuratn.Maximum = 999
        Me.trBtsDGDuratn.Minimum = 0
        Me.trBtsDGDuratn.Name = "trBtsDGDuratn"
        Me.trBtsDGDuratn.Size = New System.Drawing.Size(158, 25)
        Me.trBtsDGDuratn.TabIndex = 15
        Me.trBtsDGDuratn.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trBtsDGDuratn.Value = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBox7)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lblNightModeEnable)
        Me.Panel2.Controls.Add(Me.chNightModeEnable)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.lblNIghtModeStartTime)
        Me.Panel2.Controls.Add(Me.dpNIghtModeStartTime)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.lblNIghtModeOffDuration)
        Me.Panel2.Controls.Add(Me.udNIghtModeOffDuration)
        Me.Panel2.Controls.Add(Me.lblNIghtModeOffDurationUnit)
        Me.Panel2.Controls.Add(Me.trNIghtModeOffDuration)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(156, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(563, 200)
        Me.Panel2.TabIndex = 0
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox7.Image = Global.SmartConfig.My.Resources.Resources.Clock
        Me.PictureBox7.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 0
        Me.PictureBox7.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 18!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(561, 50)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Night Mode Restriction"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNightModeEnable
        '
        Me.lblNightModeEnable.BackColor = System.Drawing.Color.Transparent
        Me.lblNightModeEnable.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblNightModeEnable.ForeColor = System.Drawing.Color.Black
        Me.lblNightModeEnable.Location = New System.Drawing.Point(3, 58)
        Me.lblNightModeEnable.Name = "lblNightModeEnable"
        Me.lblNightModeEnable.Size = New System.Drawing.Size(266, 25)
        Me.lblNightModeEnable.TabIndex = 2
        Me.lblNightModeEnable.Text = "Night Mode Enable"
        Me.lblNightModeEnable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chNightModeEnable
        '
        Me.chNightModeEnable.AutoSize = True
        Me.chNightModeEnable.BackColor = System.Drawing.Color.White
        Me.chNightModeEnable.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chNightModeEnable.ForeColor = System.Drawing.Color.Black
        Me.chNightModeEnable.Location = New System.Drawing.Point(275, 64)
        Me.chNightModeEnable.Name = "chNightModeEnable"
        Me.chNightModeEnable.Size = New System.Drawing.Size(15, 14)
        Me.chNightModeEnable.TabIndex = 3
        Me.chNightModeEnable.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(341, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 25)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = ""
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNIghtModeStartTime
        '
        Me.lblNIghtModeStartTime.BackColor = System.Drawing.Color.Transparent
        Me.lblNIghtModeStartTime.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblNIghtModeStartTime.ForeColor = System.Drawing.Color.Black
        Me.lblNIghtModeStartTime.Location = New System.Drawing.Point(3, 92)
        Me.lblNIghtModeStartTime.Name = "lblNIghtModeStartTime"
        Me.lblNIghtModeStartTime.Size = New System.Drawing.Size(266, 25)
        Me.lblNIghtModeStartTime.TabIndex = 5
        Me.lblNIghtModeStartTime.Text = "Start Time"
        Me.lblNIghtModeStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dpNIghtModeStartTime
        '
        Me.dpNIghtModeStartTime.CustomFormat = "HH:mm"
        Me.dpNIghtModeStartTime.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.dpNIghtModeStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpNIghtModeStartTime.Location = New System.Drawing.Point(275, 92)
        Me.dpNIghtModeStartTime.Name = "dpNIghtModeStartTime"
        Me.dpNIghtModeStartTime.ShowUpDown = True
        Me.dpNIghtModeStartTime.Size = New System.Drawing.Size(100, 25)
        Me.dpNIghtModeStartTime.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label18.Location = New System.Drawing.Point(381, 95)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 18)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "HH:MM"
        '
        'lblNIghtModeOffDuration
        '
        Me.lblNIghtModeOffDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblNIghtModeOffDuration.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblNIghtModeOffDuration.ForeColor = System.Drawing.Color.Black
        Me.lblNIghtModeOffDuration.Location = New System.Drawing.Point(3, 126)
        Me.lblNIghtModeOffDuration.Name = "lblNIghtModeOffDuration"
        Me.lblNIghtModeOffDuration.Size = New System.Drawing.Size(266, 25)
        Me.lblNIghtModeOffDuration.TabIndex = 8
        Me.lblNIghtModeOffDuration.Text = "Off Duration"
        Me.lblNIghtModeOffDuration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNIghtModeOffDurationUnit
        '
        Me.lblNIghtModeOffDurationUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblNIghtModeOffDurationUnit.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblNIghtModeOffDurationUnit.Location = New System.Drawing.Point(341, 129)
        Me.lblNIghtModeOffDurationUnit.Name = "lblNIghtModeOffDurationUnit"
        Me.lblNIghtModeOffDurationUnit.Size = New System.Drawing.Size(45, 18)
        Me.lblNIghtModeOffDurationUnit.TabIndex = 10
        Me.lblNIghtModeOffDurationUnit.Text = "min"
        '
        'trNIghtModeOffDuration
        '
        Me.trNIghtModeOffDuration.AutoSize = False
        Me.trNIghtModeOffDuration.Location = New System.Drawing.Point(392, 126)
        Me.trNIghtModeOffDuration.Maximum = 720
        Me.trNIghtModeOffDuration.Minimum = 0
        Me.trNIghtModeOffDuration.Name = "trNIghtModeOffDuration"
        Me.trNIghtModeOffDuration.Size = New System.Drawing.Size(158, 25)
        Me.trNIghtModeOffDuration.TabIndex = 11
        Me.trNIghtModeOffDuration.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trNIghtModeOffDuration.Value = 0
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(3, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(266, 25)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Days"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"All Days", "Weekdays", "Weekends"})
        Me.ComboBox1.Location = New System.Drawing.Point(275, 158)
        Me.ComboBox1.MaxDropDownItems = 6
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(216, 30)
        Me.ComboBox1.TabIndex = 13
        '
        'pAutoExercise1031_r2
        '
        Me.pAutoExercise1031_r2.Controls.Add(Me.PictureBox8)
        Me.pAutoExercise1031_r2.Controls.Add(Me.lbautoex1031R2)
        Me.pAutoExercise1031_r2.Controls.Add(Me.Panel4)
        Me.pAutoExercise1031_r2.Controls.Add(Me.Splitter2)
        Me.pAutoExercise1031_r2.Controls.Add(Me.Panel3)
        Me.pAutoExercise1031_r2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pAutoExercise1031_r2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pAutoExercise1031_r2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAutoExercise1031_r2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.pAutoExercise1031_r2.ForeColor = System.Drawing.Color.Black
        Me.pAutoExercise1031_r2.Location = New System.Drawing.Point(116, 10)
        Me.pAutoExercise1031_r2.Name = "pAutoExercise1031_r2"
        Me.pAutoExercise1031_r2.Size = New System.Drawing.Size(643, 535)
        Me.pAutoExercise1031_r2.TabIndex = 0
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox8.Image = Global.SmartConfig.My.Resources.Resources.Clock
        Me.PictureBox8.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 0
        Me.PictureBox8.TabStop = False
        '
        'lbautoex1031R2
        '
        Me.lbautoex1031R2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbautoex1031R2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbautoex1031R2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbautoex1031R2.Font = New System.Drawing.Font("Trebuchet MS", 18!)
        Me.lbautoex1031R2.ForeColor = System.Drawing.Color.Black
        Me.lbautoex1031R2.Location = New System.Drawing.Point(0, 0)
        Me.lbautoex1031R2.Name = "lbautoex1031R2"
        Me.lbautoex1031R2.Size = New System.Drawing.Size(641, 50)
        Me.lbautoex1031R2.TabIndex = 1
        Me.lbautoex1031R2.Text = "Auto Exercise"
        Me.lbautoex1031R2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lblExop)
        Me.Panel4.Controls.Add(Me.cbexOption)
        Me.Panel4.Controls.Add(Me.lbl45minBO)
        Me.Panel4.Controls.Add(Me.cb45minBO)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel4.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(0, 52)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(641, 70)
        Me.Panel4.TabIndex = 2
        '
        'lblExop
        '
        Me.lblExop.BackColor = System.Drawing.Color.Transparent
        Me.lblExop.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblExop.ForeColor = System.Drawing.Color.Black
        Me.lblExop.Location = New System.Drawing.Point(3, 2)
        Me.lblExop.Name = "lblExop"
        Me.lblExop.Size = New System.Drawing.Size(266, 25)
        Me.lblExop.TabIndex = 0
        Me.lblExop.Text = "Exercise Option"
        Me.lblExop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbexOption
        '
        Me.cbexOption.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbexOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbexOption.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbexOption.ForeColor = System.Drawing.Color.Black
        Me.cbexOption.FormattingEnabled = True
        Me.cbexOption.Items.AddRange(New Object() {"No Exercise", "Standard Exercise", "ECOcise"})
        Me.cbexOption.Location = New System.Drawing.Point(275, 0)
        Me.cbexOption.Name = "cbexOption"
        Me.cbexOption.Size = New System.Drawing.Size(216, 30)
        Me.cbexOption.TabIndex = 1
        '
        'lbl45minBO
        '
        Me.lbl45minBO.BackColor = System.Drawing.Color.Transparent
        Me.lbl45minBO.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl45minBO.ForeColor = System.Drawing.Color.Black
        Me.lbl45minBO.Location = New System.Drawing.Point(3, 36)
        Me.lbl45minBO.Name = "lbl45minBO"
        Me.lbl45minBO.Size = New System.Drawing.Size(266, 25)
        Me.lbl45minBO.TabIndex = 2
        Me.lbl45minBO.Text = "45 min Cycle"
        Me.lbl45minBO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cb45minBO
        '
        Me.cb45minBO.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cb45minBO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb45minBO.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cb45minBO.ForeColor = System.Drawing.Color.Black
        Me.cb45minBO.FormattingEnabled = True
        Me.cb45minBO.Items.AddRange(New Object() {"Disabled", "Enabled"})
        Me.cb45minBO.Location = New System.Drawing.Point(275, 34)
        Me.cb45minBO.Name = "cb45minBO"
        Me.cb45minBO.Size = New System.Drawing.Size(216, 30)
        Me.cb45minBO.TabIndex = 3
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(0, 530)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(641, 3)
        Me.Splitter2.TabIndex = 3
        Me.Splitter2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tcAutoEx)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel3.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Panel3.ForeColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(0, 126)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(641, 400)
        Me.Panel3.TabIndex = 4
        '
        'tcAutoEx
        '
        Me.tcAutoEx.Controls.Add(Me.tpstandrdCy)
        Me.tcAutoEx.Controls.Add(Me.tpeco)
        Me.tcAutoEx.Controls.Add(Me.tpmin45c)
        Me.tcAutoEx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcAutoEx.Font = New System.Drawing.Font("Trebuchet MS", 10!)
        Me.tcAutoEx.Location = New System.Drawing.Point(0, 0)
        Me.tcAutoEx.Name = "tcAutoEx"
        Me.tcAutoEx.SelectedIndex = 0
        Me.tcAutoEx.Size = New System.Drawing.Size(641, 400)
        Me.tcAutoEx.TabIndex = 0
        '
        'tpstandrdCy
        '
        Me.tpstandrdCy.Controls.Add(Me.panel20)
        Me.tpstandrdCy.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tpstandrdCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tpstandrdCy.Location = New System.Drawing.Point(4, 27)
        Me.tpstandrdCy.Name = "tpstandrdCy"
        Me.tpstandrdCy.Padding = New System.Windows.Forms.Padding(3)
        Me.tpstandrdCy.Size = New System.Drawing.Size(633, 329)
        Me.tpstandrdCy.TabIndex = 0
        Me.tpstandrdCy.Text = "Standard Cycle"
        '
        'tpeco
        '
        Me.tpeco.Controls.Add(Me.panel24)
        Me.tpeco.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tpeco.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tpeco.Location = New System.Drawing.Point(4, 27)
        Me.tpeco.Name = "tpeco"
        Me.tpeco.Padding = New System.Windows.Forms.Padding(3)
        Me.tpeco.Size = New System.Drawing.Size(633, 329)
        Me.tpeco.TabIndex = 1
        Me.tpeco.Text = "ECOcise"
        '
        'tpmin45c
        '
        Me.tpmin45c.Controls.Add(Me.splitContainer1)
        Me.tpmin45c.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tpmin45c.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tpmin45c.Location = New System.Drawing.Point(4, 27)
        Me.tpmin45c.Name = "tpmin45c"
        Me.tpmin45c.Padding = New System.Windows.Forms.Padding(3)
        Me.tpmin45c.Size = New System.Drawing.Size(633, 329)
        Me.tpmin45c.TabIndex = 2
        Me.tpmin45c.Text = "45 min Cycle"
        '
        'panel20
        '
        Me.panel20.Controls.Add(Me.panel17)
        Me.panel20.Controls.Add(Me.panel18)
        Me.panel20.Controls.Add(Me.panel19)
        Me.panel20.Controls.Add(Me.panel16)
        Me.panel20.Controls.Add(Me.Panel5)
        Me.panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel20.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel20.ForeColor = System.Drawing.Color.Black
        Me.panel20.Location = New System.Drawing.Point(10, 10)
        Me.panel20.Name = "panel20"
        Me.panel20.Size = New System.Drawing.Size(610, 175)
        Me.panel20.TabIndex = 0
        '
        'panel17
        '
        Me.panel17.Controls.Add(Me.lbl1stCy)
        Me.panel17.Controls.Add(Me.cbCycl)
        Me.panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel17.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel17.ForeColor = System.Drawing.Color.Black
        Me.panel17.Location = New System.Drawing.Point(0, 0)
        Me.panel17.Name = "panel17"
        Me.panel17.Size = New System.Drawing.Size(600, 32)
        Me.panel17.TabIndex = 0
        '
        'lbl1stCy
        '
        Me.lbl1stCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl1stCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl1stCy.ForeColor = System.Drawing.Color.Black
        Me.lbl1stCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl1stCy.Name = "lbl1stCy"
        Me.lbl1stCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl1stCy.TabIndex = 0
        Me.lbl1stCy.Text = "Cycle"
        Me.lbl1stCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCycl
        '
        Me.cbCycl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbCycl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCycl.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbCycl.ForeColor = System.Drawing.Color.Black
        Me.cbCycl.FormattingEnabled = True
        Me.cbCycl.Items.AddRange(New Object() {"No run", "Run without load", "Run with load"})
        Me.cbCycl.Location = New System.Drawing.Point(275, 0)
        Me.cbCycl.Name = "cbCycl"
        Me.cbCycl.Size = New System.Drawing.Size(216, 30)
        Me.cbCycl.TabIndex = 1
        '
        'panel18
        '
        Me.panel18.Controls.Add(Me.lbl2stCy)
        Me.panel18.Controls.Add(Me.cbEvOcc)
        Me.panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel18.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel18.ForeColor = System.Drawing.Color.Black
        Me.panel18.Location = New System.Drawing.Point(0, 34)
        Me.panel18.Name = "panel18"
        Me.panel18.Size = New System.Drawing.Size(600, 32)
        Me.panel18.TabIndex = 1
        '
        'lbl2stCy
        '
        Me.lbl2stCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl2stCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl2stCy.ForeColor = System.Drawing.Color.Black
        Me.lbl2stCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl2stCy.Name = "lbl2stCy"
        Me.lbl2stCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl2stCy.TabIndex = 0
        Me.lbl2stCy.Text = "Event Occurrence"
        Me.lbl2stCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEvOcc
        '
        Me.cbEvOcc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEvOcc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEvOcc.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbEvOcc.ForeColor = System.Drawing.Color.Black
        Me.cbEvOcc.FormattingEnabled = True
        Me.cbEvOcc.Items.AddRange(New Object() {"Weekly", "Monthly"})
        Me.cbEvOcc.Location = New System.Drawing.Point(275, 0)
        Me.cbEvOcc.Name = "cbEvOcc"
        Me.cbEvOcc.Size = New System.Drawing.Size(216, 30)
        Me.cbEvOcc.TabIndex = 1
        '
        'panel19
        '
        Me.panel19.Controls.Add(Me.lbl3stCy)
        Me.panel19.Controls.Add(Me.cbEvDay)
        Me.panel19.Controls.Add(Me.ndEvDay)
        Me.panel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel19.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel19.ForeColor = System.Drawing.Color.Black
        Me.panel19.Location = New System.Drawing.Point(0, 68)
        Me.panel19.Name = "panel19"
        Me.panel19.Size = New System.Drawing.Size(600, 32)
        Me.panel19.TabIndex = 2
        '
        'lbl3stCy
        '
        Me.lbl3stCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl3stCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl3stCy.ForeColor = System.Drawing.Color.Black
        Me.lbl3stCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl3stCy.Name = "lbl3stCy"
        Me.lbl3stCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl3stCy.TabIndex = 0
        Me.lbl3stCy.Text = "Event Day"
        Me.lbl3stCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEvDay
        '
        Me.cbEvDay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEvDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEvDay.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbEvDay.ForeColor = System.Drawing.Color.Black
        Me.cbEvDay.FormattingEnabled = True
        Me.cbEvDay.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.cbEvDay.Location = New System.Drawing.Point(275, 0)
        Me.cbEvDay.Name = "cbEvDay"
        Me.cbEvDay.Size = New System.Drawing.Size(216, 30)
        Me.cbEvDay.TabIndex = 1
        '
        'panel16
        '
        Me.panel16.Controls.Add(Me.lb4stCy)
        Me.panel16.Controls.Add(Me.dpStart)
        Me.panel16.Controls.Add(Me.lbl5stCy)
        Me.panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel16.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel16.ForeColor = System.Drawing.Color.Black
        Me.panel16.Location = New System.Drawing.Point(0, 102)
        Me.panel16.Name = "panel16"
        Me.panel16.Size = New System.Drawing.Size(600, 32)
        Me.panel16.TabIndex = 3
        '
        'lb4stCy
        '
        Me.lb4stCy.BackColor = System.Drawing.Color.Transparent
        Me.lb4stCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lb4stCy.ForeColor = System.Drawing.Color.Black
        Me.lb4stCy.Location = New System.Drawing.Point(3, 2)
        Me.lb4stCy.Name = "lb4stCy"
        Me.lb4stCy.Size = New System.Drawing.Size(266, 25)
        Me.lb4stCy.TabIndex = 0
        Me.lb4stCy.Text = "Event Start Time"
        Me.lb4stCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dpStart
        '
        Me.dpStart.CustomFormat = "HH:mm"
        Me.dpStart.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.dpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpStart.Location = New System.Drawing.Point(275, 2)
        Me.dpStart.Name = "dpStart"
        Me.dpStart.ShowUpDown = True
        Me.dpStart.Size = New System.Drawing.Size(100, 25)
        Me.dpStart.TabIndex = 1
        '
        'lbl5stCy
        '
        Me.lbl5stCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl5stCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl5stCy.Location = New System.Drawing.Point(381, 5)
        Me.lbl5stCy.Name = "lbl5stCy"
        Me.lbl5stCy.Size = New System.Drawing.Size(60, 18)
        Me.lbl5stCy.TabIndex = 2
        Me.lbl5stCy.Text = "HH:MM"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.chbECOcise)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel5.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Panel5.ForeColor = System.Drawing.Color.Black
        Me.Panel5.Location = New System.Drawing.Point(0, 136)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(600, 32)
        Me.Panel5.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(3, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(266, 25)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Exercise Skip Enable"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chbECOcise
        '
        Me.chbECOcise.AutoSize = True
        Me.chbECOcise.BackColor = System.Drawing.Color.White
        Me.chbECOcise.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chbECOcise.ForeColor = System.Drawing.Color.Black
        Me.chbECOcise.Location = New System.Drawing.Point(275, 8)
        Me.chbECOcise.Name = "chbECOcise"
        Me.chbECOcise.Size = New System.Drawing.Size(15, 14)
        Me.chbECOcise.TabIndex = 1
        Me.chbECOcise.UseVisualStyleBackColor = False
        '
        'panel24
        '
        Me.panel24.Controls.Add(Me.panel23)
        Me.panel24.Controls.Add(Me.panel22)
        Me.panel24.Controls.Add(Me.panel21)
        Me.panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel24.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel24.ForeColor = System.Drawing.Color.Black
        Me.panel24.Location = New System.Drawing.Point(10, 10)
        Me.panel24.Name = "panel24"
        Me.panel24.Size = New System.Drawing.Size(610, 110)
        Me.panel24.TabIndex = 0
        '
        'panel23
        '
        Me.panel23.Controls.Add(Me.lbl1Ecocise)
        Me.panel23.Controls.Add(Me.cbEcoEvOcc)
        Me.panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel23.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel23.ForeColor = System.Drawing.Color.Black
        Me.panel23.Location = New System.Drawing.Point(0, 0)
        Me.panel23.Name = "panel23"
        Me.panel23.Size = New System.Drawing.Size(600, 32)
        Me.panel23.TabIndex = 0
        '
        'lbl1Ecocise
        '
        Me.lbl1Ecocise.BackColor = System.Drawing.Color.Transparent
        Me.lbl1Ecocise.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl1Ecocise.ForeColor = System.Drawing.Color.Black
        Me.lbl1Ecocise.Location = New System.Drawing.Point(3, 2)
        Me.lbl1Ecocise.Name = "lbl1Ecocise"
        Me.lbl1Ecocise.Size = New System.Drawing.Size(266, 25)
        Me.lbl1Ecocise.TabIndex = 0
        Me.lbl1Ecocise.Text = "Event Occurrence"
        Me.lbl1Ecocise.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEcoEvOcc
        '
        Me.cbEcoEvOcc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEcoEvOcc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEcoEvOcc.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbEcoEvOcc.ForeColor = System.Drawing.Color.Black
        Me.cbEcoEvOcc.FormattingEnabled = True
        Me.cbEcoEvOcc.Items.AddRange(New Object() {"Weekly", "Monthly"})
        Me.cbEcoEvOcc.Location = New System.Drawing.Point(275, 0)
        Me.cbEcoEvOcc.Name = "cbEcoEvOcc"
        Me.cbEcoEvOcc.Size = New System.Drawing.Size(216, 30)
        Me.cbEcoEvOcc.TabIndex = 1
        '
        'panel22
        '
        Me.panel22.Controls.Add(Me.lbl2Ecocise)
        Me.panel22.Controls.Add(Me.cbEcoEvday)
        Me.panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel22.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel22.ForeColor = System.Drawing.Color.Black
        Me.panel22.Location = New System.Drawing.Point(0, 34)
        Me.panel22.Name = "panel22"
        Me.panel22.Size = New System.Drawing.Size(600, 32)
        Me.panel22.TabIndex = 1
        '
        'lbl2Ecocise
        '
        Me.lbl2Ecocise.BackColor = System.Drawing.Color.Transparent
        Me.lbl2Ecocise.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl2Ecocise.ForeColor = System.Drawing.Color.Black
        Me.lbl2Ecocise.Location = New System.Drawing.Point(3, 2)
        Me.lbl2Ecocise.Name = "lbl2Ecocise"
        Me.lbl2Ecocise.Size = New System.Drawing.Size(266, 25)
        Me.lbl2Ecocise.TabIndex = 0
        Me.lbl2Ecocise.Text = "Event Day"
        Me.lbl2Ecocise.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEcoEvday
        '
        Me.cbEcoEvday.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEcoEvday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEcoEvday.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbEcoEvday.ForeColor = System.Drawing.Color.Black
        Me.cbEcoEvday.FormattingEnabled = True
        Me.cbEcoEvday.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.cbEcoEvday.Location = New System.Drawing.Point(275, 0)
        Me.cbEcoEvday.Name = "cbEcoEvday"
        Me.cbEcoEvday.Size = New System.Drawing.Size(216, 30)
        Me.cbEcoEvday.TabIndex = 1
        '
        'panel21
        '
        Me.panel21.Controls.Add(Me.lbl3Ecocise)
        Me.panel21.Controls.Add(Me.dpEcoStart)
        Me.panel21.Controls.Add(Me.lbl4Ecocise)
        Me.panel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel21.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel21.ForeColor = System.Drawing.Color.Black
        Me.panel21.Location = New System.Drawing.Point(0, 68)
        Me.panel21.Name = "panel21"
        Me.panel21.Size = New System.Drawing.Size(600, 32)
        Me.panel21.TabIndex = 2
        '
        'lbl3Ecocise
        '
        Me.lbl3Ecocise.BackColor = System.Drawing.Color.Transparent
        Me.lbl3Ecocise.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl3Ecocise.ForeColor = System.Drawing.Color.Black
        Me.lbl3Ecocise.Location = New System.Drawing.Point(3, 2)
        Me.lbl3Ecocise.Name = "lbl3Ecocise"
        Me.lbl3Ecocise.Size = New System.Drawing.Size(266, 25)
        Me.lbl3Ecocise.TabIndex = 0
        Me.lbl3Ecocise.Text = "Event Start Time"
        Me.lbl3Ecocise.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dpEcoStart
        '
        Me.dpEcoStart.CustomFormat = "HH:mm"
        Me.dpEcoStart.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.dpEcoStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpEcoStart.Location = New System.Drawing.Point(275, 2)
        Me.dpEcoStart.Name = "dpEcoStart"
        Me.dpEcoStart.ShowUpDown = True
        Me.dpEcoStart.Size = New System.Drawing.Size(100, 25)
        Me.dpEcoStart.TabIndex = 1
        '
        'lbl4Ecocise
        '
        Me.lbl4Ecocise.BackColor = System.Drawing.Color.Transparent
        Me.lbl4Ecocise.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl4Ecocise.Location = New System.Drawing.Point(381, 5)
        Me.lbl4Ecocise.Name = "lbl4Ecocise"
        Me.lbl4Ecocise.Size = New System.Drawing.Size(60, 18)
        Me.lbl4Ecocise.TabIndex = 2
        Me.lbl4Ecocise.Text = "HH:MM"
        '
        'splitContainer1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.label26)
        Me.splitContainer1.Panel1.Controls.Add(Me.panel25)
        Me.splitContainer1.Panel1.Controls.Add(Me.panel15)
        Me.splitContainer1.Panel1.Controls.Add(Me.panel9)
        Me.splitContainer1.Panel1.Controls.Add(Me.panel8)
        Me.splitContainer1.Panel2.Controls.Add(Me.panel29)
        Me.splitContainer1.Panel2.Controls.Add(Me.panel28)
        Me.splitContainer1.Panel2.Controls.Add(Me.panel27)
        Me.splitContainer1.Panel2.Controls.Add(Me.panel26)
        Me.splitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.splitContainer1.Name = "splitContainer1"
        Me.splitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.splitContainer1.Size = New System.Drawing.Size(627, 323)
        Me.splitContainer1.SplitterDistance = 160
        Me.splitContainer1.TabIndex = 0
        '
        'label26
        '
        Me.label26.BackColor = System.Drawing.Color.Transparent
        Me.label26.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.label26.ForeColor = System.Drawing.Color.Black
        Me.label26.Location = New System.Drawing.Point(3, 2)
        Me.label26.Name = "label26"
        Me.label26.Size = New System.Drawing.Size(300, 25)
        Me.label26.TabIndex = 0
        Me.label26.Text = "45 min Cycle Events"
        Me.label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel25
        '
        Me.panel25.Controls.Add(Me.lbl145minCy)
        Me.panel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel25.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel25.ForeColor = System.Drawing.Color.Black
        Me.panel25.Location = New System.Drawing.Point(0, 28)
        Me.panel25.Name = "panel25"
        Me.panel25.Size = New System.Drawing.Size(600, 32)
        Me.panel25.TabIndex = 1
        '
        'lbl145minCy
        '
        Me.lbl145minCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl145minCy.Font = New System.Drawing.Font("Trebuchet MS", 11!, System.Drawing.FontStyle.Bold)
        Me.lbl145minCy.ForeColor = System.Drawing.Color.Black
        Me.lbl145minCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl145minCy.Name = "lbl145minCy"
        Me.lbl145minCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl145minCy.TabIndex = 0
        Me.lbl145minCy.Text = "Event 1"
        Me.lbl145minCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel15
        '
        Me.panel15.Controls.Add(Me.lbl245minCy)
        Me.panel15.Controls.Add(Me.cbEvMon1)
        Me.panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel15.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel15.ForeColor = System.Drawing.Color.Black
        Me.panel15.Location = New System.Drawing.Point(0, 60)
        Me.panel15.Name = "panel15"
        Me.panel15.Size = New System.Drawing.Size(600, 32)
        Me.panel15.TabIndex = 2
        '
        'lbl245minCy
        '
        Me.lbl245minCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl245minCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl245minCy.ForeColor = System.Drawing.Color.Black
        Me.lbl245minCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl245minCy.Name = "lbl245minCy"
        Me.lbl245minCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl245minCy.TabIndex = 0
        Me.lbl245minCy.Text = "Event Interval"
        Me.lbl245minCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEvMon1
        '
        Me.cbEvMon1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEvMon1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEvMon1.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbEvMon1.ForeColor = System.Drawing.Color.Black
        Me.cbEvMon1.FormattingEnabled = True
        Me.cbEvMon1.Items.AddRange(New Object() {"Every Month", "Every 3 Months", "Every 6 Months", "Disabled"})
        Me.cbEvMon1.Location = New System.Drawing.Point(275, 0)
        Me.cbEvMon1.Name = "cbEvMon1"
        Me.cbEvMon1.Size = New System.Drawing.Size(216, 30)
        Me.cbEvMon1.TabIndex = 1
        '
        'panel9
        '
        Me.panel9.Controls.Add(Me.lbl345minCy)
        Me.panel9.Controls.Add(Me.ndEvDay1)
        Me.panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel9.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel9.ForeColor = System.Drawing.Color.Black
        Me.panel9.Location = New System.Drawing.Point(0, 92)
        Me.panel9.Name = "panel9"
        Me.panel9.Size = New System.Drawing.Size(600, 32)
        Me.panel9.TabIndex = 3
        '
        'lbl345minCy
        '
        Me.lbl345minCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl345minCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl345minCy.ForeColor = System.Drawing.Color.Black
        Me.lbl345minCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl345minCy.Name = "lbl345minCy"
        Me.lbl345minCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl345minCy.TabIndex = 0
        Me.lbl345minCy.Text = "Event Day"
        Me.lbl345minCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel8
        '
        Me.panel8.Controls.Add(Me.lbl445minCy)
        Me.panel8.Controls.Add(Me.dpEvStart1)
        Me.panel8.Controls.Add(Me.lbl945minCy)
        Me.panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel8.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel8.ForeColor = System.Drawing.Color.Black
        Me.panel8.Location = New System.Drawing.Point(0, 124)
        Me.panel8.Name = "panel8"
        Me.panel8.Size = New System.Drawing.Size(600, 32)
        Me.panel8.TabIndex = 4
        '
        'lbl445minCy
        '
        Me.lbl445minCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl445minCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl445minCy.ForeColor = System.Drawing.Color.Black
        Me.lbl445minCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl445minCy.Name = "lbl445minCy"
        Me.lbl445minCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl445minCy.TabIndex = 0
        Me.lbl445minCy.Text = "Event Start Time"
        Me.lbl445minCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dpEvStart1
        '
        Me.dpEvStart1.CustomFormat = "HH:mm"
        Me.dpEvStart1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.dpEvStart1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpEvStart1.Location = New System.Drawing.Point(275, 2)
        Me.dpEvStart1.Name = "dpEvStart1"
        Me.dpEvStart1.ShowUpDown = True
        Me.dpEvStart1.Size = New System.Drawing.Size(100, 25)
        Me.dpEvStart1.TabIndex = 1
        '
        'lbl945minCy
        '
        Me.lbl945minCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl945minCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl945minCy.Location = New System.Drawing.Point(381, 5)
        Me.lbl945minCy.Name = "lbl945minCy"
        Me.lbl945minCy.Size = New System.Drawing.Size(60, 18)
        Me.lbl945minCy.TabIndex = 2
        Me.lbl945minCy.Text = "HH:MM"
        '
        'panel29
        '
        Me.panel29.Controls.Add(Me.lbl545minCy)
        Me.panel29.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel29.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel29.ForeColor = System.Drawing.Color.Black
        Me.panel29.Location = New System.Drawing.Point(0, 2)
        Me.panel29.Name = "panel29"
        Me.panel29.Size = New System.Drawing.Size(600, 32)
        Me.panel29.TabIndex = 0
        '
        'lbl545minCy
        '
        Me.lbl545minCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl545minCy.Font = New System.Drawing.Font("Trebuchet MS", 11!, System.Drawing.FontStyle.Bold)
        Me.lbl545minCy.ForeColor = System.Drawing.Color.Black
        Me.lbl545minCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl545minCy.Name = "lbl545minCy"
        Me.lbl545minCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl545minCy.TabIndex = 0
        Me.lbl545minCy.Text = "Event 2"
        Me.lbl545minCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel28
        '
        Me.panel28.Controls.Add(Me.lbl645minCy)
        Me.panel28.Controls.Add(Me.cbEvMon2)
        Me.panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel28.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel28.ForeColor = System.Drawing.Color.Black
        Me.panel28.Location = New System.Drawing.Point(0, 34)
        Me.panel28.Name = "panel28"
        Me.panel28.Size = New System.Drawing.Size(600, 32)
        Me.panel28.TabIndex = 1
        '
        'lbl645minCy
        '
        Me.lbl645minCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl645minCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl645minCy.ForeColor = System.Drawing.Color.Black
        Me.lbl645minCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl645minCy.Name = "lbl645minCy"
        Me.lbl645minCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl645minCy.TabIndex = 0
        Me.lbl645minCy.Text = "Event Interval"
        Me.lbl645minCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbEvMon2
        '
        Me.cbEvMon2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbEvMon2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEvMon2.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbEvMon2.ForeColor = System.Drawing.Color.Black
        Me.cbEvMon2.FormattingEnabled = True
        Me.cbEvMon2.Items.AddRange(New Object() {"Every Month", "Every 3 Months", "Every 6 Months", "Disabled"})
        Me.cbEvMon2.Location = New System.Drawing.Point(275, 0)
        Me.cbEvMon2.Name = "cbEvMon2"
        Me.cbEvMon2.Size = New System.Drawing.Size(216, 30)
        Me.cbEvMon2.TabIndex = 1
        '
        'panel27
        '
        Me.panel27.Controls.Add(Me.lbl745minCy)
        Me.panel27.Controls.Add(Me.ndEvDay2)
        Me.panel27.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel27.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel27.ForeColor = System.Drawing.Color.Black
        Me.panel27.Location = New System.Drawing.Point(0, 66)
        Me.panel27.Name = "panel27"
        Me.panel27.Size = New System.Drawing.Size(600, 32)
        Me.panel27.TabIndex = 2
        '
        'lbl745minCy
        '
        Me.lbl745minCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl745minCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl745minCy.ForeColor = System.Drawing.Color.Black
        Me.lbl745minCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl745minCy.Name = "lbl745minCy"
        Me.lbl745minCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl745minCy.TabIndex = 0
        Me.lbl745minCy.Text = "Event Day"
        Me.lbl745minCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel26
        '
        Me.panel26.Controls.Add(Me.lbl845minCy)
        Me.panel26.Controls.Add(Me.dpEvStart2)
        Me.panel26.Controls.Add(Me.label20)
        Me.panel26.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.panel26.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.panel26.ForeColor = System.Drawing.Color.Black
        Me.panel26.Location = New System.Drawing.Point(0, 98)
        Me.panel26.Name = "panel26"
        Me.panel26.Size = New System.Drawing.Size(600, 32)
        Me.panel26.TabIndex = 3
        '
        'lbl845minCy
        '
        Me.lbl845minCy.BackColor = System.Drawing.Color.Transparent
        Me.lbl845minCy.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lbl845minCy.ForeColor = System.Drawing.Color.Black
        Me.lbl845minCy.Location = New System.Drawing.Point(3, 2)
        Me.lbl845minCy.Name = "lbl845minCy"
        Me.lbl845minCy.Size = New System.Drawing.Size(266, 25)
        Me.lbl845minCy.TabIndex = 0
        Me.lbl845minCy.Text = "Event Start Time"
        Me.lbl845minCy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dpEvStart2
        '
        Me.dpEvStart2.CustomFormat = "HH:mm"
        Me.dpEvStart2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.dpEvStart2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpEvStart2.Location = New System.Drawing.Point(275, 2)
        Me.dpEvStart2.Name = "dpEvStart2"
        Me.dpEvStart2.ShowUpDown = True
        Me.dpEvStart2.Size = New System.Drawing.Size(100, 25)
        Me.dpEvStart2.TabIndex = 1
        '
        'label20
        '
        Me.label20.BackColor = System.Drawing.Color.Transparent
        Me.label20.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.label20.Location = New System.Drawing.Point(381, 5)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(60, 18)
        Me.label20.TabIndex = 2
        Me.label20.Text = "HH:MM"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.PictureBox9)
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.lblCANJ1939)
        Me.Panel6.Controls.Add(Me.chCANJ1939)
        Me.Panel6.Controls.Add(Me.tpECUProtect)
        Me.Panel6.Controls.Add(Me.tpECURed)
        Me.Panel6.Controls.Add(Me.tpECUMalfunction)
        Me.Panel6.Controls.Add(Me.tpECUAmber)
        Me.Panel6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.Panel6.ForeColor = System.Drawing.Color.Black
        Me.Panel6.Location = New System.Drawing.Point(126, 20)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(623, 420)
        Me.Panel6.TabIndex = 0
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox9.Image = Global.SmartConfig.My.Resources.Resources.EngineContrlUnit
        Me.PictureBox9.Location = New System.Drawing.Point(8, 5)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(65, 40)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 0
        Me.PictureBox9.TabStop = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label22.Font = New System.Drawing.Font("Trebuchet MS", 18!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(621, 50)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "CAN J1939 Communication"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCANJ1939
        '
        Me.lblCANJ1939.BackColor = System.Drawing.Color.Transparent
        Me.lblCANJ1939.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblCANJ1939.ForeColor = System.Drawing.Color.Black
        Me.lblCANJ1939.Location = New System.Drawing.Point(3, 58)
        Me.lblCANJ1939.Name = "lblCANJ1939"
        Me.lblCANJ1939.Size = New System.Drawing.Size(266, 25)
        Me.lblCANJ1939.TabIndex = 2
        Me.lblCANJ1939.Text = "CAN J1939 Enable"
        Me.lblCANJ1939.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chCANJ1939
        '
        Me.chCANJ1939.AutoSize = True
        Me.chCANJ1939.BackColor = System.Drawing.Color.White
        Me.chCANJ1939.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.chCANJ1939.ForeColor = System.Drawing.Color.Black
        Me.chCANJ1939.Location = New System.Drawing.Point(275, 64)
        Me.chCANJ1939.Name = "chCANJ1939"
        Me.chCANJ1939.Size = New System.Drawing.Size(15, 14)
        Me.chCANJ1939.TabIndex = 3
        Me.chCANJ1939.UseVisualStyleBackColor = False
        '
        'tpECUProtect
        '
        Me.tpECUProtect.Controls.Add(Me.lblProActiv)
        Me.tpECUProtect.Controls.Add(Me.cbProActiv)
        Me.tpECUProtect.Controls.Add(Me.lblProAction)
        Me.tpECUProtect.Controls.Add(Me.cbProAction)
        Me.tpECUProtect.Controls.Add(Me.lblProDelay)
        Me.tpECUProtect.Controls.Add(Me.udProDelay)
        Me.tpECUProtect.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tpECUProtect.Location = New System.Drawing.Point(8, 100)
        Me.tpECUProtect.Name = "tpECUProtect"
        Me.tpECUProtect.Size = New System.Drawing.Size(300, 140)
        Me.tpECUProtect.TabIndex = 4
        Me.tpECUProtect.TabStop = False
        Me.tpECUProtect.Text = "Protect Lamp"
        '
        'lblProActiv
        '
        Me.lblProActiv.BackColor = System.Drawing.Color.Transparent
        Me.lblProActiv.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblProActiv.ForeColor = System.Drawing.Color.Black
        Me.lblProActiv.Location = New System.Drawing.Point(8, 26)
        Me.lblProActiv.Name = "lblProActiv"
        Me.lblProActiv.Size = New System.Drawing.Size(100, 25)
        Me.lblProActiv.TabIndex = 0
        Me.lblProActiv.Text = "Activation"
        Me.lblProActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbProActiv
        '
        Me.cbProActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbProActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProActiv.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbProActiv.ForeColor = System.Drawing.Color.Black
        Me.cbProActiv.FormattingEnabled = True
        Me.cbProActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbProActiv.Location = New System.Drawing.Point(112, 24)
        Me.cbProActiv.Name = "cbProActiv"
        Me.cbProActiv.Size = New System.Drawing.Size(180, 30)
        Me.cbProActiv.TabIndex = 1
        '
        'lblProAction
        '
        Me.lblProAction.BackColor = System.Drawing.Color.Transparent
        Me.lblProAction.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblProAction.ForeColor = System.Drawing.Color.Black
        Me.lblProAction.Location = New System.Drawing.Point(8, 62)
        Me.lblProAction.Name = "lblProAction"
        Me.lblProAction.Size = New System.Drawing.Size(100, 25)
        Me.lblProAction.TabIndex = 2
        Me.lblProAction.Text = "Action"
        Me.lblProAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbProAction
        '
        Me.cbProAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbProAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProAction.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbProAction.ForeColor = System.Drawing.Color.Black
        Me.cbProAction.FormattingEnabled = True
        Me.cbProAction.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbProAction.Location = New System.Drawing.Point(112, 60)
        Me.cbProAction.Name = "cbProAction"
        Me.cbProAction.Size = New System.Drawing.Size(180, 30)
        Me.cbProAction.TabIndex = 3
        '
        'lblProDelay
        '
        Me.lblProDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblProDelay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblProDelay.ForeColor = System.Drawing.Color.Black
        Me.lblProDelay.Location = New System.Drawing.Point(8, 98)
        Me.lblProDelay.Name = "lblProDelay"
        Me.lblProDelay.Size = New System.Drawing.Size(100, 25)
        Me.lblProDelay.TabIndex = 4
        Me.lblProDelay.Text = "Delay (sec)"
        Me.lblProDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpECURed
        '
        Me.tpECURed.Controls.Add(Me.lblRedActiv)
        Me.tpECURed.Controls.Add(Me.cbRedActiv)
        Me.tpECURed.Controls.Add(Me.lblRedAction)
        Me.tpECURed.Controls.Add(Me.cbRedAction)
        Me.tpECURed.Controls.Add(Me.lblRedDelay)
        Me.tpECURed.Controls.Add(Me.udRedDelay)
        Me.tpECURed.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tpECURed.Location = New System.Drawing.Point(313, 100)
        Me.tpECURed.Name = "tpECURed"
        Me.tpECURed.Size = New System.Drawing.Size(300, 140)
        Me.tpECURed.TabIndex = 5
        Me.tpECURed.TabStop = False
        Me.tpECURed.Text = "Red Stop Lamp"
        '
        'lblRedActiv
        '
        Me.lblRedActiv.BackColor = System.Drawing.Color.Transparent
        Me.lblRedActiv.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblRedActiv.ForeColor = System.Drawing.Color.Black
        Me.lblRedActiv.Location = New System.Drawing.Point(8, 26)
        Me.lblRedActiv.Name = "lblRedActiv"
        Me.lblRedActiv.Size = New System.Drawing.Size(100, 25)
        Me.lblRedActiv.TabIndex = 0
        Me.lblRedActiv.Text = "Activation"
        Me.lblRedActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbRedActiv
        '
        Me.cbRedActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbRedActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRedActiv.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbRedActiv.ForeColor = System.Drawing.Color.Black
        Me.cbRedActiv.FormattingEnabled = True
        Me.cbRedActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbRedActiv.Location = New System.Drawing.Point(112, 24)
        Me.cbRedActiv.Name = "cbRedActiv"
        Me.cbRedActiv.Size = New System.Drawing.Size(180, 30)
        Me.cbRedActiv.TabIndex = 1
        '
        'lblRedAction
        '
        Me.lblRedAction.BackColor = System.Drawing.Color.Transparent
        Me.lblRedAction.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblRedAction.ForeColor = System.Drawing.Color.Black
        Me.lblRedAction.Location = New System.Drawing.Point(8, 62)
        Me.lblRedAction.Name = "lblRedAction"
        Me.lblRedAction.Size = New System.Drawing.Size(100, 25)
        Me.lblRedAction.TabIndex = 2
        Me.lblRedAction.Text = "Action"
        Me.lblRedAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbRedAction
        '
        Me.cbRedAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbRedAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRedAction.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbRedAction.ForeColor = System.Drawing.Color.Black
        Me.cbRedAction.FormattingEnabled = True
        Me.cbRedAction.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbRedAction.Location = New System.Drawing.Point(112, 60)
        Me.cbRedAction.Name = "cbRedAction"
        Me.cbRedAction.Size = New System.Drawing.Size(180, 30)
        Me.cbRedAction.TabIndex = 3
        '
        'lblRedDelay
        '
        Me.lblRedDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblRedDelay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblRedDelay.ForeColor = System.Drawing.Color.Black
        Me.lblRedDelay.Location = New System.Drawing.Point(8, 98)
        Me.lblRedDelay.Name = "lblRedDelay"
        Me.lblRedDelay.Size = New System.Drawing.Size(100, 25)
        Me.lblRedDelay.TabIndex = 4
        Me.lblRedDelay.Text = "Delay (sec)"
        Me.lblRedDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpECUMalfunction
        '
        Me.tpECUMalfunction.Controls.Add(Me.lblMalfunActiv)
        Me.tpECUMalfunction.Controls.Add(Me.cbMalfunActiv)
        Me.tpECUMalfunction.Controls.Add(Me.lblMalfunAction)
        Me.tpECUMalfunction.Controls.Add(Me.cbMalfunAction)
        Me.tpECUMalfunction.Controls.Add(Me.lblMalfunDelay)
        Me.tpECUMalfunction.Controls.Add(Me.udMalfunDelay)
        Me.tpECUMalfunction.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tpECUMalfunction.Location = New System.Drawing.Point(8, 250)
        Me.tpECUMalfunction.Name = "tpECUMalfunction"
        Me.tpECUMalfunction.Size = New System.Drawing.Size(300, 140)
        Me.tpECUMalfunction.TabIndex = 6
        Me.tpECUMalfunction.TabStop = False
        Me.tpECUMalfunction.Text = "Malfunction Lamp"
        '
        'lblMalfunActiv
        '
        Me.lblMalfunActiv.BackColor = System.Drawing.Color.Transparent
        Me.lblMalfunActiv.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblMalfunActiv.ForeColor = System.Drawing.Color.Black
        Me.lblMalfunActiv.Location = New System.Drawing.Point(8, 26)
        Me.lblMalfunActiv.Name = "lblMalfunActiv"
        Me.lblMalfunActiv.Size = New System.Drawing.Size(100, 25)
        Me.lblMalfunActiv.TabIndex = 0
        Me.lblMalfunActiv.Text = "Activation"
        Me.lblMalfunActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMalfunActiv
        '
        Me.cbMalfunActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbMalfunActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMalfunActiv.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbMalfunActiv.ForeColor = System.Drawing.Color.Black
        Me.cbMalfunActiv.FormattingEnabled = True
        Me.cbMalfunActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbMalfunActiv.Location = New System.Drawing.Point(112, 24)
        Me.cbMalfunActiv.Name = "cbMalfunActiv"
        Me.cbMalfunActiv.Size = New System.Drawing.Size(180, 30)
        Me.cbMalfunActiv.TabIndex = 1
        '
        'lblMalfunAction
        '
        Me.lblMalfunAction.BackColor = System.Drawing.Color.Transparent
        Me.lblMalfunAction.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblMalfunAction.ForeColor = System.Drawing.Color.Black
        Me.lblMalfunAction.Location = New System.Drawing.Point(8, 62)
        Me.lblMalfunAction.Name = "lblMalfunAction"
        Me.lblMalfunAction.Size = New System.Drawing.Size(100, 25)
        Me.lblMalfunAction.TabIndex = 2
        Me.lblMalfunAction.Text = "Action"
        Me.lblMalfunAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMalfunAction
        '
        Me.cbMalfunAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbMalfunAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMalfunAction.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbMalfunAction.ForeColor = System.Drawing.Color.Black
        Me.cbMalfunAction.FormattingEnabled = True
        Me.cbMalfunAction.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbMalfunAction.Location = New System.Drawing.Point(112, 60)
        Me.cbMalfunAction.Name = "cbMalfunAction"
        Me.cbMalfunAction.Size = New System.Drawing.Size(180, 30)
        Me.cbMalfunAction.TabIndex = 3
        '
        'lblMalfunDelay
        '
        Me.lblMalfunDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblMalfunDelay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblMalfunDelay.ForeColor = System.Drawing.Color.Black
        Me.lblMalfunDelay.Location = New System.Drawing.Point(8, 98)
        Me.lblMalfunDelay.Name = "lblMalfunDelay"
        Me.lblMalfunDelay.Size = New System.Drawing.Size(100, 25)
        Me.lblMalfunDelay.TabIndex = 4
        Me.lblMalfunDelay.Text = "Delay (sec)"
        Me.lblMalfunDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpECUAmber
        '
        Me.tpECUAmber.Controls.Add(Me.lblAmberActiv)
        Me.tpECUAmber.Controls.Add(Me.cbAmberActiv)
        Me.tpECUAmber.Controls.Add(Me.lblAmberAction)
        Me.tpECUAmber.Controls.Add(Me.cbAmberAction)
        Me.tpECUAmber.Controls.Add(Me.lblAmberDelay)
        Me.tpECUAmber.Controls.Add(Me.udAmberDelay)
        Me.tpECUAmber.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.tpECUAmber.Location = New System.Drawing.Point(313, 250)
        Me.tpECUAmber.Name = "tpECUAmber"
        Me.tpECUAmber.Size = New System.Drawing.Size(300, 140)
        Me.tpECUAmber.TabIndex = 7
        Me.tpECUAmber.TabStop = False
        Me.tpECUAmber.Text = "Amber Warning Lamp"
        '
        'lblAmberActiv
        '
        Me.lblAmberActiv.BackColor = System.Drawing.Color.Transparent
        Me.lblAmberActiv.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblAmberActiv.ForeColor = System.Drawing.Color.Black
        Me.lblAmberActiv.Location = New System.Drawing.Point(8, 26)
        Me.lblAmberActiv.Name = "lblAmberActiv"
        Me.lblAmberActiv.Size = New System.Drawing.Size(100, 25)
        Me.lblAmberActiv.TabIndex = 0
        Me.lblAmberActiv.Text = "Activation"
        Me.lblAmberActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbAmberActiv
        '
        Me.cbAmberActiv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbAmberActiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAmberActiv.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbAmberActiv.ForeColor = System.Drawing.Color.Black
        Me.cbAmberActiv.FormattingEnabled = True
        Me.cbAmberActiv.Items.AddRange(New Object() {"Never", "From Start", "From Monitoring On", "Always"})
        Me.cbAmberActiv.Location = New System.Drawing.Point(112, 24)
        Me.cbAmberActiv.Name = "cbAmberActiv"
        Me.cbAmberActiv.Size = New System.Drawing.Size(180, 30)
        Me.cbAmberActiv.TabIndex = 1
        '
        'lblAmberAction
        '
        Me.lblAmberAction.BackColor = System.Drawing.Color.Transparent
        Me.lblAmberAction.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblAmberAction.ForeColor = System.Drawing.Color.Black
        Me.lblAmberAction.Location = New System.Drawing.Point(8, 62)
        Me.lblAmberAction.Name = "lblAmberAction"
        Me.lblAmberAction.Size = New System.Drawing.Size(100, 25)
        Me.lblAmberAction.TabIndex = 2
        Me.lblAmberAction.Text = "Action"
        Me.lblAmberAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbAmberAction
        '
        Me.cbAmberAction.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cbAmberAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAmberAction.Font = New System.Drawing.Font("Trebuchet MS", 12!)
        Me.cbAmberAction.ForeColor = System.Drawing.Color.Black
        Me.cbAmberAction.FormattingEnabled = True
        Me.cbAmberAction.Items.AddRange(New Object() {"None", "Notification", "Warning", "Electrical Trip", "Shutdown"})
        Me.cbAmberAction.Location = New System.Drawing.Point(112, 60)
        Me.cbAmberAction.Name = "cbAmberAction"
        Me.cbAmberAction.Size = New System.Drawing.Size(180, 30)
        Me.cbAmberAction.TabIndex = 3
        '
        'lblAmberDelay
        '
        Me.lblAmberDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblAmberDelay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.lblAmberDelay.ForeColor = System.Drawing.Color.Black
        Me.lblAmberDelay.Location = New System.Drawing.Point(8, 98)
        Me.lblAmberDelay.Name = "lblAmberDelay"
        Me.lblAmberDelay.Size = New System.Drawing.Size(100, 25)
        Me.lblAmberDelay.TabIndex = 4
        Me.lblAmberDelay.Text = "Delay (sec)"
        Me.lblAmberDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ttModule
        '
        '
        'ttModule1
        '
        '
        'udContrast
        '
        Me.udContrast.BackColor = System.Drawing.Color.White
        Me.udContrast.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udContrast.ForeColor = System.Drawing.Color.Black
        Me.udContrast.Location = New System.Drawing.Point(275, 58)
        Me.udContrast.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.udContrast.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udContrast.Name = "udContrast"
        Me.udContrast.Size = New System.Drawing.Size(59, 25)
        Me.udContrast.TabIndex = 3
        Me.udContrast.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'ubProfSel
        '
        Me.ubProfSel.BackColor = System.Drawing.Color.White
        Me.ubProfSel.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.ubProfSel.ForeColor = System.Drawing.Color.Black
        Me.ubProfSel.Location = New System.Drawing.Point(275, 58)
        Me.ubProfSel.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ubProfSel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ubProfSel.Name = "ubProfSel"
        Me.ubProfSel.Size = New System.Drawing.Size(59, 25)
        Me.ubProfSel.TabIndex = 3
        Me.ubProfSel.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udMBSlave
        '
        Me.udMBSlave.BackColor = System.Drawing.Color.White
        Me.udMBSlave.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udMBSlave.ForeColor = System.Drawing.Color.Black
        Me.udMBSlave.Location = New System.Drawing.Point(275, 92)
        Me.udMBSlave.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.udMBSlave.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udMBSlave.Name = "udMBSlave"
        Me.udMBSlave.Size = New System.Drawing.Size(59, 25)
        Me.udMBSlave.TabIndex = 5
        Me.udMBSlave.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udSchedulerMonthDay1
        '
        Me.udSchedulerMonthDay1.BackColor = System.Drawing.Color.White
        Me.udSchedulerMonthDay1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udSchedulerMonthDay1.ForeColor = System.Drawing.Color.Black
        Me.udSchedulerMonthDay1.Location = New System.Drawing.Point(275, 83)
        Me.udSchedulerMonthDay1.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.udSchedulerMonthDay1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udSchedulerMonthDay1.Name = "udSchedulerMonthDay1"
        Me.udSchedulerMonthDay1.Size = New System.Drawing.Size(59, 25)
        Me.udSchedulerMonthDay1.TabIndex = 6
        Me.udSchedulerMonthDay1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udSchedulerMonthDay1.Visible = False
        '
        'udSchedDurationHrs1
        '
        Me.udSchedDurationHrs1.BackColor = System.Drawing.Color.White
        Me.udSchedDurationHrs1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udSchedDurationHrs1.ForeColor = System.Drawing.Color.Black
        Me.udSchedDurationHrs1.Location = New System.Drawing.Point(275, 151)
        Me.udSchedDurationHrs1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.udSchedDurationHrs1.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udSchedDurationHrs1.Name = "udSchedDurationHrs1"
        Me.udSchedDurationHrs1.Size = New System.Drawing.Size(59, 25)
        Me.udSchedDurationHrs1.TabIndex = 12
        Me.udSchedDurationHrs1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udSchedDurationMins1
        '
        Me.udSchedDurationMins1.BackColor = System.Drawing.Color.White
        Me.udSchedDurationMins1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udSchedDurationMins1.ForeColor = System.Drawing.Color.Black
        Me.udSchedDurationMins1.Location = New System.Drawing.Point(392, 151)
        Me.udSchedDurationMins1.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.udSchedDurationMins1.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udSchedDurationMins1.Name = "udSchedDurationMins1"
        Me.udSchedDurationMins1.Size = New System.Drawing.Size(59, 25)
        Me.udSchedDurationMins1.TabIndex = 14
        Me.udSchedDurationMins1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udSchedulerMonthDay2
        '
        Me.udSchedulerMonthDay2.BackColor = System.Drawing.Color.White
        Me.udSchedulerMonthDay2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udSchedulerMonthDay2.ForeColor = System.Drawing.Color.Black
        Me.udSchedulerMonthDay2.Location = New System.Drawing.Point(275, 83)
        Me.udSchedulerMonthDay2.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.udSchedulerMonthDay2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udSchedulerMonthDay2.Name = "udSchedulerMonthDay2"
        Me.udSchedulerMonthDay2.Size = New System.Drawing.Size(59, 25)
        Me.udSchedulerMonthDay2.TabIndex = 6
        Me.udSchedulerMonthDay2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udSchedulerMonthDay2.Visible = False
        '
        'udSchedDurationHrs2
        '
        Me.udSchedDurationHrs2.BackColor = System.Drawing.Color.White
        Me.udSchedDurationHrs2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udSchedDurationHrs2.ForeColor = System.Drawing.Color.Black
        Me.udSchedDurationHrs2.Location = New System.Drawing.Point(275, 151)
        Me.udSchedDurationHrs2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.udSchedDurationHrs2.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udSchedDurationHrs2.Name = "udSchedDurationHrs2"
        Me.udSchedDurationHrs2.Size = New System.Drawing.Size(59, 25)
        Me.udSchedDurationHrs2.TabIndex = 12
        Me.udSchedDurationHrs2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udSchedDurationMins2
        '
        Me.udSchedDurationMins2.BackColor = System.Drawing.Color.White
        Me.udSchedDurationMins2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udSchedDurationMins2.ForeColor = System.Drawing.Color.Black
        Me.udSchedDurationMins2.Location = New System.Drawing.Point(392, 151)
        Me.udSchedDurationMins2.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.udSchedDurationMins2.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udSchedDurationMins2.Name = "udSchedDurationMins2"
        Me.udSchedDurationMins2.Size = New System.Drawing.Size(59, 25)
        Me.udSchedDurationMins2.TabIndex = 14
        Me.udSchedDurationMins2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udCyclicDGModeOn
        '
        Me.udCyclicDGModeOn.BackColor = System.Drawing.Color.White
        Me.udCyclicDGModeOn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udCyclicDGModeOn.ForeColor = System.Drawing.Color.Black
        Me.udCyclicDGModeOn.Location = New System.Drawing.Point(275, 126)
        Me.udCyclicDGModeOn.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udCyclicDGModeOn.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udCyclicDGModeOn.Name = "udCyclicDGModeOn"
        Me.udCyclicDGModeOn.Size = New System.Drawing.Size(59, 25)
        Me.udCyclicDGModeOn.TabIndex = 8
        Me.udCyclicDGModeOn.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udCyclicDGModeOff
        '
        Me.udCyclicDGModeOff.BackColor = System.Drawing.Color.White
        Me.udCyclicDGModeOff.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udCyclicDGModeOff.ForeColor = System.Drawing.Color.Black
        Me.udCyclicDGModeOff.Location = New System.Drawing.Point(275, 160)
        Me.udCyclicDGModeOff.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udCyclicDGModeOff.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udCyclicDGModeOff.Name = "udCyclicDGModeOff"
        Me.udCyclicDGModeOff.Size = New System.Drawing.Size(59, 25)
        Me.udCyclicDGModeOff.TabIndex = 12
        Me.udCyclicDGModeOff.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udBtsTh
        '
        Me.udBtsTh.BackColor = System.Drawing.Color.White
        Me.udBtsTh.DecimalPlaces = 1
        Me.udBtsTh.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udBtsTh.ForeColor = System.Drawing.Color.Black
        Me.udBtsTh.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udBtsTh.Location = New System.Drawing.Point(275, 92)
        Me.udBtsTh.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udBtsTh.Minimum = New Decimal(New Integer() {120, 0, 0, 65536})
        Me.udBtsTh.Name = "udBtsTh"
        Me.udBtsTh.Size = New System.Drawing.Size(59, 25)
        Me.udBtsTh.TabIndex = 5
        Me.udBtsTh.Value = New Decimal(New Integer() {120, 0, 0, 65536})
        '
        'udBtsDelay
        '
        Me.udBtsDelay.BackColor = System.Drawing.Color.White
        Me.udBtsDelay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udBtsDelay.ForeColor = System.Drawing.Color.Black
        Me.udBtsDelay.Location = New System.Drawing.Point(275, 126)
        Me.udBtsDelay.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udBtsDelay.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udBtsDelay.Name = "udBtsDelay"
        Me.udBtsDelay.Size = New System.Drawing.Size(59, 25)
        Me.udBtsDelay.TabIndex = 9
        Me.udBtsDelay.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udBtsDGDuratn
        '
        Me.udBtsDGDuratn.BackColor = System.Drawing.Color.White
        Me.udBtsDGDuratn.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udBtsDGDuratn.ForeColor = System.Drawing.Color.Black
        Me.udBtsDGDuratn.Location = New System.Drawing.Point(275, 160)
        Me.udBtsDGDuratn.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.udBtsDGDuratn.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udBtsDGDuratn.Name = "udBtsDGDuratn"
        Me.udBtsDGDuratn.Size = New System.Drawing.Size(59, 25)
        Me.udBtsDGDuratn.TabIndex = 13
        Me.udBtsDGDuratn.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udNIghtModeOffDuration
        '
        Me.udNIghtModeOffDuration.BackColor = System.Drawing.Color.White
        Me.udNIghtModeOffDuration.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udNIghtModeOffDuration.ForeColor = System.Drawing.Color.Black
        Me.udNIghtModeOffDuration.Location = New System.Drawing.Point(275, 126)
        Me.udNIghtModeOffDuration.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.udNIghtModeOffDuration.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udNIghtModeOffDuration.Name = "udNIghtModeOffDuration"
        Me.udNIghtModeOffDuration.Size = New System.Drawing.Size(59, 25)
        Me.udNIghtModeOffDuration.TabIndex = 9
        Me.udNIghtModeOffDuration.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'ndEvDay
        '
        Me.ndEvDay.BackColor = System.Drawing.Color.White
        Me.ndEvDay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.ndEvDay.ForeColor = System.Drawing.Color.Black
        Me.ndEvDay.Location = New System.Drawing.Point(275, 2)
        Me.ndEvDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.ndEvDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ndEvDay.Name = "ndEvDay"
        Me.ndEvDay.Size = New System.Drawing.Size(59, 25)
        Me.ndEvDay.TabIndex = 2
        Me.ndEvDay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ndEvDay.Visible = False
        '
        'ndEvDay1
        '
        Me.ndEvDay1.BackColor = System.Drawing.Color.White
        Me.ndEvDay1.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.ndEvDay1.ForeColor = System.Drawing.Color.Black
        Me.ndEvDay1.Location = New System.Drawing.Point(275, 2)
        Me.ndEvDay1.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.ndEvDay1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ndEvDay1.Name = "ndEvDay1"
        Me.ndEvDay1.Size = New System.Drawing.Size(59, 25)
        Me.ndEvDay1.TabIndex = 1
        Me.ndEvDay1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ndEvDay2
        '
        Me.ndEvDay2.BackColor = System.Drawing.Color.White
        Me.ndEvDay2.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.ndEvDay2.ForeColor = System.Drawing.Color.Black
        Me.ndEvDay2.Location = New System.Drawing.Point(275, 2)
        Me.ndEvDay2.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.ndEvDay2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ndEvDay2.Name = "ndEvDay2"
        Me.ndEvDay2.Size = New System.Drawing.Size(59, 25)
        Me.ndEvDay2.TabIndex = 1
        Me.ndEvDay2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udProDelay
        '
        Me.udProDelay.BackColor = System.Drawing.Color.White
        Me.udProDelay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udProDelay.ForeColor = System.Drawing.Color.Black
        Me.udProDelay.Location = New System.Drawing.Point(112, 98)
        Me.udProDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udProDelay.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udProDelay.Name = "udProDelay"
        Me.udProDelay.Size = New System.Drawing.Size(59, 25)
        Me.udProDelay.TabIndex = 5
        Me.udProDelay.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udRedDelay
        '
        Me.udRedDelay.BackColor = System.Drawing.Color.White
        Me.udRedDelay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udRedDelay.ForeColor = System.Drawing.Color.Black
        Me.udRedDelay.Location = New System.Drawing.Point(112, 98)
        Me.udRedDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udRedDelay.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udRedDelay.Name = "udRedDelay"
        Me.udRedDelay.Size = New System.Drawing.Size(59, 25)
        Me.udRedDelay.TabIndex = 5
        Me.udRedDelay.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udMalfunDelay
        '
        Me.udMalfunDelay.BackColor = System.Drawing.Color.White
        Me.udMalfunDelay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udMalfunDelay.ForeColor = System.Drawing.Color.Black
        Me.udMalfunDelay.Location = New System.Drawing.Point(112, 98)
        Me.udMalfunDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udMalfunDelay.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udMalfunDelay.Name = "udMalfunDelay"
        Me.udMalfunDelay.Size = New System.Drawing.Size(59, 25)
        Me.udMalfunDelay.TabIndex = 5
        Me.udMalfunDelay.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'udAmberDelay
        '
        Me.udAmberDelay.BackColor = System.Drawing.Color.White
        Me.udAmberDelay.Font = New System.Drawing.Font("Trebuchet MS", 11!)
        Me.udAmberDelay.ForeColor = System.Drawing.Color.Black
        Me.udAmberDelay.Location = New System.Drawing.Point(112, 98)
        Me.udAmberDelay.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.udAmberDelay.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udAmberDelay.Name = "udAmberDelay"
        Me.udAmberDelay.Size = New System.Drawing.Size(59, 25)
        Me.udAmberDelay.TabIndex = 5
        Me.udAmberDelay.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'frmModule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(883, 589)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcMod)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmModule"
        Me.Text = "Module"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udContrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trContrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ubProfSel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udMBSlave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSchedulerMonthDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSchedDurationHrs1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSchedDurationMins1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSchedulerMonthDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSchedDurationHrs2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udSchedDurationMins2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCyclicDGModeOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCyclicDGModeOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCyclicDGModeOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trCyclicDGModeOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBtsTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trBtsTh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBtsDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trBtsDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBtsDGDuratn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trBtsDGDuratn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udNIghtModeOffDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trNIghtModeOffDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ndEvDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ndEvDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ndEvDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udProDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udRedDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udMalfunDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udAmberDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpECUAmber.ResumeLayout(False)
        Me.tpECUAmber.PerformLayout()
        Me.tpECUMalfunction.ResumeLayout(False)
        Me.tpECUMalfunction.PerformLayout()
        Me.tpECURed.ResumeLayout(False)
        Me.tpECURed.PerformLayout()
        Me.tpECUProtect.ResumeLayout(False)
        Me.tpECUProtect.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.panel26.ResumeLayout(False)
        Me.panel26.PerformLayout()
        Me.panel27.ResumeLayout(False)
        Me.panel27.PerformLayout()
        Me.panel28.ResumeLayout(False)
        Me.panel28.PerformLayout()
        Me.panel29.ResumeLayout(False)
        Me.panel29.PerformLayout()
        Me.panel8.ResumeLayout(False)
        Me.panel8.PerformLayout()
        Me.panel9.ResumeLayout(False)
        Me.panel9.PerformLayout()
        Me.panel15.ResumeLayout(False)
        Me.panel15.PerformLayout()
        Me.panel25.ResumeLayout(False)
        Me.panel25.PerformLayout()
        Me.splitContainer1.ResumeLayout(False)
        Me.panel21.ResumeLayout(False)
        Me.panel21.PerformLayout()
        Me.panel22.ResumeLayout(False)
        Me.panel22.PerformLayout()
        Me.panel23.ResumeLayout(False)
        Me.panel23.PerformLayout()
        Me.panel24.ResumeLayout(False)
        Me.panel24.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.panel16.ResumeLayout(False)
        Me.panel16.PerformLayout()
        Me.panel19.ResumeLayout(False)
        Me.panel19.PerformLayout()
        Me.panel18.ResumeLayout(False)
        Me.panel18.PerformLayout()
        Me.panel17.ResumeLayout(False)
        Me.panel17.PerformLayout()
        Me.panel20.ResumeLayout(False)
        Me.panel20.PerformLayout()
        Me.tpmin45c.ResumeLayout(False)
        Me.tpmin45c.PerformLayout()
        Me.tpeco.ResumeLayout(False)
        Me.tpeco.PerformLayout()
        Me.tpstandrdCy.ResumeLayout(False)
        Me.tpstandrdCy.PerformLayout()
        Me.tcAutoEx.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pAutoExercise1031_r2.ResumeLayout(False)
        Me.pAutoExercise1031_r2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pBTS.ResumeLayout(False)
        Me.pBTS.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tpEvent2.ResumeLayout(False)
        Me.tpEvent2.PerformLayout()
        Me.tpEvent1.ResumeLayout(False)
        Me.tpEvent1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.pCommunication.ResumeLayout(False)
        Me.pCommunication.PerformLayout()
        Me.pNumbers.ResumeLayout(False)
        Me.pNumbers.PerformLayout()
        Me.pDisplay.ResumeLayout(False)
        Me.pDisplay.PerformLayout()
        Me.panelDayLightSavings.ResumeLayout(False)
        Me.panelDayLightSavings.PerformLayout()
        Me.pModGenlampnDeep.ResumeLayout(False)
        Me.pModGenlampnDeep.PerformLayout()
        Me.pModGen.ResumeLayout(False)
        Me.pModGen.PerformLayout()
        Me.pAutoClrWar.ResumeLayout(False)
        Me.pAutoClrWar.PerformLayout()
        Me.pEngSerNum.ResumeLayout(False)
        Me.pEngSerNum.PerformLayout()
        Me.pLanguage.ResumeLayout(False)
        Me.pLanguage.PerformLayout()
        Me.pGeneral.ResumeLayout(False)
        Me.pGeneral.PerformLayout()
        Me.tpCanJ1939Comm.ResumeLayout(False)
        Me.tpCanJ1939Comm.PerformLayout()
        Me.AutoExercise1031_R2.ResumeLayout(False)
        Me.AutoExercise1031_R2.PerformLayout()
        Me.tpNightModeRestrict.ResumeLayout(False)
        Me.tpNightModeRestrict.PerformLayout()
        Me.tpBTS.ResumeLayout(False)
        Me.tpBTS.PerformLayout()
        Me.tpCyclicMode.ResumeLayout(False)
        Me.tpCyclicMode.PerformLayout()
        Me.tpSchedulerMode.ResumeLayout(False)
        Me.tpSchedulerMode.PerformLayout()
        Me.tpModComm.ResumeLayout(False)
        Me.tpModComm.PerformLayout()
        Me.tpModDisp.ResumeLayout(False)
        Me.tpModDisp.PerformLayout()
        Me.tpModGen.ResumeLayout(False)
        Me.tpModGen.PerformLayout()
        Me.tcMod.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
