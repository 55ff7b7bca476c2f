Partial Class frmGovernor1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified  using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tcGovernor = New System.Windows.Forms.TabControl()
        Me.tpGovGen = New System.Windows.Forms.TabPage()
        Me.pGeneral = New System.Windows.Forms.Panel()
        Me.pGovGenGCUtility = New System.Windows.Forms.Panel()
        Me.lbDroop = New System.Windows.Forms.Label()
        Me.trCrankBoost = New System.Windows.Forms.TrackBar()
        Me.lblEcoSetSpeedUnit = New System.Windows.Forms.Label()
        Me.udDroop = New System.Windows.Forms.NumericUpDown()
        Me.trEcoSetSpeed = New System.Windows.Forms.TrackBar()
        Me.lbCrankBoost = New System.Windows.Forms.Label()
        Me.udEcoSetSpeed = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblEcoSetSpeed = New System.Windows.Forms.Label()
        Me.udCrankBoost = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chEcoVarSpeed = New System.Windows.Forms.CheckBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.cbSetSpeedSel = New System.Windows.Forms.ComboBox()
        Me.lbSetSpeedSel = New System.Windows.Forms.Label()
        Me.cbGovMode = New System.Windows.Forms.ComboBox()
        Me.lblStepDownRateUnit = New System.Windows.Forms.Label()
        Me.lbl5VoltUnit = New System.Windows.Forms.Label()
        Me.lblStepUpRateUnit = New System.Windows.Forms.Label()
        Me.lbl0VoltUnit = New System.Windows.Forms.Label()
        Me.lb5Volt = New System.Windows.Forms.Label()
        Me.lb0Volt = New System.Windows.Forms.Label()
        Me.lbGeneral = New System.Windows.Forms.Label()
        Me.lbActSpeed = New System.Windows.Forms.Label()
        Me.udActSpeed = New System.Windows.Forms.NumericUpDown()
        Me.trActSpeed = New System.Windows.Forms.TrackBar()
        Me.lbParaEnable = New System.Windows.Forms.Label()
        Me.lbActDir = New System.Windows.Forms.Label()
        Me.cbActDir = New System.Windows.Forms.ComboBox()
        Me.lbToStop = New System.Windows.Forms.Label()
        Me.lblEcoVarSpeed = New System.Windows.Forms.Label()
        Me.trParaLow = New System.Windows.Forms.TrackBar()
        Me.trParaHigh = New System.Windows.Forms.TrackBar()
        Me.trStepUpRate = New System.Windows.Forms.TrackBar()
        Me.trStepDownRate = New System.Windows.Forms.TrackBar()
        Me.lblStepUpRate = New System.Windows.Forms.Label()
        Me.lblStepDownRate = New System.Windows.Forms.Label()
        Me.udStepUpRate = New System.Windows.Forms.NumericUpDown()
        Me.udStepDownRate = New System.Windows.Forms.NumericUpDown()
        Me.lbParallelingLimits = New System.Windows.Forms.Label()
        Me.udParaHigh = New System.Windows.Forms.NumericUpDown()
        Me.udParaLow = New System.Windows.Forms.NumericUpDown()
        Me.tpGovGenPID = New System.Windows.Forms.TabPage()
        Me.pGenGains = New System.Windows.Forms.Panel()
        Me.pGenPIDEco = New System.Windows.Forms.Panel()
        Me.trGenUnloadFact = New System.Windows.Forms.TrackBar()
        Me.lbGenPIDKp = New System.Windows.Forms.Label()
        Me.udGenUnloadFact = New System.Windows.Forms.NumericUpDown()
        Me.udGenPIDKp = New System.Windows.Forms.NumericUpDown()
        Me.lbGenUnloadFact = New System.Windows.Forms.Label()
        Me.trGenPIDKp = New System.Windows.Forms.TrackBar()
        Me.trGenLoadFact = New System.Windows.Forms.TrackBar()
        Me.lbGenPIDKd = New System.Windows.Forms.Label()
        Me.udGenLoadFact = New System.Windows.Forms.NumericUpDown()
        Me.udGenPIDKd = New System.Windows.Forms.NumericUpDown()
        Me.lbGenLoadFact = New System.Windows.Forms.Label()
        Me.trGenPIDKd = New System.Windows.Forms.TrackBar()
        Me.trGenGSTrigger = New System.Windows.Forms.TrackBar()
        Me.lbGenPIDKi = New System.Windows.Forms.Label()
        Me.udGenGSTrigger = New System.Windows.Forms.NumericUpDown()
        Me.udGenPIDKi = New System.Windows.Forms.NumericUpDown()
        Me.lbGenGSTrigger = New System.Windows.Forms.Label()
        Me.trGenPIDKi = New System.Windows.Forms.TrackBar()
        Me.trGenDither = New System.Windows.Forms.TrackBar()
        Me.lbGenDither = New System.Windows.Forms.Label()
        Me.udGenDither = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.trGenSetSpeed = New System.Windows.Forms.TrackBar()
        Me.udGenSetSpeed = New System.Windows.Forms.NumericUpDown()
        Me.lbGenGains = New System.Windows.Forms.Label()
        Me.lbGenSetSpeed = New System.Windows.Forms.Label()
        Me.tpGovEngPID = New System.Windows.Forms.TabPage()
        Me.pEngGains = New System.Windows.Forms.Panel()
        Me.udEngSetSpeed = New System.Windows.Forms.NumericUpDown()
        Me.udEngUnloadFact = New System.Windows.Forms.NumericUpDown()
        Me.udEngPIDKp = New System.Windows.Forms.NumericUpDown()
        Me.udEngLoadFact = New System.Windows.Forms.NumericUpDown()
        Me.udEngPIDKd = New System.Windows.Forms.NumericUpDown()
        Me.udEngGSTrigger = New System.Windows.Forms.NumericUpDown()
        Me.udEngPIDKi = New System.Windows.Forms.NumericUpDown()
        Me.udEngDither = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.trEngSetSpeed = New System.Windows.Forms.TrackBar()
        Me.lbEngGains = New System.Windows.Forms.Label()
        Me.lbEngSetSpeed = New System.Windows.Forms.Label()
        Me.trEngUnloadFact = New System.Windows.Forms.TrackBar()
        Me.lbEngPIDKp = New System.Windows.Forms.Label()
        Me.lbEngUnloadFact = New System.Windows.Forms.Label()
        Me.trEngPIDKp = New System.Windows.Forms.TrackBar()
        Me.trEngLoadFact = New System.Windows.Forms.TrackBar()
        Me.lbEngPIDKd = New System.Windows.Forms.Label()
        Me.lbEngLoadFact = New System.Windows.Forms.Label()
        Me.trEngPIDKd = New System.Windows.Forms.TrackBar()
        Me.trEngGSTrigger = New System.Windows.Forms.TrackBar()
        Me.lbEngPIDKi = New System.Windows.Forms.Label()
        Me.lbEngGSTrigger = New System.Windows.Forms.Label()
        Me.trEngPIDKi = New System.Windows.Forms.TrackBar()
        Me.trEngDither = New System.Windows.Forms.TrackBar()
        Me.lbEngDither = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pEGR = New System.Windows.Forms.Panel()
        Me.lbEGR = New System.Windows.Forms.Label()
        Me.udEGRTempCutOff = New System.Windows.Forms.NumericUpDown()
        Me.udEGRLoadCutOffHigh = New System.Windows.Forms.NumericUpDown()
        Me.udEGRLoadCutOffLow = New System.Windows.Forms.NumericUpDown()
        Me.udEGRTrasnientOffTime = New System.Windows.Forms.NumericUpDown()
        Me.lbEGRTempCutOff = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.udEGRTransientRate = New System.Windows.Forms.NumericUpDown()
        Me.lbEGRLoadCutOffLow = New System.Windows.Forms.Label()
        Me.lbEGRInitialOffTime = New System.Windows.Forms.Label()
        Me.udEGRInitialOffTime = New System.Windows.Forms.NumericUpDown()
        Me.lbEGRLoadCutOffHigh = New System.Windows.Forms.Label()
        Me.lbEGRTrasnientOffTime = New System.Windows.Forms.Label()
        Me.lbEGRTransientRate = New System.Windows.Forms.Label()
        Me.tpEco = New System.Windows.Forms.TabPage()
        Me.pEconoscope = New System.Windows.Forms.Panel()
        Me.gbRL = New System.Windows.Forms.GroupBox()
        Me.tlRpmLoad = New System.Windows.Forms.TableLayoutPanel()
        Me.tbRpmLoady10 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoady9 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoady8 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoady7 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoady6 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoady5 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoady4 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoady3 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoady2 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoady1 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoadx10 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoadx9 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoadx8 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoadx7 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoadx6 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoadx5 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoadx4 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoadx3 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoadx2 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.tbRpmLoadx1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbRpmLoadx11 = New System.Windows.Forms.TextBox()
        Me.tbRpmLoady11 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblEcoIdleUnit = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.trEcoLowSatuVolt = New System.Windows.Forms.TrackBar()
        Me.trEcoRecovTime = New System.Windows.Forms.TrackBar()
        Me.trEcoLowVoltRec = New System.Windows.Forms.TrackBar()
        Me.trEcoLowLoadExit = New System.Windows.Forms.TrackBar()
        Me.trEcoRPMRecovery = New System.Windows.Forms.TrackBar()
        Me.trEcoIdle = New System.Windows.Forms.TrackBar()
        Me.trEcoLowLoadEntry = New System.Windows.Forms.TrackBar()
        Me.udEcoLowSatuVolt = New System.Windows.Forms.NumericUpDown()
        Me.udEcoRecovTime = New System.Windows.Forms.NumericUpDown()
        Me.udEcoLowVoltRec = New System.Windows.Forms.NumericUpDown()
        Me.udEcoLowLoadExit = New System.Windows.Forms.NumericUpDown()
        Me.udEcoRPMRecovery = New System.Windows.Forms.NumericUpDown()
        Me.cbEcoIdle = New System.Windows.Forms.NumericUpDown()
        Me.udEcoLowLoadEntry = New System.Windows.Forms.NumericUpDown()
        Me.lblEcoLowSatuVolt = New System.Windows.Forms.Label()
        Me.lblEcoRecovTime = New System.Windows.Forms.Label()
        Me.lblEcoLowLoadExit = New System.Windows.Forms.Label()
        Me.lblEcoIdle = New System.Windows.Forms.Label()
        Me.lblEcoLowVoltRec = New System.Windows.Forms.Label()
        Me.lblEcoLowLoadEntry = New System.Windows.Forms.Label()
        Me.lblEcoRPMRecovery = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tcGovernor.SuspendLayout()
        Me.tpGovGen.SuspendLayout()
        Me.pGeneral.SuspendLayout()
        Me.pGovGenGCUtility.SuspendLayout()
        CType(Me.trCrankBoost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udDroop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udCrankBoost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udActSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trActSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trParaLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trParaHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trStepUpRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trStepDownRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStepUpRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStepDownRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udParaHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udParaLow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGovGenPID.SuspendLayout()
        Me.pGenGains.SuspendLayout()
        Me.pGenPIDEco.SuspendLayout()
        CType(Me.trGenUnloadFact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenUnloadFact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenPIDKp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenPIDKp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenLoadFact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenLoadFact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenPIDKd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenPIDKd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenGSTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenGSTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenPIDKi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenPIDKi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenDither, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenDither, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trGenSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udGenSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGovEngPID.SuspendLayout()
        Me.pEngGains.SuspendLayout()
        CType(Me.udEngSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngUnloadFact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngPIDKp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngLoadFact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngPIDKd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngGSTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngPIDKi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEngDither, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEngSetSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEngUnloadFact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEngPIDKp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEngLoadFact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEngPIDKd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEngGSTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEngPIDKi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEngDither, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pEGR.SuspendLayout()
        CType(Me.udEGRTempCutOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRLoadCutOffHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRLoadCutOffLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRTrasnientOffTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRTransientRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEGRInitialOffTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEco.SuspendLayout()
        Me.pEconoscope.SuspendLayout()
        Me.gbRL.SuspendLayout()
        Me.tlRpmLoad.SuspendLayout()
        CType(Me.trEcoLowSatuVolt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoRecovTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoLowVoltRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoLowLoadExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoRPMRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoIdle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trEcoLowLoadEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoLowSatuVolt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoRecovTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoLowVoltRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoLowLoadExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoRPMRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEcoIdle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udEcoLowLoadEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcGovernor
        '
        Me.tcGovernor.Controls.Add(Me.tpGovGen)
        Me.tcGovernor.Controls.Add(Me.tpGovGenPID)
        Me.tcGovernor.Controls.Add(Me.tpGovEngPID)
        Me.tcGovernor.Controls.Add(Me.tpEco)
        Me.tcGovernor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcGovernor.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tcGovernor.Location = New System.Drawing.Point(0, 0)
        Me.tcGovernor.Name = "tcGovernor"
        Me.tcGovernor.SelectedIndex = 0
        Me.tcGovernor.Size = New System.Drawing.Size(840, 545)
        Me.tcGovernor.TabIndex = 0
        '
        'tpGovGen
        '
        Me.tpGovGen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGovGen.Controls.Add(Me.pGeneral)
        Me.tpGovGen.Location = New System.Drawing.Point(4, 31)
        Me.tpGovGen.Name = "tpGovGen"
        Me.tpGovGen.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGovGen.Size = New System.Drawing.Size(832, 510)
        Me.tpGovGen.TabIndex = 0
        Me.tpGovGen.Text = "General"
        Me.tpGovGen.UseVisualStyleBackColor = True
        '
        'pGeneral
        '
        Me.pGeneral.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pGeneral.Controls.Add(Me.pGovGenGCUtility)
        Me.pGeneral.Controls.Add(Me.Label8)
        Me.pGeneral.Controls.Add(Me.chEcoVarSpeed)
        Me.pGeneral.Controls.Add(Me.PictureBox3)
        Me.pGeneral.Controls.Add(Me.cbSetSpeedSel)
        Me.pGeneral.Controls.Add(Me.lbSetSpeedSel)
        Me.pGeneral.Controls.Add(Me.cbGovMode)
        Me.pGeneral.Controls.Add(Me.lblStepDownRateUnit)
        Me.pGeneral.Controls.Add(Me.lbl5VoltUnit)
        Me.pGeneral.Controls.Add(Me.lblStepUpRateUnit)
        Me.pGeneral.Controls.Add(Me.lbl0VoltUnit)
        Me.pGeneral.Controls.Add(Me.lb5Volt)
        Me.pGeneral.Controls.Add(Me.lb0Volt)
        Me.pGeneral.Controls.Add(Me.lbGeneral)
        Me.pGeneral.Controls.Add(Me.lbActSpeed)
        Me.pGeneral.Controls.Add(Me.udActSpeed)
        Me.pGeneral.Controls.Add(Me.trActSpeed)
        Me.pGeneral.Controls.Add(Me.lbParaEnable)
        Me.pGeneral.Controls.Add(Me.lbActDir)
        Me.pGeneral.Controls.Add(Me.cbActDir)
        Me.pGeneral.Controls.Add(Me.lbToStop)
        Me.pGeneral.Controls.Add(Me.lblEcoVarSpeed)
        Me.pGeneral.Controls.Add(Me.trParaLow)
        Me.pGeneral.Controls.Add(Me.trParaHigh)
        Me.pGeneral.Controls.Add(Me.trStepUpRate)
        Me.pGeneral.Controls.Add(Me.trStepDownRate)
        Me.pGeneral.Controls.Add(Me.lblStepUpRate)
        Me.pGeneral.Controls.Add(Me.lblStepDownRate)
        Me.pGeneral.Controls.Add(Me.udStepUpRate)
        Me.pGeneral.Controls.Add(Me.udStepDownRate)
        Me.pGeneral.Controls.Add(Me.lbParallelingLimits)
        Me.pGeneral.Controls.Add(Me.udParaHigh)
        Me.pGeneral.Controls.Add(Me.udParaLow)
        Me.pGeneral.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pGeneral.ForeColor = System.Drawing.Color.Black
        Me.pGeneral.Location = New System.Drawing.Point(165, 74)
        Me.pGeneral.Name = "pGeneral"
        Me.pGeneral.Size = New System.Drawing.Size(500, 414)
        Me.pGeneral.TabIndex = 3
        '
        'pGovGenGCUtility
        '
        Me.pGovGenGCUtility.Controls.Add(Me.lbDroop)
        Me.pGovGenGCUtility.Controls.Add(Me.trCrankBoost)
        Me.pGovGenGCUtility.Controls.Add(Me.lblEcoSetSpeedUnit)
        Me.pGovGenGCUtility.Controls.Add(Me.udDroop)
        Me.pGovGenGCUtility.Controls.Add(Me.trEcoSetSpeed)
        Me.pGovGenGCUtility.Controls.Add(Me.lbCrankBoost)
        Me.pGovGenGCUtility.Controls.Add(Me.udEcoSetSpeed)
        Me.pGovGenGCUtility.Controls.Add(Me.Label7)
        Me.pGovGenGCUtility.Controls.Add(Me.lblEcoSetSpeed)
        Me.pGovGenGCUtility.Controls.Add(Me.udCrankBoost)
        Me.pGovGenGCUtility.Location = New System.Drawing.Point(0, 291)
        Me.pGovGenGCUtility.Name = "pGovGenGCUtility"
        Me.pGovGenGCUtility.Size = New System.Drawing.Size(498, 128)
        Me.pGovGenGCUtility.TabIndex = 57
        '
        'lbDroop
        '
        Me.lbDroop.BackColor = System.Drawing.Color.Transparent
        Me.lbDroop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbDroop.ForeColor = System.Drawing.Color.Black
        Me.lbDroop.Location = New System.Drawing.Point(3, 42)
        Me.lbDroop.Name = "lbDroop"
        Me.lbDroop.Size = New System.Drawing.Size(150, 25)
        Me.lbDroop.TabIndex = 37
        Me.lbDroop.Text = "Load Droop"
        Me.lbDroop.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'trCrankBoost
        '
        Me.trCrankBoost.AutoSize = False
        Me.trCrankBoost.Location = New System.Drawing.Point(333, 6)
        Me.trCrankBoost.Maximum = 5000
        Me.trCrankBoost.Minimum = 50
        Me.trCrankBoost.Name = "trCrankBoost"
        Me.trCrankBoost.Size = New System.Drawing.Size(152, 25)
        Me.trCrankBoost.TabIndex = 13
        Me.trCrankBoost.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trCrankBoost.Value = 50
        '
        'lblEcoSetSpeedUnit
        '
        Me.lblEcoSetSpeedUnit.AutoSize = True
        Me.lblEcoSetSpeedUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoSetSpeedUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoSetSpeedUnit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoSetSpeedUnit.Location = New System.Drawing.Point(266, 87)
        Me.lblEcoSetSpeedUnit.Name = "lblEcoSetSpeedUnit"
        Me.lblEcoSetSpeedUnit.Size = New System.Drawing.Size(39, 22)
        Me.lblEcoSetSpeedUnit.TabIndex = 55
        Me.lblEcoSetSpeedUnit.Text = "RPM"
        '
        'udDroop
        '
        Me.udDroop.BackColor = System.Drawing.Color.White
        Me.udDroop.Enabled = False
        Me.udDroop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udDroop.ForeColor = System.Drawing.Color.Black
        Me.udDroop.Location = New System.Drawing.Point(202, 43)
        Me.udDroop.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.udDroop.Name = "udDroop"
        Me.udDroop.Size = New System.Drawing.Size(62, 26)
        Me.udDroop.TabIndex = 14
        '
        'trEcoSetSpeed
        '
        Me.trEcoSetSpeed.AutoSize = False
        Me.trEcoSetSpeed.LargeChange = 10
        Me.trEcoSetSpeed.Location = New System.Drawing.Point(333, 84)
        Me.trEcoSetSpeed.Maximum = 4000
        Me.trEcoSetSpeed.Minimum = 500
        Me.trEcoSetSpeed.Name = "trEcoSetSpeed"
        Me.trEcoSetSpeed.Size = New System.Drawing.Size(152, 25)
        Me.trEcoSetSpeed.TabIndex = 53
        Me.trEcoSetSpeed.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoSetSpeed.Value = 1500
        '
        'lbCrankBoost
        '
        Me.lbCrankBoost.BackColor = System.Drawing.Color.Transparent
        Me.lbCrankBoost.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbCrankBoost.ForeColor = System.Drawing.Color.Black
        Me.lbCrankBoost.Location = New System.Drawing.Point(3, 6)
        Me.lbCrankBoost.Name = "lbCrankBoost"
        Me.lbCrankBoost.Size = New System.Drawing.Size(150, 25)
        Me.lbCrankBoost.TabIndex = 38
        Me.lbCrankBoost.Text = "Cranking Steps"
        Me.lbCrankBoost.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udEcoSetSpeed
        '
        Me.udEcoSetSpeed.BackColor = System.Drawing.Color.White
        Me.udEcoSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.udEcoSetSpeed.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoSetSpeed.Location = New System.Drawing.Point(203, 83)
        Me.udEcoSetSpeed.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udEcoSetSpeed.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udEcoSetSpeed.Name = "udEcoSetSpeed"
        Me.udEcoSetSpeed.Size = New System.Drawing.Size(62, 26)
        Me.udEcoSetSpeed.TabIndex = 52
        Me.udEcoSetSpeed.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(270, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 22)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "%"
        '
        'lblEcoSetSpeed
        '
        Me.lblEcoSetSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblEcoSetSpeed.Location = New System.Drawing.Point(3, 85)
        Me.lblEcoSetSpeed.Name = "lblEcoSetSpeed"
        Me.lblEcoSetSpeed.Size = New System.Drawing.Size(193, 25)
        Me.lblEcoSetSpeed.TabIndex = 54
        Me.lblEcoSetSpeed.Text = "Target Speed/ Recovery"
        Me.lblEcoSetSpeed.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udCrankBoost
        '
        Me.udCrankBoost.BackColor = System.Drawing.Color.White
        Me.udCrankBoost.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udCrankBoost.ForeColor = System.Drawing.Color.Black
        Me.udCrankBoost.Location = New System.Drawing.Point(202, 6)
        Me.udCrankBoost.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.udCrankBoost.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udCrankBoost.Name = "udCrankBoost"
        Me.udCrankBoost.Size = New System.Drawing.Size(62, 26)
        Me.udCrankBoost.TabIndex = 12
        Me.udCrankBoost.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(274, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 22)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "* 25"
        '
        'chEcoVarSpeed
        '
        Me.chEcoVarSpeed.AutoSize = True
        Me.chEcoVarSpeed.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chEcoVarSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.chEcoVarSpeed.ForeColor = System.Drawing.Color.Black
        Me.chEcoVarSpeed.Location = New System.Drawing.Point(249, 201)
        Me.chEcoVarSpeed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chEcoVarSpeed.Name = "chEcoVarSpeed"
        Me.chEcoVarSpeed.Size = New System.Drawing.Size(15, 14)
        Me.chEcoVarSpeed.TabIndex = 7
        Me.chEcoVarSpeed.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.eng_crank
        Me.PictureBox3.Location = New System.Drawing.Point(5, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 33
        Me.PictureBox3.TabStop = False
        '
        'cbSetSpeedSel
        '
        Me.cbSetSpeedSel.BackColor = System.Drawing.Color.Gainsboro
        Me.cbSetSpeedSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSetSpeedSel.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbSetSpeedSel.ForeColor = System.Drawing.Color.Black
        Me.cbSetSpeedSel.FormattingEnabled = True
        Me.cbSetSpeedSel.Items.AddRange(New Object() {"Isochronous", "Paralleling ", "Droop"})
        Me.cbSetSpeedSel.Location = New System.Drawing.Point(202, 154)
        Me.cbSetSpeedSel.MaxDropDownItems = 6
        Me.cbSetSpeedSel.Name = "cbSetSpeedSel"
        Me.cbSetSpeedSel.Size = New System.Drawing.Size(210, 30)
        Me.cbSetSpeedSel.TabIndex = 6
        '
        'lbSetSpeedSel
        '
        Me.lbSetSpeedSel.BackColor = System.Drawing.Color.Transparent
        Me.lbSetSpeedSel.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbSetSpeedSel.ForeColor = System.Drawing.Color.Black
        Me.lbSetSpeedSel.Location = New System.Drawing.Point(3, 159)
        Me.lbSetSpeedSel.Name = "lbSetSpeedSel"
        Me.lbSetSpeedSel.Size = New System.Drawing.Size(193, 25)
        Me.lbSetSpeedSel.TabIndex = 40
        Me.lbSetSpeedSel.Text = "Set Speed Selection"
        Me.lbSetSpeedSel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cbGovMode
        '
        Me.cbGovMode.BackColor = System.Drawing.Color.Gainsboro
        Me.cbGovMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGovMode.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbGovMode.ForeColor = System.Drawing.Color.Black
        Me.cbGovMode.FormattingEnabled = True
        Me.cbGovMode.Location = New System.Drawing.Point(202, 122)
        Me.cbGovMode.MaxDropDownItems = 6
        Me.cbGovMode.Name = "cbGovMode"
        Me.cbGovMode.Size = New System.Drawing.Size(210, 30)
        Me.cbGovMode.TabIndex = 5
        '
        'lblStepDownRateUnit
        '
        Me.lblStepDownRateUnit.AutoSize = True
        Me.lblStepDownRateUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblStepDownRateUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblStepDownRateUnit.ForeColor = System.Drawing.Color.Black
        Me.lblStepDownRateUnit.Location = New System.Drawing.Point(265, 254)
        Me.lblStepDownRateUnit.Name = "lblStepDownRateUnit"
        Me.lblStepDownRateUnit.Size = New System.Drawing.Size(70, 22)
        Me.lblStepDownRateUnit.TabIndex = 34
        Me.lblStepDownRateUnit.Text = "RPM/sec"
        '
        'lbl5VoltUnit
        '
        Me.lbl5VoltUnit.AutoSize = True
        Me.lbl5VoltUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbl5VoltUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbl5VoltUnit.ForeColor = System.Drawing.Color.Black
        Me.lbl5VoltUnit.Location = New System.Drawing.Point(266, 258)
        Me.lbl5VoltUnit.Name = "lbl5VoltUnit"
        Me.lbl5VoltUnit.Size = New System.Drawing.Size(39, 22)
        Me.lbl5VoltUnit.TabIndex = 34
        Me.lbl5VoltUnit.Text = "RPM"
        '
        'lblStepUpRateUnit
        '
        Me.lblStepUpRateUnit.AutoSize = True
        Me.lblStepUpRateUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblStepUpRateUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblStepUpRateUnit.ForeColor = System.Drawing.Color.Black
        Me.lblStepUpRateUnit.Location = New System.Drawing.Point(265, 227)
        Me.lblStepUpRateUnit.Name = "lblStepUpRateUnit"
        Me.lblStepUpRateUnit.Size = New System.Drawing.Size(70, 22)
        Me.lblStepUpRateUnit.TabIndex = 32
        Me.lblStepUpRateUnit.Text = "RPM/sec"
        '
        'lbl0VoltUnit
        '
        Me.lbl0VoltUnit.AutoSize = True
        Me.lbl0VoltUnit.BackColor = System.Drawing.Color.Transparent
        Me.lbl0VoltUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbl0VoltUnit.ForeColor = System.Drawing.Color.Black
        Me.lbl0VoltUnit.Location = New System.Drawing.Point(265, 226)
        Me.lbl0VoltUnit.Name = "lbl0VoltUnit"
        Me.lbl0VoltUnit.Size = New System.Drawing.Size(39, 22)
        Me.lbl0VoltUnit.TabIndex = 32
        Me.lbl0VoltUnit.Text = "RPM"
        '
        'lb5Volt
        '
        Me.lb5Volt.BackColor = System.Drawing.Color.Transparent
        Me.lb5Volt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lb5Volt.ForeColor = System.Drawing.Color.Black
        Me.lb5Volt.Location = New System.Drawing.Point(56, 257)
        Me.lb5Volt.Name = "lb5Volt"
        Me.lb5Volt.Size = New System.Drawing.Size(100, 20)
        Me.lb5Volt.TabIndex = 31
        Me.lb5Volt.Text = "5 Volt"
        Me.lb5Volt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lb0Volt
        '
        Me.lb0Volt.BackColor = System.Drawing.Color.Transparent
        Me.lb0Volt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lb0Volt.ForeColor = System.Drawing.Color.Black
        Me.lb0Volt.Location = New System.Drawing.Point(56, 222)
        Me.lb0Volt.Name = "lb0Volt"
        Me.lb0Volt.Size = New System.Drawing.Size(100, 20)
        Me.lb0Volt.TabIndex = 30
        Me.lb0Volt.Text = "0 Volt"
        Me.lb0Volt.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbGeneral
        '
        Me.lbGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbGeneral.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbGeneral.ForeColor = System.Drawing.Color.Black
        Me.lbGeneral.Location = New System.Drawing.Point(0, 0)
        Me.lbGeneral.Name = "lbGeneral"
        Me.lbGeneral.Size = New System.Drawing.Size(498, 50)
        Me.lbGeneral.TabIndex = 0
        Me.lbGeneral.Text = "General"
        Me.lbGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbActSpeed
        '
        Me.lbActSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lbActSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbActSpeed.ForeColor = System.Drawing.Color.Black
        Me.lbActSpeed.Location = New System.Drawing.Point(3, 60)
        Me.lbActSpeed.Name = "lbActSpeed"
        Me.lbActSpeed.Size = New System.Drawing.Size(150, 25)
        Me.lbActSpeed.TabIndex = 0
        Me.lbActSpeed.Text = "Actuator Speed"
        Me.lbActSpeed.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udActSpeed
        '
        Me.udActSpeed.BackColor = System.Drawing.Color.White
        Me.udActSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udActSpeed.ForeColor = System.Drawing.Color.Black
        Me.udActSpeed.Location = New System.Drawing.Point(202, 59)
        Me.udActSpeed.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udActSpeed.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udActSpeed.Name = "udActSpeed"
        Me.udActSpeed.Size = New System.Drawing.Size(64, 26)
        Me.udActSpeed.TabIndex = 2
        Me.udActSpeed.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'trActSpeed
        '
        Me.trActSpeed.AutoSize = False
        Me.trActSpeed.Location = New System.Drawing.Point(324, 60)
        Me.trActSpeed.Minimum = 1
        Me.trActSpeed.Name = "trActSpeed"
        Me.trActSpeed.Size = New System.Drawing.Size(161, 25)
        Me.trActSpeed.TabIndex = 3
        Me.trActSpeed.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trActSpeed.Value = 4
        '
        'lbParaEnable
        '
        Me.lbParaEnable.BackColor = System.Drawing.Color.Transparent
        Me.lbParaEnable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbParaEnable.ForeColor = System.Drawing.Color.Black
        Me.lbParaEnable.Location = New System.Drawing.Point(3, 127)
        Me.lbParaEnable.Name = "lbParaEnable"
        Me.lbParaEnable.Size = New System.Drawing.Size(150, 25)
        Me.lbParaEnable.TabIndex = 27
        Me.lbParaEnable.Text = "Governing Mode"
        Me.lbParaEnable.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lbActDir
        '
        Me.lbActDir.BackColor = System.Drawing.Color.Transparent
        Me.lbActDir.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbActDir.ForeColor = System.Drawing.Color.Black
        Me.lbActDir.Location = New System.Drawing.Point(3, 96)
        Me.lbActDir.Name = "lbActDir"
        Me.lbActDir.Size = New System.Drawing.Size(150, 25)
        Me.lbActDir.TabIndex = 22
        Me.lbActDir.Text = "Actuator Direction"
        Me.lbActDir.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cbActDir
        '
        Me.cbActDir.BackColor = System.Drawing.Color.Gainsboro
        Me.cbActDir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbActDir.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbActDir.ForeColor = System.Drawing.Color.Black
        Me.cbActDir.FormattingEnabled = True
        Me.cbActDir.Items.AddRange(New Object() {"Clockwise", "Anti clockwise"})
        Me.cbActDir.Location = New System.Drawing.Point(202, 91)
        Me.cbActDir.Name = "cbActDir"
        Me.cbActDir.Size = New System.Drawing.Size(210, 30)
        Me.cbActDir.TabIndex = 4
        '
        'lbToStop
        '
        Me.lbToStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbToStop.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbToStop.Location = New System.Drawing.Point(415, 88)
        Me.lbToStop.Name = "lbToStop"
        Me.lbToStop.Size = New System.Drawing.Size(80, 25)
        Me.lbToStop.TabIndex = 24
        Me.lbToStop.Text = "to Stop"
        Me.lbToStop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEcoVarSpeed
        '
        Me.lblEcoVarSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoVarSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoVarSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblEcoVarSpeed.Location = New System.Drawing.Point(3, 194)
        Me.lblEcoVarSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEcoVarSpeed.Name = "lblEcoVarSpeed"
        Me.lblEcoVarSpeed.Size = New System.Drawing.Size(213, 25)
        Me.lblEcoVarSpeed.TabIndex = 42
        Me.lblEcoVarSpeed.Text = "Fixed Speed Switch Enable"
        Me.lblEcoVarSpeed.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'trParaLow
        '
        Me.trParaLow.AutoSize = False
        Me.trParaLow.LargeChange = 10
        Me.trParaLow.Location = New System.Drawing.Point(333, 225)
        Me.trParaLow.Maximum = 3000
        Me.trParaLow.Minimum = 500
        Me.trParaLow.Name = "trParaLow"
        Me.trParaLow.Size = New System.Drawing.Size(152, 25)
        Me.trParaLow.TabIndex = 9
        Me.trParaLow.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trParaLow.Value = 1400
        '
        'trParaHigh
        '
        Me.trParaHigh.AutoSize = False
        Me.trParaHigh.LargeChange = 10
        Me.trParaHigh.Location = New System.Drawing.Point(333, 253)
        Me.trParaHigh.Maximum = 4000
        Me.trParaHigh.Minimum = 500
        Me.trParaHigh.Name = "trParaHigh"
        Me.trParaHigh.Size = New System.Drawing.Size(152, 25)
        Me.trParaHigh.TabIndex = 11
        Me.trParaHigh.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trParaHigh.Value = 1600
        '
        'trStepUpRate
        '
        Me.trStepUpRate.AutoSize = False
        Me.trStepUpRate.LargeChange = 10
        Me.trStepUpRate.Location = New System.Drawing.Point(333, 229)
        Me.trStepUpRate.Maximum = 50
        Me.trStepUpRate.Minimum = 1
        Me.trStepUpRate.Name = "trStepUpRate"
        Me.trStepUpRate.Size = New System.Drawing.Size(152, 25)
        Me.trStepUpRate.TabIndex = 9
        Me.trStepUpRate.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trStepUpRate.Value = 40
        '
        'trStepDownRate
        '
        Me.trStepDownRate.AutoSize = False
        Me.trStepDownRate.LargeChange = 10
        Me.trStepDownRate.Location = New System.Drawing.Point(333, 259)
        Me.trStepDownRate.Maximum = 50
        Me.trStepDownRate.Minimum = 1
        Me.trStepDownRate.Name = "trStepDownRate"
        Me.trStepDownRate.Size = New System.Drawing.Size(152, 25)
        Me.trStepDownRate.TabIndex = 11
        Me.trStepDownRate.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trStepDownRate.Value = 40
        '
        'lblStepUpRate
        '
        Me.lblStepUpRate.BackColor = System.Drawing.Color.Transparent
        Me.lblStepUpRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblStepUpRate.ForeColor = System.Drawing.Color.Black
        Me.lblStepUpRate.Location = New System.Drawing.Point(3, 229)
        Me.lblStepUpRate.Name = "lblStepUpRate"
        Me.lblStepUpRate.Size = New System.Drawing.Size(174, 20)
        Me.lblStepUpRate.TabIndex = 30
        Me.lblStepUpRate.Text = "RPM Stepup Rate"
        Me.lblStepUpRate.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblStepDownRate
        '
        Me.lblStepDownRate.BackColor = System.Drawing.Color.Transparent
        Me.lblStepDownRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblStepDownRate.ForeColor = System.Drawing.Color.Black
        Me.lblStepDownRate.Location = New System.Drawing.Point(3, 259)
        Me.lblStepDownRate.Name = "lblStepDownRate"
        Me.lblStepDownRate.Size = New System.Drawing.Size(174, 20)
        Me.lblStepDownRate.TabIndex = 31
        Me.lblStepDownRate.Text = "RPM Stepdown Rate"
        Me.lblStepDownRate.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udStepUpRate
        '
        Me.udStepUpRate.BackColor = System.Drawing.Color.White
        Me.udStepUpRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udStepUpRate.ForeColor = System.Drawing.Color.Black
        Me.udStepUpRate.Location = New System.Drawing.Point(202, 223)
        Me.udStepUpRate.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udStepUpRate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udStepUpRate.Name = "udStepUpRate"
        Me.udStepUpRate.Size = New System.Drawing.Size(62, 26)
        Me.udStepUpRate.TabIndex = 8
        Me.udStepUpRate.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'udStepDownRate
        '
        Me.udStepDownRate.BackColor = System.Drawing.Color.White
        Me.udStepDownRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udStepDownRate.ForeColor = System.Drawing.Color.Black
        Me.udStepDownRate.Location = New System.Drawing.Point(202, 254)
        Me.udStepDownRate.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.udStepDownRate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udStepDownRate.Name = "udStepDownRate"
        Me.udStepDownRate.Size = New System.Drawing.Size(62, 26)
        Me.udStepDownRate.TabIndex = 10
        Me.udStepDownRate.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'lbParallelingLimits
        '
        Me.lbParallelingLimits.BackColor = System.Drawing.Color.Transparent
        Me.lbParallelingLimits.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbParallelingLimits.ForeColor = System.Drawing.Color.Black
        Me.lbParallelingLimits.Location = New System.Drawing.Point(3, 194)
        Me.lbParallelingLimits.Name = "lbParallelingLimits"
        Me.lbParallelingLimits.Size = New System.Drawing.Size(220, 25)
        Me.lbParallelingLimits.TabIndex = 29
        Me.lbParallelingLimits.Text = "Paralleling Command Limits"
        Me.lbParallelingLimits.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'udParaHigh
        '
        Me.udParaHigh.BackColor = System.Drawing.Color.White
        Me.udParaHigh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udParaHigh.ForeColor = System.Drawing.Color.Black
        Me.udParaHigh.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udParaHigh.Location = New System.Drawing.Point(202, 253)
        Me.udParaHigh.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udParaHigh.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udParaHigh.Name = "udParaHigh"
        Me.udParaHigh.Size = New System.Drawing.Size(62, 26)
        Me.udParaHigh.TabIndex = 10
        Me.udParaHigh.Value = New Decimal(New Integer() {1600, 0, 0, 0})
        '
        'udParaLow
        '
        Me.udParaLow.BackColor = System.Drawing.Color.White
        Me.udParaLow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udParaLow.ForeColor = System.Drawing.Color.Black
        Me.udParaLow.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udParaLow.Location = New System.Drawing.Point(202, 222)
        Me.udParaLow.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udParaLow.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udParaLow.Name = "udParaLow"
        Me.udParaLow.Size = New System.Drawing.Size(62, 26)
        Me.udParaLow.TabIndex = 8
        Me.udParaLow.Value = New Decimal(New Integer() {1400, 0, 0, 0})
        '
        'tpGovGenPID
        '
        Me.tpGovGenPID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGovGenPID.Controls.Add(Me.pGenGains)
        Me.tpGovGenPID.Location = New System.Drawing.Point(4, 31)
        Me.tpGovGenPID.Name = "tpGovGenPID"
        Me.tpGovGenPID.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGovGenPID.Size = New System.Drawing.Size(832, 510)
        Me.tpGovGenPID.TabIndex = 1
        Me.tpGovGenPID.Text = "Generator PID"
        Me.tpGovGenPID.UseVisualStyleBackColor = True
        '
        'pGenGains
        '
        Me.pGenGains.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pGenGains.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pGenGains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pGenGains.Controls.Add(Me.pGenPIDEco)
        Me.pGenGains.Controls.Add(Me.PictureBox2)
        Me.pGenGains.Controls.Add(Me.Label1)
        Me.pGenGains.Controls.Add(Me.trGenSetSpeed)
        Me.pGenGains.Controls.Add(Me.udGenSetSpeed)
        Me.pGenGains.Controls.Add(Me.lbGenGains)
        Me.pGenGains.Controls.Add(Me.lbGenSetSpeed)
        Me.pGenGains.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pGenGains.ForeColor = System.Drawing.Color.Black
        Me.pGenGains.Location = New System.Drawing.Point(161, 94)
        Me.pGenGains.Name = "pGenGains"
        Me.pGenGains.Size = New System.Drawing.Size(508, 321)
        Me.pGenGains.TabIndex = 1
        '
        'pGenPIDEco
        '
        Me.pGenPIDEco.Controls.Add(Me.trGenUnloadFact)
        Me.pGenPIDEco.Controls.Add(Me.lbGenPIDKp)
        Me.pGenPIDEco.Controls.Add(Me.udGenUnloadFact)
        Me.pGenPIDEco.Controls.Add(Me.udGenPIDKp)
        Me.pGenPIDEco.Controls.Add(Me.lbGenUnloadFact)
        Me.pGenPIDEco.Controls.Add(Me.trGenPIDKp)
        Me.pGenPIDEco.Controls.Add(Me.trGenLoadFact)
        Me.pGenPIDEco.Controls.Add(Me.lbGenPIDKd)
        Me.pGenPIDEco.Controls.Add(Me.udGenLoadFact)
        Me.pGenPIDEco.Controls.Add(Me.udGenPIDKd)
        Me.pGenPIDEco.Controls.Add(Me.lbGenLoadFact)
        Me.pGenPIDEco.Controls.Add(Me.trGenPIDKd)
        Me.pGenPIDEco.Controls.Add(Me.trGenGSTrigger)
        Me.pGenPIDEco.Controls.Add(Me.lbGenPIDKi)
        Me.pGenPIDEco.Controls.Add(Me.udGenGSTrigger)
        Me.pGenPIDEco.Controls.Add(Me.udGenPIDKi)
        Me.pGenPIDEco.Controls.Add(Me.lbGenGSTrigger)
        Me.pGenPIDEco.Controls.Add(Me.trGenPIDKi)
        Me.pGenPIDEco.Controls.Add(Me.trGenDither)
        Me.pGenPIDEco.Controls.Add(Me.lbGenDither)
        Me.pGenPIDEco.Controls.Add(Me.udGenDither)
        Me.pGenPIDEco.Location = New System.Drawing.Point(0, 92)
        Me.pGenPIDEco.Name = "pGenPIDEco"
        Me.pGenPIDEco.Size = New System.Drawing.Size(506, 226)
        Me.pGenPIDEco.TabIndex = 49
        '
        'trGenUnloadFact
        '
        Me.trGenUnloadFact.AutoSize = False
        Me.trGenUnloadFact.Location = New System.Drawing.Point(293, 191)
        Me.trGenUnloadFact.Maximum = 1000
        Me.trGenUnloadFact.Name = "trGenUnloadFact"
        Me.trGenUnloadFact.Size = New System.Drawing.Size(210, 25)
        Me.trGenUnloadFact.TabIndex = 17
        Me.trGenUnloadFact.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbGenPIDKp
        '
        Me.lbGenPIDKp.BackColor = System.Drawing.Color.Transparent
        Me.lbGenPIDKp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenPIDKp.ForeColor = System.Drawing.Color.Black
        Me.lbGenPIDKp.Location = New System.Drawing.Point(3, 0)
        Me.lbGenPIDKp.Name = "lbGenPIDKp"
        Me.lbGenPIDKp.Size = New System.Drawing.Size(175, 25)
        Me.lbGenPIDKp.TabIndex = 49
        Me.lbGenPIDKp.Text = "Proportional Gain (Kp)"
        Me.lbGenPIDKp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udGenUnloadFact
        '
        Me.udGenUnloadFact.BackColor = System.Drawing.Color.White
        Me.udGenUnloadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenUnloadFact.ForeColor = System.Drawing.Color.Black
        Me.udGenUnloadFact.Location = New System.Drawing.Point(178, 194)
        Me.udGenUnloadFact.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udGenUnloadFact.Name = "udGenUnloadFact"
        Me.udGenUnloadFact.Size = New System.Drawing.Size(70, 26)
        Me.udGenUnloadFact.TabIndex = 16
        '
        'udGenPIDKp
        '
        Me.udGenPIDKp.BackColor = System.Drawing.Color.White
        Me.udGenPIDKp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenPIDKp.ForeColor = System.Drawing.Color.Black
        Me.udGenPIDKp.Location = New System.Drawing.Point(178, 4)
        Me.udGenPIDKp.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udGenPIDKp.Name = "udGenPIDKp"
        Me.udGenPIDKp.Size = New System.Drawing.Size(70, 26)
        Me.udGenPIDKp.TabIndex = 4
        '
        'lbGenUnloadFact
        '
        Me.lbGenUnloadFact.BackColor = System.Drawing.Color.Transparent
        Me.lbGenUnloadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenUnloadFact.ForeColor = System.Drawing.Color.Black
        Me.lbGenUnloadFact.Location = New System.Drawing.Point(3, 191)
        Me.lbGenUnloadFact.Name = "lbGenUnloadFact"
        Me.lbGenUnloadFact.Size = New System.Drawing.Size(175, 25)
        Me.lbGenUnloadFact.TabIndex = 61
        Me.lbGenUnloadFact.Text = "Unloading Factor"
        Me.lbGenUnloadFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trGenPIDKp
        '
        Me.trGenPIDKp.AutoSize = False
        Me.trGenPIDKp.Location = New System.Drawing.Point(293, 0)
        Me.trGenPIDKp.Maximum = 1000
        Me.trGenPIDKp.Name = "trGenPIDKp"
        Me.trGenPIDKp.Size = New System.Drawing.Size(210, 25)
        Me.trGenPIDKp.TabIndex = 5
        Me.trGenPIDKp.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trGenLoadFact
        '
        Me.trGenLoadFact.AutoSize = False
        Me.trGenLoadFact.Location = New System.Drawing.Point(293, 159)
        Me.trGenLoadFact.Maximum = 1000
        Me.trGenLoadFact.Name = "trGenLoadFact"
        Me.trGenLoadFact.Size = New System.Drawing.Size(210, 25)
        Me.trGenLoadFact.TabIndex = 15
        Me.trGenLoadFact.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbGenPIDKd
        '
        Me.lbGenPIDKd.BackColor = System.Drawing.Color.Transparent
        Me.lbGenPIDKd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenPIDKd.ForeColor = System.Drawing.Color.Black
        Me.lbGenPIDKd.Location = New System.Drawing.Point(3, 63)
        Me.lbGenPIDKd.Name = "lbGenPIDKd"
        Me.lbGenPIDKd.Size = New System.Drawing.Size(175, 25)
        Me.lbGenPIDKd.TabIndex = 51
        Me.lbGenPIDKd.Text = "Derivative Gain (Kd)"
        Me.lbGenPIDKd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udGenLoadFact
        '
        Me.udGenLoadFact.BackColor = System.Drawing.Color.White
        Me.udGenLoadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenLoadFact.ForeColor = System.Drawing.Color.Black
        Me.udGenLoadFact.Location = New System.Drawing.Point(178, 162)
        Me.udGenLoadFact.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udGenLoadFact.Name = "udGenLoadFact"
        Me.udGenLoadFact.Size = New System.Drawing.Size(70, 26)
        Me.udGenLoadFact.TabIndex = 14
        '
        'udGenPIDKd
        '
        Me.udGenPIDKd.BackColor = System.Drawing.Color.White
        Me.udGenPIDKd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenPIDKd.ForeColor = System.Drawing.Color.Black
        Me.udGenPIDKd.Location = New System.Drawing.Point(178, 67)
        Me.udGenPIDKd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udGenPIDKd.Name = "udGenPIDKd"
        Me.udGenPIDKd.Size = New System.Drawing.Size(70, 26)
        Me.udGenPIDKd.TabIndex = 8
        '
        'lbGenLoadFact
        '
        Me.lbGenLoadFact.BackColor = System.Drawing.Color.Transparent
        Me.lbGenLoadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenLoadFact.ForeColor = System.Drawing.Color.Black
        Me.lbGenLoadFact.Location = New System.Drawing.Point(3, 159)
        Me.lbGenLoadFact.Name = "lbGenLoadFact"
        Me.lbGenLoadFact.Size = New System.Drawing.Size(175, 25)
        Me.lbGenLoadFact.TabIndex = 59
        Me.lbGenLoadFact.Text = "Loading Factor"
        Me.lbGenLoadFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trGenPIDKd
        '
        Me.trGenPIDKd.AutoSize = False
        Me.trGenPIDKd.Location = New System.Drawing.Point(293, 63)
        Me.trGenPIDKd.Maximum = 1000
        Me.trGenPIDKd.Name = "trGenPIDKd"
        Me.trGenPIDKd.Size = New System.Drawing.Size(210, 25)
        Me.trGenPIDKd.TabIndex = 9
        Me.trGenPIDKd.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trGenGSTrigger
        '
        Me.trGenGSTrigger.AutoSize = False
        Me.trGenGSTrigger.Location = New System.Drawing.Point(293, 127)
        Me.trGenGSTrigger.Maximum = 1000
        Me.trGenGSTrigger.Name = "trGenGSTrigger"
        Me.trGenGSTrigger.Size = New System.Drawing.Size(210, 25)
        Me.trGenGSTrigger.TabIndex = 13
        Me.trGenGSTrigger.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbGenPIDKi
        '
        Me.lbGenPIDKi.BackColor = System.Drawing.Color.Transparent
        Me.lbGenPIDKi.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenPIDKi.ForeColor = System.Drawing.Color.Black
        Me.lbGenPIDKi.Location = New System.Drawing.Point(3, 33)
        Me.lbGenPIDKi.Name = "lbGenPIDKi"
        Me.lbGenPIDKi.Size = New System.Drawing.Size(175, 25)
        Me.lbGenPIDKi.TabIndex = 53
        Me.lbGenPIDKi.Text = "Integral Gain (Ki)"
        Me.lbGenPIDKi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udGenGSTrigger
        '
        Me.udGenGSTrigger.BackColor = System.Drawing.Color.White
        Me.udGenGSTrigger.DecimalPlaces = 2
        Me.udGenGSTrigger.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenGSTrigger.ForeColor = System.Drawing.Color.Black
        Me.udGenGSTrigger.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udGenGSTrigger.Location = New System.Drawing.Point(178, 130)
        Me.udGenGSTrigger.Name = "udGenGSTrigger"
        Me.udGenGSTrigger.Size = New System.Drawing.Size(70, 26)
        Me.udGenGSTrigger.TabIndex = 12
        '
        'udGenPIDKi
        '
        Me.udGenPIDKi.BackColor = System.Drawing.Color.White
        Me.udGenPIDKi.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenPIDKi.ForeColor = System.Drawing.Color.Black
        Me.udGenPIDKi.Location = New System.Drawing.Point(178, 36)
        Me.udGenPIDKi.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.udGenPIDKi.Name = "udGenPIDKi"
        Me.udGenPIDKi.Size = New System.Drawing.Size(70, 26)
        Me.udGenPIDKi.TabIndex = 6
        '
        'lbGenGSTrigger
        '
        Me.lbGenGSTrigger.BackColor = System.Drawing.Color.Transparent
        Me.lbGenGSTrigger.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenGSTrigger.ForeColor = System.Drawing.Color.Black
        Me.lbGenGSTrigger.Location = New System.Drawing.Point(3, 127)
        Me.lbGenGSTrigger.Name = "lbGenGSTrigger"
        Me.lbGenGSTrigger.Size = New System.Drawing.Size(175, 25)
        Me.lbGenGSTrigger.TabIndex = 57
        Me.lbGenGSTrigger.Text = "Gain Schedule Trigger"
        Me.lbGenGSTrigger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trGenPIDKi
        '
        Me.trGenPIDKi.AutoSize = False
        Me.trGenPIDKi.Location = New System.Drawing.Point(293, 33)
        Me.trGenPIDKi.Maximum = 2000
        Me.trGenPIDKi.Name = "trGenPIDKi"
        Me.trGenPIDKi.Size = New System.Drawing.Size(210, 25)
        Me.trGenPIDKi.TabIndex = 7
        Me.trGenPIDKi.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trGenDither
        '
        Me.trGenDither.AutoSize = False
        Me.trGenDither.Location = New System.Drawing.Point(293, 95)
        Me.trGenDither.Maximum = 1000
        Me.trGenDither.Name = "trGenDither"
        Me.trGenDither.Size = New System.Drawing.Size(210, 25)
        Me.trGenDither.TabIndex = 11
        Me.trGenDither.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbGenDither
        '
        Me.lbGenDither.BackColor = System.Drawing.Color.Transparent
        Me.lbGenDither.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenDither.ForeColor = System.Drawing.Color.Black
        Me.lbGenDither.Location = New System.Drawing.Point(3, 95)
        Me.lbGenDither.Name = "lbGenDither"
        Me.lbGenDither.Size = New System.Drawing.Size(175, 25)
        Me.lbGenDither.TabIndex = 55
        Me.lbGenDither.Text = "Friction Setoff (Dither)"
        Me.lbGenDither.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udGenDither
        '
        Me.udGenDither.BackColor = System.Drawing.Color.White
        Me.udGenDither.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenDither.ForeColor = System.Drawing.Color.Black
        Me.udGenDither.Location = New System.Drawing.Point(178, 98)
        Me.udGenDither.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udGenDither.Name = "udGenDither"
        Me.udGenDither.Size = New System.Drawing.Size(70, 26)
        Me.udGenDither.TabIndex = 10
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.eng_crank
        Me.PictureBox2.Location = New System.Drawing.Point(7, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 33
        Me.PictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(248, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 22)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "RPM"
        '
        'trGenSetSpeed
        '
        Me.trGenSetSpeed.AutoSize = False
        Me.trGenSetSpeed.LargeChange = 10
        Me.trGenSetSpeed.Location = New System.Drawing.Point(293, 59)
        Me.trGenSetSpeed.Maximum = 4000
        Me.trGenSetSpeed.Minimum = 500
        Me.trGenSetSpeed.Name = "trGenSetSpeed"
        Me.trGenSetSpeed.Size = New System.Drawing.Size(210, 25)
        Me.trGenSetSpeed.TabIndex = 3
        Me.trGenSetSpeed.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trGenSetSpeed.Value = 500
        '
        'udGenSetSpeed
        '
        Me.udGenSetSpeed.BackColor = System.Drawing.Color.White
        Me.udGenSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udGenSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.udGenSetSpeed.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udGenSetSpeed.Location = New System.Drawing.Point(178, 60)
        Me.udGenSetSpeed.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udGenSetSpeed.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udGenSetSpeed.Name = "udGenSetSpeed"
        Me.udGenSetSpeed.Size = New System.Drawing.Size(70, 26)
        Me.udGenSetSpeed.TabIndex = 2
        Me.udGenSetSpeed.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'lbGenGains
        '
        Me.lbGenGains.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbGenGains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGenGains.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbGenGains.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbGenGains.ForeColor = System.Drawing.Color.Black
        Me.lbGenGains.Location = New System.Drawing.Point(0, 0)
        Me.lbGenGains.Name = "lbGenGains"
        Me.lbGenGains.Size = New System.Drawing.Size(506, 50)
        Me.lbGenGains.TabIndex = 0
        Me.lbGenGains.Text = "Generator PID Parameters"
        Me.lbGenGains.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbGenSetSpeed
        '
        Me.lbGenSetSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lbGenSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbGenSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.lbGenSetSpeed.Location = New System.Drawing.Point(3, 60)
        Me.lbGenSetSpeed.Name = "lbGenSetSpeed"
        Me.lbGenSetSpeed.Size = New System.Drawing.Size(150, 25)
        Me.lbGenSetSpeed.TabIndex = 28
        Me.lbGenSetSpeed.Text = "Target Speed"
        Me.lbGenSetSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpGovEngPID
        '
        Me.tpGovEngPID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpGovEngPID.Controls.Add(Me.pEngGains)
        Me.tpGovEngPID.Controls.Add(Me.pEGR)
        Me.tpGovEngPID.Location = New System.Drawing.Point(4, 31)
        Me.tpGovEngPID.Name = "tpGovEngPID"
        Me.tpGovEngPID.Size = New System.Drawing.Size(832, 510)
        Me.tpGovEngPID.TabIndex = 2
        Me.tpGovEngPID.Text = "Engine PID"
        Me.tpGovEngPID.UseVisualStyleBackColor = True
        '
        'pEngGains
        '
        Me.pEngGains.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEngGains.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEngGains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEngGains.Controls.Add(Me.udEngSetSpeed)
        Me.pEngGains.Controls.Add(Me.udEngUnloadFact)
        Me.pEngGains.Controls.Add(Me.udEngPIDKp)
        Me.pEngGains.Controls.Add(Me.udEngLoadFact)
        Me.pEngGains.Controls.Add(Me.udEngPIDKd)
        Me.pEngGains.Controls.Add(Me.udEngGSTrigger)
        Me.pEngGains.Controls.Add(Me.udEngPIDKi)
        Me.pEngGains.Controls.Add(Me.udEngDither)
        Me.pEngGains.Controls.Add(Me.PictureBox1)
        Me.pEngGains.Controls.Add(Me.trEngSetSpeed)
        Me.pEngGains.Controls.Add(Me.lbEngGains)
        Me.pEngGains.Controls.Add(Me.lbEngSetSpeed)
        Me.pEngGains.Controls.Add(Me.trEngUnloadFact)
        Me.pEngGains.Controls.Add(Me.lbEngPIDKp)
        Me.pEngGains.Controls.Add(Me.lbEngUnloadFact)
        Me.pEngGains.Controls.Add(Me.trEngPIDKp)
        Me.pEngGains.Controls.Add(Me.trEngLoadFact)
        Me.pEngGains.Controls.Add(Me.lbEngPIDKd)
        Me.pEngGains.Controls.Add(Me.lbEngLoadFact)
        Me.pEngGains.Controls.Add(Me.trEngPIDKd)
        Me.pEngGains.Controls.Add(Me.trEngGSTrigger)
        Me.pEngGains.Controls.Add(Me.lbEngPIDKi)
        Me.pEngGains.Controls.Add(Me.lbEngGSTrigger)
        Me.pEngGains.Controls.Add(Me.trEngPIDKi)
        Me.pEngGains.Controls.Add(Me.trEngDither)
        Me.pEngGains.Controls.Add(Me.lbEngDither)
        Me.pEngGains.Controls.Add(Me.Label2)
        Me.pEngGains.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.pEngGains.ForeColor = System.Drawing.Color.Black
        Me.pEngGains.Location = New System.Drawing.Point(161, 94)
        Me.pEngGains.Name = "pEngGains"
        Me.pEngGains.Size = New System.Drawing.Size(508, 321)
        Me.pEngGains.TabIndex = 31
        '
        'udEngSetSpeed
        '
        Me.udEngSetSpeed.BackColor = System.Drawing.Color.White
        Me.udEngSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.udEngSetSpeed.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEngSetSpeed.Location = New System.Drawing.Point(174, 61)
        Me.udEngSetSpeed.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.udEngSetSpeed.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udEngSetSpeed.Name = "udEngSetSpeed"
        Me.udEngSetSpeed.Size = New System.Drawing.Size(70, 26)
        Me.udEngSetSpeed.TabIndex = 2
        Me.udEngSetSpeed.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'udEngUnloadFact
        '
        Me.udEngUnloadFact.BackColor = System.Drawing.Color.White
        Me.udEngUnloadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngUnloadFact.ForeColor = System.Drawing.Color.Black
        Me.udEngUnloadFact.Location = New System.Drawing.Point(174, 285)
        Me.udEngUnloadFact.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udEngUnloadFact.Name = "udEngUnloadFact"
        Me.udEngUnloadFact.Size = New System.Drawing.Size(70, 26)
        Me.udEngUnloadFact.TabIndex = 16
        '
        'udEngPIDKp
        '
        Me.udEngPIDKp.BackColor = System.Drawing.Color.White
        Me.udEngPIDKp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngPIDKp.ForeColor = System.Drawing.Color.Black
        Me.udEngPIDKp.Location = New System.Drawing.Point(174, 93)
        Me.udEngPIDKp.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udEngPIDKp.Name = "udEngPIDKp"
        Me.udEngPIDKp.Size = New System.Drawing.Size(70, 26)
        Me.udEngPIDKp.TabIndex = 4
        '
        'udEngLoadFact
        '
        Me.udEngLoadFact.BackColor = System.Drawing.Color.White
        Me.udEngLoadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngLoadFact.ForeColor = System.Drawing.Color.Black
        Me.udEngLoadFact.Location = New System.Drawing.Point(174, 253)
        Me.udEngLoadFact.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udEngLoadFact.Name = "udEngLoadFact"
        Me.udEngLoadFact.Size = New System.Drawing.Size(70, 26)
        Me.udEngLoadFact.TabIndex = 14
        '
        'udEngPIDKd
        '
        Me.udEngPIDKd.BackColor = System.Drawing.Color.White
        Me.udEngPIDKd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngPIDKd.ForeColor = System.Drawing.Color.Black
        Me.udEngPIDKd.Location = New System.Drawing.Point(174, 157)
        Me.udEngPIDKd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udEngPIDKd.Name = "udEngPIDKd"
        Me.udEngPIDKd.Size = New System.Drawing.Size(70, 26)
        Me.udEngPIDKd.TabIndex = 8
        '
        'udEngGSTrigger
        '
        Me.udEngGSTrigger.BackColor = System.Drawing.Color.White
        Me.udEngGSTrigger.DecimalPlaces = 2
        Me.udEngGSTrigger.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngGSTrigger.ForeColor = System.Drawing.Color.Black
        Me.udEngGSTrigger.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udEngGSTrigger.Location = New System.Drawing.Point(174, 221)
        Me.udEngGSTrigger.Name = "udEngGSTrigger"
        Me.udEngGSTrigger.Size = New System.Drawing.Size(70, 26)
        Me.udEngGSTrigger.TabIndex = 12
        '
        'udEngPIDKi
        '
        Me.udEngPIDKi.BackColor = System.Drawing.Color.White
        Me.udEngPIDKi.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngPIDKi.ForeColor = System.Drawing.Color.Black
        Me.udEngPIDKi.Location = New System.Drawing.Point(174, 124)
        Me.udEngPIDKi.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.udEngPIDKi.Name = "udEngPIDKi"
        Me.udEngPIDKi.Size = New System.Drawing.Size(70, 26)
        Me.udEngPIDKi.TabIndex = 6
        '
        'udEngDither
        '
        Me.udEngDither.BackColor = System.Drawing.Color.White
        Me.udEngDither.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEngDither.ForeColor = System.Drawing.Color.Black
        Me.udEngDither.Location = New System.Drawing.Point(174, 189)
        Me.udEngDither.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.udEngDither.Name = "udEngDither"
        Me.udEngDither.Size = New System.Drawing.Size(70, 26)
        Me.udEngDither.TabIndex = 10
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.eng_crank
        Me.PictureBox1.Location = New System.Drawing.Point(7, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(71, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'trEngSetSpeed
        '
        Me.trEngSetSpeed.AutoSize = False
        Me.trEngSetSpeed.LargeChange = 10
        Me.trEngSetSpeed.Location = New System.Drawing.Point(293, 60)
        Me.trEngSetSpeed.Maximum = 4000
        Me.trEngSetSpeed.Minimum = 500
        Me.trEngSetSpeed.Name = "trEngSetSpeed"
        Me.trEngSetSpeed.Size = New System.Drawing.Size(210, 25)
        Me.trEngSetSpeed.TabIndex = 3
        Me.trEngSetSpeed.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEngSetSpeed.Value = 500
        '
        'lbEngGains
        '
        Me.lbEngGains.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEngGains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEngGains.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbEngGains.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.lbEngGains.ForeColor = System.Drawing.Color.Black
        Me.lbEngGains.Location = New System.Drawing.Point(0, 0)
        Me.lbEngGains.Name = "lbEngGains"
        Me.lbEngGains.Size = New System.Drawing.Size(506, 50)
        Me.lbEngGains.TabIndex = 0
        Me.lbEngGains.Text = "Engine PID Parameters"
        Me.lbEngGains.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbEngSetSpeed
        '
        Me.lbEngSetSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lbEngSetSpeed.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngSetSpeed.ForeColor = System.Drawing.Color.Black
        Me.lbEngSetSpeed.Location = New System.Drawing.Point(3, 60)
        Me.lbEngSetSpeed.Name = "lbEngSetSpeed"
        Me.lbEngSetSpeed.Size = New System.Drawing.Size(175, 25)
        Me.lbEngSetSpeed.TabIndex = 28
        Me.lbEngSetSpeed.Text = "Target Speed"
        Me.lbEngSetSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trEngUnloadFact
        '
        Me.trEngUnloadFact.AutoSize = False
        Me.trEngUnloadFact.Location = New System.Drawing.Point(293, 284)
        Me.trEngUnloadFact.Maximum = 1000
        Me.trEngUnloadFact.Name = "trEngUnloadFact"
        Me.trEngUnloadFact.Size = New System.Drawing.Size(210, 25)
        Me.trEngUnloadFact.TabIndex = 17
        Me.trEngUnloadFact.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbEngPIDKp
        '
        Me.lbEngPIDKp.BackColor = System.Drawing.Color.Transparent
        Me.lbEngPIDKp.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngPIDKp.ForeColor = System.Drawing.Color.Black
        Me.lbEngPIDKp.Location = New System.Drawing.Point(3, 92)
        Me.lbEngPIDKp.Name = "lbEngPIDKp"
        Me.lbEngPIDKp.Size = New System.Drawing.Size(175, 25)
        Me.lbEngPIDKp.TabIndex = 0
        Me.lbEngPIDKp.Text = "Proportional Gain (Kp)"
        Me.lbEngPIDKp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEngUnloadFact
        '
        Me.lbEngUnloadFact.BackColor = System.Drawing.Color.Transparent
        Me.lbEngUnloadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngUnloadFact.ForeColor = System.Drawing.Color.Black
        Me.lbEngUnloadFact.Location = New System.Drawing.Point(3, 284)
        Me.lbEngUnloadFact.Name = "lbEngUnloadFact"
        Me.lbEngUnloadFact.Size = New System.Drawing.Size(175, 25)
        Me.lbEngUnloadFact.TabIndex = 18
        Me.lbEngUnloadFact.Text = "Unloading Factor"
        Me.lbEngUnloadFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trEngPIDKp
        '
        Me.trEngPIDKp.AutoSize = False
        Me.trEngPIDKp.Location = New System.Drawing.Point(293, 92)
        Me.trEngPIDKp.Maximum = 1000
        Me.trEngPIDKp.Name = "trEngPIDKp"
        Me.trEngPIDKp.Size = New System.Drawing.Size(210, 25)
        Me.trEngPIDKp.TabIndex = 5
        Me.trEngPIDKp.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trEngLoadFact
        '
        Me.trEngLoadFact.AutoSize = False
        Me.trEngLoadFact.Location = New System.Drawing.Point(293, 252)
        Me.trEngLoadFact.Maximum = 1000
        Me.trEngLoadFact.Name = "trEngLoadFact"
        Me.trEngLoadFact.Size = New System.Drawing.Size(210, 25)
        Me.trEngLoadFact.TabIndex = 15
        Me.trEngLoadFact.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbEngPIDKd
        '
        Me.lbEngPIDKd.BackColor = System.Drawing.Color.Transparent
        Me.lbEngPIDKd.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngPIDKd.ForeColor = System.Drawing.Color.Black
        Me.lbEngPIDKd.Location = New System.Drawing.Point(3, 156)
        Me.lbEngPIDKd.Name = "lbEngPIDKd"
        Me.lbEngPIDKd.Size = New System.Drawing.Size(175, 25)
        Me.lbEngPIDKd.TabIndex = 3
        Me.lbEngPIDKd.Text = "Derivative Gain (Kd)"
        Me.lbEngPIDKd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEngLoadFact
        '
        Me.lbEngLoadFact.BackColor = System.Drawing.Color.Transparent
        Me.lbEngLoadFact.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngLoadFact.ForeColor = System.Drawing.Color.Black
        Me.lbEngLoadFact.Location = New System.Drawing.Point(3, 252)
        Me.lbEngLoadFact.Name = "lbEngLoadFact"
        Me.lbEngLoadFact.Size = New System.Drawing.Size(175, 25)
        Me.lbEngLoadFact.TabIndex = 15
        Me.lbEngLoadFact.Text = "Loading Factor"
        Me.lbEngLoadFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trEngPIDKd
        '
        Me.trEngPIDKd.AutoSize = False
        Me.trEngPIDKd.Location = New System.Drawing.Point(293, 156)
        Me.trEngPIDKd.Maximum = 1000
        Me.trEngPIDKd.Name = "trEngPIDKd"
        Me.trEngPIDKd.Size = New System.Drawing.Size(210, 25)
        Me.trEngPIDKd.TabIndex = 9
        Me.trEngPIDKd.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trEngGSTrigger
        '
        Me.trEngGSTrigger.AutoSize = False
        Me.trEngGSTrigger.Location = New System.Drawing.Point(293, 220)
        Me.trEngGSTrigger.Maximum = 1000
        Me.trEngGSTrigger.Name = "trEngGSTrigger"
        Me.trEngGSTrigger.Size = New System.Drawing.Size(210, 25)
        Me.trEngGSTrigger.TabIndex = 13
        Me.trEngGSTrigger.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbEngPIDKi
        '
        Me.lbEngPIDKi.BackColor = System.Drawing.Color.Transparent
        Me.lbEngPIDKi.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngPIDKi.ForeColor = System.Drawing.Color.Black
        Me.lbEngPIDKi.Location = New System.Drawing.Point(1, 123)
        Me.lbEngPIDKi.Name = "lbEngPIDKi"
        Me.lbEngPIDKi.Size = New System.Drawing.Size(175, 25)
        Me.lbEngPIDKi.TabIndex = 6
        Me.lbEngPIDKi.Text = "Integral Gain (Ki)"
        Me.lbEngPIDKi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEngGSTrigger
        '
        Me.lbEngGSTrigger.BackColor = System.Drawing.Color.Transparent
        Me.lbEngGSTrigger.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngGSTrigger.ForeColor = System.Drawing.Color.Black
        Me.lbEngGSTrigger.Location = New System.Drawing.Point(3, 220)
        Me.lbEngGSTrigger.Name = "lbEngGSTrigger"
        Me.lbEngGSTrigger.Size = New System.Drawing.Size(175, 25)
        Me.lbEngGSTrigger.TabIndex = 12
        Me.lbEngGSTrigger.Text = "Gain Schedule Trigger"
        Me.lbEngGSTrigger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trEngPIDKi
        '
        Me.trEngPIDKi.AutoSize = False
        Me.trEngPIDKi.Location = New System.Drawing.Point(293, 123)
        Me.trEngPIDKi.Maximum = 2000
        Me.trEngPIDKi.Name = "trEngPIDKi"
        Me.trEngPIDKi.Size = New System.Drawing.Size(210, 25)
        Me.trEngPIDKi.TabIndex = 7
        Me.trEngPIDKi.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'trEngDither
        '
        Me.trEngDither.AutoSize = False
        Me.trEngDither.Location = New System.Drawing.Point(293, 188)
        Me.trEngDither.Maximum = 1000
        Me.trEngDither.Name = "trEngDither"
        Me.trEngDither.Size = New System.Drawing.Size(210, 25)
        Me.trEngDither.TabIndex = 11
        Me.trEngDither.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lbEngDither
        '
        Me.lbEngDither.BackColor = System.Drawing.Color.Transparent
        Me.lbEngDither.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEngDither.ForeColor = System.Drawing.Color.Black
        Me.lbEngDither.Location = New System.Drawing.Point(3, 188)
        Me.lbEngDither.Name = "lbEngDither"
        Me.lbEngDither.Size = New System.Drawing.Size(175, 25)
        Me.lbEngDither.TabIndex = 9
        Me.lbEngDither.Text = "Friction Setoff (Dither)"
        Me.lbEngDither.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(250, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 22)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "RPM"
        '
        'pEGR
        '
        Me.pEGR.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEGR.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEGR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pEGR.Controls.Add(Me.lbEGR)
        Me.pEGR.Controls.Add(Me.udEGRTempCutOff)
        Me.pEGR.Controls.Add(Me.udEGRLoadCutOffHigh)
        Me.pEGR.Controls.Add(Me.udEGRLoadCutOffLow)
        Me.pEGR.Controls.Add(Me.udEGRTrasnientOffTime)
        Me.pEGR.Controls.Add(Me.lbEGRTempCutOff)
        Me.pEGR.Controls.Add(Me.Label6)
        Me.pEGR.Controls.Add(Me.udEGRTransientRate)
        Me.pEGR.Controls.Add(Me.lbEGRLoadCutOffLow)
        Me.pEGR.Controls.Add(Me.lbEGRInitialOffTime)
        Me.pEGR.Controls.Add(Me.udEGRInitialOffTime)
        Me.pEGR.Controls.Add(Me.lbEGRLoadCutOffHigh)
        Me.pEGR.Controls.Add(Me.lbEGRTrasnientOffTime)
        Me.pEGR.Controls.Add(Me.lbEGRTransientRate)
        Me.pEGR.ForeColor = System.Drawing.Color.Black
        Me.pEGR.Location = New System.Drawing.Point(3, 224)
        Me.pEGR.Name = "pEGR"
        Me.pEGR.Size = New System.Drawing.Size(500, 277)
        Me.pEGR.TabIndex = 32
        Me.pEGR.Visible = False
        '
        'lbEGR
        '
        Me.lbEGR.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lbEGR.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbEGR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbEGR.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lbEGR.ForeColor = System.Drawing.Color.Black
        Me.lbEGR.Location = New System.Drawing.Point(0, 0)
        Me.lbEGR.Name = "lbEGR"
        Me.lbEGR.Size = New System.Drawing.Size(498, 50)
        Me.lbEGR.TabIndex = 0
        Me.lbEGR.Text = "EGR"
        Me.lbEGR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udEGRTempCutOff
        '
        Me.udEGRTempCutOff.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRTempCutOff.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRTempCutOff.Location = New System.Drawing.Point(159, 227)
        Me.udEGRTempCutOff.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udEGRTempCutOff.Name = "udEGRTempCutOff"
        Me.udEGRTempCutOff.Size = New System.Drawing.Size(55, 26)
        Me.udEGRTempCutOff.TabIndex = 37
        Me.udEGRTempCutOff.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'udEGRLoadCutOffHigh
        '
        Me.udEGRLoadCutOffHigh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRLoadCutOffHigh.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRLoadCutOffHigh.Location = New System.Drawing.Point(159, 189)
        Me.udEGRLoadCutOffHigh.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udEGRLoadCutOffHigh.Name = "udEGRLoadCutOffHigh"
        Me.udEGRLoadCutOffHigh.Size = New System.Drawing.Size(55, 26)
        Me.udEGRLoadCutOffHigh.TabIndex = 36
        Me.udEGRLoadCutOffHigh.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'udEGRLoadCutOffLow
        '
        Me.udEGRLoadCutOffLow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRLoadCutOffLow.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRLoadCutOffLow.Location = New System.Drawing.Point(159, 157)
        Me.udEGRLoadCutOffLow.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.udEGRLoadCutOffLow.Name = "udEGRLoadCutOffLow"
        Me.udEGRLoadCutOffLow.Size = New System.Drawing.Size(55, 26)
        Me.udEGRLoadCutOffLow.TabIndex = 35
        Me.udEGRLoadCutOffLow.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'udEGRTrasnientOffTime
        '
        Me.udEGRTrasnientOffTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRTrasnientOffTime.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRTrasnientOffTime.Location = New System.Drawing.Point(159, 128)
        Me.udEGRTrasnientOffTime.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udEGRTrasnientOffTime.Name = "udEGRTrasnientOffTime"
        Me.udEGRTrasnientOffTime.Size = New System.Drawing.Size(55, 26)
        Me.udEGRTrasnientOffTime.TabIndex = 34
        Me.udEGRTrasnientOffTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lbEGRTempCutOff
        '
        Me.lbEGRTempCutOff.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRTempCutOff.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRTempCutOff.Location = New System.Drawing.Point(3, 226)
        Me.lbEGRTempCutOff.Name = "lbEGRTempCutOff"
        Me.lbEGRTempCutOff.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRTempCutOff.TabIndex = 33
        Me.lbEGRTempCutOff.Text = "Temp Cut Off"
        Me.lbEGRTempCutOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(227, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 22)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "RPM / Sec"
        '
        'udEGRTransientRate
        '
        Me.udEGRTransientRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRTransientRate.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRTransientRate.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEGRTransientRate.Location = New System.Drawing.Point(159, 96)
        Me.udEGRTransientRate.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.udEGRTransientRate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udEGRTransientRate.Name = "udEGRTransientRate"
        Me.udEGRTransientRate.Size = New System.Drawing.Size(62, 26)
        Me.udEGRTransientRate.TabIndex = 32
        Me.udEGRTransientRate.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lbEGRLoadCutOffLow
        '
        Me.lbEGRLoadCutOffLow.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRLoadCutOffLow.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRLoadCutOffLow.Location = New System.Drawing.Point(3, 156)
        Me.lbEGRLoadCutOffLow.Name = "lbEGRLoadCutOffLow"
        Me.lbEGRLoadCutOffLow.Size = New System.Drawing.Size(220, 25)
        Me.lbEGRLoadCutOffLow.TabIndex = 29
        Me.lbEGRLoadCutOffLow.Text = "Load Cut Off Low"
        Me.lbEGRLoadCutOffLow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRInitialOffTime
        '
        Me.lbEGRInitialOffTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRInitialOffTime.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRInitialOffTime.Location = New System.Drawing.Point(3, 60)
        Me.lbEGRInitialOffTime.Name = "lbEGRInitialOffTime"
        Me.lbEGRInitialOffTime.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRInitialOffTime.TabIndex = 0
        Me.lbEGRInitialOffTime.Text = "Initial Off Time"
        Me.lbEGRInitialOffTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'udEGRInitialOffTime
        '
        Me.udEGRInitialOffTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEGRInitialOffTime.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.udEGRInitialOffTime.Location = New System.Drawing.Point(159, 60)
        Me.udEGRInitialOffTime.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.udEGRInitialOffTime.Name = "udEGRInitialOffTime"
        Me.udEGRInitialOffTime.Size = New System.Drawing.Size(55, 26)
        Me.udEGRInitialOffTime.TabIndex = 21
        Me.udEGRInitialOffTime.Value = New Decimal(New Integer() {180, 0, 0, 0})
        '
        'lbEGRLoadCutOffHigh
        '
        Me.lbEGRLoadCutOffHigh.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRLoadCutOffHigh.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRLoadCutOffHigh.Location = New System.Drawing.Point(3, 190)
        Me.lbEGRLoadCutOffHigh.Name = "lbEGRLoadCutOffHigh"
        Me.lbEGRLoadCutOffHigh.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRLoadCutOffHigh.TabIndex = 21
        Me.lbEGRLoadCutOffHigh.Text = "Load Cut Off High"
        Me.lbEGRLoadCutOffHigh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRTrasnientOffTime
        '
        Me.lbEGRTrasnientOffTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRTrasnientOffTime.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRTrasnientOffTime.Location = New System.Drawing.Point(3, 124)
        Me.lbEGRTrasnientOffTime.Name = "lbEGRTrasnientOffTime"
        Me.lbEGRTrasnientOffTime.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRTrasnientOffTime.TabIndex = 27
        Me.lbEGRTrasnientOffTime.Text = "Transient Off Time"
        Me.lbEGRTrasnientOffTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEGRTransientRate
        '
        Me.lbEGRTransientRate.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lbEGRTransientRate.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbEGRTransientRate.Location = New System.Drawing.Point(3, 92)
        Me.lbEGRTransientRate.Name = "lbEGRTransientRate"
        Me.lbEGRTransientRate.Size = New System.Drawing.Size(150, 25)
        Me.lbEGRTransientRate.TabIndex = 22
        Me.lbEGRTransientRate.Text = "Transient Rate"
        Me.lbEGRTransientRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpEco
        '
        Me.tpEco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpEco.Controls.Add(Me.pEconoscope)
        Me.tpEco.Location = New System.Drawing.Point(4, 31)
        Me.tpEco.Name = "tpEco"
        Me.tpEco.Size = New System.Drawing.Size(832, 510)
        Me.tpEco.TabIndex = 3
        Me.tpEco.Text = "Econoseek"
        Me.tpEco.UseVisualStyleBackColor = True
        '
        'pEconoscope
        '
        Me.pEconoscope.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pEconoscope.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.pEconoscope.Controls.Add(Me.gbRL)
        Me.pEconoscope.Controls.Add(Me.Label21)
        Me.pEconoscope.Controls.Add(Me.Label19)
        Me.pEconoscope.Controls.Add(Me.Label13)
        Me.pEconoscope.Controls.Add(Me.Label18)
        Me.pEconoscope.Controls.Add(Me.Label11)
        Me.pEconoscope.Controls.Add(Me.Label3)
        Me.pEconoscope.Controls.Add(Me.lblEcoIdleUnit)
        Me.pEconoscope.Controls.Add(Me.Label17)
        Me.pEconoscope.Controls.Add(Me.trEcoLowSatuVolt)
        Me.pEconoscope.Controls.Add(Me.trEcoRecovTime)
        Me.pEconoscope.Controls.Add(Me.trEcoLowVoltRec)
        Me.pEconoscope.Controls.Add(Me.trEcoLowLoadExit)
        Me.pEconoscope.Controls.Add(Me.trEcoRPMRecovery)
        Me.pEconoscope.Controls.Add(Me.trEcoIdle)
        Me.pEconoscope.Controls.Add(Me.trEcoLowLoadEntry)
        Me.pEconoscope.Controls.Add(Me.udEcoLowSatuVolt)
        Me.pEconoscope.Controls.Add(Me.udEcoRecovTime)
        Me.pEconoscope.Controls.Add(Me.udEcoLowVoltRec)
        Me.pEconoscope.Controls.Add(Me.udEcoLowLoadExit)
        Me.pEconoscope.Controls.Add(Me.udEcoRPMRecovery)
        Me.pEconoscope.Controls.Add(Me.cbEcoIdle)
        Me.pEconoscope.Controls.Add(Me.udEcoLowLoadEntry)
        Me.pEconoscope.Controls.Add(Me.lblEcoLowSatuVolt)
        Me.pEconoscope.Controls.Add(Me.lblEcoRecovTime)
        Me.pEconoscope.Controls.Add(Me.lblEcoLowLoadExit)
        Me.pEconoscope.Controls.Add(Me.lblEcoIdle)
        Me.pEconoscope.Controls.Add(Me.lblEcoLowVoltRec)
        Me.pEconoscope.Controls.Add(Me.lblEcoLowLoadEntry)
        Me.pEconoscope.Controls.Add(Me.lblEcoRPMRecovery)
        Me.pEconoscope.Controls.Add(Me.Label5)
        Me.pEconoscope.Location = New System.Drawing.Point(8, 18)
        Me.pEconoscope.Name = "pEconoscope"
        Me.pEconoscope.Size = New System.Drawing.Size(816, 484)
        Me.pEconoscope.TabIndex = 0
        '
        'gbRL
        '
        Me.gbRL.Controls.Add(Me.tlRpmLoad)
        Me.gbRL.Location = New System.Drawing.Point(5, 317)
        Me.gbRL.Name = "gbRL"
        Me.gbRL.Size = New System.Drawing.Size(805, 151)
        Me.gbRL.TabIndex = 36
        Me.gbRL.TabStop = False
        Me.gbRL.Text = "RPM - LOAD Table"
        '
        'tlRpmLoad
        '
        Me.tlRpmLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.tlRpmLoad.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.tlRpmLoad.ColumnCount = 12
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady10, 10, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady9, 9, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady8, 8, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady7, 7, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady6, 6, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady5, 5, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady4, 4, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady3, 3, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady2, 2, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady1, 1, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx10, 10, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx9, 9, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx8, 8, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx7, 7, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx6, 6, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx5, 5, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx4, 4, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx3, 3, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx2, 2, 1)
        Me.tlRpmLoad.Controls.Add(Me.Label37, 1, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label38, 2, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label39, 3, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label40, 4, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label41, 5, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label42, 6, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label43, 7, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label44, 8, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label45, 9, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label46, 10, 0)
        Me.tlRpmLoad.Controls.Add(Me.Label47, 0, 1)
        Me.tlRpmLoad.Controls.Add(Me.Label48, 0, 2)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx1, 1, 1)
        Me.tlRpmLoad.Controls.Add(Me.Label4, 11, 0)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoadx11, 11, 1)
        Me.tlRpmLoad.Controls.Add(Me.tbRpmLoady11, 11, 2)
        Me.tlRpmLoad.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.tlRpmLoad.ForeColor = System.Drawing.Color.Black
        Me.tlRpmLoad.Location = New System.Drawing.Point(0, 25)
        Me.tlRpmLoad.Name = "tlRpmLoad"
        Me.tlRpmLoad.RowCount = 3
        Me.tlRpmLoad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlRpmLoad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlRpmLoad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlRpmLoad.Size = New System.Drawing.Size(805, 119)
        Me.tlRpmLoad.TabIndex = 22
        '
        'tbRpmLoady10
        '
        Me.tbRpmLoady10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady10.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady10.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady10.Location = New System.Drawing.Point(665, 86)
        Me.tbRpmLoady10.MaxLength = 3
        Me.tbRpmLoady10.Name = "tbRpmLoady10"
        Me.tbRpmLoady10.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady10.TabIndex = 36
        Me.tbRpmLoady10.Text = "90"
        Me.tbRpmLoady10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady9
        '
        Me.tbRpmLoady9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady9.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady9.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady9.Location = New System.Drawing.Point(599, 86)
        Me.tbRpmLoady9.MaxLength = 3
        Me.tbRpmLoady9.Name = "tbRpmLoady9"
        Me.tbRpmLoady9.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady9.TabIndex = 35
        Me.tbRpmLoady9.Text = "80"
        Me.tbRpmLoady9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady8
        '
        Me.tbRpmLoady8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady8.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady8.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady8.Location = New System.Drawing.Point(533, 86)
        Me.tbRpmLoady8.MaxLength = 3
        Me.tbRpmLoady8.Name = "tbRpmLoady8"
        Me.tbRpmLoady8.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady8.TabIndex = 34
        Me.tbRpmLoady8.Text = "70"
        Me.tbRpmLoady8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady7
        '
        Me.tbRpmLoady7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady7.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady7.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady7.Location = New System.Drawing.Point(467, 86)
        Me.tbRpmLoady7.MaxLength = 3
        Me.tbRpmLoady7.Name = "tbRpmLoady7"
        Me.tbRpmLoady7.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady7.TabIndex = 33
        Me.tbRpmLoady7.Text = "60"
        Me.tbRpmLoady7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady6
        '
        Me.tbRpmLoady6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady6.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady6.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady6.Location = New System.Drawing.Point(401, 86)
        Me.tbRpmLoady6.MaxLength = 3
        Me.tbRpmLoady6.Name = "tbRpmLoady6"
        Me.tbRpmLoady6.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady6.TabIndex = 32
        Me.tbRpmLoady6.Text = "50"
        Me.tbRpmLoady6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady5
        '
        Me.tbRpmLoady5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady5.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady5.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady5.Location = New System.Drawing.Point(335, 86)
        Me.tbRpmLoady5.MaxLength = 3
        Me.tbRpmLoady5.Name = "tbRpmLoady5"
        Me.tbRpmLoady5.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady5.TabIndex = 31
        Me.tbRpmLoady5.Text = "40"
        Me.tbRpmLoady5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady4
        '
        Me.tbRpmLoady4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady4.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady4.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady4.Location = New System.Drawing.Point(269, 86)
        Me.tbRpmLoady4.MaxLength = 3
        Me.tbRpmLoady4.Name = "tbRpmLoady4"
        Me.tbRpmLoady4.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady4.TabIndex = 30
        Me.tbRpmLoady4.Text = "30"
        Me.tbRpmLoady4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady3
        '
        Me.tbRpmLoady3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady3.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady3.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady3.Location = New System.Drawing.Point(203, 86)
        Me.tbRpmLoady3.MaxLength = 3
        Me.tbRpmLoady3.Name = "tbRpmLoady3"
        Me.tbRpmLoady3.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady3.TabIndex = 29
        Me.tbRpmLoady3.Text = "20"
        Me.tbRpmLoady3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady2
        '
        Me.tbRpmLoady2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady2.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady2.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady2.Location = New System.Drawing.Point(137, 86)
        Me.tbRpmLoady2.MaxLength = 3
        Me.tbRpmLoady2.Name = "tbRpmLoady2"
        Me.tbRpmLoady2.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady2.TabIndex = 28
        Me.tbRpmLoady2.Text = "10"
        Me.tbRpmLoady2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady1
        '
        Me.tbRpmLoady1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady1.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady1.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady1.Location = New System.Drawing.Point(71, 86)
        Me.tbRpmLoady1.MaxLength = 3
        Me.tbRpmLoady1.Name = "tbRpmLoady1"
        Me.tbRpmLoady1.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady1.TabIndex = 27
        Me.tbRpmLoady1.Text = "0"
        Me.tbRpmLoady1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx10
        '
        Me.tbRpmLoadx10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx10.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx10.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx10.Location = New System.Drawing.Point(662, 47)
        Me.tbRpmLoadx10.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx10.MaxLength = 4
        Me.tbRpmLoadx10.Name = "tbRpmLoadx10"
        Me.tbRpmLoadx10.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx10.TabIndex = 25
        Me.tbRpmLoadx10.Text = "1450"
        Me.tbRpmLoadx10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx9
        '
        Me.tbRpmLoadx9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx9.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx9.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx9.Location = New System.Drawing.Point(596, 47)
        Me.tbRpmLoadx9.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx9.MaxLength = 4
        Me.tbRpmLoadx9.Name = "tbRpmLoadx9"
        Me.tbRpmLoadx9.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx9.TabIndex = 24
        Me.tbRpmLoadx9.Text = "1450"
        Me.tbRpmLoadx9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx8
        '
        Me.tbRpmLoadx8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx8.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx8.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx8.Location = New System.Drawing.Point(530, 47)
        Me.tbRpmLoadx8.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx8.MaxLength = 4
        Me.tbRpmLoadx8.Name = "tbRpmLoadx8"
        Me.tbRpmLoadx8.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx8.TabIndex = 23
        Me.tbRpmLoadx8.Text = "1400"
        Me.tbRpmLoadx8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx7
        '
        Me.tbRpmLoadx7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx7.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx7.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx7.Location = New System.Drawing.Point(464, 47)
        Me.tbRpmLoadx7.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx7.MaxLength = 4
        Me.tbRpmLoadx7.Name = "tbRpmLoadx7"
        Me.tbRpmLoadx7.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx7.TabIndex = 22
        Me.tbRpmLoadx7.Text = "1350"
        Me.tbRpmLoadx7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx6
        '
        Me.tbRpmLoadx6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx6.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx6.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx6.Location = New System.Drawing.Point(398, 47)
        Me.tbRpmLoadx6.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx6.MaxLength = 4
        Me.tbRpmLoadx6.Name = "tbRpmLoadx6"
        Me.tbRpmLoadx6.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx6.TabIndex = 21
        Me.tbRpmLoadx6.Text = "1300"
        Me.tbRpmLoadx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx5
        '
        Me.tbRpmLoadx5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx5.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx5.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx5.Location = New System.Drawing.Point(332, 47)
        Me.tbRpmLoadx5.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx5.MaxLength = 4
        Me.tbRpmLoadx5.Name = "tbRpmLoadx5"
        Me.tbRpmLoadx5.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx5.TabIndex = 20
        Me.tbRpmLoadx5.Text = "1250"
        Me.tbRpmLoadx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx4
        '
        Me.tbRpmLoadx4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx4.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx4.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx4.Location = New System.Drawing.Point(266, 47)
        Me.tbRpmLoadx4.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx4.MaxLength = 4
        Me.tbRpmLoadx4.Name = "tbRpmLoadx4"
        Me.tbRpmLoadx4.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx4.TabIndex = 19
        Me.tbRpmLoadx4.Text = "1200"
        Me.tbRpmLoadx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx3
        '
        Me.tbRpmLoadx3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx3.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx3.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx3.Location = New System.Drawing.Point(200, 47)
        Me.tbRpmLoadx3.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx3.MaxLength = 4
        Me.tbRpmLoadx3.Name = "tbRpmLoadx3"
        Me.tbRpmLoadx3.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx3.TabIndex = 18
        Me.tbRpmLoadx3.Text = "1150"
        Me.tbRpmLoadx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoadx2
        '
        Me.tbRpmLoadx2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx2.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx2.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx2.Location = New System.Drawing.Point(134, 47)
        Me.tbRpmLoadx2.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx2.MaxLength = 4
        Me.tbRpmLoadx2.Name = "tbRpmLoadx2"
        Me.tbRpmLoadx2.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx2.TabIndex = 17
        Me.tbRpmLoadx2.Text = "1100"
        Me.tbRpmLoadx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(71, 2)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(58, 37)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Point 1"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(137, 2)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(58, 37)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Point 2"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(203, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(58, 37)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Point 3"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(269, 2)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(58, 37)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Point 4"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(335, 2)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(58, 37)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Point 5"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(401, 2)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(58, 37)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Point 6"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(467, 2)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(58, 37)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "Point 7"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(533, 2)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(58, 37)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "Point 8"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(599, 2)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(58, 37)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "Point 9"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(665, 2)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(58, 37)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = "Point 10"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(5, 41)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(58, 36)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "RPM"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(5, 79)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 38)
        Me.Label48.TabIndex = 11
        Me.Label48.Text = "LOAD (%)"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbRpmLoadx1
        '
        Me.tbRpmLoadx1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx1.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx1.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx1.Location = New System.Drawing.Point(71, 47)
        Me.tbRpmLoadx1.MaxLength = 4
        Me.tbRpmLoadx1.Name = "tbRpmLoadx1"
        Me.tbRpmLoadx1.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoadx1.TabIndex = 16
        Me.tbRpmLoadx1.Text = "1000"
        Me.tbRpmLoadx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(731, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 37)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Point   11"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbRpmLoadx11
        '
        Me.tbRpmLoadx11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoadx11.BackColor = System.Drawing.Color.White
        Me.tbRpmLoadx11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoadx11.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoadx11.Location = New System.Drawing.Point(733, 47)
        Me.tbRpmLoadx11.Margin = New System.Windows.Forms.Padding(0)
        Me.tbRpmLoadx11.MaxLength = 4
        Me.tbRpmLoadx11.Name = "tbRpmLoadx11"
        Me.tbRpmLoadx11.Size = New System.Drawing.Size(64, 23)
        Me.tbRpmLoadx11.TabIndex = 26
        Me.tbRpmLoadx11.Text = "1500"
        Me.tbRpmLoadx11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbRpmLoady11
        '
        Me.tbRpmLoady11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbRpmLoady11.BackColor = System.Drawing.Color.White
        Me.tbRpmLoady11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRpmLoady11.ForeColor = System.Drawing.Color.Black
        Me.tbRpmLoady11.Location = New System.Drawing.Point(736, 86)
        Me.tbRpmLoady11.MaxLength = 3
        Me.tbRpmLoady11.Name = "tbRpmLoady11"
        Me.tbRpmLoady11.Size = New System.Drawing.Size(58, 23)
        Me.tbRpmLoady11.TabIndex = 37
        Me.tbRpmLoady11.Text = "100"
        Me.tbRpmLoady11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(427, 279)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 22)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "Ph-N Volt"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(458, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 22)
        Me.Label19.TabIndex = 35
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(427, 145)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 22)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Ph-N Volt"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(427, 215)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 22)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(427, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 22)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "RPM"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(431, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 22)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "sec"
        '
        'lblEcoIdleUnit
        '
        Me.lblEcoIdleUnit.AutoSize = True
        Me.lblEcoIdleUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoIdleUnit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoIdleUnit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoIdleUnit.Location = New System.Drawing.Point(427, 247)
        Me.lblEcoIdleUnit.Name = "lblEcoIdleUnit"
        Me.lblEcoIdleUnit.Size = New System.Drawing.Size(33, 22)
        Me.lblEcoIdleUnit.TabIndex = 35
        Me.lblEcoIdleUnit.Text = "sec"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(427, 181)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 22)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "%"
        '
        'trEcoLowSatuVolt
        '
        Me.trEcoLowSatuVolt.AutoSize = False
        Me.trEcoLowSatuVolt.LargeChange = 10
        Me.trEcoLowSatuVolt.Location = New System.Drawing.Point(512, 274)
        Me.trEcoLowSatuVolt.Maximum = 300
        Me.trEcoLowSatuVolt.Name = "trEcoLowSatuVolt"
        Me.trEcoLowSatuVolt.Size = New System.Drawing.Size(152, 25)
        Me.trEcoLowSatuVolt.TabIndex = 15
        Me.trEcoLowSatuVolt.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoLowSatuVolt.Value = 130
        '
        'trEcoRecovTime
        '
        Me.trEcoRecovTime.AutoSize = False
        Me.trEcoRecovTime.LargeChange = 10
        Me.trEcoRecovTime.Location = New System.Drawing.Point(512, 107)
        Me.trEcoRecovTime.Maximum = 300
        Me.trEcoRecovTime.Minimum = 10
        Me.trEcoRecovTime.Name = "trEcoRecovTime"
        Me.trEcoRecovTime.Size = New System.Drawing.Size(152, 25)
        Me.trEcoRecovTime.TabIndex = 4
        Me.trEcoRecovTime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoRecovTime.Value = 10
        '
        'trEcoLowVoltRec
        '
        Me.trEcoLowVoltRec.AutoSize = False
        Me.trEcoLowVoltRec.LargeChange = 10
        Me.trEcoLowVoltRec.Location = New System.Drawing.Point(512, 142)
        Me.trEcoLowVoltRec.Maximum = 300
        Me.trEcoLowVoltRec.Name = "trEcoLowVoltRec"
        Me.trEcoLowVoltRec.Size = New System.Drawing.Size(152, 25)
        Me.trEcoLowVoltRec.TabIndex = 6
        Me.trEcoLowVoltRec.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoLowVoltRec.Value = 120
        '
        'trEcoLowLoadExit
        '
        Me.trEcoLowLoadExit.AutoSize = False
        Me.trEcoLowLoadExit.LargeChange = 10
        Me.trEcoLowLoadExit.Location = New System.Drawing.Point(512, 212)
        Me.trEcoLowLoadExit.Maximum = 100
        Me.trEcoLowLoadExit.Name = "trEcoLowLoadExit"
        Me.trEcoLowLoadExit.Size = New System.Drawing.Size(152, 25)
        Me.trEcoLowLoadExit.TabIndex = 10
        Me.trEcoLowLoadExit.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoLowLoadExit.Value = 7
        '
        'trEcoRPMRecovery
        '
        Me.trEcoRPMRecovery.AutoSize = False
        Me.trEcoRPMRecovery.LargeChange = 10
        Me.trEcoRPMRecovery.Location = New System.Drawing.Point(512, 72)
        Me.trEcoRPMRecovery.Maximum = 3000
        Me.trEcoRPMRecovery.Minimum = 600
        Me.trEcoRPMRecovery.Name = "trEcoRPMRecovery"
        Me.trEcoRPMRecovery.Size = New System.Drawing.Size(152, 25)
        Me.trEcoRPMRecovery.TabIndex = 2
        Me.trEcoRPMRecovery.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoRPMRecovery.Value = 600
        '
        'trEcoIdle
        '
        Me.trEcoIdle.AutoSize = False
        Me.trEcoIdle.LargeChange = 10
        Me.trEcoIdle.Location = New System.Drawing.Point(512, 244)
        Me.trEcoIdle.Maximum = 300
        Me.trEcoIdle.Minimum = 10
        Me.trEcoIdle.Name = "trEcoIdle"
        Me.trEcoIdle.Size = New System.Drawing.Size(152, 25)
        Me.trEcoIdle.TabIndex = 12
        Me.trEcoIdle.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoIdle.Value = 15
        '
        'trEcoLowLoadEntry
        '
        Me.trEcoLowLoadEntry.AutoSize = False
        Me.trEcoLowLoadEntry.LargeChange = 10
        Me.trEcoLowLoadEntry.Location = New System.Drawing.Point(512, 178)
        Me.trEcoLowLoadEntry.Maximum = 100
        Me.trEcoLowLoadEntry.Name = "trEcoLowLoadEntry"
        Me.trEcoLowLoadEntry.Size = New System.Drawing.Size(152, 25)
        Me.trEcoLowLoadEntry.TabIndex = 8
        Me.trEcoLowLoadEntry.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trEcoLowLoadEntry.Value = 5
        '
        'udEcoLowSatuVolt
        '
        Me.udEcoLowSatuVolt.BackColor = System.Drawing.Color.White
        Me.udEcoLowSatuVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoLowSatuVolt.ForeColor = System.Drawing.Color.Black
        Me.udEcoLowSatuVolt.Location = New System.Drawing.Point(364, 276)
        Me.udEcoLowSatuVolt.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udEcoLowSatuVolt.Name = "udEcoLowSatuVolt"
        Me.udEcoLowSatuVolt.Size = New System.Drawing.Size(62, 26)
        Me.udEcoLowSatuVolt.TabIndex = 14
        Me.udEcoLowSatuVolt.Value = New Decimal(New Integer() {130, 0, 0, 0})
        '
        'udEcoRecovTime
        '
        Me.udEcoRecovTime.BackColor = System.Drawing.Color.White
        Me.udEcoRecovTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoRecovTime.ForeColor = System.Drawing.Color.Black
        Me.udEcoRecovTime.Increment = New Decimal(New Integer() {15, 0, 0, 0})
        Me.udEcoRecovTime.Location = New System.Drawing.Point(364, 107)
        Me.udEcoRecovTime.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udEcoRecovTime.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoRecovTime.Name = "udEcoRecovTime"
        Me.udEcoRecovTime.Size = New System.Drawing.Size(62, 26)
        Me.udEcoRecovTime.TabIndex = 3
        Me.udEcoRecovTime.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'udEcoLowVoltRec
        '
        Me.udEcoLowVoltRec.BackColor = System.Drawing.Color.White
        Me.udEcoLowVoltRec.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoLowVoltRec.ForeColor = System.Drawing.Color.Black
        Me.udEcoLowVoltRec.Location = New System.Drawing.Point(364, 142)
        Me.udEcoLowVoltRec.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udEcoLowVoltRec.Name = "udEcoLowVoltRec"
        Me.udEcoLowVoltRec.Size = New System.Drawing.Size(62, 26)
        Me.udEcoLowVoltRec.TabIndex = 5
        Me.udEcoLowVoltRec.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'udEcoLowLoadExit
        '
        Me.udEcoLowLoadExit.BackColor = System.Drawing.Color.White
        Me.udEcoLowLoadExit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoLowLoadExit.ForeColor = System.Drawing.Color.Black
        Me.udEcoLowLoadExit.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoLowLoadExit.Location = New System.Drawing.Point(364, 212)
        Me.udEcoLowLoadExit.Name = "udEcoLowLoadExit"
        Me.udEcoLowLoadExit.Size = New System.Drawing.Size(62, 26)
        Me.udEcoLowLoadExit.TabIndex = 9
        Me.udEcoLowLoadExit.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'udEcoRPMRecovery
        '
        Me.udEcoRPMRecovery.BackColor = System.Drawing.Color.White
        Me.udEcoRPMRecovery.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoRPMRecovery.ForeColor = System.Drawing.Color.Black
        Me.udEcoRPMRecovery.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoRPMRecovery.Location = New System.Drawing.Point(364, 72)
        Me.udEcoRPMRecovery.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.udEcoRPMRecovery.Minimum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.udEcoRPMRecovery.Name = "udEcoRPMRecovery"
        Me.udEcoRPMRecovery.Size = New System.Drawing.Size(62, 26)
        Me.udEcoRPMRecovery.TabIndex = 1
        Me.udEcoRPMRecovery.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'cbEcoIdle
        '
        Me.cbEcoIdle.AccessibleDescription = ""
        Me.cbEcoIdle.BackColor = System.Drawing.Color.White
        Me.cbEcoIdle.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.cbEcoIdle.ForeColor = System.Drawing.Color.Black
        Me.cbEcoIdle.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cbEcoIdle.Location = New System.Drawing.Point(364, 244)
        Me.cbEcoIdle.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.cbEcoIdle.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cbEcoIdle.Name = "cbEcoIdle"
        Me.cbEcoIdle.Size = New System.Drawing.Size(62, 26)
        Me.cbEcoIdle.TabIndex = 11
        Me.cbEcoIdle.Tag = ""
        Me.cbEcoIdle.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'udEcoLowLoadEntry
        '
        Me.udEcoLowLoadEntry.AccessibleDescription = ""
        Me.udEcoLowLoadEntry.BackColor = System.Drawing.Color.White
        Me.udEcoLowLoadEntry.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.udEcoLowLoadEntry.ForeColor = System.Drawing.Color.Black
        Me.udEcoLowLoadEntry.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.udEcoLowLoadEntry.Location = New System.Drawing.Point(364, 178)
        Me.udEcoLowLoadEntry.Name = "udEcoLowLoadEntry"
        Me.udEcoLowLoadEntry.Size = New System.Drawing.Size(62, 26)
        Me.udEcoLowLoadEntry.TabIndex = 7
        Me.udEcoLowLoadEntry.Tag = ""
        Me.udEcoLowLoadEntry.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblEcoLowSatuVolt
        '
        Me.lblEcoLowSatuVolt.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoLowSatuVolt.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoLowSatuVolt.ForeColor = System.Drawing.Color.Black
        Me.lblEcoLowSatuVolt.Location = New System.Drawing.Point(156, 276)
        Me.lblEcoLowSatuVolt.Name = "lblEcoLowSatuVolt"
        Me.lblEcoLowSatuVolt.Size = New System.Drawing.Size(175, 28)
        Me.lblEcoLowSatuVolt.TabIndex = 33
        Me.lblEcoLowSatuVolt.Text = "Low Saturation Voltage "
        Me.lblEcoLowSatuVolt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEcoRecovTime
        '
        Me.lblEcoRecovTime.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoRecovTime.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoRecovTime.ForeColor = System.Drawing.Color.Black
        Me.lblEcoRecovTime.Location = New System.Drawing.Point(156, 111)
        Me.lblEcoRecovTime.Name = "lblEcoRecovTime"
        Me.lblEcoRecovTime.Size = New System.Drawing.Size(163, 25)
        Me.lblEcoRecovTime.TabIndex = 33
        Me.lblEcoRecovTime.Text = "Recovery Time"
        Me.lblEcoRecovTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEcoLowLoadExit
        '
        Me.lblEcoLowLoadExit.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoLowLoadExit.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoLowLoadExit.ForeColor = System.Drawing.Color.Black
        Me.lblEcoLowLoadExit.Location = New System.Drawing.Point(156, 216)
        Me.lblEcoLowLoadExit.Name = "lblEcoLowLoadExit"
        Me.lblEcoLowLoadExit.Size = New System.Drawing.Size(163, 25)
        Me.lblEcoLowLoadExit.TabIndex = 33
        Me.lblEcoLowLoadExit.Text = "Low Load Exit Limit "
        Me.lblEcoLowLoadExit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEcoIdle
        '
        Me.lblEcoIdle.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoIdle.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoIdle.ForeColor = System.Drawing.Color.Black
        Me.lblEcoIdle.Location = New System.Drawing.Point(156, 248)
        Me.lblEcoIdle.Name = "lblEcoIdle"
        Me.lblEcoIdle.Size = New System.Drawing.Size(163, 25)
        Me.lblEcoIdle.TabIndex = 33
        Me.lblEcoIdle.Text = "Initial Idle Time"
        Me.lblEcoIdle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEcoLowVoltRec
        '
        Me.lblEcoLowVoltRec.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoLowVoltRec.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoLowVoltRec.ForeColor = System.Drawing.Color.Black
        Me.lblEcoLowVoltRec.Location = New System.Drawing.Point(156, 148)
        Me.lblEcoLowVoltRec.Name = "lblEcoLowVoltRec"
        Me.lblEcoLowVoltRec.Size = New System.Drawing.Size(169, 25)
        Me.lblEcoLowVoltRec.TabIndex = 33
        Me.lblEcoLowVoltRec.Text = "Low Voltage Recovery"
        Me.lblEcoLowVoltRec.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEcoLowLoadEntry
        '
        Me.lblEcoLowLoadEntry.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoLowLoadEntry.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoLowLoadEntry.ForeColor = System.Drawing.Color.Black
        Me.lblEcoLowLoadEntry.Location = New System.Drawing.Point(156, 182)
        Me.lblEcoLowLoadEntry.Name = "lblEcoLowLoadEntry"
        Me.lblEcoLowLoadEntry.Size = New System.Drawing.Size(163, 25)
        Me.lblEcoLowLoadEntry.TabIndex = 33
        Me.lblEcoLowLoadEntry.Text = "Low Load Entry Limit "
        Me.lblEcoLowLoadEntry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEcoRPMRecovery
        '
        Me.lblEcoRPMRecovery.BackColor = System.Drawing.Color.Transparent
        Me.lblEcoRPMRecovery.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.lblEcoRPMRecovery.ForeColor = System.Drawing.Color.Black
        Me.lblEcoRPMRecovery.Location = New System.Drawing.Point(156, 77)
        Me.lblEcoRPMRecovery.Name = "lblEcoRPMRecovery"
        Me.lblEcoRPMRecovery.Size = New System.Drawing.Size(195, 25)
        Me.lblEcoRPMRecovery.TabIndex = 33
        Me.lblEcoRPMRecovery.Text = "Recovery Mode Threshold"
        Me.lblEcoRPMRecovery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 18.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(816, 59)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Econoseek"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmGovernor1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(840, 545)
        Me.Controls.Add(Me.tcGovernor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGovernor1"
        Me.Text = "frmGovernor1"
        Me.tcGovernor.ResumeLayout(False)
        Me.tpGovGen.ResumeLayout(False)
        Me.pGeneral.ResumeLayout(False)
        Me.pGeneral.PerformLayout()
        Me.pGovGenGCUtility.ResumeLayout(False)
        Me.pGovGenGCUtility.PerformLayout()
        CType(Me.trCrankBoost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udDroop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udCrankBoost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udActSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trActSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trParaLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trParaHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trStepUpRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trStepDownRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStepUpRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStepDownRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParaHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udParaLow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGovGenPID.ResumeLayout(False)
        Me.pGenGains.ResumeLayout(False)
        Me.pGenGains.PerformLayout()
        Me.pGenPIDEco.ResumeLayout(False)
        CType(Me.trGenUnloadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenUnloadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenPIDKp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenPIDKp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenLoadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenLoadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenPIDKd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenPIDKd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenGSTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenGSTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenPIDKi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenPIDKi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenDither, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenDither, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trGenSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udGenSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGovEngPID.ResumeLayout(False)
        Me.pEngGains.ResumeLayout(False)
        Me.pEngGains.PerformLayout()
        CType(Me.udEngSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngUnloadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngPIDKp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngLoadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngPIDKd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngGSTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngPIDKi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEngDither, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngSetSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngUnloadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngPIDKp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngLoadFact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngPIDKd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngGSTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngPIDKi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEngDither, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pEGR.ResumeLayout(False)
        Me.pEGR.PerformLayout()
        CType(Me.udEGRTempCutOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRLoadCutOffHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRLoadCutOffLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRTrasnientOffTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRTransientRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEGRInitialOffTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEco.ResumeLayout(False)
        Me.pEconoscope.ResumeLayout(False)
        Me.pEconoscope.PerformLayout()
        Me.gbRL.ResumeLayout(False)
        Me.tlRpmLoad.ResumeLayout(False)
        Me.tlRpmLoad.PerformLayout()
        CType(Me.trEcoLowSatuVolt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoRecovTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoLowVoltRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoLowLoadExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoRPMRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoIdle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trEcoLowLoadEntry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoLowSatuVolt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoRecovTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoLowVoltRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoLowLoadExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoRPMRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbEcoIdle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udEcoLowLoadEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
